Imports System.Reflection
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports callatro.workQ.ConfigurationLoader
Imports Microsoft.WindowsAzure.ServiceRuntime
Imports Microsoft.WindowsAzure.StorageClient
Imports callatro.workQ.CommonObjects
Imports Mindscape.WpfDiagramming.FlowDiagrams
Imports System.ComponentModel
Imports Mindscape.WpfDiagramming.Foundation
Imports callatro.workQ.CustomObjectsService.CustomProcs
Imports callatro.Common
Imports callatro.Common.Documents
Imports callatro.workQ.BusinessRulesEditor


''' <summary>
''' Sends a workflow email task: at run time it resolves the recipients, finds the body document and
''' the attachment documents by matching names against document-generating nodes on the process
''' diagram, adds one action-link section per activity outcome, and posts everything to the email
''' service. InitDiagSurface has to run before Execute or GetStartActivity, because every diagram
''' lookup goes through the holder it hands to the message and the attachments. The inherited
''' human-task settings are hidden from the property grid. Priority and AssignedTo return fixed
''' values, so the email-specific properties are what this task is configured with.
''' </summary>
<Serializable()> _
Public Class actProcessEmailTask
    Inherits actProcessHumanTask
    Implements IDiagramSurfaceConsumer


    ''' <summary>
    ''' Backing fields for the browsable email properties. Only the four-argument constructor
    ''' creates these objects; the parameterless one leaves them Nothing.
    ''' </summary>
    Private mEmailRecipients As EmailRecipients
    Private mstrEmailFrom As String
    Private mEmailMessage As EmailBodyTemplate
    Private mstrEmailSubject As String
    Private mDocumentsToAttach As EmailAttachments

    ''' <summary>
    ''' Passed to ResolveSystemEmailAddresses on every Execute; it starts as Nothing and no other
    ''' line in this class assigns it.
    ''' </summary>
    Private mdsExternalContact As DataSet = Nothing

  

#Region " Task properties Overrides"
    ''' <summary>
    ''' The four-argument constructor sets this to "EmailDecisionTask", so the validation rule for
    ''' an empty subject is satisfied by default.
    ''' </summary>
    <Browsable(False)> _
    <DisplayName("Subject")> _
    <Description("Task Subject")> _
    <Workq.CommonObjects.workQValidation(workQValidationAttribute.InvalidValueTypes.ListItemNotSelected, "", True, "Task has no subject set", "")> _
    <CategoryAttribute("Task Params")> _
  Public Overrides Property Subject As String

    <DisplayName("Task Priority")> _
    <Browsable(False)> _
    <Description("Task priority")> _
    <CategoryAttribute("Task Params")> _
    Public Overrides Property Priority As Workq.CommonObjects.TaskPriority
        Get
            ' A new Normal priority with ID "1" is built on every read, and the setter discards
            ' its value, so an assigned priority always reads back as Normal.
            Dim objPriority As New Workq.CommonObjects.TaskPriority
            objPriority.Priority = "Normal"
            objPriority.PriorityID = "1"
            Return objPriority
        End Get
        Set(ByVal value As Workq.CommonObjects.TaskPriority)
        End Set
    End Property

    ''' <summary>
    ''' These notification and day-count settings are auto-properties hidden from the grid; nothing
    ''' in this class reads them.
    ''' </summary>
    <DisplayName("Notify Due Change")> _
    <Browsable(False)> _
    <Description("Notification of due date change")> _
    <CategoryAttribute("Task Params")> _
    Public Overrides Property NotifyDueChange As Boolean

    <DisplayName("Notify Due Date Changes")> _
     <Browsable(False)> _
    <Description("Notification of due date changes")> _
    <CategoryAttribute("Task Params")> _
    Public Overrides Property NotifyDueDate As Boolean

    <DisplayName("Notify Task Completion")> _
    <Browsable(False)> _
    <Description("Notification of task completion required ")> _
    <CategoryAttribute("Task Params")> _
    Public Overrides Property NotifyComplete As Boolean
    <DisplayName("Notify Task Rejection")> _
     <Browsable(False)> _
    <Description("Notification of task rejection")> _
    <CategoryAttribute("Task Params")> _
    Public Overrides Property NotifyReject As Boolean

    <DisplayName("Days To Complete")> _
    <Browsable(False)> _
    <Description("Number of days to compete a task")> _
    <CategoryAttribute("Task Params")> _
    Public Overrides Property DaysToFollowup As Integer

    <DisplayName("Days To Review")> _
     <Browsable(False)> _
    <Description("Number of days to review")> _
    <CategoryAttribute("Task Params")> _
    Public Overrides Property DaysToReview As Integer

#End Region

    <Browsable(False)> _
    Public Overrides Property AssignedTo As Workq.CommonObjects.TaskAssignment
        Get
            ' Each read builds a new assignment that carries the current AM_ID and the fixed
            ' assignee "None". The setter ignores its value.
            Dim objAssignedTo As New Workq.CommonObjects.TaskAssignment
            objAssignedTo.AM_ID = AM_ID
            objAssignedTo.Assignees = "None"
            objAssignedTo.AssigneesIDs = "1"
            Return objAssignedTo
        End Get
        Set(ByVal value As Workq.CommonObjects.TaskAssignment)
        End Set
    End Property


    ''' <summary>
    ''' The validation attribute names the TM_ID member and the Zero rule, so a template whose TM_ID
    ''' is 0 is reported as "Email contains no body".
    ''' </summary>
    <Browsable(True)>
    <Description("Email Message")>
    <CategoryAttribute("General")>
    <workQValidation(workQValidationAttribute.InvalidValueTypes.Zero, 0, True, "Email contains no body", "TM_ID")>
    Public Property EmailMessage() As EmailBodyTemplate
        Get
            Return mEmailMessage
        End Get

        Set(value As EmailBodyTemplate)
            mEmailMessage = value
        End Set
    End Property

    ''' <summary>
    ''' Execute enumerates this collection as unique-name strings. GetStartActivity also searches
    ''' through its DiagSurfaceHolder, so attachments need a holder even when the list is empty.
    ''' </summary>
    <Browsable(True)>
    <DisplayName("Activities To Attach")>
    <Description("Email Attachments")>
    <CategoryAttribute("General")>
    Public Property DocumentsToAttach() As EmailAttachments
        Get
            Return mDocumentsToAttach
        End Get

        Set(value As EmailAttachments)
            mDocumentsToAttach = value
        End Set
    End Property

    ''' <summary>
    ''' This is the subject that goes on the email, separate from the hidden task Subject above.
    ''' </summary>
    <Description("Email Subject")>
    <CategoryAttribute("General")>
    <Browsable(True)>
    <workQValidation(workQValidationAttribute.InvalidValueTypes.ListItemNotSelected, "", True, "Email subject not set", "")>
    Public Property EmailSubject() As String
        Get
            Return mstrEmailSubject
        End Get

        Set(value As String)
            mstrEmailSubject = value
        End Set
    End Property

    <Description("Email address From")>
    <CategoryAttribute("General")>
    <Browsable(True)>
    Public Property EmailFrom() As String
        Get
            Return mstrEmailFrom
        End Get

        Set(value As String)
            mstrEmailFrom = value
        End Set
    End Property


    <CategoryAttribute("General")>
    <Description("Email addresses of recipients")>
    <Browsable(True)>
    Public Property EmailRecipients() As EmailRecipients
        Get
            Return mEmailRecipients
        End Get

        Set(value As EmailRecipients)
            mEmailRecipients = value
        End Set
    End Property


#Region " Constructors "

    ''' <summary>
    ''' Creates no recipients, message or attachments, so those properties must be assigned before
    ''' InitDiagSurface or Execute dereferences them.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, ByVal Environment As workQEnvironment)
        MyBase.New(strName, strCategory, strID, Environment)
        ' The empty objects created here are what InitDiagSurface later attaches the caches and
        ' the diagram holder to.
        EmailRecipients = New EmailRecipients
        EmailMessage = New EmailBodyTemplate
        DocumentsToAttach = New EmailAttachments
        Subject = "EmailDecisionTask"

    End Sub

#End Region

#Region "IDiagramSurfaceConsumer implementation"

    ''' <summary>
    ''' The message, the recipient caches and the attachments all share the same holder, which is
    ''' what lets Execute and GetStartActivity search the same diagram's nodes.
    ''' </summary>
    Public Sub InitDiagSurface(ByVal diagSurfaceHolder As DiagSurfaceHolder) Implements IDiagramSurfaceConsumer.InitDiagSurface
        EmailMessage.DiagSurfaceHolder = diagSurfaceHolder
        EmailRecipients.ContactsDataCache = diagSurfaceHolder.ContactsCache
        EmailRecipients.UsersDataCache = diagSurfaceHolder.UsersCache
        DocumentsToAttach.DiagSurfaceHolder = diagSurfaceHolder

    End Sub

#End Region

    Public Overrides Sub Execute(ByVal workQEnvironment As workQEnvironment)

        Dim objSendEmail As ISendEmail = Nothing
        Dim dsActOutcomes As DataSet
        Dim Parameters As Dictionary(Of String, String), lstDynamicSectionData As List(Of Dictionary(Of String, String))
        Try


            ' The base Execute runs first. If it throws, nothing is sent and the failure is
            ' wrapped in the Catch below.
            MyBase.Execute(workQEnvironment)

            ' GetStartActivity supplies the assigner; it throws when the diagram has no start
            ' node, which aborts the send.
            Util.ResolveSystemEmailAddresses(EmailRecipients, GetStartActivity.AssignerID, GlobalBinding, Contact_ID, User_ID, Business_ID, Client_ID, ExternalContactID, ExternalAppBindingID, ApplicationSettings, mdsExternalContact, workQEnvironment)

            ' These values are read by property name on the runtime type. Renaming one of the
            ' properties would only fail here, at run time.
            Dim strEmailFrom As String = Me.GetType().GetProperty("EmailFrom").GetValue(Me, Nothing)
            Dim objEmailRecipients As EmailRecipients = Me.GetType().GetProperty("EmailRecipients").GetValue(Me, Nothing)
            Dim strEmailSubject As String = Me.GetType().GetProperty("EmailSubject").GetValue(Me, Nothing)

            ' An upper bound of -1 gives an empty array, so the service receives zero attachments
            ' when none are configured.
            Dim Documents(-1) As Integer
            'start diagram node for the selected email template 
            Dim intEmailRef As Integer = 0
            If Not String.IsNullOrEmpty(EmailMessage.TemplateName) Then

                For Each nodeEmailTmpl As IDiagramNode In CType(EmailMessage.DiagSurfaceHolder, DiagSurfaceHolder).FlowDiag.Nodes
                    If TypeOf (nodeEmailTmpl).Data Is actGenerateDocument Then
                        If DirectCast(nodeEmailTmpl.Data, actGenerateDocument).UniqueName = EmailMessage.TemplateName Then
                            intEmailRef = DirectCast(nodeEmailTmpl.Data, actGenerateDocument).ProducedDocumentIDs(0)
                            Exit For
                        End If

                    End If

                Next
               
                'end diagram node for the selected email template 
            End If

            Dim lstDocumentsToSendIds As List(Of Integer)

            ' For each name, the first matching node contributes all of its produced IDs. For
            ' example, names A and B, where A produced 10 and 11 and B matches nothing, give
            ' Documents = {10, 11}. A duplicated name adds its IDs twice.
            If Not DocumentsToAttach Is Nothing AndAlso DocumentsToAttach.Count > 0 Then
                lstDocumentsToSendIds = New List(Of Integer)

                For Each uniquename As String In Me.DocumentsToAttach
                    For Each node As IDiagramNode In CType(DocumentsToAttach.DiagSurfaceHolder, DiagSurfaceHolder).FlowDiag.Nodes
                        If TypeOf node.Data Is actGenerateDocument Then
                            If DirectCast(node.Data, actGenerateDocument).UniqueName = uniquename Then
                                For Each intDocRef As Integer In DirectCast(node.Data, actGenerateDocument).ProducedDocumentIDs
                                    lstDocumentsToSendIds.Add(intDocRef)
                                Next
                                ' This leaves only the inner node loop, so the search moves on to
                                ' the next attachment name.
                                Exit For
                            End If
                        End If
                    Next
                Next
                Documents = lstDocumentsToSendIds.ToArray
            End If

            ' The dictionary is created empty and is passed to the service unchanged.
            Parameters = New Dictionary(Of String, String)(5)

            lstDynamicSectionData = New List(Of Dictionary(Of String, String))
           
            ' Outside the Azure role environment, fixed local values stand in for the link base
            ' URL and the encryption settings.
            Dim ConnectWebURL As String = If(RoleEnvironment.IsAvailable, ConfigurationLoader.ConfigurationLoader.GetConfigurationSettingValue("ConnectWebURL"), "http://localhost")

            Dim ConnectWebEncryptionPassword As String = If(RoleEnvironment.IsAvailable, ConfigurationLoader.ConfigurationLoader.GetConfigurationSettingValue("ConnectWebEncryptionPassword"), "<encryption-password>")
            Dim ConnectWebEncryptionIV As String = If(RoleEnvironment.IsAvailable, ConfigurationLoader.ConfigurationLoader.GetConfigurationSettingValue("ConnectWebEncryptionIV"), "1234567812345678")

            ' Outcomes are looked up by the AM_ID in the first Task_Master row. The result is read
            ' from Tables(0), using its Rec_ID and Description columns.
            dsActOutcomes = ExecProcGetActivityOutcomes(CType(mTask, TaskAG).Tables.Task_Master.Rows(0).Item(CType(mTask, TaskAG).Tables.Task_Master.AM_IDColumn), workQEnvironment)
            ' One dictionary per outcome row, each filling the two placeholders used by
            ' "EmailTaskAuxSection". Two outcomes therefore give two dictionaries, and so two
            ' repeated sections in the email.
            For Each dtRow As DataRow In dsActOutcomes.Tables(0).Rows
                lstDynamicSectionData.Add(New Dictionary(Of String, String))

                ' The plain text is "L.<licence>!T.<task master id>!TA.6!TO.<Rec_ID>". For licence
                ' 5, task 42 and outcome 3 it is "L.5!T.42!TA.6!TO.3", which is then encrypted
                ' with the configured password and IV.
                Dim ReqID = GenericFunctions.EncryptString("L." & workQEnvironment.Licence_ID & _
                                          "!T." & CType(mTask, TaskAG).Tables.Task_Detail(0)(CType(mTask, TaskAG).Tables.Task_Detail.TaskMast_IDColumn).ToString & _
                                          "!TA." & 6 & _
                                          "!TO." & dtRow.Item("Rec_ID").ToString, ConnectWebEncryptionPassword, ConnectWebEncryptionIV, True)
                ' Index Count - 1 targets the dictionary added for the current row.
                lstDynamicSectionData(lstDynamicSectionData.Count - 1).Add("*|TASKACTIONURL|*", ConnectWebURL & "/External/TaskAction.aspx?ReqID=" & ReqID)
                lstDynamicSectionData(lstDynamicSectionData.Count - 1).Add("*|TASKACTION|*", dtRow.Item("Description").ToString)
            Next
            ' The proxy is created for the framework URL plus the send-email path, and the
            ' template reference, attachments and sections all go out in this single call.
            objSendEmail = ServiceFactory.GetHTTPService(Of ISendEmail)(workQEnvironment.FrameworkURL & Constants.SENDEMAIL_SERVICE) 'SendEmail
                objSendEmail.SendEmailDocBodyWithDynamicSection(strEmailFrom, objEmailRecipients, strEmailSubject, intEmailRef, "EmailTaskAuxSection", Parameters, lstDynamicSectionData, True, Documents, workQEnvironment)
        Catch ex As Exception

            ' Every failure in the steps above, including one from the base Execute, leaves as a
            ' TraceableException tied to this activity.
            Throw New TraceableException(ex, workQEnvironment, Me, "")
        Finally
            objSendEmail.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Resume and Undo do nothing for this task, so a sent email is neither resumed nor reversed.
    ''' </summary>
    Public Overrides Sub [Resume](ByVal workQEnvironment As workQEnvironment)

    End Sub

    Public Overrides Sub Undo(ByVal workQEnvironment As workQEnvironment)

    End Sub

    ''' <summary>
    ''' Returns the first actStart node reached through the attachments' diagram holder. A missing
    ''' start node or a missing holder leaves as a TraceableException tagged "GetStartActivity".
    ''' </summary>
    Public Function GetStartActivity() As actStart
        Dim ret As actStart = Nothing
        Try
            For Each nodeStart As IDiagramNode In CType(DocumentsToAttach.DiagSurfaceHolder, DiagSurfaceHolder).FlowDiag.Nodes
                If TypeOf (nodeStart).Data Is actStart Then
                    ret = DirectCast(nodeStart.Data, actStart)
                    Exit For
                End If
            Next
            If ret Is Nothing Then
                Throw New Exception("The Start activity was not found in any of the current diagram nodes")
            End If
        Catch ex As Exception
            Throw New TraceableException(ex, workQEnvironment, Me, "GetStartActivity")
        End Try
        Return ret

    End Function

    ''' <summary>
    ''' The setting name is chosen by IsInAzure. If the lookup throws, a fixed connection string is
    ''' returned instead of an error.
    ''' </summary>
    Private Function GetLicenceDBConnectionString() As String
        Try
            If IsInAzure() Then
                Return ConfigurationLoader.ConfigurationLoader.GetConfigurationSettingValue("AzureLicenceDBConnection")

            Else
                Return ConfigurationLoader.ConfigurationLoader.GetConfigurationSettingValue("LocalLicenceDBConnection")
            End If
        Catch
            Return "Initial Catalog=workQLogin;Data Source=dbserver.example;user id=workQDbAdmin;password=<password>"
        End Try

    End Function

    Private Function IsInAzure() As Boolean
        Try
            ' When USERDOMAIN is not set, GetEnvironmentVariable returns Nothing and Contains
            ' throws; the Catch turns that case into False.
            Return RoleEnvironment.IsAvailable AndAlso Not Environment.GetEnvironmentVariable("USERDOMAIN").Contains("ENGINEROOM")
        Catch
            Return False
        End Try


    End Function
    Private Shared Function ExecProcGetActivityOutcomes(ByVal intAM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
        ' Validate the environment object
        workQEnvironment.Validate()
        ' Create the SQL connection
        Dim connection As New SqlClient.SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Open the connection
        connection.Open()

        ' Create the resulting dataset
        Dim resultsDataSet As New DataSet("GetActivityOutcomes")
        ' Create the SQLCommand object
        Dim command As New SqlClient.SqlCommand("dbo.GetActivityOutcomes", connection)
        ' Create the SqlParameter object
        Dim parameterAM_ID As SqlClient.SqlParameter = Nothing

        ' Set command properties
        command.CommandType = CommandType.StoredProcedure
        ' Create the Parameters
        parameterAM_ID = command.Parameters.Add("@AM_ID", SqlDbType.Int)
        parameterAM_ID.Value = intAM_ID
        Try
            Dim da As New SqlClient.SqlDataAdapter(command)

            ' Fill leaves an already-open connection open, which is why the Finally block closes
            ' it whether the query succeeds or throws.
            da.Fill(resultsDataSet, "GetActivityOutcomes")

        Catch ex As Exception

        Throw ex
        Finally
            If connection.State = ConnectionState.Open Then
                ' The connection is still open
                connection.Close()
            End If

        End Try


        Return resultsDataSet
    End Function

End Class
