' Defines a workflow activity that creates a human task record when it runs, closes that task when
' the step is undone, and reads the task's outcome back. The properties hold the task's settings.
' InitProps seeds defaults and loads the possible outcomes for the activity from the BPM HTTP
' service. Execute runs ProcessTaskCreation, which builds a Task_Master row and a Task_Detail row,
' packs optional settings into a metadata XML string, saves the task and stores the new key in the
' inherited TaskMaster_ID. ProcessTaskCompletion and ProcessTaskCanceling both look up the task by
' that key, so they only find it after a successful Execute.
Imports callatro.Common
Imports callatro.workQ.CommonObjects
Imports System.ComponentModel
Imports System.Xml.Serialization


<Serializable>
Public Class actProcessHumanTask
    Inherits workQBaseActivity

#Region "PRIVATE DECLARATIONS"
#Region " xml Serializable Properties"


#End Region
#End Region
#Region "PUBLIC PROPERTIES"
#Region " xml Serializable Properties"
    ''' <summary>
    ''' Backing fields for the properties below; the date fields default to DateTime.MinValue, which
    ''' the creation code treats as "not set".
    ''' </summary>
    Private mstrSubject As String
    Private mstrCategory As String
    Private mdteDueDate As DateTime
    Private mdteReviewDate As DateTime
    Private mdteExpiryDate As DateTime
    Private mAssignedBy As CommonObjects.TaskAssignment
    Private mAssignedTo As CommonObjects.TaskAssignment
    Private mPriority As CommonObjects.TaskPriority
    Private mTaskReviewAction As CommonObjects.TaskReviewAction
    Private mboolNotifyDueChange As Boolean
    Private mboolNotifyDueDate As Boolean
    Private mboolNotifyComplete As Boolean
    Private mboolNotifyReject As Boolean
    Private mboolIsPerpetual As Boolean
    ''' <summary>
    ''' Maps outcome Rec_ID to its description; InitProps fills it and it is excluded from XML
    ''' serialization.
    ''' </summary>
    Private mTaskOutcomes As Dictionary(Of Integer, String)
    Private mintDaysToFollowup As Integer
    Private mintDaysToReview As Integer
    Private mintDaysToExpire As Integer
    Private mstrTaskOutcome As String
    Private mintTaskOutcomeID As Integer
    ''' <summary>
    ''' Holds the Task built by the most recent ProcessTaskCreation; it is replaced on each run and
    ''' can be reached from code in the same assembly.
    ''' </summary>
    Friend mTask As CommonObjects.Task

    ''' <summary>
    ''' Validation flags an empty subject; the value is copied to TaskSubject on the master row.
    ''' </summary>
    <Description("Task Subject")>
    <workQValidation(workQValidationAttribute.InvalidValueTypes.IsEmpty, "", True, "Task has no subject set", "")>
    <DisplayName("Subject")>
    <Browsable(True)>
    <Category("Task Params")>
    Public Overridable Property Subject() As String
        Get
            Return mstrSubject
        End Get
        Set(ByVal value As String)
            mstrSubject = value
        End Set
    End Property

    <Browsable(False)>
    <DisplayName("Category")>
    <Category("System Params")>
    <Description("Task Category")>
    <XmlIgnore>
    Public Property Category() As String
        Get
            Return mstrCategory
        End Get
        Set(ByVal value As String)
            mstrCategory = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden and not XML-serialized; when left at DateTime.MinValue, creation does not use it.
    ''' </summary>
    <DisplayName("Due Date")>
    <Browsable(False)>
    <Category("System Params")>
    <Description("Task Due Date")>
    <XmlIgnore>
    Public Property DueDate() As DateTime
        Get
            Return mdteDueDate
        End Get
        Set(ByVal value As DateTime)
            mdteDueDate = value
        End Set
    End Property

    ''' <summary>
    ''' An explicit review date here takes precedence over DaysToReview when the detail row is
    ''' built.
    ''' </summary>
    <Category("System Params")>
    <XmlIgnore>
    <Browsable(False)>
    <Description("Task Review Date")>
    <DisplayName("Review Date")>
    Public Property ReviewDate() As DateTime
        Get
            Return mdteReviewDate
        End Get
        Set(ByVal value As DateTime)
            mdteReviewDate = value
        End Set
    End Property

    ''' <summary>
    ''' Serialized into the task metadata only when its WM_ID differs from the default value.
    ''' </summary>
    <XmlIgnore>
    <DisplayName("Task Review Action")>
    <Browsable(True)>
    <Category("Task Params")>
    <Description("Choose task review action")>
    Public Property TaskReviewAction() As CommonObjects.TaskReviewAction
        Get
            Return mTaskReviewAction
        End Get
        Set(ByVal value As CommonObjects.TaskReviewAction)
            mTaskReviewAction = value
        End Set
    End Property

    ''' <summary>
    ''' An explicit expiry date here takes precedence over DaysToExpire when the master row is
    ''' built.
    ''' </summary>
    <Description("Task Expiry Date")>
    <Browsable(False)>
    <Category("System Params")>
    <DisplayName("Expiry Date")>
    <XmlIgnore>
    Public Overridable Property ExpiryDate() As DateTime
        Get
            Return mdteExpiryDate
        End Get
        Set(ByVal value As DateTime)
            mdteExpiryDate = value
        End Set
    End Property

    ''' <summary>
    ''' Validation flags the assignment when its Value property equals "Not Set". Creation reads
    ''' AssignedRolesIDs or AssigneesIDs from this object.
    ''' </summary>
    <Browsable(True)>
    <workQValidation(workQValidationAttribute.InvalidValueTypes.PropertyEquals, "Not Set", False, "Task has no assignees chosen", "Value")>
    <DisplayName("Assign To")>
    <Category("Task Params")>
    <Description("Choose a role or a user to assign the task to")>
    Public Overridable Property AssignedTo() As CommonObjects.TaskAssignment
        Get
            Return mAssignedTo
        End Get
        Set(ByVal value As CommonObjects.TaskAssignment)
            mAssignedTo = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden and not XML-serialized; InitProps copies AM_ID onto it, but task creation does not
    ''' read it.
    ''' </summary>
    <XmlIgnore>
    <DisplayName("Assign By")>
    <Browsable(False)>
    <Category("System Params")>
    <Description("Assigned From")>
    Public Property AssignedFrom() As CommonObjects.TaskAssignment
        Get
            Return mAssignedBy
        End Get
        Set(ByVal value As CommonObjects.TaskAssignment)
            mAssignedBy = value
        End Set
    End Property

    ''' <summary>
    ''' Only PriorityID is written to the master row; InitProps resets the ID to 11 and the name to
    ''' "Normal".
    ''' </summary>
    <Browsable(True)>
    <Description("Task priority")>
    <DisplayName("Task Priority")>
    <Category("Task Params")>
    Public Overridable Property Priority() As CommonObjects.TaskPriority
        Get
            Return mPriority
        End Get
        Set(ByVal value As CommonObjects.TaskPriority)
            mPriority = value
        End Set
    End Property

    <DisplayName("Notify Due Change")>
    <Category("Task Params")>
    <Description("Notification of due date change")>
    <Browsable(True)>
    Public Overridable Property NotifyDueChange() As Boolean
        Get
            Return mboolNotifyDueChange
        End Get
        Set(ByVal value As Boolean)
            mboolNotifyDueChange = value
        End Set
    End Property

    <Browsable(True)>
    <DisplayName("Notify Due Date Changes")>
    <Description("Notification of due date changes")>
    <Category("Task Params")>
    Public Overridable Property NotifyDueDate() As Boolean
        Get
            Return mboolNotifyDueDate
        End Get
        Set(ByVal value As Boolean)
            mboolNotifyDueDate = value
        End Set
    End Property

    <DisplayName("Notify Task Completion")>
    <Description("Notification of task completion required ")>
    <Browsable(True)>
    <Category("Task Params")>
    Public Overridable Property NotifyComplete() As Boolean
        Get
            Return mboolNotifyComplete
        End Get
        Set(ByVal value As Boolean)
            mboolNotifyComplete = value
        End Set
    End Property

    <DisplayName("Notify Task Rejection")>
    <Category("Task Params")>
    <Description("Notification of task rejection")>
    <Browsable(True)>
    Public Overridable Property NotifyReject() As Boolean
        Get
            Return mboolNotifyReject
        End Get
        Set(ByVal value As Boolean)
            mboolNotifyReject = value
        End Set
    End Property

    ''' <summary>
    ''' Two validations apply: a zero value is flagged because the follow-up date would be the
    ''' creation moment, and an empty value is flagged separately. Creation adds this many days to
    ''' Now, so 3 gives a follow-up three days after the task is created.
    ''' </summary>
    <Category("Task Params")>
    <workQValidation(workQValidationAttribute.InvalidValueTypes.ValueEquals, 0, True, "0 days to followup will result in immediate reminder", "")>
    <Browsable(True)>
    <DisplayName("Days To Followup")>
    <Description("Number of days to follow up on a task by assignee")>
    <workQValidation(workQValidationAttribute.InvalidValueTypes.IsEmpty, "", False, "Task has no days to followup set", "")>
    Public Overridable Property DaysToFollowup() As Integer
        Get
            Return mintDaysToFollowup
        End Get
        Set(ByVal value As Integer)
            mintDaysToFollowup = value
        End Set
    End Property

    ''' <summary>
    ''' Shown to users as "Days To Complete". When no explicit ReviewDate is set, it becomes the
    ''' detail row's ReviewDate as Now plus this many days, so 0 makes the task due at creation.
    ''' </summary>
    <Browsable(True)>
    <Category("Task Params")>
    <Description("Number of days to complete")>
    <workQValidation(workQValidationAttribute.InvalidValueTypes.IsEmpty, "", False, "Task has no days to complete set", "")>
    <workQValidation(workQValidationAttribute.InvalidValueTypes.ValueEquals, 0, True, "0 days to complete will result in task due on the day of its creation", "")>
    <DisplayName("Days To Complete")>
    Public Overridable Property DaysToReview() As Integer
        Get
            Return mintDaysToReview
        End Get
        Set(ByVal value As Integer)
            mintDaysToReview = value
        End Set
    End Property

    ''' <summary>
    ''' Used only when ExpiryDate is unset. A value of 0 counts as "not set", so the row gets no
    ''' expiry date.
    ''' </summary>
    <Browsable(True)>
    <DisplayName("Days To Expire")>
    <Description("Number of days to expire")>
    <Category("Task Params")>
    Public Overridable Property DaysToExpire() As Integer
        Get
            Return mintDaysToExpire
        End Get
        Set(ByVal value As Integer)
            mintDaysToExpire = value
        End Set
    End Property

    ''' <summary>
    ''' Copied to AcceptOnDocDownload on the master row.
    ''' </summary>
    <Category("Task Params")>
    <DisplayName("Accept On Attachment Download")>
    <Browsable(True)>
    <Description("Should downloading the attachments for this task mark it as Read?")>
    Public Overridable Property AcceptOnDownload As Boolean

    ''' <summary>
    ''' ShowAllAttachments and ShowAllNotes decide whether a TaskSecurity block is written to the
    ''' metadata at all.
    ''' </summary>
    <Description("Show attachments for all tasks in the workflow")>
    <DisplayName("Show All Attachments")>
    <Category("Task Params")>
    <Browsable(True)>
    Public Overridable Property ShowAllAttachments As Boolean

    <Browsable(True)>
    <DisplayName("Show All Notes")>
    <Category("Task Params")>
    <Description("Show notes for all tasks in the workflow")>
    Public Overridable Property ShowAllNotes As Boolean

    ''' <summary>
    ''' Recorded in the metadata only when ShowAllAttachments or ShowAllNotes is True; on its own it
    ''' writes nothing.
    ''' </summary>
    <Browsable(True)>
    <Category("Task Params")>
    <Description("Don't show attachments from tasks on parallel paths")>
    <DisplayName("Hide Attachments From Parallel Paths")>
    Public Overridable Property HideAttachmentsFromParallelPaths As Boolean

    <Category("Task Params")>
    <Browsable(True)>
    <DisplayName("Hide Notes From Parallel Paths")>
    <Description("Don't show notes from tasks on parallel paths")>
    Public Overridable Property HideNotesFromParallelPaths As Boolean

    ''' <summary>
    ''' Excluded from XML and from the framework's own serialization through
    ''' SerialisableProperty(False); filled by InitProps.
    ''' </summary>
    <Category("System Params")>
    <XmlIgnore>
    <Browsable(False)>
    <SerialisableProperty(False)>
    <DisplayName("Task Outcomes")>
    <Description("Possible task outcomes")>
    Public Property TaskOutcomes() As Dictionary(Of Integer, String)
        Get
            Return mTaskOutcomes
        End Get
        Set(ByVal value As Dictionary(Of Integer, String))
            mTaskOutcomes = value
        End Set
    End Property

    ''' <summary>
    ''' Set by ProcessTaskCompletion from OutcomeDescription; it becomes an empty string when the
    ''' database value is null.
    ''' </summary>
    <XmlIgnore>
    <Browsable(False)>
    <Category("System Params")>
    <DisplayName("Task Outcome")>
    <Description("Task outcome")>
    Public Property TaskOutcome() As String
        Get
            Return mstrTaskOutcome
        End Get
        Set(ByVal value As String)
            mstrTaskOutcome = value
        End Set
    End Property

    ''' <summary>
    ''' Set by ProcessTaskCompletion from OM_ID; it becomes 0 when the database value is null.
    ''' </summary>
    <Category("System Params")>
    <XmlIgnore>
    <Browsable(False)>
    <Description("Task outcome ID")>
    <DisplayName("Task Outcome ID")>
    Public Property TaskOutcomeID() As Integer
        Get
            Return mintTaskOutcomeID
        End Get
        Set(ByVal value As Integer)
            mintTaskOutcomeID = value
        End Set
    End Property

    <DisplayName("Task")>
    <Description("Internal Task object")>
    <Browsable(False)>
    <Category("Task Params")>
    Public Property IsPerpetual() As Boolean
        Get
            Return mboolIsPerpetual
        End Get
        Set(ByVal value As Boolean)
            mboolIsPerpetual = value
        End Set
    End Property

    ''' <summary>
    ''' When non-zero, it is stored as the master row's ATM_ID, and after the save the matching
    ''' attachment is re-pointed at the new task.
    ''' </summary>
    <Category("System Params")>
    <XmlIgnore>
    <DisplayName("Document ID To Check")>
    <Browsable(False)>
    <Description("The id of the document to be checked by this task")>
    Public Property ATM_IDToCheck As Integer
#End Region
#End Region
#Region "SIMPLE CONSTRUCTOR"
    ''' <summary>
    ''' Passes Nothing for every base argument and creates no helper objects, so AssignedTo,
    ''' Priority, TaskOutcomes and the other objects stay Nothing until something assigns them.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing, Nothing)

    End Sub
#End Region
#Region "CONSTRUCTOR"
    ''' <summary>
    ''' Creates empty assignment, priority, outcome and review-action objects, so InitProps and
    ''' ProcessTaskCreation can set their members without null checks.
    ''' </summary>
    Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, ByVal Environment As workQEnvironment)
        MyBase.New(strName, strCategory, strID, Environment)
        AssignedTo = New CommonObjects.TaskAssignment()
        AssignedFrom = New CommonObjects.TaskAssignment()
        Priority = New CommonObjects.TaskPriority()
        TaskOutcomes = New Dictionary(Of Integer, String)()
        TaskReviewAction = New CommonObjects.TaskReviewAction()
    End Sub
#End Region
#Region "METHODS"
#Region "INIT PROPERTIES"

    ''' <summary>
    ''' Resets the explicit dates so the day-count properties drive the dates, applies the default
    ''' priority, and ties both assignments to the activity's AM_ID. It then loads the outcome list
    ''' for that AM_ID.
    ''' </summary>
    Public Overrides Sub InitProps()
        MyBase.InitProps()
        Dim oIBPM As IBPM = Nothing
        Try
            ReviewDate = Nothing
            ExpiryDate = Nothing
            ' Fixed default priority pair; the ID is the value that reaches the task row.
            Priority.PriorityID = 11
            Priority.Priority = "Normal"
            AssignedTo.AM_ID = AM_ID
            AssignedFrom.AM_ID = AM_ID
            ' The proxy is built from the environment's framework URL plus the BPM service path,
            ' and the service returns a DataSet of outcomes.
            oIBPM = ServiceFactory.GetHTTPService(Of IBPM)(workQEnvironment.FrameworkURL + CommonObjects.Constants.BPM_SERVICE)
            Dim oDs As DataSet = oIBPM.GetActivityOutcomes(AM_ID, WorkQEnvironment)
            If oDs.Tables.Count > 0 Then
                ' Outcomes are added to the existing dictionary with Add. A Rec_ID that is already
                ' present, for example from a second call, raises an exception that the Catch
                ' wraps.
                For Each drOutcomes As DataRow In oDs.Tables(0).Rows
                    Me.TaskOutcomes.Add(CInt(drOutcomes("Rec_ID")), drOutcomes("Description"))
                Next
            End If
        Catch ex As Exception
            ' Closes the proxy before rethrowing, but only if it is not already closed, then wraps
            ' the error in a TraceableException that names this activity and method.
            If oIBPM IsNot Nothing Then
                If oIBPM.GetState <> ServiceModel.CommunicationState.Closed Then
                    oIBPM.Close()
                End If
            End If
            Throw New TraceableException(ex, Me.WorkQEnvironment, Me, "InitProps")
        Finally
            oIBPM.Close()
        End Try

    End Sub
#End Region
#Region "EXECUTE"

    ''' <summary>
    ''' HasExecuted is set only after creation returns, so if creation fails, Undo will not try to
    ''' close a task.
    ''' </summary>
    Public Overrides Sub Execute(ByVal workQEnvironment As workQEnvironment)
        ProcessTaskCreation()
        HasExecuted = True
    End Sub
#End Region
#Region "RESUME"

    Public Overrides Sub [Resume](ByVal workQEnvironment As workQEnvironment)
    End Sub
#End Region
#Region "UNDO"

    ''' <summary>
    ''' Undo closes the task created by Execute; ProcessTaskCanceling does nothing unless Execute
    ''' completed.
    ''' </summary>
    Public Overrides Sub Undo(ByVal workQEnvironment As workQEnvironment)
        ProcessTaskCanceling()
    End Sub
#End Region

    ''' <summary>
    ''' Builds the task in memory as one master row plus one detail row and saves both with a single
    ''' Insert. It then records TaskMaster_ID and, when requested, links an attachment to the new
    ''' task.
    ''' </summary>
    Private Sub ProcessTaskCreation()
        Try

            mTask = New Task(New Filter() With {.GetDefaults = True}, workQEnvironment)
            mTask.WM_ID = WI_ID
            mTask.ActivityName = Name
            Dim task_masterRow As TaskSTDS.Task_MasterRow = mTask.Tables.Task_Master.NewTask_MasterRow()
            ' Only the ID column that matches the workflow's global binding is filled, always from
            ' the first element of the related inherited array. Any other binding leaves all four
            ' columns unset.
            Select Case GlobalBinding
                Case Enums.WorkflowGlobalBinding.Client
                    task_masterRow.Client_ID = Client_ID(0)
                Case Enums.WorkflowGlobalBinding.Contact
                    task_masterRow.Contact_ID = Contact_ID(0)
                Case Enums.WorkflowGlobalBinding.User
                    task_masterRow.Staff_User_ID = User_ID(0)
                Case Enums.WorkflowGlobalBinding.Business
                    task_masterRow.Business_ID = Business_ID(0)
            End Select
            
            task_masterRow.GBinding_ID = GlobalBinding
            ' A WM_ID equal to its type's default falls back to 1.
            If WM_ID <> Nothing Then
                task_masterRow.WM_ID = WM_ID
            Else
                task_masterRow.WM_ID = 1
            End If

            If ATM_IDToCheck <> Nothing Then
                task_masterRow.ATM_ID = ATM_IDToCheck
            End If

            ' GetType() returns the runtime type, so only a derived activity that declares a
            ' public, non-indexed String property with this name supplies the list. An empty value
            ' is not written.
            Dim ObjectInstanceIDListProperty = Me.GetType().GetProperty("ObjectInstanceIDList", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public, Nothing, GetType(String), {}, Nothing)
            If ObjectInstanceIDListProperty IsNot Nothing Then
                Dim strObjectInstanceIDListValue As String = ObjectInstanceIDListProperty.GetValue(Me, Nothing)
                If Not String.IsNullOrEmpty(strObjectInstanceIDListValue) Then
                    task_masterRow.ObjectInstanceIDList = strObjectInstanceIDListValue
                End If
            End If

            Dim strTaskReviewAction = ""
            Dim strCompiledAssembly As String = ""
            Dim strShowHide As String = ""

            ' The metadata is collected under a single TaskMetaData root. Each optional section is
            ' serialized separately and imported as a child.
            Dim TaskMetadaXMLDoc As New System.Xml.XmlDocument
            TaskMetadaXMLDoc.LoadXml("<TaskMetaData></TaskMetaData>")


            If TaskReviewAction IsNot Nothing Then
                If TaskReviewAction.WM_ID <> Nothing Then
                    strTaskReviewAction = CommonObjects.GenericFunctions.SerialiseObjectToXML(TaskReviewAction)
                End If
            End If

            ' Looked up by reflection on the runtime type, just like ObjectInstanceIDList; the
            ' value is later wrapped in a BusinessLogic element.
            Dim CompiledAssemblyProperty = Me.GetType().GetProperty("CompiledAssembly", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public, Nothing, GetType(String), {}, Nothing)
            If CompiledAssemblyProperty IsNot Nothing Then
                strCompiledAssembly = CompiledAssemblyProperty.GetValue(Me, Nothing)
            End If


            ' Example: with ShowAllAttachments False, ShowAllNotes False and
            ' HideNotesFromParallelPaths True, no security section is written, so the hide flag is
            ' lost.
            If ShowAllAttachments OrElse ShowAllNotes Then
                Dim oTaskSecurity As New CommonObjects.TaskSecurity
                oTaskSecurity.ShowAllAttachments = ShowAllAttachments
                oTaskSecurity.ShowAllNotes = ShowAllNotes
                oTaskSecurity.HideAttachmentsFromParallelPaths = HideAttachmentsFromParallelPaths
                oTaskSecurity.HideNotesFromParallelPaths = HideNotesFromParallelPaths
                strShowHide = CommonObjects.GenericFunctions.SerialiseObjectToXML(oTaskSecurity)
            End If

            'WE ADD THEM IN THE XML
            If Not String.IsNullOrEmpty(strTaskReviewAction) Then
                Dim doc As New System.Xml.XmlDocument
                ' With no resolver, loading the fragment does not fetch any external resources it
                ' refers to.
                doc.XmlResolver = Nothing
                doc.LoadXml(strTaskReviewAction)
                TaskMetadaXMLDoc.FirstChild.AppendChild(TaskMetadaXMLDoc.ImportNode(doc.DocumentElement, True))
            End If

            If Not String.IsNullOrEmpty(strCompiledAssembly) Then
                Dim doc As New System.Xml.XmlDocument
                doc.XmlResolver = Nothing
                ' The string is concatenated without escaping, so it must be well-formed XML
                ' content, or LoadXml throws and task creation fails.
                doc.LoadXml("<BusinessLogic>" & strCompiledAssembly & "</BusinessLogic>")
                TaskMetadaXMLDoc.FirstChild.AppendChild(TaskMetadaXMLDoc.ImportNode(doc.DocumentElement, True))
            End If

            If Not String.IsNullOrEmpty(strShowHide) Then
                Dim doc As New System.Xml.XmlDocument
                doc.XmlResolver = Nothing
                doc.LoadXml(strShowHide)
                TaskMetadaXMLDoc.FirstChild.AppendChild(TaskMetadaXMLDoc.ImportNode(doc.DocumentElement, True))
            End If

            'END ADDING TO XML

            If TaskMetadaXMLDoc.HasChildNodes Then
                If TaskMetadaXMLDoc.FirstChild.HasChildNodes Then
                    task_masterRow.MetaData = TaskMetadaXMLDoc.OuterXml
                End If
            End If


            task_masterRow.Priority_ID = Priority.PriorityID
            task_masterRow.WI_ID = WI_ID
            task_masterRow.AM_ID = AM_ID
            task_masterRow.NotifyDueDateChange = NotifyDueChange
            task_masterRow.NotifyRejected = NotifyReject
            task_masterRow.NotifyDueDate = NotifyDueDate
            task_masterRow.NotifyComplete = NotifyComplete
            task_masterRow.TaskSubject = Subject
            ' Fixed values written on every new task; the code gives them no further meaning.
            task_masterRow.LastNotifiedAssignedTo_ID = 9
            task_masterRow.Appt_ID = 1
            ' Both conditions compare against DateTime.MinValue, because a time-only VB date
            ' literal falls on 1/1/0001. Example: with ExpiryDate unset and DaysToExpire 5, the
            ' expiry is Now plus five days; with both unset, no expiry is written.
            If Me.ExpiryDate <> Nothing AndAlso Me.ExpiryDate <> #12:00:00 AM# Then
                task_masterRow.ExpiryDate = ExpiryDate
            ElseIf Me.DaysToExpire <> Nothing Then
                task_masterRow.ExpiryDate = DateAdd(DateInterval.Day, DaysToExpire, Now)
            End If


            ' Role IDs win unless they are empty or exactly "1". In that case the individual
            ' assignee IDs are used and AssignToRole is False, so a role list of "1" sends the
            ' task to users.
            If Not String.IsNullOrEmpty(AssignedTo.AssignedRolesIDs) AndAlso AssignedTo.AssignedRolesIDs <> "1" Then
                task_masterRow.AssignToIDList = AssignedTo.AssignedRolesIDs
                task_masterRow.AssignToRole = True
            Else
                task_masterRow.AssignToIDList = AssignedTo.AssigneesIDs
                task_masterRow.AssignToRole = False
            End If

            task_masterRow.AcceptOnDocDownload = AcceptOnDownload 'For the task to change status to Read on download of any attachments
            mTask.Tables.Task_Master.Rows.Add(task_masterRow)

            ' create task detail
            Dim oTask_DetailRow = mTask.Tables.Task_Detail.NewTask_DetailRow()
            ' The key is copied before Save, so the detail row links to whatever TaskMast_ID the
            ' new master row holds in memory at this point.
            oTask_DetailRow.TaskMast_ID = task_masterRow.TaskMast_ID
            ' Follows the same MinValue rule as ExpiryDate; with neither a date nor days set,
            ' ReviewDate is left unassigned.
            If Me.ReviewDate <> Nothing AndAlso Me.ReviewDate <> #12:00:00 AM# Then
                'Review date takes precedence over the days to review property
                oTask_DetailRow.ReviewDate = ReviewDate
            ElseIf Me.DaysToReview <> Nothing Then
                oTask_DetailRow.ReviewDate = DateAdd(DateInterval.Day, DaysToReview, Now)
            End If

            ' Always set. A DaysToFollowup of 0 puts the follow-up at the creation moment, which
            ' the property's validation warns about.
            oTask_DetailRow.FollowUpAssignee = DateAdd(DateInterval.Day, Me.DaysToFollowup, Now)
            oTask_DetailRow.ReviewDateNotified = False
            ' Fixed values, while the user ID comes from the environment so the record names the
            ' running user.
            oTask_DetailRow.AssignedFrom_ID = 1
            oTask_DetailRow.User_ID = workQEnvironment.User_ID
            oTask_DetailRow.CreateDate = Now
            mTask.Tables.Task_Detail.Rows.Add(oTask_DetailRow)
            ' The Insert action and caller user ID tell Save to insert both rows as new.
            mTask.Action = Enums.ObjectAction.Insert
            mTask.User_ID = {workQEnvironment.User_ID}
            mTask.Save()
            ' Reads back the first master row's key after Save. ProcessTaskCompletion and
            ' ProcessTaskCanceling depend on this value.
            TaskMaster_ID = mTask.Tables.Task_Master.Rows(0)(mTask.Tables.Task_Master.TaskMast_IDColumn)

            ' Loads the attachment whose ATM_ID equals ATM_IDToCheck and sets its TaskMast_ID to
            ' the new task. The lookup must return at least one row, because Rows(0) is indexed
            ' directly.
            If ATM_IDToCheck <> Nothing Then

                Dim oAttachment As New Attachment(workQEnvironment)
                Dim oFilter As New Filter With {.CallerUser_ID = workQEnvironment.User_ID}
                With oFilter
                    .MasterTableName = oAttachment.Tables.Attachment_Master.TableName
                    .Params.Add(oAttachment.Tables.Attachment_Master.ATM_IDColumn.ColumnName, KeyOpValuePair.Operators.Equals, CStr(ATM_IDToCheck), KeyOpValuePair.AvailableDataTypes.Number)
                End With
                oAttachment.GetAttachments(oFilter)
                oAttachment.Tables.Attachment_Master.Rows(0).Item(oAttachment.Tables.Attachment_Master.TaskMast_IDColumn) = mTask.Tables.Task_Master.Rows(0).Item(mTask.Tables.Task_Master.TaskMast_IDColumn)
                oAttachment.Save()
            End If

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Sub

#Region " GET TASKOUTCOME "
    ''' <summary>
    ''' Must run after Execute, because it queries by TaskMaster_ID. Only the first row of the first
    ''' returned table is read; if no rows come back, TaskOutcomeID, TaskOutcome and
    ''' ObjectInstanceIDList keep their previous values.
    ''' </summary>
    Public Sub ProcessTaskCompletion()
        Dim oIBPM As IBPM = Nothing
        Try
            oIBPM = ServiceFactory.GetHTTPService(Of IBPM)(workQEnvironment.FrameworkURL + CommonObjects.Constants.BPM_SERVICE)
            Dim oDs As DataSet = oIBPM.GetTaskOutcome(Me.TaskMaster_ID, workQEnvironment)
            If oDs IsNot Nothing AndAlso oDs.Tables.Count > 0 AndAlso oDs.Tables(0).Rows.Count > 0 Then
                Me.TaskOutcomeID = If(oDs.Tables(0).Rows(0).Item("OM_ID") Is System.DBNull.Value, 0, oDs.Tables(0).Rows(0).Item("OM_ID"))
                Me.TaskOutcome = If(oDs.Tables(0).Rows(0).Item("OutcomeDescription") Is System.DBNull.Value, "", oDs.Tables(0).Rows(0).Item("OutcomeDescription"))

                ' Writes the returned ObjectInstanceIDList back through the same reflected
                ' property used at creation. A null database value becomes an empty string, and
                ' nothing is written if the runtime type lacks the property.
                Dim ObjectInstanceIDListProperty = Me.GetType().GetProperty("ObjectInstanceIDList", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public, Nothing, GetType(String), {}, Nothing)
                If ObjectInstanceIDListProperty IsNot Nothing Then
                    Dim strObjectInstanceIDListValue As String = If(oDs.Tables(0).Rows(0).Item("ObjectInstanceIDList") Is System.DBNull.Value, "", oDs.Tables(0).Rows(0).Item("ObjectInstanceIDList"))

                    ObjectInstanceIDListProperty.SetValue(Me, strObjectInstanceIDListValue, Nothing)
                End If
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ' The proxy is closed whether or not an error occurred, unless it was never created or
            ' is already closed.
            If oIBPM IsNot Nothing AndAlso oIBPM.GetState <> ServiceModel.CommunicationState.Closed Then
                CommonObjects.Extensions.Close(oIBPM)
            End If
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Closes the task only when Execute completed and TaskMaster_ID is not its default value. It
    ''' reloads the task by that key and closes the first detail row; if the lookup finds no master
    ''' row, nothing happens.
    ''' </summary>
    Private Sub ProcessTaskCanceling()
        Try
            If HasExecuted Then
                If Me.TaskMaster_ID <> Nothing Then
                    Dim oTask As New Task(workQEnvironment)
                    Dim oFilter As New Filter With {.CallerUser_ID = workQEnvironment.User_ID}
                    With oFilter
                        .MasterTableName = oTask.Tables.Task_Master.TableName
                        .Params.Add(oTask.Tables.Task_Master.TaskMast_IDColumn.ColumnName, KeyOpValuePair.Operators.Equals, CStr(TaskMaster_ID), KeyOpValuePair.AvailableDataTypes.Number)
                    End With
                    oTask.GetTasks(oFilter)
                    If oTask.Tables.Task_Master.Rows.Count > 0 Then
                        Dim intTaskDetailID As Integer = oTask.Tables.Task_Detail(0).TaskDtl_ID
                        ' Closes using the first detail row's ID, the fixed value 1 and the
                        ' current environment user.
                        oTask.Close(intTaskDetailID, 1, workQEnvironment.User_ID)
                    End If
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region


End Class
