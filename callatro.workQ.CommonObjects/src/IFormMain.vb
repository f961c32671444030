''' <summary>
''' Plain interface without WCF attributes, requiring implementers to provide CloseApp.
''' </summary>
Public Interface IFormMain
    Sub CloseApp()
End Interface
