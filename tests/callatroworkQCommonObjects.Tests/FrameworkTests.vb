Imports System.Data.SqlClient
Imports System.ServiceModel

' Business objects and their views (with an object's related attachments and notes), the logger and the extensions through the framework server stand-in (stubs/FrameworkServer, started by scripts/services.sh)
' and the workQ database behind the SQL Server stand-in, as a signed-in user.
Public Class FrameworkTests

    ''' <summary>Test data: a business category, written with its insert procedure.</summary>
    Private Shared Function NewBusinessCategory(strCode As String) As Integer
        ' Each call opens and disposes its own connection, using the database of the signed-in
        ' environment.
        Using con As New SqlConnection(TestEnvironment.SignedIn().DatabaseConnection)
            Dim cmd As New SqlCommand("InsertBusiness_CategoryByID", con) With {.CommandType = CommandType.StoredProcedure}
            cmd.Parameters.AddWithValue("@KeyVal", 0)
            ' The code and the description both take strCode, so a category made from the test's
            ' unique name later reads back with that name as its CategoryCode.
            cmd.Parameters.AddWithValue("@CategoryCode", strCode)
            cmd.Parameters.AddWithValue("@CategoryDescription", strCode)
            ' The new key comes back only through this output parameter, after ExecuteNonQuery; if
            ' it comes back as DBNull, CInt throws.
            Dim prmKey As SqlParameter = cmd.Parameters.Add("@BusinessCat_ID", SqlDbType.Int)
            prmKey.Direction = ParameterDirection.Output
            con.Open()
            cmd.ExecuteNonQuery()
            Return CInt(prmKey.Value)
        End Using
    End Function

    ''' <summary>Gives each column that the typed table requires and that has no value yet its value from Required.</summary>
    Private Shared Sub FillRequired(row As DataRow)
        ' Required's result is read as a flat list of name/value pairs: even indexes hold column
        ' names and odd indexes their values, so {"A", 1, "B", "x"} gives two columns.
        Dim values As Object() = Required(row.Table)
        For i As Integer = 0 To values.Length - 1 Step 2
            ' Only columns still null are filled, so values the test set beforehand, such as
            ' BusinessName, survive; call it after those assignments.
            If row.IsNull(CStr(values(i))) Then row(CStr(values(i))) = values(i + 1)
        Next
    End Sub

    <Fact>
    Public Sub BusinessIsSavedThenLoadedSearchedAndViewed()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        Dim strName As String = Unique("Business")
        ' The category is created first because the master row needs its key, and GetBusinesss
        ' later returns that category alongside the business.
        Dim intCat As Integer = NewBusinessCategory(strName)
        Dim biz As New Business(env)
        Dim row As BusinessSTDS.Business_MasterRow = biz.Tables.Business_Master.NewBusiness_MasterRow()
        row.BusinessName = strName
        row.BusinessCode = strName
        row.BusinessCat_ID = intCat
        ' The row is completed while still detached, so it is whole when AddBusiness_MasterRow
        ' attaches it to the table.
        FillRequired(row)
        biz.Tables.Business_Master.AddBusiness_MasterRow(row)
        biz.Save()
        ' After Save the same in-memory row holds the stored key and reads as Unchanged, which the
        ' next two asserts check.
        Dim intID As Integer = biz.Tables.Business_Master(0).Business_ID
        Assert.True(intID > 0)
        Assert.Equal(DataRowState.Unchanged, biz.Tables.Business_Master(0).RowState)

        ' Filter parameters name their column as "Table.Column", matching the master table named
        ' here.
        Dim filter As New Filter With {.MasterTableName = "Business_Master"}
        filter.Params.Add("Business_Master.BusinessName", KeyOpValuePair.Operators.Equals, strName, KeyOpValuePair.AvailableDataTypes.Text)
        Dim loaded As New Business(env)
        loaded.GetBusinesss(filter)
        Assert.Equal(intID, loaded.Tables.Business_Master.Single().Business_ID)
        ' Single throws unless exactly one row came back, so this also proves the filter matched
        ' only this business's category.
        Assert.Equal(strName, loaded.Tables.Business_Category.Single().CategoryCode)

        ' The view's first cached table holds the result rows; with one match the count is 1 and
        ' the limit is not exceeded.
        Dim view As BusinessView = BusinessAG.GetView(filter, env)
        Assert.Equal(strName, view.DataCache.Tables(0).Rows.Cast(Of DataRow)().Single()("BusinessName"))
        Assert.Equal(1, view.QtyResultsReturned)
        Assert.False(view.ResultsOverLimit)
        ' Search reruns the filter and leaves the matching keys in IDFilter.
        view.Search(filter, env)
        Assert.Equal({intID}, view.IDFilter)

        ' A change goes back as an update of the same row.
        loaded.Tables.Business_Master(0).TradingName = "Trading " & strName
        ' Reloading with the same filter and calling Single proves the change updated the existing
        ' row instead of inserting a second one.
        loaded.Save()
        loaded.GetBusinesss(filter)
        Assert.Equal("Trading " & strName, loaded.Tables.Business_Master.Single().TradingName)
    End Sub

    ''' <summary>
    ''' Checks that Save and GetBusinesss return True on success and that view searching treats '%'
    ''' and '*' in a name as plain text.
    ''' </summary>
    <Fact>
    Public Sub BusinessSaveAndLoadReportSuccessAndItsViewFiltersPlainSearches()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        ' The name deliberately carries '%' and '*', which act as wildcards in DataView row
        ' filters.
        Dim strName As String = Unique("50% A*B ")
        Dim biz As New Business(env)
        Dim row As BusinessSTDS.Business_MasterRow = biz.Tables.Business_Master.NewBusiness_MasterRow()
        row.BusinessName = strName
        row.BusinessCode = Unique("B")
        row.BusinessCat_ID = NewBusinessCategory(Unique("Cat"))
        FillRequired(row)
        biz.Tables.Business_Master.AddBusiness_MasterRow(row)
        ' Save reports success as a Boolean as well as by not throwing.
        Assert.True(biz.Save())

        Dim filter As New Filter With {.MasterTableName = "Business_Master"}
        filter.Params.Add("Business_Master.BusinessName", KeyOpValuePair.Operators.Equals, strName, KeyOpValuePair.AvailableDataTypes.Text)
        Assert.True(New Business(env).GetBusinesss(filter))

        ' The name's wildcard characters match themselves.
        Dim view As BusinessView = BusinessAG.GetView(filter, env)
        ' Setting SearchString filters the view's cached rows locally; a count of 1 shows the
        ' wildcard characters matched only this name.
        view.SearchString = strName
        Assert.Equal(1, view.View.Count)
        ' A search that matches nothing shows no rows.
        Dim none As New Filter With {.MasterTableName = "Business_Master"}
        none.Params.Add("Business_Master.BusinessName", KeyOpValuePair.Operators.Equals, Unique("None"), KeyOpValuePair.AvailableDataTypes.Text)
        ' When a search returns no keys, the view shows no rows rather than all of them.
        view.Search(none, env)
        Assert.Equal(0, view.View.Count)
    End Sub

    <Fact>
    Public Sub DocumentSearchResultSearchesItsIntegerColumnAndShowsNoRowsForNoIDs()
        Dim result As New DocumentSearchResult
        ' Values are positional: the integer ID first, then three text columns.
        result.DataCache.DocumentSearchResult.Rows.Add(12, "Report", "Ann", "pdf")
        result.DataCache.DocumentSearchResult.Rows.Add(7, "Letter", "Bob", "doc")
        ' AcceptChanges leaves the rows Unchanged, as rows are after a load.
        result.DataCache.AcceptChanges()
        ' The text "12" is matched against the integer ID column, so the row with ID 7 drops out.
        result.SearchString = "12"
        Assert.Equal(12, result.View(0)("ID"))
        Assert.Equal(1, result.View.Count)
        ' An empty key list hides every row.
        result.IDFilter = New List(Of Integer)
        Assert.Equal(0, result.View.Count)
    End Sub

    <Fact>
    Public Sub TaskMasterIsSavedWithItsDetailUnderTheNewKey()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        Dim strSubject As String = Unique("Task")
        Dim oTask As New Task(env)
        Dim master As TaskSTDS.Task_MasterRow = oTask.Tables.Task_Master.NewTask_MasterRow()
        master.TaskSubject = strSubject
        FillRequired(master)
        oTask.Tables.Task_Master.AddTask_MasterRow(master)
        Dim detail As TaskSTDS.Task_DetailRow = oTask.Tables.Task_Detail.NewTask_DetailRow()
        detail.TaskMast_ID = master.TaskMast_ID
        detail.AssignedTo_ID = 3
        FillRequired(detail)
        oTask.Tables.Task_Detail.AddTask_DetailRow(detail)
        oTask.Save()
        Dim intID As Integer = oTask.Tables.Task_Master(0).TaskMast_ID
        Assert.True(intID > 0)

        Dim filter As New Filter With {.MasterTableName = "Task_Master"}
        filter.Params.Add("Task_Master.TaskSubject", KeyOpValuePair.Operators.Equals, strSubject, KeyOpValuePair.AvailableDataTypes.Text)
        Dim loaded As New Task(env)
        loaded.GetTasks(filter)
        Assert.Equal(intID, loaded.Tables.Task_Master.Single().TaskMast_ID)
        ' The predicate picks the detail by the stored master key, so a detail left with the
        ' temporary key would not be found.
        Assert.Equal(3, loaded.Tables.Task_Detail.Single(Function(d) d.TaskMast_ID = intID).AssignedTo_ID)
        Assert.Equal(strSubject, TaskAG.GetView(filter, env).DataCache.Tables(0).Rows.Cast(Of DataRow)().Single()("TaskSubject"))
    End Sub

    ''' <summary>Adds one row, with what the typed table requires, to a table that Save sets aside while it calls the service.</summary>
    Private Shared Sub AddLookupRow(dt As DataTable)
        ' The new row is filled before Rows.Add, so it is complete when it joins the table.
        Dim row As DataRow = dt.NewRow()
        FillRequired(row)
        dt.Rows.Add(row)
    End Sub

    <Fact>
    Public Sub ASaveThatFailsKeepsTheLookupRows()
        ' Nothing listens on port 1, so each update call fails.
        Dim env As workQEnvironment = TestEnvironment.Create("http://127.0.0.1:1")
        Dim oTask As New Task(env)
        AddLookupRow(oTask.Tables.User_Master)
        AddLookupRow(oTask.Tables.Priority)
        Assert.ThrowsAny(Of Exception)(Function() oTask.Save())
        ' Each table still holds its one row, so Save put back the tables it set aside even though
        ' the call threw.
        Assert.Equal(1, oTask.Tables.User_Master.Count)
        Assert.Equal(1, oTask.Tables.Priority.Count)

        Dim oUser As New User(env)
        AddLookupRow(oUser.Tables.User_Location)
        Assert.ThrowsAny(Of Exception)(Function() oUser.Save())
        Assert.Equal(1, oUser.Tables.User_Location.Count)

        Dim oProject As New Project(env)
        AddLookupRow(oProject.Tables.Project_Category)
        Assert.ThrowsAny(Of Exception)(Function() oProject.Save())
        Assert.Equal(1, oProject.Tables.Project_Category.Count)

        Dim biz As New Business(env)
        ' The typed add takes the code and the description positionally.
        biz.Tables.Business_Category.AddBusiness_CategoryRow("CAT", "Category")
        Assert.Throws(Of TraceableException)(Function() biz.Save())
        Assert.Equal("CAT", biz.Tables.Business_Category.Single().CategoryCode)
    End Sub

    <Fact>
    Public Sub RelatedAttachmentsAndNotesComeBackAsObjects()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        ' TestDatabase.Insert writes rows directly, bypassing the business objects, and returns
        ' the new key.
        Dim intTask As Integer = TestDatabase.Insert("Task_Master", "TaskSubject", Unique("Task"))
        ' Required gets the typed table and the test's own pairs, and its result is the
        ' column/value list Insert writes.
        Dim intATM_ID As Integer = TestDatabase.Insert("Attachment_Master", Required(New AttachmentSTDS().Attachment_Master, "TaskMast_ID", intTask, "Filename", Unique("A"), "Extension", ".txt", "Attachment", New Byte() {1, 2}))
        Dim intBusiness As Integer = TestDatabase.Insert("Business_Master", "BusinessName", Unique("Business"))
        Dim intNotes As Integer() = {TestDatabase.Insert("Note_Master", Required(New NoteSTDS().Note_Master, "Business_ID", intBusiness, "NoteText", "First")),
                                     TestDatabase.Insert("Note_Master", Required(New NoteSTDS().Note_Master, "Business_ID", intBusiness, "NoteText", "Second"))}

        Assert.Equal({intATM_ID}, TaskAG.GetAttachmentsObject(intTask, env).Tables.Attachment_Master.Select(Function(r) r.ATM_ID))
        ' The keys are sorted so the comparison does not depend on the order the service returns
        ' rows in.
        Assert.Equal(intNotes, BusinessAG.GetNotesObject(intBusiness, env).Tables.Note_Master.Select(Function(r) r.NM_ID).OrderBy(Function(i) i))
    End Sub

    <Fact>
    Public Sub LoggerWritesALogRowWithItsMessageAndMethod()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        Dim strMessage As String = Unique("Logged")
        ' LogError returns the key of the Log row it wrote; the TraceableException carries the
        ' module and method names that end up in the row.
        Dim intLog_ID As Integer = New Logger(env).LogError(New TraceableException(New InvalidOperationException(strMessage), env, "FrameworkTests", "LoggerWrites"))
        Assert.True(intLog_ID > 0)
        Using con As New SqlConnection(env.DatabaseConnection)
            ' The row is read back straight from the database by key, independent of Logger.
            Dim cmd As New SqlCommand("SelectLogByID", con) With {.CommandType = CommandType.StoredProcedure}
            cmd.Parameters.AddWithValue("@KeyVal", intLog_ID)
            Dim tbl As New DataTable
            Dim adapter As New SqlDataAdapter(cmd)
            adapter.Fill(tbl)
            ' The message carries the key, so a failure shows which row was expected.
            Assert.True(tbl.Rows.Count = 1, "no Log row " & intLog_ID)
            Assert.Equal(strMessage, tbl.Rows(0)("LogMessage"))
            Assert.Equal("LoggerWrites", tbl.Rows(0)("MethodName"))
        End Using
    End Sub

    <Fact>
    Public Sub ValidateIsRefusedByTheLicenceService()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        Dim ex = Assert.Throws(Of FaultException(Of System.Security.Authentication.AuthenticationException))(Sub() env.Validate())
        Assert.Equal("User session has expired", ex.Message)
    End Sub

End Class
