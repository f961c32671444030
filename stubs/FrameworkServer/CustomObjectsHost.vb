' Part of the stand-in for the workQ framework server (see Program.vb): the /workQBase.svc/CustomObjects endpoint,
' 007's CustomObjectsDBProviders. Saving a custom object calls this same endpoint again (for the object's
' derivation) and Workflow.svc, through the caller's FrameworkURL; Mono's http host answers one request at a time,
' so while a save runs those calls go to the server's second set of hosts on the next port.
Imports callatro.workQ.CustomObjectsService

Public Class CustomObjectsHost
    Inherits CustomObjectsDBProviders

    Public Overrides Function UpdateCustomObject(ByVal CustomObject As CustomObject, ByVal workQEnvironment As workQEnvironment) As CustomObject
        Dim strFrameworkURL As String = workQEnvironment.FrameworkURL
        workQEnvironment.FrameworkURL = SelfURL(strFrameworkURL)
        Try
            Return MyBase.UpdateCustomObject(CustomObject, workQEnvironment)
        Finally
            workQEnvironment.FrameworkURL = strFrameworkURL
        End Try
    End Function

End Class
