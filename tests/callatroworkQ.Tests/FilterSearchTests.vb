Imports callatro.workQ.CommonObjects

' The generic filter search; custom fields, saved filters and table defaults.
Public Class FilterSearchTests

    ''' <summary>
    ''' Builds a filter for the master table from the given parameters and runs the search. The
    ''' returned ids are sorted so the assertions do not depend on the order the search returns
    ''' them.
    ''' </summary>
    Private Shared Function Search(strMasterTable As String, ParamArray params() As KeyOpValuePair) As Integer()
        Dim flt As New Filter With {.MasterTableName = strMasterTable}
        For Each param In params
            flt.Params.Add(param)
        Next
        Dim lst As List(Of Integer) = GenericFilterSearch.ExecuteGenericFilterSearch(flt, TestDatabase.Env())
        lst.Sort()
        Return lst.ToArray()
    End Function

    <Fact>
    Public Sub SearchOrsOneColumnsValuesAndsOtherColumnsAndJoinsRelatedTables()
        ' Unique("") returns 10 characters of a new Guid. Adding them to every value keeps this
        ' run's rows apart from rows earlier runs left in the database.
        Dim u As String = TestDatabase.Unique("")
        ' The category code uses only the first 8 of the 10 suffix characters. The last search
        ' compares against the same shortened value.
        Dim intCat As Integer = TestDatabase.Insert("Business_Category", "CategoryCode", "C" & u.Substring(0, 8))
        Dim intAcme As Integer = TestDatabase.Insert("Business_Master", "BusinessName", "Acme" & u, "BusinessNumber", "N1" & u, "BusinessCat_ID", intCat)
        ' Bolt has no category and number N2, so the first and last searches leave it out.
        Dim intBolt As Integer = TestDatabase.Insert("Business_Master", "BusinessName", "Bolt" & u, "BusinessNumber", "N2" & u)
        Dim intCore As Integer = TestDatabase.Insert("Business_Master", "BusinessName", "Core" & u, "BusinessNumber", "N1" & u, "BusinessCat_ID", intCat)
        Const Text As KeyOpValuePair.AvailableDataTypes = KeyOpValuePair.AvailableDataTypes.Text

        ' (name = acme OR name = Bolt) AND number LIKE %n1%, text compared without regard to case
        Assert.Equal({intAcme}, Search("Business_Master",
            New KeyOpValuePair("BusinessName", KeyOpValuePair.Operators.Equals, "acme" & u, Text),
            New KeyOpValuePair("BusinessName", KeyOpValuePair.Operators.Equals, "Bolt" & u, Text),
            New KeyOpValuePair("BusinessNumber", KeyOpValuePair.Operators.Like, "n1" & u, Text)))
        ' A single Like on the bare suffix matches all three names, so Like finds the value
        ' anywhere in the column.
        Assert.Equal({intAcme, intBolt, intCore}, Search("Business_Master",
            New KeyOpValuePair("BusinessName", KeyOpValuePair.Operators.Like, u, Text)))
        ' A column of another table: joined through the category key.
        Assert.Equal({intAcme, intCore}, Search("Business_Master",
            New KeyOpValuePair("Business_Category.CategoryCode", KeyOpValuePair.Operators.Equals, "C" & u.Substring(0, 8), Text)))
    End Sub

    <Fact>
    Public Sub VirtualFieldsAreSearchedInTheObjectsCustomFieldValues()
        Dim u As String = TestDatabase.Unique("")
        ' The stored pair uses Operators.Unset, and its connector Paint must match the connector
        ' of the search parameter.
        Dim values As New KeyOpValueList()
        values.Add("Colour", KeyOpValuePair.Operators.Unset, "Red" & u, KeyOpValuePair.AvailableDataTypes.Text)
        values(0).ConnectorName = "Paint"
        ' The custom fields go into the row's CustomFields column as the XML from
        ' ToXmlWithMultipleConnectors.
        Dim intRed As Integer = TestDatabase.Insert("Business_Master", "BusinessName", "Red" & u, "CustomFields", values.ToXmlWithMultipleConnectors())
        ' A business with no custom fields must not match.
        TestDatabase.Insert("Business_Master", "BusinessName", "Plain" & u)
        ' IsVirtualField sends the search into the stored custom field values instead of a table
        ' column. The lower-case value checks that Like ignores case there too.
        Dim param As New KeyOpValuePair("Colour", KeyOpValuePair.Operators.Like, "red" & u, KeyOpValuePair.AvailableDataTypes.Text) With {.ConnectorName = "Paint", .IsVirtualField = True}

        Assert.Equal({intRed}, Search("Business_Master", param))
    End Sub

    <Fact>
    Public Sub CustomFieldsAreSavedPerBindingAndReadBackAsGroups()
        ' A random owner between 100000 and Integer.MaxValue keeps this binding apart from
        ' bindings left by earlier runs.
        Dim strOwner As String = CStr(New Random().Next(100000, Integer.MaxValue))
        Dim group As New KeyOpValueList()
        group.Add("Colour", KeyOpValuePair.Operators.Unset, "red", KeyOpValuePair.AvailableDataTypes.Text)
        group(0).ConnectorName = "Paint"

        GenericFilterSearch.SetCustomFieldsByBinding(strOwner, {group}, TestDatabase.Env())
        Dim groups As KeyOpValueList() = GenericFilterSearch.GetCustomFieldsByBinding(strOwner, TestDatabase.Env())

        Assert.Equal("Colour", groups.Single().Single().Key)
        Assert.Equal("Paint", groups.Single().Single().ConnectorName)
        ' Appending "0" gives a different owner with nothing saved. For that owner,
        ' GetCustomFieldsByBinding returns Nothing rather than an empty array.
        Assert.Null(GenericFilterSearch.GetCustomFieldsByBinding(strOwner & "0", TestDatabase.Env()))
    End Sub

    <Fact>
    Public Sub ABindingRowWithoutCustomFieldsReadsBackAsNone()
        Dim strOwner As String = CStr(New Random().Next(100000, Integer.MaxValue))
        ' The binding row has only OwnerObject set, so it has no custom field content to read
        ' back.
        TestDatabase.Insert("Custom_Fields", "OwnerObject", strOwner)

        Assert.Null(GenericFilterSearch.GetCustomFieldsByBinding(strOwner, TestDatabase.Env()))
    End Sub

    <Fact>
    Public Sub SavedFilterIsReadBackByItsIdAndAnUnknownIdIsRefused()
        Dim flt As New Filter With {.MasterTableName = "Business_Master"}
        flt.Params.Add("BusinessName", KeyOpValuePair.Operators.Like, "acme", KeyOpValuePair.AvailableDataTypes.Text)
        ' FilterObject holds the filter serialised to XML with SerialiseObjectToXML, which
        ' GetFilterByFilterID turns back into a Filter.
        Dim intID As Integer = TestDatabase.Insert("User_Filter", "User_ID", 3, "FilterCode", "B6", "FilterObject", GenericFunctions.SerialiseObjectToXML(flt))

        Dim fltRead As Filter = GenericFilterSearch.GetFilterByFilterID(intID, TestDatabase.Env())

        Assert.Equal("Business_Master", fltRead.MasterTableName)
        Assert.Equal("acme", fltRead.Params.Single().ParamValue)
        ' An id with no saved filter raises ArgumentOutOfRangeException instead of returning
        ' Nothing.
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() GenericFilterSearch.GetFilterByFilterID(-1, TestDatabase.Env()))
    End Sub

    <Fact>
    Public Sub TableDefaultsGiveNewRowsTheDatabaseDefaults()
        ' The table is built by hand. Only its name ties it to the database table whose defaults
        ' are read.
        Dim ds As New DataSet
        Dim tbl As DataTable = ds.Tables.Add("Business_Master")
        tbl.Columns.Add("CreateDate", GetType(Date))
        tbl.Columns.Add("BusinessName", GetType(String))

        ' GetDB_TableDefaults sets each column's DefaultValue from the default of the database
        ' column with the same name in the same table.
        GenericFilterSearch.GetDB_TableDefaults(ds, TestDatabase.Env())

        ' The CreateDate default evaluates to the current time, so the test accepts one minute
        ' either way.
        Assert.InRange(CDate(tbl.Columns("CreateDate").DefaultValue), Now.AddMinutes(-1), Now.AddMinutes(1))
        ' A column without a database default gets DBNull as its default.
        Assert.Equal(DBNull.Value, tbl.Columns("BusinessName").DefaultValue)
    End Sub

End Class
