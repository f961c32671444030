''' <summary>
''' Contract for types that are handed a DiagSurfaceHolder through InitDiagSurface.
''' </summary>
Public Interface IDiagramSurfaceConsumer
    Sub InitDiagSurface(ByVal diagSurfaceHolder As DiagSurfaceHolder)


End Interface
