Imports System.ComponentModel
Imports System.Runtime.Serialization

''' <summary>
''' The review workflow a task starts when it is actioned (WM_ID 0: none). It goes into the
''' task's MetaData XML through GenericFunctions.SerialiseObjectToXML.
''' </summary>
<Serializable()> _
<workQTypeEditorAttribute(GetType(TaskReviewActionEditor))> _
<DataContract()> _
Public Class TaskReviewAction
    Inherits Observable

    ''' <summary>
    ''' WM_ID starts at 0, which ToString takes to mean that no review workflow has been chosen.
    ''' </summary>
    Private mintWM_ID As Integer
    Private mstrWorkflowDescription As String = ""

    <DataMember()> <Browsable(False)> <SerialisableProperty(True)> _
    Public Property WM_ID() As Integer
        Get
            Return mintWM_ID
        End Get
        Set(ByVal value As Integer)
            SetNotify(mintWM_ID, value, "WM_ID", True)
        End Set
    End Property

    <DataMember()> <Description("Review workflow")> <SerialisableProperty(True)> _
    Public Property WorkflowDescription() As String
        Get
            Return mstrWorkflowDescription
        End Get
        Set(ByVal value As String)
            SetNotify(mstrWorkflowDescription, value, "WorkflowDescription", True)
        End Set
    End Property

    ''' <summary>
    ''' The test is on WM_ID, not on the description. With WM_ID 5 and an empty description the grid
    ''' shows an empty string. With WM_ID 0, any leftover description is hidden behind "Not Set".
    ''' </summary>
    Public Overrides Function ToString() As String
        If WM_ID = 0 Then Return "Not Set"
        Return WorkflowDescription
    End Function

End Class
