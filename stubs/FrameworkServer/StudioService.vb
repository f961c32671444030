' Part of the stand-in for the workQ framework server (see Program.vb): the /workQBase.svc/Studio endpoint.
' Operations that no code of the project calls throw NotSupportedException.

Public Class StudioService
    Implements IStudio

    Public Function GetToolboxItems(ByVal ToolboxType As Enums.ToolBoxType, ByVal GBinding_ID As Integer, ByVal workQEnvironment As workQEnvironment) As List(Of workQToolBoxItem) Implements IStudio.GetToolboxItems
        Throw New NotSupportedException()
    End Function

    Public Function GetPossibleTriggersByGlobalBinding(ByVal GBinding As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IStudio.GetPossibleTriggersByGlobalBinding
        Return ExecProc("GetPossibleTriggersByGlobalBinding", workQEnvironment, "GBinding_ID", GBinding)
    End Function

End Class
