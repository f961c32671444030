' Business object for workflow activities, with its data in a WorkflowActivitySTDS dataset. The
' constructors chain in a fixed order. The parameterless one creates Tables. The environment
' overload runs it first, stores the environment and then registers the filter columns, which
' needs Tables to exist already.
Imports System.Runtime.Serialization

<DataContract()> _
<CLSCompliant(True)> _
Public Class WorkflowActivity
    Inherits ObjectBase

    <DataMember(IsRequired:=True)> _
    Public Property Tables() As WorkflowActivitySTDS

    <DataMember(IsRequired:=True)> _
    Public Property MasterTableName() As String

    <DataMember(IsRequired:=True)> _
    Public Property Action() As Enums.ObjectAction

    <DataMember(IsRequired:=True)> _
    Public Property workQEnvironment() As workQEnvironment

    Public Sub New()
        MyBase.new()
        Try
            Me.Tables = New WorkflowActivitySTDS()
        Catch ex As Exception
            ' No environment has been assigned at this point, so the trace receives Nothing for
            ' it.
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

    Public Sub New(ByVal env As workQEnvironment)
        Me.New()
        Try
            Me.workQEnvironment = env
            PopulateAvailableFilterColumns()
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

    Public Sub New(ByVal filter As Filter, ByVal env As workQEnvironment)
        Me.New(env)
        Try

        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

    Private Sub PopulateAvailableFilterColumns()
        Try
            ' Adds one row offering GetWorkflowActivity_View.BusinessName under the label Business
            ' Name. Each construction with an environment adds it once.
            Me.Tables.AvailableFilterColumns.AddAvailableFilterColumnsRow("GetWorkflowActivity_View.BusinessName", "Business Name", "", False, "")
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "PopulateAvailableFilterColumns")
        End Try
    End Sub
End Class
