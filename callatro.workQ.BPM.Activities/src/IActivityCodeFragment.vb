''' <summary>
''' Contract for code run against an actCode instance, which Execute may replace through ByRef.
''' </summary>
Public Interface IActivityCodeFragment
    Sub Execute(ByRef diag As actCode)
End Interface
