Imports System.ComponentModel
Imports System.Runtime.Serialization

''' <summary>
''' The priority a task activity gives its task: the Priority row's ID and description, both as
''' text (the selection list hands them back so).
''' </summary>
<Serializable()> _
<workQTypeEditorAttribute(GetType(TaskPriorityEditor))> _
<DataContract()> _
Public Class TaskPriority
    Inherits Observable

    Private mstrPriority As String = ""
    Private mstrPriorityID As String = ""

    <DataMember()> <Description("Task priority")> <SerialisableProperty(True)> _
    Public Property Priority() As String
        Get
            Return mstrPriority
        End Get
        Set(ByVal value As String)
            SetNotify(mstrPriority, value, "Priority", True)
        End Set
    End Property

    <DataMember()> <Browsable(False)> <SerialisableProperty(True)> _
    Public Property PriorityID() As String
        Get
            Return mstrPriorityID
        End Get
        Set(ByVal value As String)
            SetNotify(mstrPriorityID, value, "PriorityID", True)
        End Set
    End Property

    Public Overrides Function ToString() As String
        If String.IsNullOrEmpty(Priority) Then Return "Not Set"
        Return Priority
    End Function

End Class
