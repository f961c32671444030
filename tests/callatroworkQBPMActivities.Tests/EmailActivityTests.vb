Imports System.Data.SqlClient
Imports System.Text
Imports netDumbster.smtp

''' <summary>
''' The e-mail activities. The framework stand-in sends mail to the SMTP server at
''' WORKQ_SMTP_PORT (2525), which the test runs.
''' </summary>
Public Class EmailActivityTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance of this class for each test, so each test starts its own SMTP
    ''' server and ReceivedEmail holds only that test's mail. The port comes from WORKQ_SMTP_PORT,
    ''' or 2525 if it is not set.
    ''' </summary>
    Private ReadOnly mSmtp As SimpleSmtpServer = SimpleSmtpServer.Start(CInt(If(Environment.GetEnvironmentVariable("WORKQ_SMTP_PORT"), "2525")))

    ''' <summary>
    ''' Stopping the server frees the port for the next test's instance.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        mSmtp.Stop()
    End Sub

    <Fact>
    Public Sub MailGoesToTheOwnerTheRoleAndTheAssignerWithTheGeneratedDocument()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        ' Test data: the contact the workflow runs on, the user who started it, and a user in a role
        ' who is bound to that contact.
        Dim intContact_ID As Integer = Workflow.NewContact("Ada")
        ' The contact's address is flagged as the primary e-mail.
        TestDatabase.Insert("Address", "Contact_ID", intContact_ID, "Email", "ada@customer.example", "IsPrimaryEmail", True)
        Dim intAssigner As Integer = Workflow.NewUser("Alan")
        TestDatabase.Insert("Address", "OwnerUser_ID", intAssigner, "Email", "alan@staff.example")
        Dim intAccountant As Integer = Workflow.NewUser("Grace")
        TestDatabase.Insert("Address", "OwnerUser_ID", intAccountant, "Email", "grace@staff.example")
        ' A unique role code keeps repeated runs from clashing on the role.
        Dim intRole_ID As Integer = TestDatabase.Insert("Role_Master", "RoleCode", TestDatabase.Unique("Accounts"))
        TestDatabase.Insert("Role_User", "Role_ID", intRole_ID, "User_ID", intAccountant)
        ' Binds the accountant user as staff to the contact under the Contact global binding.
        TestDatabase.Insert("Binding_Group", "GBinding_ID", CInt(Enums.WorkflowGlobalBinding.Contact), "Owner_ID", intContact_ID, "Staff_User_ID", intAccountant)
        ' Stores the file and returns its id, which the document activity then reports as one it
        ' produced.
        Dim intATM_ID As Integer = Workflow.NewDocument("Invoice.txt", Encoding.UTF8.GetBytes("Invoice 42"))

        ' The start activity carries AssignerID, which the 'WorkflowAssigner' entry in CC is
        ' expected to resolve to.
        Dim start As New actStart("Start", "Start", env) With {.AssignerID = intAssigner, .WorkflowGroup = New ChosenGroupingByTable()}
        Dim document As New actGenerateDocument("Invoice", "Document", "1", env) With {.ProducedDocumentIDs = {intATM_ID}}
        ' GlobalBinding and Contact_ID give the 'BindingOwner' entry its contact.
        Dim email As New actSendEmail("Notify", "Email", "1", env) With {.AM_ID = Workflow.NewActivity(""), .GlobalBinding = Enums.WorkflowGlobalBinding.Contact, .Contact_ID = {intContact_ID},
                                                                         .EmailFrom = "workflow@workq.example", .EmailSubject = "Invoice ready"}
        email.InitProps()
        ' To mixes a quoted token with a role id, separated by ';'. ToRole then sets the numeric
        ' entry to be read as a role.
        email.EmailRecipients.To = "'BindingOwner';" & intRole_ID
        email.EmailRecipients.ToRole = True
        email.EmailRecipients.CC = "'WorkflowAssigner'"
        email.EmailMessage.PlainText = "Please find the invoice attached."
        ' Attachments are named by the UniqueName of the document activity that produced them.
        email.DocumentsToAttach.Add(document.UniqueName)
        ' Places the activities on one diagram, where the e-mail activity finds the start and
        ' document activities.
        Workflow.Diagram(start, document, email)

        email.Execute(env)

        Assert.True(email.HasExecuted)
        Dim mail As SmtpMessage = mSmtp.ReceivedEmail.Single()
        ' The contact's address comes first, then the address of the role member.
        Assert.Equal({"ada@customer.example", "grace@staff.example"}, mail.ToAddresses.Select(Function(a) a.Address))
        Assert.Equal("alan@staff.example", mail.Headers("Cc"))
        Assert.Equal("Invoice ready", mail.Headers("Subject"))
        Assert.Equal("Please find the invoice attached.", mail.MessageParts(0).BodyData.TrimEnd())
        ' The attachment part is matched on its filename header and its body text.
        Assert.Contains(mail.MessageParts, Function(part) part.HeaderData.Contains("filename=Invoice.txt") AndAlso part.BodyData = "Invoice 42")
    End Sub

    <Fact>
    Public Sub BodyIsTheTextOfTheGeneratedDocumentItNames()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        Dim intATM_ID As Integer = Workflow.NewDocument("Letter.html", Encoding.UTF8.GetBytes("<p>Dear customer</p>"))
        Dim start As New actStart("Start", "Start", env) With {.WorkflowGroup = New ChosenGroupingByTable()}
        Dim letter As New actGenerateDocument("Letter", "Document", "1", env) With {.ProducedDocumentIDs = {intATM_ID}}
        Dim email As New actSendEmail("Notify", "Email", "1", env) With {.EmailFrom = "workflow@workq.example", .EmailSubject = "Welcome"}
        email.EmailRecipients.To = "ada@customer.example"
        ' Setting TemplateName to the document activity's UniqueName makes that activity's
        ' generated document text the mail body.
        email.EmailMessage.TemplateName = letter.UniqueName
        Workflow.Diagram(start, letter, email)

        email.Execute(env)

        Assert.Equal("<p>Dear customer</p>", mSmtp.ReceivedEmail.Single().MessageParts(0).BodyData.TrimEnd())
    End Sub

    <Fact>
    Public Sub RoleIsResolvedWithoutChangingALaterAddressThatHoldsItsID()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        Dim intContact_ID As Integer = Workflow.NewContact("Ada")
        Dim intAccountant As Integer = Workflow.NewUser("Grace")
        TestDatabase.Insert("Address", "OwnerUser_ID", intAccountant, "Email", "grace@staff.example")
        Dim intRole_ID As Integer = TestDatabase.Insert("Role_Master", "RoleCode", TestDatabase.Unique("Accounts"))
        TestDatabase.Insert("Role_User", "Role_ID", intRole_ID, "User_ID", intAccountant)
        TestDatabase.Insert("Binding_Group", "GBinding_ID", CInt(Enums.WorkflowGlobalBinding.Contact), "Owner_ID", intContact_ID, "Staff_User_ID", intAccountant)
        ' This literal address contains the role id as text. If the role id were replaced by the
        ' member's address anywhere in the list, this address would be changed; the assertions
        ' show it arrives unchanged.
        Dim strDesk As String = "desk" & intRole_ID & "@customer.example"
        Dim email As New actSendEmail("Notify", "Email", "1", env) With {.GlobalBinding = Enums.WorkflowGlobalBinding.Contact, .Contact_ID = {intContact_ID},
                                                                         .EmailFrom = "workflow@workq.example", .EmailSubject = "Invoice ready"}
        email.EmailRecipients.To = intRole_ID & ";" & strDesk
        email.EmailRecipients.CC = intRole_ID & ";" & strDesk
        email.EmailRecipients.ToRole = True
        email.EmailMessage.PlainText = "Your invoice is ready."
        Workflow.Diagram(New actStart("Start", "Start", env), email)

        email.Execute(env)

        Dim mail As SmtpMessage = mSmtp.ReceivedEmail.Single()
        Assert.Equal({"grace@staff.example", strDesk}, mail.ToAddresses.Select(Function(a) a.Address))
        ' The Cc header lists the addresses separated by commas, so it is split and trimmed before
        ' comparing.
        Assert.Equal({"grace@staff.example", strDesk}, mail.Headers("Cc").Split(","c).Select(Function(a) a.Trim()))
    End Sub

    <Fact>
    Public Sub EmailTaskIsRefusedAtItsLicenceCheckAndSendsNothing()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        ' The activity is created with the two outcomes Approve and Decline.
        Dim intAM_ID As Integer = Workflow.NewActivity("", "Approve", "Decline")
        Dim task As New actProcessEmailTask("Decide", "EmailTask", "1", env) With {.AM_ID = intAM_ID, .EmailFrom = "workflow@workq.example", .EmailSubject = "Your decision"}
        task.InitProps()
        task.EmailRecipients.To = "boss@staff.example"
        Workflow.Diagram(New actStart("Start", "Start", env), task)

        ' Execute stops at the licence check with a TraceableException, and no mail is sent.
        Dim ex As TraceableException = Assert.Throws(Of TraceableException)(Sub() task.Execute(env))

        Assert.Equal("User session has expired", ex.InnerException.Message)
        Assert.Equal(0, mSmtp.ReceivedEmailCount)

        ' Behind the check: the task's outcomes from the procedure it calls, and the link the mail
        ' would carry for each (the text actProcessEmailTask encrypts), as the portal decodes it.
        Dim outcomes As New DataSet
        ' Reads the task's outcomes directly from the dbo.GetActivityOutcomes procedure.
        Using con As New SqlConnection(TestDatabase.ConnectionString)
            Dim cmd As New SqlCommand("dbo.GetActivityOutcomes", con) With {.CommandType = CommandType.StoredProcedure}
            cmd.Parameters.AddWithValue("@AM_ID", intAM_ID)
            Call New SqlDataAdapter(cmd).Fill(outcomes)
        End Using
        Assert.Equal({"Approve", "Decline"}, outcomes.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Description"))))
        For Each outcome As DataRow In outcomes.Tables(0).Rows
            ' Builds the request text in the form L.licence!T.task!TA.6!TO.outcome and encrypts
            ' it.
            Dim strReqID As String = GenericFunctions.EncryptString("L." & env.Licence_ID & "!T." & task.TaskMaster_ID & "!TA." & 6 & "!TO." & outcome("Rec_ID").ToString, "<encryption-password>", "1234567812345678", True)
            ' The text is unescaped and then split by DecodeParams into the keys L, T, TA and TO.
            Dim params As Dictionary(Of String, String) = workQ_Connect.Util.DecodeParams(Uri.UnescapeDataString(strReqID))
            Assert.Equal(CStr(env.Licence_ID), params("L"))
            Assert.Equal(CStr(task.TaskMaster_ID), params("T"))
            ' The TA value must parse as ObjectAction._incat_TaskSubmit.
            Assert.Equal(Enums.ObjectAction._incat_TaskSubmit, [Enum].Parse(GetType(Enums.ObjectAction), params("TA")))
            Assert.Equal(outcome("Rec_ID").ToString, params("TO"))
        Next
    End Sub

End Class
