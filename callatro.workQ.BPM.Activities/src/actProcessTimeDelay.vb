' Models a time delay as a specialised human task. It reuses actProcessHumanTask's expiry date and
' day count, relabelled as resume date and days to resume, and hides the notification, follow-up
' and review settings. Subject, Priority and AssignedTo return fixed values and discard anything
' assigned.
Imports callatro.workQ.CommonObjects
Imports callatro.workQ.TableHandlers
Imports System.ComponentModel
<Serializable()>
Public Class actProcessTimeDelay

    Inherits actProcessHumanTask


    ''' <summary>
    ''' Passes Nothing for every argument and skips the setup done by the other constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, ByVal Environment As workQEnvironment)

        MyBase.New(strName, strCategory, strID, Environment)

        ' AssignedTo and Priority go to overridden setters that ignore the value, while
        ' AssignedFrom and TaskOutcomes go to the base members.
        Me.AssignedTo = New TaskAssignment
        Me.AssignedFrom = New TaskAssignment
        Me.Priority = New TaskPriority
        Me.TaskOutcomes = New Dictionary(Of Integer, String)
    End Sub

    ''' <summary>
    ''' Overridden with an empty body, so the base InitProps does not run for this activity.
    ''' </summary>
    Public Overrides Sub InitProps()

    End Sub

    ''' <summary>
    ''' Stored entirely by the base; only the grid label and description change.
    ''' </summary>
    <DisplayName("Resume Date")>
    <Browsable(True)>
    <Category("Task Params")>
    <Description("Resume Date")>
    Public Overrides Property ExpiryDate As Date
        Get
            Return MyBase.ExpiryDate
        End Get
        Set(value As Date)
            MyBase.ExpiryDate = value
        End Set
    End Property

    <DisplayName("Days To Resume")>
    <Browsable(True)>
    <Category("Task Params")>
    <Description("Number of days to resume")>
    Public Overrides Property DaysToExpire() As Integer
        Get
            Return MyBase.DaysToExpire
        End Get
        Set(ByVal Value As Integer)
            MyBase.DaysToExpire = Value
        End Set
    End Property

    <Category("Task Params")>
    <DisplayName("Subject")>
    <Description("Task Subject")>
    <Browsable(False)>
    Public Overrides Property Subject As String
        Get
            ' Always reports Time Delay, and the setter discards assignments.
            Return "Time Delay"
        End Get
        Set(value As String)

        End Set
    End Property


    <Category("Task Params")>
    <DisplayName("Task Priority")>
    <Browsable(False)>
    <Description("Task priority")>
    Public Overrides Property Priority As TaskPriority
        Get
            ' A new TaskPriority is built on every read, so changes to the returned object are
            ' lost.
            Dim tmpPriority As New TaskPriority
            tmpPriority.Priority = "Normal"
            tmpPriority.PriorityID = "1"
            Return tmpPriority
        End Get
        Set(value As TaskPriority)

        End Set
    End Property

    ''' <summary>
    ''' This and the following overrides are auto-implemented, so their values live in this class's
    ''' own backing fields rather than the base implementation.
    ''' </summary>
    <Category("Task Params")>
    <DisplayName("Notify Due Change")>
    <Browsable(False)>
    <Description("Notification of due date change")>
    Public Overrides Property NotifyDueChange() As Boolean

    <Category("Task Params")>
    <DisplayName("Notify Due Date Changes")>
    <Browsable(False)>
    <Description("Notification of due date changes")>
    Public Overrides Property NotifyDueDate() As Boolean

    <Category("Task Params")>
    <DisplayName("Notify Task Completion")>
    <Browsable(False)>
    <Description("Notification of task completion required ")>
    Public Overrides Property NotifyComplete() As Boolean

    <Category("Task Params")>
    <DisplayName("Notify Task Rejection")>
    <Browsable(False)>
    <Description("Notification of task rejection")>
    Public Overrides Property NotifyReject() As Boolean

    <Category("Task Params")>
    <DisplayName("Days To Complete")>
    <Browsable(False)>
    <Description("Number of days to compete a task")>
    Public Overrides Property DaysToFollowup() As Integer

    <Category("Task Params")>
    <DisplayName("Days To Review")>
    <Description("Number of days to review")>
    <Browsable(False)>
    Public Overrides Property DaysToReview() As Integer

    <Browsable(False)>
    Public Overrides Property AssignedTo() As TaskAssignment

        Get
            ' Like Priority, this builds a new assignment on each read from the current AM_ID with
            ' fixed Assignees and AssigneesIDs.
            Dim tmpAssTo As New TaskAssignment
            tmpAssTo.AM_ID = CStr(AM_ID)
            tmpAssTo.Assignees = "None"
            tmpAssTo.AssigneesIDs = "1"
            Return tmpAssTo
        End Get
        Set(ByVal Value As TaskAssignment)

        End Set
    End Property

End Class
