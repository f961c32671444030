Imports callatro.workQ.CommonObjects

' The table handlers, the Apply providers and the named-table provider against the workQ
' database through the SQL Server stand-in.
Public Class DataLayerTests

    ''' <summary>
    ''' Reads the Gender row with this key back through the select handler and returns its
    ''' GenderDesc. It returns Nothing when no row matches, which is how the tests show that a
    ''' delete or a rollback reached the database.
    ''' </summary>
    Private Shared Function GenderDesc(intKey As Integer) As Object
        Dim tbl As DataTable = TableHandlers.ExecProcSelectGenderByID(intKey, Nothing, Nothing, TestDatabase.Env()).Tables("Gender")
        Return If(tbl.Rows.Count = 0, Nothing, tbl.Rows(0)("GenderDesc"))
    End Function

    ''' <summary>
    ''' Moves one new row through an insert, an update and a delete using the same DataSet. Each
    ''' ApplyGender call therefore sees only the row state that the previous call left behind.
    ''' </summary>
    <Fact>
    Public Sub ApplyInsertsUpdatesAndDeletesARow()
        ' Selecting key 0 gives the Gender table with its schema, so NewRow builds a row with the
        ' right columns.
        Dim ds As DataSet = TableHandlers.ExecProcSelectGenderByID(0, Nothing, Nothing, TestDatabase.Env())
        Dim row As DataRow = ds.Tables("Gender").NewRow()
        row("GenderDesc") = "B1 added"
        ds.Tables("Gender").Rows.Add(row)

        ' ApplyGender returns the key of the inserted row, and the next assertion shows it also
        ' writes that key back into the row's Gender_ID column.
        Dim intKey As Integer = workQDBProviders.ApplyGender(ds, "", "", TestDatabase.Env())

        Assert.Equal(intKey, CInt(row("Gender_ID")))
        Assert.Equal("B1 added", GenderDesc(intKey))
        ' Editing the row after the first apply must reach the database as an update to the key
        ' just received. The assertion on GenderDesc(intKey) checks that.
        row("GenderDesc") = "B1 changed"
        workQDBProviders.ApplyGender(ds, "", "", TestDatabase.Env())
        Assert.Equal("B1 changed", GenderDesc(intKey))
        ' Delete only marks the row Deleted and keeps its original key, so the apply can delete
        ' the database row. After that, GenderDesc returns Nothing.
        row.Delete()
        workQDBProviders.ApplyGender(ds, "", "", TestDatabase.Env())
        Assert.Null(GenderDesc(intKey))
    End Sub

    ''' <summary>
    ''' The update is matched on the key the row was read with. Changing Gender_ID from the first
    ''' key to the second still updates the first row and leaves the second row's text alone.
    ''' </summary>
    <Fact>
    Public Sub ApplyUpdatesTheRowTheChangedKeyWasReadFrom()
        ' Insert saves through the named-table save and returns the new key.
        Dim intFirst As Integer = TestDatabase.Insert("Gender", "GenderDesc", "B1 first")
        Dim intSecond As Integer = TestDatabase.Insert("Gender", "GenderDesc", "B1 second")
        Dim ds As DataSet = TableHandlers.ExecProcSelectGenderByID(intFirst, Nothing, Nothing, TestDatabase.Env())
        Dim row As DataRow = ds.Tables("Gender").Rows(0)
        ' The key comes read-only from the schema; a caller may lift that, as 007 does for custom objects.
        ds.Tables("Gender").Columns("Gender_ID").ReadOnly = False
        ' The current value now names the second row, while the row's original version still holds
        ' intFirst.
        row("Gender_ID") = intSecond
        row("GenderDesc") = "B1 first changed"

        workQDBProviders.ApplyGender(ds, "", "", TestDatabase.Env())

        Assert.Equal("B1 first changed", GenderDesc(intFirst))
        Assert.Equal("B1 second", GenderDesc(intSecond))
    End Sub

    ''' <summary>
    ''' One insert and one update that matches no row go in a single apply, and the apply must fail
    ''' as a whole.
    ''' </summary>
    <Fact>
    Public Sub ApplyRollsBackEveryRowWhenAWriteFails()
        Dim ds As DataSet = TableHandlers.ExecProcSelectGenderByID(0, Nothing, Nothing, TestDatabase.Env())
        Dim tbl As DataTable = ds.Tables("Gender")
        Dim added As DataRow = tbl.NewRow()
        added("GenderDesc") = "B1 rolled back"
        tbl.Rows.Add(added)
        ' A changed row whose key is in no table: its update touches no row.
        Dim stale As DataRow = tbl.LoadDataRow(New Object() {999999999, "gone"}, True)
        stale("GenderDesc") = "still gone"

        ' A data adapter raises DBConcurrencyException when an update affects no rows. The
        ' provider lets that exception reach the caller.
        Assert.Throws(Of DBConcurrencyException)(Sub() workQDBProviders.ApplyGender(ds, "", "", TestDatabase.Env()))

        ' The insert ran first and got its key, then went with the rollback.
        Assert.NotEqual(0, CInt(added("Gender_ID")))
        ' The row keeps the key it was given even though the transaction rolled back, so that key
        ' can show the database row is gone.
        Assert.Null(GenderDesc(CInt(added("Gender_ID"))))
    End Sub

    ''' <summary>
    ''' The Title handler returns one row for a saved key and none for an unknown one, and the table
    ''' is keyed on Title_ID.
    ''' </summary>
    <Fact>
    Public Sub SelectByKeyReturnsTheRowKeyedOnItsPrimaryKey()
        Dim intKey As Integer = TestDatabase.Insert("Title", "TitleDesc", "B2")

        Dim tbl As DataTable = TableHandlers.ExecProcSelectTitleByID(intKey, Nothing, Nothing, TestDatabase.Env()).Tables("Title")

        ' A primary key on the returned table lets DataTable.Rows.Find and DataSet.Merge match
        ' rows by key. The test checks that the key is exactly Title_ID.
        Assert.Equal({"Title_ID"}, tbl.PrimaryKey.Select(Function(c) c.ColumnName).ToArray())
        Assert.Equal("B2", tbl.Rows.Cast(Of DataRow).Single()("TitleDesc"))
        ' Key -1 still returns the Title table, but with no rows.
        Assert.Empty(TableHandlers.ExecProcSelectTitleByID(-1, Nothing, Nothing, TestDatabase.Env()).Tables("Title").Rows)
    End Sub

    <Fact>
    Public Sub ViewByIdListReturnsTheListedRowsWithTheirJoinedColumns()
        ' All three businesses share one category. The unlisted one shows that the result follows
        ' the id list, not the category.
        Dim intCat As Integer = TestDatabase.Insert("Business_Category", "CategoryCode", "B3", "CategoryDescription", "B3 category")
        Dim intFirst As Integer = TestDatabase.Insert("Business_Master", "BusinessName", "B3 first", "BusinessCat_ID", intCat)
        Dim intSecond As Integer = TestDatabase.Insert("Business_Master", "BusinessName", "B3 second", "BusinessCat_ID", intCat)
        TestDatabase.Insert("Business_Master", "BusinessName", "B3 unlisted", "BusinessCat_ID", intCat)

        ' The id list is one comma-separated string of keys, such as "first,second". The returned
        ' table is named GetBusinesss_View, spelt as shown.
        Dim tbl As DataTable = TableHandlers.ExecProcSelectGetBusinesss_ViewByIDList(intFirst & "," & intSecond, Nothing, Nothing, TestDatabase.Env()).Tables("GetBusinesss_View")

        ' An empty filter with sort "Business_ID" returns every row ordered by key, not in the
        ' order the view returned them.
        Assert.Equal({"B3 first", "B3 second"}, tbl.Select("", "Business_ID").Select(Function(r) CStr(r("BusinessName"))).ToArray())
        ' CategoryDescription is not a Business_Master column; it comes from Business_Category
        ' through the view's join.
        Assert.All(tbl.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("B3 category", r("CategoryDescription")))
    End Sub

    ''' <summary>
    ''' Adds a row to the table with only one column set, leaving the others at their defaults.
    ''' </summary>
    Private Shared Sub AddRow(tbl As DataTable, strColumn As String, value As Object)
        Dim row As DataRow = tbl.NewRow()
        row(strColumn) = value
        tbl.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Two tables saved in one ApplyNamedTablesToDB call share one transaction, both when they
    ''' succeed and when one of them fails.
    ''' </summary>
    <Fact>
    Public Sub NamedTablesAreSavedTogetherAndRolledBackTogether()
        ' The dictionary maps each table name to the key to read. Key 0 gives each table its
        ' schema so that new rows can be added.
        Dim ds As DataSet = GenericDBProvider.SelectNamedTablesByID(New Dictionary(Of String, Integer) From {{"Title", 0}, {"Tag", 0}}, True, TestDatabase.Env())
        AddRow(ds.Tables("Title"), "TitleDesc", "B4 title")
        AddRow(ds.Tables("Tag"), "TagText", "B4 tag")

        ' The save writes the generated keys back into the added rows, and the next two lines read
        ' them from there.
        GenericDBProvider.ApplyNamedTablesToDB(ds, TestDatabase.Env())
        Dim intTitle As Integer = CInt(ds.Tables("Title").Rows(0)("Title_ID"))
        Dim intTag As Integer = CInt(ds.Tables("Tag").Rows(0)("Tag_ID"))
        ' Reading the tables again by the new keys shows that both rows reached the database.
        Dim dsRead As DataSet = GenericDBProvider.SelectNamedTablesByID(New Dictionary(Of String, Integer) From {{"Title", intTitle}, {"Tag", intTag}}, True, TestDatabase.Env())

        Assert.Equal("B4 title", dsRead.Tables("Title").Rows.Cast(Of DataRow).Single()("TitleDesc"))
        Assert.Equal("B4 tag", dsRead.Tables("Tag").Rows.Cast(Of DataRow).Single()("TagText"))

        ' A failing second table takes the first one's new row with it.
        AddRow(ds.Tables("Title"), "TitleDesc", "B4 rolled back")
        ' Deleting the saved Tag row is part of the failing batch. The last assertion shows this
        ' delete was undone as well.
        ds.Tables("Tag").Rows(0).Delete()
        ' As in the Gender test, the loaded row becomes a Modified row whose key matches nothing,
        ' so its update fails.
        Dim stale As DataRow = ds.Tables("Tag").LoadDataRow(New Object() {999999999, "gone"}, True)
        stale("TagText") = "still gone"
        ' Only some exception is required here; its type is not fixed.
        Assert.ThrowsAny(Of Exception)(Sub() GenericDBProvider.ApplyNamedTablesToDB(ds, TestDatabase.Env()))
        ' Rows(1) is the second title added. It got a key before the failure and keeps it after
        ' the rollback.
        Dim intRolledBack As Integer = CInt(ds.Tables("Title").Rows(1)("Title_ID"))
        Assert.Empty(TableHandlers.ExecProcSelectTitleByID(intRolledBack, Nothing, Nothing, TestDatabase.Env()).Tables("Title").Rows)
        Assert.Single(TableHandlers.ExecProcSelectTagByID(intTag, Nothing, Nothing, TestDatabase.Env()).Tables("Tag").Rows)
    End Sub

End Class
