''' <summary>
''' The row filters that a results view builds on its cached rows from the IDs a search returns
''' (IDFilter) and from the text a user types (SearchString). No server is needed.
''' </summary>
Public Class ViewFilterTests

    ''' <summary>Adds one unchanged row per text to the view's table: the key counts up from 1 and each string column that has room holds the text.</summary>
    Private Shared Sub AddRows(ByVal cache As DataSet, ParamArray texts() As String)
        Dim dt As DataTable = cache.Tables(0)
        For i As Integer = 0 To texts.Length - 1
            Dim row As DataRow = dt.NewRow()
            ' The first column is used as the key and set to i + 1; Required supplies any other
            ' columns the table needs.
            Dim values As Object() = Required(dt, dt.Columns(0).ColumnName, i + 1)
            For j As Integer = 0 To values.Length - 1 Step 2
                row(CStr(values(j))) = values(j + 1)
            Next
            For Each col As DataColumn In dt.Columns
                ' Every string column that can hold the text gets it (MaxLength below 0 means no
                ' limit), so whichever column a view searches holds it.
                If col.DataType Is GetType(String) AndAlso (col.MaxLength < 0 OrElse col.MaxLength >= texts(i).Length) Then row(col) = texts(i)
            Next
            dt.Rows.Add(row)
        Next
        ' The rows end up Unchanged, as loaded results would be.
        cache.AcceptChanges()
    End Sub

    Private Shared Function Keys(ByVal view As DataView) As Integer()
        ' Keys reads the first column of each visible row.
        Return view.Cast(Of DataRowView)().Select(Function(r) CInt(r(0))).ToArray()
    End Function

    Private Shared Sub AssertNoIDsShowNoRows(ByVal cache As DataSet, ByVal setIDFilter As Action(Of List(Of Integer)), ByVal view As Func(Of DataView))
        AddRows(cache, "Sales")
        ' An empty key list must hide the one row just added.
        setIDFilter(New List(Of Integer))
        Assert.Empty(Keys(view()))
    End Sub

    Private Shared Sub AssertTextMatchesAsTyped(ByVal cache As DataSet, ByVal setSearchString As Action(Of String), ByVal view As Func(Of DataView))
        ' Keys are 1, 2, 3 in this order; "50%" must return only key 1, which a wildcard '%' would
        ' not, since it would also match "500 units".
        AddRows(cache, "50% off", "500 units", "[draft] x")
        setSearchString("50%")
        Assert.Equal({1}, Keys(view()))
        ' Brackets must match literally, not as a character set.
        setSearchString("[draft]")
        Assert.Equal({3}, Keys(view()))
        setSearchString("500")
        Assert.Equal({2}, Keys(view()))
    End Sub

    <Fact>
    Public Sub ASearchThatFindsNoIDsShowsNoRows()
        ' The same check runs on each view type, each with its own table.
        Dim groups As New GroupView()
        AssertNoIDsShowNoRows(groups.DataCache, Sub(ids) groups.IDFilter = ids, Function() groups.View)
        Dim notes As New NoteView()
        AssertNoIDsShowNoRows(notes.DataCache, Sub(ids) notes.IDFilter = ids, Function() notes.View)
        Dim projects As New ProjectView()
        AssertNoIDsShowNoRows(projects.DataCache, Sub(ids) projects.IDFilter = ids, Function() projects.View)
        Dim roles As New RoleView()
        AssertNoIDsShowNoRows(roles.DataCache, Sub(ids) roles.IDFilter = ids, Function() roles.View)
        Dim tags As New TagView()
        AssertNoIDsShowNoRows(tags.DataCache, Sub(ids) tags.IDFilter = ids, Function() tags.View)
        Dim tasks As New TaskView()
        AssertNoIDsShowNoRows(tasks.DataCache, Sub(ids) tasks.IDFilter = ids, Function() tasks.View)
        Dim users As New UserView()
        AssertNoIDsShowNoRows(users.DataCache, Sub(ids) users.IDFilter = ids, Function() users.View)
        Dim activities As New WorkflowActivityView()
        AssertNoIDsShowNoRows(activities.DataCache, Sub(ids) activities.IDFilter = ids, Function() activities.View)
    End Sub

    <Fact>
    Public Sub SearchTextWithPercentOrBracketsMatchesAsTyped()
        Dim groups As New GroupView()
        AssertTextMatchesAsTyped(groups.DataCache, Sub(s) groups.SearchString = s, Function() groups.View)
        Dim notes As New NoteView()
        AssertTextMatchesAsTyped(notes.DataCache, Sub(s) notes.SearchString = s, Function() notes.View)
        Dim projects As New ProjectView()
        AssertTextMatchesAsTyped(projects.DataCache, Sub(s) projects.SearchString = s, Function() projects.View)
        Dim roles As New RoleView()
        AssertTextMatchesAsTyped(roles.DataCache, Sub(s) roles.SearchString = s, Function() roles.View)
        Dim tags As New TagView()
        AssertTextMatchesAsTyped(tags.DataCache, Sub(s) tags.SearchString = s, Function() tags.View)
        Dim tasks As New TaskView()
        AssertTextMatchesAsTyped(tasks.DataCache, Sub(s) tasks.SearchString = s, Function() tasks.View)
        Dim users As New UserView()
        AssertTextMatchesAsTyped(users.DataCache, Sub(s) users.SearchString = s, Function() users.View)
    End Sub

End Class
