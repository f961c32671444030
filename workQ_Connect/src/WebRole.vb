Imports Microsoft.WindowsAzure.ServiceRuntime

Public Class WebRole
    Inherits RoleEntryPoint

    Public Overrides Function OnStart() As Boolean

        ' Fired when role starts
        Return MyBase.OnStart()

    End Function


    Public Overrides Sub Run()

        ' Writes a trace entry with category "Information" each time Run is entered, then hands
        ' control to the base implementation.
        Trace.WriteLine("WebRole entry point called", "Information")

        MyBase.Run()

    End Sub


    Public Overrides Sub OnStop()

        ' Fired when role stops
        MyBase.OnStop()

    End Sub

End Class
