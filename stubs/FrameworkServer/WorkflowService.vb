' Part of the stand-in for the workQ framework server (see Program.vb): the workflow service, /Workflow.svc/Default; the workflow engine itself is not rebuilt:
' a start records a Workflow_Instance row for each workflow it starts and returns a new Guid; nothing runs activities.
' Operations that no code of the project calls throw NotSupportedException.

Imports System.Data.SqlClient

Public Class WorkflowService
    Implements IWorkflowService

    Public Function StartWorkflowByTrigger(ByVal workflowBinding As Integer, ByVal strWFTriggerKey As String, ByVal wfBase As WorkflowInfo, ByVal workQEnvironment As workQEnvironment) As Guid Implements IWorkflowService.StartWorkflowByTrigger
        Dim cmd As New SqlCommand("SELECT m.[WM_ID] FROM [Workflow_Master] m JOIN [Workflow_Event_Trigger] e ON e.[Event_ID] = m.[Event_ID] WHERE m.[GBinding_ID] = @GBinding_ID AND e.[EventKey] = @EventKey")
        cmd.Parameters.AddWithValue("@GBinding_ID", workflowBinding)
        cmd.Parameters.AddWithValue("@EventKey", strWFTriggerKey)
        Dim guidStarted As Guid = Guid.Empty
        For Each intWM_ID As Integer In ReadKeys(cmd, workQEnvironment)
            guidStarted = StartWorkflowById(intWM_ID, wfBase, workQEnvironment)
        Next
        Return guidStarted
    End Function

    Public Function StartWorkflowById(ByVal intWF_ID As Integer, ByVal wfBase As WorkflowInfo, ByVal workQEnvironment As workQEnvironment) As Guid Implements IWorkflowService.StartWorkflowById
        Dim ds As DataSet = GenericDBProvider.SelectNamedTablesByID(New Dictionary(Of String, Integer) From {{"Workflow_Instance", 0}}, True, workQEnvironment)
        Dim row As DataRow = ds.Tables("Workflow_Instance").NewRow()
        row("WM_ID") = intWF_ID
        row("Status") = "Started"
        row("IsSuspended") = False
        row("IsLoaded") = False
        row("IsCancelled") = False
        row("RetryCount") = 0
        row("Create_Date") = Now
        row("Date_Last_Modified") = Now
        ds.Tables("Workflow_Instance").Rows.Add(row)
        GenericDBProvider.ApplyNamedTablesToDB(ds, workQEnvironment)
        Return Guid.NewGuid()
    End Function

    Public Function GetRunningWorkflows(ByVal workQEnvironment As workQEnvironment) As DataSet Implements IWorkflowService.GetRunningWorkflows
        Throw New NotSupportedException()
    End Function

    Public Function SignalWorkflow(ByVal wfInstanceId As String, ByVal intTaskId As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements IWorkflowService.SignalWorkflow
        Throw New NotSupportedException()
    End Function

    Public Function SignalWorkflowDoc(ByVal GUID As String, ByVal strActivityID As String, ByVal binFile() As Byte, ByVal workQEnvironment As workQEnvironment) As Boolean Implements IWorkflowService.SignalWorkflowDoc
        Throw New NotSupportedException()
    End Function

    Public Function TerminateWorkflow(ByVal Id As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements IWorkflowService.TerminateWorkflow
        Throw New NotSupportedException()
    End Function

    Public Function CancelWorkflow(ByVal Id As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements IWorkflowService.CancelWorkflow
        Throw New NotSupportedException()
    End Function

    Public Function SuspendWorkflow(ByVal Id As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements IWorkflowService.SuspendWorkflow
        Throw New NotSupportedException()
    End Function

    Public Function ResumeWorkflow(ByVal GUID As String, ByVal workQEnvironment As workQEnvironment) As Boolean Implements IWorkflowService.ResumeWorkflow
        Throw New NotSupportedException()
    End Function

    Public Function GetWorkflowManualParams(ByVal intWM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IWorkflowService.GetWorkflowManualParams
        Throw New NotSupportedException()
    End Function

    Public Function IsWorkflowLoadedInCurrentInstance(ByVal intWI_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements IWorkflowService.IsWorkflowLoadedInCurrentInstance
        Throw New NotSupportedException()
    End Function

    Public Function GetProcessMonitorWorkflows(ByVal strWM_IDList As String, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IWorkflowService.GetProcessMonitorWorkflows
        Return TableHandlers.ExecProcSelectProcessMonitorWorkflowsByIDList(strWM_IDList, Nothing, Nothing, workQEnvironment)
    End Function

    Public Function GetProcessMonitorWorkflowInstances(ByVal strWM_IDList As String, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IWorkflowService.GetProcessMonitorWorkflowInstances
        Return TableHandlers.ExecProcSelectProcessMonitorWorkflowInstancesByIDList(strWM_IDList, Nothing, Nothing, workQEnvironment)
    End Function

    Public Function GetProcessMonitorActivities(ByVal strAM_IDList As String, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IWorkflowService.GetProcessMonitorActivities
        Return TableHandlers.ExecProcSelectProcessMonitorActivitiesByIDList(strAM_IDList, Nothing, Nothing, workQEnvironment)
    End Function

    Public Function GetProcessMonitorActivityInstances(ByVal strAM_IDList As String, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IWorkflowService.GetProcessMonitorActivityInstances
        Return TableHandlers.ExecProcSelectProcessMonitorActivityInstancesByIDList(strAM_IDList, Nothing, Nothing, workQEnvironment)
    End Function

End Class
