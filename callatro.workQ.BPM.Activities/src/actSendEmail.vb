' Defines a workflow activity that sends an email built from its recipients, sender, subject, body
' template and attachments. InitDiagSurface must run before Execute, because the body-document,
' attachment and start-activity lookups all walk the flow diagram reached through
' DocumentsToAttach.DiagSurfaceHolder. Execute stores the environment, and then
' ProcessSendEmailCreation resolves recipient addresses, picks a body source and collects
' attachment document IDs from matching generate-document activities. It then calls the send-email
' HTTP service. Errors are wrapped in TraceableException together with the method name.
Imports System.ComponentModel
Imports System.IO
Imports callatro.workQ.CommonObjects
Imports Mindscape.WpfDiagramming.Foundation

<Serializable()> Public Class actSendEmail
    Inherits workQBaseActivity
    Implements IDiagramSurfaceConsumer

    Private mEmailRecipients As EmailRecipients
    ''' <summary>
    ''' Email addresses of recipients
    ''' </summary>
    <Category("General"), Description("Email addresses of recipients"), _
     workQValidationAttribute(workQValidationAttribute.InvalidValueTypes.Empty, "", False, "No recipients provided", "To"), _
     Browsable(True)> _
    Public Property EmailRecipients() As EmailRecipients
        Get
            Return mEmailRecipients
        End Get
        Set(ByVal value As EmailRecipients)
            mEmailRecipients = value
        End Set
    End Property

    Private mstrEmailFrom As String
    ''' <summary>
    ''' Email address From
    ''' </summary>
    <Browsable(True), Category("General"), Description("Email address From")> Public Property EmailFrom() As String
        Get
            Return mstrEmailFrom
        End Get
        Set(ByVal value As String)
            mstrEmailFrom = value
        End Set
    End Property

    Private mEmailMessage As EmailBodyTemplate
    ''' <summary>
    ''' Email Message
    ''' </summary>
    <Browsable(True), Category("General"), Description("Email Message"), _
    workQValidationAttribute(workQValidationAttribute.InvalidValueTypes.Empty, 0, True, "Email contains no body", "TM_ID")> _
    Public Property EmailMessage() As EmailBodyTemplate
        Get
            Return mEmailMessage
        End Get
        Set(ByVal value As EmailBodyTemplate)
            mEmailMessage = value
        End Set
    End Property


    Private mstrEmailSubject As String
    ''' <summary>
    ''' Email Subject
    ''' </summary>
    <Browsable(True), Category("General"), _
     Description("Email Subject"), _
     workQValidationAttribute(workQValidationAttribute.InvalidValueTypes.IsEmpty, "", True, "Email subject not set", "")> _
    Public Property EmailSubject() As String
        Get
            Return mstrEmailSubject
        End Get
        Set(ByVal value As String)
            mstrEmailSubject = value
        End Set
    End Property

    Private mDocumentsToAttach As EmailAttachments
    ''' <summary>
    ''' Email Attachments
    ''' </summary>
    <Browsable(True), Category("General"), Description("Email Attachments"), DisplayName("Activities To Attach")> Public Property DocumentsToAttach() As EmailAttachments
        Get
            Return mDocumentsToAttach
        End Get
        Set(ByVal value As EmailAttachments)
            mDocumentsToAttach = value
        End Set
    End Property

    ''' <summary>
    ''' Passed to the system address resolver along with the binding IDs; it starts as Nothing.
    ''' </summary>
    Private mdsExternalContact As DataSet = Nothing

    ''' <summary>
    ''' Leaves EmailRecipients, EmailMessage and DocumentsToAttach as Nothing, while InitProps and
    ''' InitDiagSurface dereference them, so those must be assigned before either runs.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing, Nothing)
    End Sub
    Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, ByVal Environment As workQEnvironment)
        MyBase.New(strName, strCategory, strID, Environment)
        EmailRecipients = New EmailRecipients
        EmailMessage = New EmailBodyTemplate
        DocumentsToAttach = New EmailAttachments
    End Sub

    ''' <summary>
    ''' Copies the activity's global binding into the message template after the base
    ''' initialisation.
    ''' </summary>
    Public Overrides Sub InitProps()
        MyBase.InitProps()
        'Populate the navigation propertes of the email classes when the activity is first instantiated.
        EmailMessage.GBinding_ID = Me.GlobalBinding
    End Sub

    
    ''' <summary>
    ''' Shares one holder with the attachments and the message so later node lookups see the same
    ''' diagram, and hands the holder's contact and user caches to the recipients.
    ''' </summary>
    Public Sub InitDiagSurface(ByVal diagSurfaceHolder As DiagSurfaceHolder) Implements callatro.workQ.BPM.Activities.IDiagramSurfaceConsumer.InitDiagSurface
        DocumentsToAttach.DiagSurfaceHolder = diagSurfaceHolder
        EmailMessage.DiagSurfaceHolder = diagSurfaceHolder
        EmailRecipients.ContactsDataCache = diagSurfaceHolder.ContactsCache
        EmailRecipients.UsersDataCache = diagSurfaceHolder.UsersCache
    End Sub

    ''' <summary>
    ''' The environment is stored first because every later step, including building the service URL
    ''' and wrapping exceptions, reads Me.workQEnvironment.
    ''' </summary>
    Public Overrides Sub Execute(ByVal workQEnvironment As workQEnvironment)
        Me.workQEnvironment = workQEnvironment
        ProcessSendEmailCreation()
    End Sub


    Public Overrides Sub [Resume](ByVal workQEnvironment As workQEnvironment)

    End Sub

    Public Overrides Sub Undo(ByVal workQEnvironment As workQEnvironment)


    End Sub
    Private Sub ProcessSendEmailCreation()

        Dim objFileSystemIF As IDocuments = Nothing
        Dim objSendEmailContract As ISendEmail = Nothing

        Try

            Dim objEmailRecipients As EmailRecipients = Me.EmailRecipients
            ' Resolves addresses using the start activity's assigner and this activity's binding
            ' and external-contact IDs; GetStartActivity throws if the diagram has no actStart
            ' node, which aborts the send.
            Util.ResolveSystemEmailAddresses(objEmailRecipients, GetStartActivity().AssignerID, Me.GlobalBinding, Contact_ID, User_ID, Business_ID, Client_ID, Me.ExternalContactID, Me.ExternalAppBindingID, ApplicationSettings, mdsExternalContact, Me.workQEnvironment)
            Me.EmailRecipients = objEmailRecipients

            Dim strBodyText As String = ""
            Dim arrDocumentAttachments() As Integer = New Integer() {}
            Dim intBodyDocumentID As Integer = 0
            ' Sender, recipients and subject are read by property name through reflection, so
            ' renaming these properties would make GetProperty return Nothing and the GetValue
            ' call fail.
            Dim strFrom As String = Me.GetType().GetProperty("EmailFrom").GetValue(Me, Nothing)
            Dim objemlRecipients As EmailRecipients = Me.GetType().GetProperty("EmailRecipients").GetValue(Me, Nothing)

            Dim strSubject As String = Me.GetType().GetProperty("EmailSubject").GetValue(Me, Nothing)


            ' Body sources are tried in order and the first match wins: a nonzero TM_ID selects
            ' none of the later branches, a template name looks up a generated document, then
            ' plain text is used, then Value as a string.
            If Me.EmailMessage.TM_ID <> 0 Then
            ElseIf Not String.IsNullOrEmpty(EmailMessage.TemplateName) Then
                'We are using a template from some activity. The template value will be set from that activity.
                For Each diagNode As IDiagramNode In CType(Me.DocumentsToAttach.DiagSurfaceHolder, DiagSurfaceHolder).FlowDiag.Nodes
                    If TypeOf diagNode.Data Is actGenerateDocument Then
                        If CType(diagNode.Data, actGenerateDocument).UniqueName = Me.EmailMessage.TemplateName Then
                            ' Uses only the first ID the matching activity produced as the body
                            ' document.
                            intBodyDocumentID = CType(diagNode.Data, actGenerateDocument).ProducedDocumentIDs(0)
                            Exit For
                        End If
                    End If
                Next
            ElseIf Not String.IsNullOrEmpty(Me.EmailMessage.PlainText) Then
                strBodyText = Me.EmailMessage.PlainText
            ElseIf Not Me.EmailMessage.Value Is Nothing Then
                strBodyText = Me.EmailMessage.Value.ToString
            End If

            'Add attachements:
            If Not Me.DocumentsToAttach Is Nothing AndAlso Me.DocumentsToAttach.Count > 0 Then
                Dim listIDs As List(Of Integer) = New List(Of Integer)
                ' Each attachment name takes all IDs from the first generate-document node with
                ' that UniqueName, and a name with no match adds nothing. For example, names A and
                ' B whose nodes produced {5, 7} and {9} give the array {5, 7, 9}.
                For Each strDoc As String In Me.DocumentsToAttach
                    For Each diagNode As IDiagramNode In CType(Me.DocumentsToAttach.DiagSurfaceHolder, DiagSurfaceHolder).FlowDiag.Nodes
                        If TypeOf diagNode.Data Is actGenerateDocument Then
                            If CType(diagNode.Data, actGenerateDocument).UniqueName = strDoc Then
                                For Each docID As Integer In CType(diagNode.Data, actGenerateDocument).ProducedDocumentIDs
                                    listIDs.Add(docID)
                                Next
                                ' Leaves only the node loop, so the next attachment name is still
                                ' processed.
                                Exit For
                            End If
                        End If
                    Next
                Next
                arrDocumentAttachments = listIDs.ToArray

            End If

            ' Builds the service endpoint by appending the send-email constant to the framework
            ' URL.
            objSendEmailContract = callatro.Common.ServiceFactory.GetHTTPService(Of ISendEmail)(String.Concat(Me.workQEnvironment.FrameworkURL, Constants.SENDEMAIL_SERVICE))

            ' Role lookup needs a single binding record: the first Business, Contact or User ID
            ' that matches GlobalBinding; any other binding leaves the ID at 0.
            If objemlRecipients.ToRole Or objemlRecipients.CCRole Or objemlRecipients.BCCRole Then
                'There are roles specified for one of the recipient types. Resolve based on binding and role type
                Dim intGBindingID As Integer
                If Me.GlobalBinding = Enums.WorkflowGlobalBinding.Business Then
                    intGBindingID = Me.Business_ID(0)
                ElseIf Me.GlobalBinding = Enums.WorkflowGlobalBinding.Contact Then
                    intGBindingID = Me.Contact_ID(0)
                ElseIf Me.GlobalBinding = Enums.WorkflowGlobalBinding.User Then
                    intGBindingID = Me.User_ID(0)
                End If
                Util.ResolveEmailFromBindingAndRole(objemlRecipients, Me.GlobalBinding, intGBindingID, workQEnvironment)
            End If

            ' A zero document ID means no template document was found, so the text body goes
            ' through SendEmail; otherwise SendEmailDocBody sends that document as the body.
            ' Attachments default to an empty array rather than Nothing.
            If intBodyDocumentID = 0 Then
                objSendEmailContract.SendEmail(strFrom, objemlRecipients, strSubject, strBodyText, True, arrDocumentAttachments, Me.workQEnvironment)
            Else
                objSendEmailContract.SendEmailDocBody(strFrom, objemlRecipients, strSubject, intBodyDocumentID, True, arrDocumentAttachments, Me.workQEnvironment)
            End If

            ' Marked executed only after the service call returns without an exception.
            Me.HasExecuted = True
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "ProcessSendEmailCreation")
        Finally
            CType(objSendEmailContract, IContractBase).Close()
            CType(objFileSystemIF, IContractBase).Close()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the first actStart node found in the diagram reached through DocumentsToAttach. Its
    ''' own not-found exception is caught by the Catch below and wrapped again in
    ''' TraceableException.
    ''' </summary>
    Public Function GetStartActivity() As actStart
        Dim objStartActivity As actStart = Nothing
        Try
            For Each diagNode As IDiagramNode In CType(Me.DocumentsToAttach.DiagSurfaceHolder, DiagSurfaceHolder).FlowDiag.Nodes
                If TypeOf diagNode.Data Is actStart Then
                    objStartActivity = diagNode.Data
                    Exit For
                End If
            Next

            If objStartActivity Is Nothing Then
                Throw New Exception("The Start activity was not found in any of the current diagram nodes")
            End If

        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "GetStartActivity")
        End Try

        Return objStartActivity
    End Function

    ''' <summary>
    ''' Loads Word document bytes with Aspose.Words and saves them as HTML into a memory stream,
    ''' which is rewound so the reader returns the whole output as one string.
    ''' </summary>
    Private Function ConvertWordBinToHTML(ByVal wordBin As Byte()) As String
        Dim strHTML As String = ""

        Try


            Dim memDOCstream As MemoryStream = New MemoryStream(wordBin)
            memDOCstream.Position = 0
            Dim doc As Aspose.Words.Document = New Aspose.Words.Document(memDOCstream)
            Dim memHTMLstream As MemoryStream = New IO.MemoryStream

            doc.Save(memHTMLstream, Aspose.Words.SaveFormat.Html)
            memHTMLstream.Position = 0
            Dim readHTMLstream As StreamReader = New StreamReader(memHTMLstream)
            strHTML = readHTMLstream.ReadToEnd()

        Catch ex As Exception
            Throw New TraceableException(ex, Me, "ConvertExcelBinToPdfBin")
        End Try

        Return strHTML
    End Function


End Class
