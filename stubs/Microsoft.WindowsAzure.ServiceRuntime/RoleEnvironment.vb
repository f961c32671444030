' Stand-in for the Azure role runtime (Microsoft.WindowsAzure.ServiceRuntime): the members that parts 002,
' 005 and 009 call. Nothing here runs inside an Azure role, so IsAvailable is False and there are no role
' settings to read.

''' <summary>The role the code runs in; outside a role it is not available.</summary>
Public NotInheritable Class RoleEnvironment
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property IsAvailable As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>A setting of the role's service configuration; outside a role there is none.</summary>
    Public Shared Function GetConfigurationSettingValue(configurationSettingName As String) As String
        Throw New InvalidOperationException("The role environment is not available: no setting '" & configurationSettingName & "'.")
    End Function
End Class

''' <summary>The entry point of a role: started, run until stopped, stopped.</summary>
Public MustInherit Class RoleEntryPoint
    Public Overridable Function OnStart() As Boolean
        Return True
    End Function

    Public Overridable Sub Run()
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Public Overridable Sub OnStop()
    End Sub
End Class
