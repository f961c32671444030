Imports System.Data.SqlClient
Imports System.Net.Http
Imports System.Text
Imports System.Web
Imports System.Web.SessionState
Imports callatro.workQ.BPM.Activities

''' <summary>
''' DataService's jobs behind sign-in, called in this process as the site calls them: the request's
''' session holds a signed-in user's environment, which the test builds itself since the licence
''' service refuses every sign-in; each job goes through Util and 006's business objects to the
''' framework stand-in, with data the test saves first.
''' </summary>
<Collection("site")>
Public Class SignedInTests
    Private ReadOnly site As SiteFixture
    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so env and u are fresh in every
    ''' test.
    ''' </summary>
    Private ReadOnly env As workQEnvironment = TestEnvironment.SignedIn()
    Private ReadOnly u As String = TestDatabase.Unique("")

    Public Sub New(ByVal fixture As SiteFixture)
        site = fixture
    End Sub

    ''' <summary>DataService on a request whose session is signed in as env (as Auth leaves it).</summary>
    Private Function SignedInService() As DataService
        ' Configuration read during a request is the web application's: here, this folder's.
        AppDomain.CurrentDomain.SetData(".appPath", AppDomain.CurrentDomain.BaseDirectory)
        AppDomain.CurrentDomain.SetData(".appVPath", "/")
        ' This is a minimal request to DataService.asmx with an empty query string. Its response
        ' writes into a throwaway StringWriter, but RedirectLocation can still be read, as the
        ' sign-out test does.
        Dim ctx As New HttpContext(New HttpRequest("DataService.asmx", "http://127.0.0.1/DataService.asmx", ""), New HttpResponse(New IO.StringWriter()))
        ' This attaches an in-process, cookie-mode session with ID u and a 60-minute timeout. It
        ' is marked new and not read-only, so writes to Session succeed.
        SessionStateUtility.AddHttpSessionStateToContext(ctx, New HttpSessionStateContainer(u, New SessionStateItemCollection(), New HttpStaticObjectsCollection(),
                                                                                                60, True, HttpCookieMode.UseCookies, SessionStateMode.InProc, False))
        ' The sign-out test expects this key to be cleared.
        ctx.Session("wqenv") = env
        ' The service reaches the session through HttpContext.Current, so the context must be set
        ' before the service is used.
        HttpContext.Current = ctx
        Return New DataService()
    End Function

    Private Shared Function Column(dt As DataTable, strColumn As String) As List(Of Integer)
        ' Each value goes through CInt, so a DBNull in the column throws instead of being skipped.
        Return dt.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(strColumn))).ToList()
    End Function

    ''' <summary>
    ''' A task as the workflow saves it, its current detail assigned to intAssignedTo_ID; TaskMast_ID.
    ''' </summary>
    Private Function SaveTask(intAssignedTo_ID As Integer, ParamArray values() As Object) As Integer
        ' The typed dataset supplies only the Task_Master schema, which is passed to Required
        ' together with the column/value pairs.
        Dim tables As New TaskSTDS
        ' TaskSubject comes first, followed by the caller's extra pairs. For example, SaveTask(id,
        ' "AM_ID", 5) inserts {"TaskSubject", "T" & u, "AM_ID", 5}.
        Dim intTask As Integer = TestDatabase.Insert("Task_Master", Required(tables.Task_Master, New Object() {"TaskSubject", "T" & u}.Concat(values).ToArray()))
        ' Every saved task gets one detail, and that detail is current until Reassign adds a newer
        ' one.
        Reassign(intTask, intAssignedTo_ID)
        Return intTask
    End Function

    ''' <summary>A newer detail of the task, assigned to intAssignedTo_ID: the task's current one.</summary>
    Private Shared Sub Reassign(intTaskMast_ID As Integer, intAssignedTo_ID As Integer)
        ' A second detail for the same task is treated by these tests as the task's current one,
        ' replacing the earlier assignee.
        TestDatabase.Insert("Task_Detail", Required(New TaskSTDS().Task_Detail, "TaskMast_ID", intTaskMast_ID, "AssignedTo_ID", intAssignedTo_ID))
    End Sub

    <Fact>
    Public Sub SignIn_IsRefusedByTheLicenceService_SignOut_EndsTheSession()
        ' Signed in as Login.aspx does, on the running site: the licence service knows no user.
        Dim res As HttpResponseMessage = site.Client.PostAsync(site.BaseUrl & "DataService.asmx/Auth", New StringContent(
            "{""strUserName"":""U" & u & """,""strPassword"":""secret"",""boolRememberMe"":false,""strDocLoc"":""""}", Encoding.UTF8, "application/json")).Result
        ' The exact JSON body is compared, with the result wrapped in d as the .asmx JSON endpoint
        ' returns it.
        Assert.Equal("{""d"":-3}", res.Content.ReadAsStringAsync().Result)

        ' Sign-out is tested on an in-process service because the sign-in on the site above cannot
        ' succeed.
        Dim svc As DataService = SignedInService()
        svc.PerformLogout()

        Assert.Null(HttpContext.Current.Session("wqenv"))
        ' Once the session entry is gone, a session method is expected to return Nothing and
        ' redirect the response to the login page.
        Assert.Null(svc.GetBusinesses())
        Assert.Contains("login.aspx", HttpContext.Current.Response.RedirectLocation, StringComparison.OrdinalIgnoreCase)
    End Sub

    <Fact>
    Public Sub TaskList_HoldsTheUsersTasksWithTheirAttachmentsAndNotes()
        ' One task is current to this user, one to another user (+1000 stays clear of
        ' env.User_ID), and one is first assigned here and then reassigned away.
        Dim intTask As Integer = SaveTask(env.User_ID)
        Dim intOthersTask As Integer = SaveTask(env.User_ID + 1000)
        Dim intReassigned As Integer = SaveTask(env.User_ID)
        Reassign(intReassigned, env.User_ID + 1000)
        Dim intAttachment As Integer = TestDatabase.Insert("Attachment_Master", "TaskMast_ID", intTask, "Filename", "A" & u, "Attachment", New Byte() {1, 2})
        Dim intNote As Integer = TestDatabase.Insert("Note_Master", "TaskMast_ID", intTask, "NoteText", "N" & u)
        Dim svc As DataService = SignedInService()

        Dim ds As DataSet = svc.GetTasksData(True, True)

        Assert.Contains(intTask, Column(ds.Tables(0), "TaskMast_ID"))
        Assert.DoesNotContain(intOthersTask, Column(ds.Tables(0), "TaskMast_ID"))
        ' The reassigned task still has an older detail for this user. It must not be listed,
        ' because its current detail belongs to someone else.
        Assert.DoesNotContain(intReassigned, Column(ds.Tables(0), "TaskMast_ID"))
        Dim envNewAssignee As workQEnvironment = TestEnvironment.SignedIn()
        envNewAssignee.User_ID = env.User_ID + 1000
        ' Util is called directly with an environment whose User_ID is the new assignee. It
        ' filters on any detail's AssignedTo_ID, then keeps only rows whose AssignedTo_ID matches,
        ' so the task is listed here.
        Assert.Contains(intReassigned, Column(Util.GetTasksData(False, False, envNewAssignee).Tables(0), "TaskMast_ID"))
        ' With both flags True, each kept task's attachments and notes are merged in. They are
        ' read here by their view table names.
        Assert.Contains(intAttachment, Column(ds.Tables("GetAttachments_View"), "ATM_ID"))
        Assert.Contains(intNote, Column(ds.Tables("GetNotes_View"), "NM_ID"))
        ' Assert.Equal compares the sequences element by element, so exactly this one attachment
        ' must come back for the task.
        Assert.Equal({intAttachment}, Column(svc.GetAllAttachmentsForWorkflowOrTask(intTask), "ATM_ID"))
        Assert.Equal({intNote}, Column(svc.GetAllNotesForWorkflowOrTask(intTask), "NM_ID"))
    End Sub

    <Fact>
    Public Sub ActionTasks_AcceptsRejectsAndSubmitsWithAnOutcome_CountingWhatWasActioned()
        ' Reassigned to this user from another: the newer detail is the one actioned.
        Dim intAccepted As Integer = SaveTask(env.User_ID + 1000)
        Reassign(intAccepted, env.User_ID)
        Dim intRejected As Integer = SaveTask(env.User_ID)
        Dim intSubmitted As Integer = SaveTask(env.User_ID)
        Dim intOutcome As Integer = TestDatabase.Insert("Outcome_Master", "OutcomeCode", "O" & u, "OutcomeDescription", "Outcome " & u)
        Dim svc As DataService = SignedInService()

        ' A task that is not there is not counted.
        Assert.Equal(1, svc.ActionTasks(New List(Of Integer) From {intAccepted, -1}, "_incat_TaskAccept", 0))
        ' Only submit passes the outcome on (to Close), so 0 is given where no outcome applies.
        Assert.Equal(1, svc.ActionTasks(New List(Of Integer) From {intRejected}, "_incat_TaskReject", 0))
        ' Util's submit accepts the detail and then closes it with intOutcome. The detail is
        ' expected to end with submit status and that OM_ID.
        Assert.Equal(1, svc.ActionTasks(New List(Of Integer) From {intSubmitted}, "_incat_TaskSubmit", intOutcome))

        ' Each listed task is mapped to its current detail row, fetched again by TaskDtl_ID so
        ' that Status and OM_ID come from Task_Detail.
        Dim details As Dictionary(Of Integer, DataRow) = svc.GetTasksData(False, False).Tables(0).Rows.Cast(Of DataRow)().
            ToDictionary(Function(r) CInt(r("TaskMast_ID")), Function(r) TableHandlers.ExecProcSelectTask_DetailByID(CInt(r("TaskDtl_ID")), Nothing, Nothing, env).Tables(0).Rows(0))
        ' Status is stored as a Short, so the enum is converted with CShort. Otherwise
        ' Assert.Equal would compare an Integer to a Short and fail.
        Assert.Equal(CShort(Enums.ObjectAction._incat_TaskAccept), details(intAccepted)("Status"))
        Assert.Equal(CShort(Enums.ObjectAction._incat_TaskReject), details(intRejected)("Status"))
        Assert.Equal(CShort(Enums.ObjectAction._incat_TaskSubmit), details(intSubmitted)("Status"))
        Assert.Equal(intOutcome, details(intSubmitted)("OM_ID"))
    End Sub

    <Fact>
    Public Sub Lists_HoldWhatWasSaved()
        ' Util's list filters take every row with a key above 0 and no result limit, so rows saved
        ' now appear however many rows already exist.
        Dim intBusiness As Integer = TestDatabase.Insert("Business_Master", "BusinessName", "B" & u)
        Dim intContact As Integer = TestDatabase.Insert("Contact_Master", "FirstName", "C" & u)
        Dim intClient As Integer = TestDatabase.Insert("Client_Master", "ClientCode", "K" & u)
        Dim intUser As Integer = TestDatabase.Insert("User_Master", "FirstName", "U" & u)
        Dim svc As DataService = SignedInService()

        Assert.Contains(intBusiness, Column(svc.GetBusinesses(), "Business_ID"))
        Assert.Contains(intContact, Column(svc.GetContacts(), "Contact_ID"))
        Assert.Contains(intClient, Column(svc.GetClients(), "Client_ID"))
        ' In Util, users come from the Users service rather than from a business object.
        Assert.Contains(intUser, Column(svc.GetUsers(), "User_ID"))
    End Sub

    <Fact>
    Public Sub UpdateNote_SavesANewNoteThenItsChange()
        Dim intTask As Integer = SaveTask(env.User_ID)
        Dim svc As DataService = SignedInService()

        ' NM_ID 0 creates a new note. Only the task is set, and the contact, client, business and
        ' office are all 0.
        Dim intNote As Integer = svc.UpdateNote(0, "N" & u, intTask, 0, 0, 0, 0, env.User_ID, Now)
        ' Passing the returned ID loads and updates that row instead of adding one, so the same ID
        ' comes back.
        Dim intChanged As Integer = svc.UpdateNote(intNote, "M" & u, intTask, 0, 0, 0, 0, env.User_ID, Now)

        Assert.True(intNote > 0)
        Assert.Equal(intNote, intChanged)
        Dim notes As DataTable = svc.GetAllNotesForWorkflowOrTask(intTask)
        ' Single() shows that the update added no second note. The view exposes the saved NoteText
        ' as Note.
        Assert.Equal({CObj(intNote), "M" & u}, {notes.Rows.Cast(Of DataRow).Single()("NM_ID"), notes.Rows(0)("Note")})
    End Sub

    <Fact>
    Public Sub CustomObjectInstance_IsSavedThenReadByIDOrForeignKey()
        ' The object's own table and its custom-field set.
        Using con As New SqlConnection(TestDatabase.ConnectionString)
            con.Open()
            ' The columns match the row added below: identity ID, ForeignKey_ID, CustomFields
            ' text, User_ID and two timestamps. Having u in the table name keeps each test's table
            ' separate.
            Call New SqlCommand("CREATE TABLE ""CO" & u & """ (""ID"" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY, ""ForeignKey_ID"" integer, ""CustomFields"" text, ""User_ID"" integer, ""Create_Date"" timestamp, ""DateLastModified"" timestamp)", con).ExecuteNonQuery()
        End Using
        ' This registers the object name together with its master table, both named "CO" & u.
        TestDatabase.Insert("Custom_Fields", "OwnerObject", "CO" & u, "MasterTableName", "CO" & u)
        Dim intBusiness As Integer = TestDatabase.Insert("Business_Master", "BusinessName", "B" & u)
        Dim dsNew As New CustomObjectSTDS
        ' Util returns the ID of the first row after saving, so intID > 0 holds only if this -1 is
        ' replaced by a stored value.
        dsNew.CustomObject.AddCustomObjectRow(-1, intBusiness, "<Fields><Name>" & u & "</Name></Fields>", env.User_ID, Now, Now)
        Dim svc As DataService = SignedInService()

        Dim intID As Integer = svc.SaveCustomObjectInstance("CO" & u, dsNew)

        Assert.True(intID > 0)
        ' This reads by ID only. Util adds a filter parameter only for values above 0, so a
        ' foreign key of 0 adds nothing.
        Assert.Contains(u, CStr(svc.GetCustomObjectInstance("CO" & u, intID, 0).Tables("CustomObject").Rows.Cast(Of DataRow)().Single()("CustomFields")))
        ' This reads by foreign key alone, with ID 0, and must find the same single instance.
        Assert.Equal(intID, svc.GetCustomObjectInstance("CO" & u, 0, intBusiness).Tables("CustomObject").Rows.Cast(Of DataRow)().Single()("ID"))
    End Sub

    <Fact>
    Public Sub Workflows_OfTheBindingAreOffered_AndOneStartsOnTheObject()
        Dim intBusiness As Integer = TestDatabase.Insert("Business_Master", "BusinessName", "B" & u)
        Dim intWM_ID As Integer = TestDatabase.Insert("Workflow_Master", "WorkflowName", "W" & u, "GBinding_ID", CInt(Enums.WorkflowGlobalBinding.Business))
        ' The Contact-bound workflow must not be offered for a business.
        Dim intContactWM_ID As Integer = TestDatabase.Insert("Workflow_Master", "WorkflowName", "C" & u, "GBinding_ID", CInt(Enums.WorkflowGlobalBinding.Contact))
        Dim svc As DataService = SignedInService()

        ' The binding is passed by name, and only workflows of the Business binding are expected.
        Dim dtWorkflows As DataTable = svc.GetActiveWorkflows("Business")
        ' Util returns 1 when the workflow service gives back a non-empty instance Guid, and 0
        ' otherwise.
        Dim intStarted As Integer = svc.StartWorkflow(intWM_ID, "Business", intBusiness)

        Assert.Contains(intWM_ID, Column(dtWorkflows, "WM_ID"))
        Assert.DoesNotContain(intContactWM_ID, Column(dtWorkflows, "WM_ID"))
        Assert.Equal(1, intStarted)
        ' The started instance must appear once in the instance list for that workflow.
        Assert.Equal({intWM_ID}, Column(svc.GetProcessMonitorWorkflowInstances(CStr(intWM_ID)).Tables(0), "WM_ID"))
    End Sub

    <Fact>
    Public Sub BusinessLogic_OfTheTasksFormRunsOnTheFieldValuesTheClientSends()
        ' Both fields are unset numbers. Their XML becomes the CustomFields of the set linked to
        ' the activity.
        Dim fields As New KeyOpValueList From {New KeyOpValuePair("Amount", KeyOpValuePair.Operators.Unset, "", KeyOpValuePair.AvailableDataTypes.Number),
                                               New KeyOpValuePair("Total", KeyOpValuePair.Operators.Unset, "", KeyOpValuePair.AvailableDataTypes.Number)}
        Dim intCustomField As Integer = TestDatabase.Insert("Custom_Fields", "OwnerObject", "CO" & u, "CustomFields", fields.ToXmlWithMultipleConnectors())
        ' The activity the task belongs to. Util looks up the form's fields through this AM_ID.
        Dim intAM_ID As Integer = TestDatabase.Insert("Activity_Master", Required(New TaskSTDS().Activity_Master, "ActivityDescription", "A" & u))
        TestDatabase.Insert("Custom_Fields_Activity_Master", "CustomField_ID", intCustomField, "AM_ID", intAM_ID, "IsEditAction", False)
        ' The form's rule as the custom-object activity compiles it into the task's metadata.
        Dim bytLogic As Byte() = CodeFragmentCreator.CreateCodeFragment(Of IFormCodeFragment)(New List(Of String), "Form", "Total.NewValue = CStr(CInt(Amount.NewValue) * 2)",
                                                                                                     Nothing, New List(Of String) From {"Amount", "Total"}, True)
        ' Util selects /TaskMetaData/BusinessLogic and Base64-decodes its text back into these
        ' bytes.
        Dim intTask As Integer = SaveTask(env.User_ID, "AM_ID", intAM_ID, "MetaData", "<TaskMetaData><BusinessLogic>" & Convert.ToBase64String(bytLogic) & "</BusinessLogic></TaskMetaData>")
        Dim svc As DataService = SignedInService()

        ' Only Amount is sent, and Total comes back filled in: CInt("21") * 2 = 42, which CStr
        ' turns into "42".
        Dim result As CustomObjectField() = svc.ExecuteBusinessLogic(intTask, intCustomField, {New CustomObjectField With {.Name = "Amount", .NewValue = "21"}})

        ' The result holds every field of the activity, in order, and not only the field the
        ' client sent.
        Assert.Equal({"Amount", "Total"}, result.Select(Function(f) f.Name))
        Assert.Equal("42", result(1).NewValue)
    End Sub

    ''' <summary>The process monitor's workflows and activities, one call per environment, merged.</summary>
    <Fact>
    Public Sub ProcessMonitor_GivesTheWorkflowsAndActivitiesAskedFor()
        Dim intWM_ID As Integer = TestDatabase.Insert("Workflow_Master", "WorkflowName", "M" & u)
        Dim intOtherWM_ID As Integer = TestDatabase.Insert("Workflow_Master", "WorkflowName", "N" & u)
        Dim intAM_ID As Integer = TestDatabase.Insert("Activity_Master", "ActivityDescription", "M" & u)
        ' Only the M workflow gets a started, uncancelled instance, so it should show one active
        ' instance. N exists only to be asked for at 331.
        TestDatabase.Insert("Workflow_Instance", "WM_ID", intWM_ID, "Status", "Started", "IsCancelled", False)
        ' ForEachEnvironment calls the service once for each environment and merges the second
        ' result into the first.
        Dim envs As workQEnvironment() = {TestEnvironment.SignedIn(), TestEnvironment.SignedIn()}
        Dim svc As DataService = SignedInService()

        Dim dsWorkflows As DataSet = Util.GetProcessMonitorWorkflows(CStr(intWM_ID), envs)
        Dim dsActivities As DataSet = Util.GetProcessMonitorActivities(CStr(intAM_ID), envs)
        Dim dsMonitor As DataSet = svc.GetProcessMonitorWorkflows(intWM_ID & "," & intOtherWM_ID)

        ' Both environments read the same database here: each gives the same rows.
        Assert.NotEmpty(dsWorkflows.Tables(0).Rows)
        ' Whatever the merge does with identical rows, every row must show the M workflow with one
        ' active instance.
        Assert.All(dsWorkflows.Tables(0).Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal({CObj("M" & u), 1}, {r("WorkflowName"), r("ActiveInstances")}))
        Assert.NotEmpty(dsActivities.Tables(0).Rows)
        Assert.All(dsActivities.Tables(0).Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal("M" & u, r("ActivityDescription")))
        Assert.NotEqual(dsWorkflows.Tables(0).TableName, dsActivities.Tables(0).TableName)
        ' Sorting makes the check independent of the order in which the service returns rows.
        Assert.Equal({intWM_ID, intOtherWM_ID}, Column(dsMonitor.Tables(0), "WM_ID").OrderBy(Function(i) i))
    End Sub

    <Fact>
    Public Sub WorkflowCallback_HandsTheDocumentToTheUsersSession()
        Dim svc As DataService = SignedInService()
        ' Auth keeps each signed-in session by licence and user.
        If Global_asax.lstSessions Is Nothing Then Global_asax.lstSessions = New Dictionary(Of String, HttpSessionState)
        ' The key joins licence and user, for example licence 7 and user 12 give "7_12". The
        ' callback finds the user's session through this key.
        Global_asax.lstSessions(env.Licence_ID & "_" & env.User_ID) = HttpContext.Current.Session
        Dim doc As New HTMLDocContainer With {.Name = "D" & u, .HTML = Encoding.UTF8.GetBytes("<p>" & u & "</p>")}
        Dim params As New Filter
        params.Params.Add("ActivityCategory", KeyOpValuePair.Operators.Equals, "Document", KeyOpValuePair.AvailableDataTypes.Text)
        ' The document travels as the Base64 text of its binary serialisation, under the key
        ' HTMLDocContainer.
        params.Params.Add("HTMLDocContainer", KeyOpValuePair.Operators.Equals, Convert.ToBase64String(GenericFunctions.SerialiseObjectToBinary(doc)), KeyOpValuePair.AvailableDataTypes.Text)

        ' This caller is a separate environment object from env. The write is still expected to
        ' reach env's session, so it matches on values rather than the object itself.
        svc.WorkflowCallback(ExternalAppEventType.ActivityCompleted, params, TestEnvironment.SignedIn())

        Dim received As HTMLDocContainer = HttpContext.Current.Session("reqdashboard")
        Assert.Equal({doc.Name, "<p>" & u & "</p>"}, {received.Name, Encoding.UTF8.GetString(received.HTML)})
        Assert.True(HttpContext.Current.Session("LastDashCallbackReceived"))

        ' A caller without the session's security token writes nothing into it.
        HttpContext.Current.Session("reqdashboard") = Nothing
        Dim other As workQEnvironment = TestEnvironment.SignedIn()
        ' Only the token differs from the first caller, so the refusal rests on it.
        other.SecurityToken = Guid.NewGuid()
        svc.WorkflowCallback(ExternalAppEventType.ActivityCompleted, params, other)
        Assert.Null(HttpContext.Current.Session("reqdashboard"))
    End Sub

End Class
