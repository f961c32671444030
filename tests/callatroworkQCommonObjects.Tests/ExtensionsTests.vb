' The DataSet, list and date extensions.
Public Class ExtensionsTests

    ''' <summary>
    ''' Builds the CustomFields XML for one text field under the connector "Fields". GetUniqueIDList
    ''' reads IDs out of this form.
    ''' </summary>
    Private Shared Function CustomFieldsXml(strKey As String, strValue As String) As String
        Dim lst As New KeyOpValueList
        Dim kop As New KeyOpValuePair(strKey, KeyOpValuePair.Operators.Unset, strValue, KeyOpValuePair.AvailableDataTypes.Text)
        kop.ConnectorName = "Fields"
        lst.Add(kop)
        Return lst.ToXmlWithMultipleConnectors()
    End Function

    <Fact>
    Public Sub DataSetSurvivesTheEscapedStringForm()
        Dim ds As New DataSet("Data")
        Dim tbl As DataTable = ds.Tables.Add("Note_Master")
        tbl.Columns.Add("ID", GetType(Integer))
        tbl.Columns.Add("Text", GetType(String))
        ' The text mixes markup, an ampersand, and double and single quotes, so the escaped form
        ' has to encode each of them.
        tbl.Rows.Add(1, "<b>Tom & ""Jerry""</b> isn't")
        ' A DBNull row checks that null comes back as DBNull rather than as an empty string.
        tbl.Rows.Add(2, DBNull.Value)

        Dim strEscaped As String = ds.ToEscapedString(XmlWriteMode.WriteSchema)
        ' No "<" may appear, so the schema and the data are carried only as escaped text.
        Assert.DoesNotContain("<", strEscaped)

        Dim back As New DataSet
        back.LoadFromEscapedString(strEscaped)
        Assert.Equal("<b>Tom & ""Jerry""</b> isn't", back.Tables("Note_Master").Rows(0)("Text"))
        Assert.Equal(DBNull.Value, back.Tables("Note_Master").Rows(1)("Text"))
        ' Loading is expected to leave the rows Unchanged, as if freshly read, rather than Added.
        Assert.Equal(DataRowState.Unchanged, back.Tables("Note_Master").Rows(0).RowState)
        ' The caller's data set is left as it was.
        Assert.Equal("<b>Tom & ""Jerry""</b> isn't", tbl.Rows(0)("Text"))
    End Sub

    <Fact>
    Public Sub AccentedTextAndAMarkedUpCaptionSurviveTheEscapedStringForm()
        ' The name contains two accented letters, to check that non-ASCII characters survive the
        ' round trip.
        Dim strName As String = "Zo" & ChrW(&HEB) & " M" & ChrW(&HFC) & "ller"
        Dim ds As New DataSet("Data")
        Dim tbl As DataTable = ds.Tables.Add("Contact_Master")
        ' The caption holds angle brackets, which the schema written with WriteSchema has to carry
        ' escaped as well.
        tbl.Columns.Add("Name", GetType(String)).Caption = "Name <full>"
        tbl.Rows.Add(strName)

        Dim back As New DataSet
        back.LoadFromEscapedString(ds.ToEscapedString(XmlWriteMode.WriteSchema))
        Assert.Equal(strName, back.Tables("Contact_Master").Rows(0)("Name"))
        Assert.Equal("Name <full>", back.Tables("Contact_Master").Columns("Name").Caption)
    End Sub

    <Fact>
    Public Sub UniqueIDsComeFromAColumnOrFromTheCustomFieldsXml()
        Dim tbl As New DataTable
        tbl.Columns.Add("ID", GetType(Integer))
        tbl.Columns.Add("CustomFields", GetType(String))
        ' Rows 1 and 3 repeat ID 5 and account 70, and row 4 has no custom fields.
        tbl.Rows.Add(5, CustomFieldsXml("Account_ID", "70"))
        tbl.Rows.Add(3, CustomFieldsXml("Account_ID", "71"))
        tbl.Rows.Add(5, CustomFieldsXml("Account_ID", "70"))
        tbl.Rows.Add(8, DBNull.Value)

        ' The no-argument form turns 5, 3, 5, 8 into 5, 3, 8: the repeated 5 is dropped and
        ' first-seen order is kept.
        Assert.Equal({5, 3, 8}, CType(tbl.GetUniqueIDList(), List(Of Integer)).ToArray())
        ' Reading Account_ID from the XML gives 70, 71, 70 and nothing for the DBNull row, which
        ' leaves 70, 71.
        Assert.Equal({70, 71}, CType(tbl.GetUniqueIDList("Account_ID", "CustomFields"), List(Of Integer)).ToArray())

        ' Only the first three rows are copied, leaving out the DBNull one. Matching Account_ID
        ' "71" in CustomFields then finds only the row with ID 3.
        Dim rows As DataRow() = tbl.Rows.Cast(Of DataRow).Take(3).CopyToDataTable().Select("CustomFields", "Account_ID", {"71"})
        Assert.Equal(3, rows.Single()("ID"))
    End Sub

    <Fact>
    Public Sub DatesFormatAsJulianAndUtcText()
        Dim dte As New Date(2024, 3, 5, 9, 7, 2)
        ' ToJulian writes year, month and day as eight digits. ToJulianWithTime adds an underscore
        ' and the 24-hour time as HHmmss.
        Assert.Equal("20240305", dte.ToJulian())
        Assert.Equal("20240305_090702", dte.ToJulianWithTime())
        ' January 11 and November 1 of one year are told apart.
        Assert.NotEqual(New Date(2024, 1, 11).ToJulian(), New Date(2024, 11, 1).ToJulian())
        ' The UTC text is the sortable form with no zone suffix. LoadFromUTC reads it back to an
        ' equal Date.
        Assert.Equal("2024-03-05T09:07:02", dte.FormatAsUTCString())
        Assert.Equal("2024-03-05T09:07:02", New Date(2024, 3, 5, 9, 7, 2, DateTimeKind.Utc).ToUTCString())
        Assert.Equal(dte, Date.MinValue.LoadFromUTC("2024-03-05T09:07:02"))
    End Sub

    <Fact>
    Public Sub ReplaceHonoursTheComparison()
        ' With OrdinalIgnoreCase both "a" and "A" are replaced, giving "bbb".
        Assert.Equal("bbb", "aAa".Replace("a", "b", StringComparison.OrdinalIgnoreCase))
        ' A Nothing input yields Nothing rather than an exception.
        Assert.Null(Extensions.Replace(Nothing, "a", "b"))
        ' The result views quote the search text with the three-argument form.
        Dim view As New TaskView
        view.SearchString = "O'Brien"
        ' The apostrophe in O'Brien is doubled inside the LIKE pattern so the row filter stays
        ' well formed.
        Assert.Contains("LIKE '%O''Brien%'", view.View.RowFilter)
    End Sub

End Class
