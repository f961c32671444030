' Carries the state of one workflow run as a data contract. That state is its XML definition, the
' WM_ID and WI_ID identifiers, retry and error bookkeeping, status, the last completed task and
' activity, the bytes of the last completed document, the trigger details in WorkflowInfo, and the
' environment. It is a plain holder with no constructor, so integers start at 0 and references at
' Nothing. No member changes another.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class Workflow

    Private mstrWorkflowXml As String
    Private mstrGUID As String
    Private mintWM_ID As Integer
    Private mintWI_ID As Integer

    Private mintAttemptedRetries As Integer
    Private mstrLastExceptionMessage As String

    Private mstrName As String
    Private mstrStatus As String
    Private mintLastCompletedTaskID As Integer
    Private mintLastExecActivityID As String

    Private mbytLastCompletedDocumentBinary() As Byte

    Private mWorkflowInfo As IWorkflowInfo
    Private mworkQEnvironment As workQEnvironment

    <DataMember(IsRequired:=True)> _
    Public Property XML() As String
        Get
            Return mstrWorkflowXml
        End Get
        Set(ByVal value As String)
            mstrWorkflowXml = value
        End Set
    End Property

    ''' <summary>
    ''' Marked obsolete in favour of WI_ID, but still a required data member, so it is still written
    ''' and read during serialization.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    <Obsolete("Use WI_ID instead")> _
    Public Property GUID() As String
        Get
            Return mstrGUID
        End Get
        Set(ByVal value As String)
            mstrGUID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property WM_ID() As Integer
        Get
            Return mintWM_ID
        End Get
        Set(ByVal value As Integer)
            mintWM_ID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property WI_ID() As Integer
        Get
            Return mintWI_ID
        End Get
        Set(ByVal value As Integer)
            mintWI_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class increments the count; callers maintain it together with
    ''' LastExceptionMessage.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property AttemptedRetries() As Integer
        Get
            Return mintAttemptedRetries
        End Get
        Set(ByVal value As Integer)
            mintAttemptedRetries = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property LastExceptionMessage() As String
        Get
            Return mstrLastExceptionMessage
        End Get
        Set(ByVal value As String)
            mstrLastExceptionMessage = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Name() As String
        Get
            Return mstrName
        End Get
        Set(ByVal value As String)
            mstrName = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Status() As String
        Get
            Return mstrStatus
        End Get
        Set(ByVal value As String)
            mstrStatus = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property LastCompletedTaskID() As Integer
        Get
            Return mintLastCompletedTaskID
        End Get
        Set(ByVal value As Integer)
            mintLastCompletedTaskID = value
        End Set
    End Property

    ''' <summary>
    ''' Holds a String even though its backing field carries an integer prefix.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property LastExecActivityID() As String
        Get
            Return mintLastExecActivityID
        End Get
        Set(ByVal value As String)
            mintLastExecActivityID = value
        End Set
    End Property

    ''' <summary>
    ''' The setter keeps the caller's array rather than a copy, so changes to that array are visible
    ''' here.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property LastCompletedDocumentBinary() As Byte()
        Get
            Return mbytLastCompletedDocumentBinary
        End Get
        Set(ByVal value As Byte())
            mbytLastCompletedDocumentBinary = value
        End Set
    End Property

    ''' <summary>
    ''' Typed as the interface, so the data contract serializer must know the concrete type, such as
    ''' WorkflowInfo, to serialize this member.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property WorkflowInfo() As IWorkflowInfo
        Get
            Return mWorkflowInfo
        End Get
        Set(ByVal value As IWorkflowInfo)
            mWorkflowInfo = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property workQEnvironment() As workQEnvironment
        Get
            Return mworkQEnvironment
        End Get
        Set(ByVal value As workQEnvironment)
            mworkQEnvironment = value
        End Set
    End Property

End Class
