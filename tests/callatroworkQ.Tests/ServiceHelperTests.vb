Imports callatro.workQ.Helpers

' Changes per column of a changed DataSet.
Public Class ServiceHelperTests

    ''' <summary>
    ''' Adds a four-column table with rows 1 to intRows. For example, row 2 is (2, "n2", 20,
    ''' DBNull).
    ''' </summary>
    Private Shared Function NewTable(ds As DataSet, strName As String, intRows As Integer) As DataTable
        Dim tbl As DataTable = ds.Tables.Add(strName)
        tbl.Columns.Add("ID", GetType(Integer))
        tbl.Columns.Add("Name", GetType(String))
        tbl.Columns.Add("Qty", GetType(Integer))
        tbl.Columns.Add("Note", GetType(String))
        For intRow As Integer = 1 To intRows
            tbl.Rows.Add(intRow, "n" & intRow, intRow * 10, DBNull.Value)
        Next
        Return tbl
    End Function

    <Fact>
    Public Sub SingleModifiedRowListsOnlyTheColumnsThatChangedNullsIncluded()
        Dim ds As New DataSet
        Dim tbl As DataTable = NewTable(ds, "Business_Master", 2)
        ' AcceptChanges makes every row Unchanged, so only the edits made after it count as
        ' changes.
        ds.AcceptChanges()
        tbl.Rows(1)("Name") = "changed"
        ' Changing a value to DBNull still counts as a change. The expected list shows Name and
        ' Qty in column order.
        tbl.Rows(1)("Qty") = DBNull.Value

        Dim dic = ServiceHelper.GetChangesPerColumn(ds)

        Assert.Equal({"Business_Master"}, dic.Keys.ToArray())
        Assert.Equal({"Name", "Qty"}, dic("Business_Master").ToArray())
    End Sub

    <Fact>
    Public Sub SeveralChangedRowsOrAnAddedRowGiveEmptyListsAndUnchangedTablesAreLeftOut()
        Dim ds As New DataSet
        Dim tblMany As DataTable = NewTable(ds, "Many", 3)
        Dim tblAdded As DataTable = NewTable(ds, "Added", 1)
        NewTable(ds, "Unchanged", 2)
        ds.AcceptChanges()
        tblMany.Rows(0)("Name") = "a"
        tblMany.Rows(2)("Name") = "b"
        ' This added row is the only change in the Added table.
        tblAdded.Rows.Add(2, "new", 5, DBNull.Value)

        Dim dic = ServiceHelper.GetChangesPerColumn(ds)

        Assert.Equal(2, dic.Count)
        Assert.Empty(dic("Many"))
        Assert.Empty(dic("Added"))
        ' Unchanged has no changed rows, so it is missing from the result rather than mapped to an
        ' empty list.
        Assert.False(dic.ContainsKey("Unchanged"))
    End Sub

End Class
