Imports System.Runtime.Serialization

''' <summary>
''' A task of the workflow: the Task_Master/Task_Detail rows (TaskAG) and the actions a user
''' takes on one of its detail rows through the tasks service.
''' </summary>
<DataContract()> <CLSCompliant(True)> _
Public Class Task
    Inherits TaskAG

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal env As workQEnvironment)
        MyBase.New(env)
    End Sub

    Public Sub New(ByVal filter As Filter, ByVal env As workQEnvironment)
        MyBase.New(filter, env)
    End Sub

    ''' <summary>Name of the workflow activity that raised the task.</summary>
    <DataMember()> _
    Public Property ActivityName As String

    ''' <summary>
    ''' Asks the tasks service to accept the detail row for the user and returns what AcceptTask
    ''' returns. Each call opens its own channel and closes it afterwards. If workQEnvironment is
    ''' Nothing, building the address throws, and that error is wrapped like any other.
    ''' </summary>
    Public Function Accept(ByVal intTaskDtl_ID As Integer, ByVal intUser_ID As Integer) As Boolean
        Dim obj As ITasks = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of ITasks)(Me.workQEnvironment.FrameworkURL & Constants.TASKS_SERVICE)
            ' Assigning to the function name sets the return value without leaving the method, so
            ' the channel is still closed on the next line.
            Accept = obj.AcceptTask(intTaskDtl_ID, intUser_ID, Me.workQEnvironment)
            Extensions.Close(obj)
        Catch ex As Exception
            ' The channel is closed only if it was created. The error is then rethrown, wrapped
            ' with the environment and method name.
            If Not obj Is Nothing Then Extensions.Close(obj)
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "Accept")
        End Try
    End Function

    ''' <summary>
    ''' This follows the same open, call and close pattern as Accept, and it also passes the reason
    ''' ID to RejectTask.
    ''' </summary>
    Public Function Reject(ByVal intTaskDtl_ID As Integer, ByVal intReason_ID As Integer, ByVal intUser_ID As Integer) As Boolean
        Dim obj As ITasks = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of ITasks)(Me.workQEnvironment.FrameworkURL & Constants.TASKS_SERVICE)
            Reject = obj.RejectTask(intTaskDtl_ID, intReason_ID, intUser_ID, Me.workQEnvironment)
            Extensions.Close(obj)
        Catch ex As Exception
            If Not obj Is Nothing Then Extensions.Close(obj)
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "Reject")
        End Try
    End Function

    ''' <summary>Closes the detail row with the chosen outcome (Outcome_Master ID).</summary>
    Public Function Close(ByVal intTaskDtl_ID As Integer, ByVal intOutcome_ID As Integer, ByVal intUser_ID As Integer) As Boolean
        Dim obj As ITasks = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of ITasks)(Me.workQEnvironment.FrameworkURL & Constants.TASKS_SERVICE)
            ' Inside this method, Close names the function's return value, not the channel's
            ' method.
            Close = obj.CloseTask(intTaskDtl_ID, intOutcome_ID, intUser_ID, Me.workQEnvironment)
            Extensions.Close(obj)
        Catch ex As Exception
            If Not obj Is Nothing Then Extensions.Close(obj)
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "Close")
        End Try
    End Function

End Class

''' <summary>
''' TaskView adds nothing to TaskAGView.
''' </summary>
<DataContract()> <CLSCompliant(True)> _
Public Class TaskView
    Inherits TaskAGView

End Class
