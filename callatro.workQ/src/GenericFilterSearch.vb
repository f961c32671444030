Imports callatro.workQ.CommonObjects

Public Class GenericFilterSearch

    ''' <summary>
    ''' Retrieves the custom field groups bound to the specified owner object.
    ''' </summary>
    ''' <param name="strOwnerObject"></param>
    ''' <param name="workQEnvironment"></param>
    ''' <returns>An array of KeyOpValueList groups representing the Custom Fields, or Nothing if there are none</returns>
    Public Shared Function GetCustomFieldsByBinding(ByVal strOwnerObject As String, ByVal workQEnvironment As CommonObjects.workQEnvironment) As CommonObjects.KeyOpValueList()

        Dim DS As DataSet
        Dim arrCustomFields() As CommonObjects.KeyOpValueList = Nothing

        Try
            DS = ExecProcGetCustomFieldsByBinding(strOwnerObject, workQEnvironment)

            ' Only the first binding row is read. Nothing is returned when there is no row or
            ' CustomFields is empty or NULL.
            If DS.Tables(0).Rows.Count > 0 Then
                'If these are not empty
                If DS.Tables(0).Rows(0)("CustomFields") IsNot DBNull.Value AndAlso Not String.IsNullOrEmpty(CStr(DS.Tables(0).Rows(0)("CustomFields"))) Then
                    arrCustomFields = callatro.workQ.CommonObjects.KeyOpValueList.LoadFromXmlForMultipleGroups(CStr(DS.Tables(0).Rows(0)("CustomFields")))
                End If

            End If

        Catch ex As Exception
            Throw New CommonObjects.TraceableException(ex, workQEnvironment, "GenericFilterSearch", "GetCustomFieldsByBinding")
        End Try

        GetCustomFieldsByBinding = arrCustomFields

    End Function

    ''' <summary>
    ''' Merges each non-null group into the single binding row and saves it. The result is True,
    ''' returned as Object.
    ''' </summary>
    Public Shared Function SetCustomFieldsByBinding(ByVal strOwnerObject As String, _
                                                    ByVal params() As CommonObjects.KeyOpValueList, _
                                                    ByVal workQEnvironment As CommonObjects.workQEnvironment)

        Dim DS As DataSet = Nothing
        Dim param As CommonObjects.KeyOpValueList
        Try
            DS = ExecProcGetCustomFieldsByBinding(strOwnerObject, workQEnvironment)

            For Each param In params
                If param IsNot Nothing Then
                    If DS.Tables(0).Rows.Count = 0 Then
                        ' With no binding row yet, one is created. strOwnerObject must be numeric,
                        ' since CInt(strOwnerObject) fills the third column. Later groups in the
                        ' loop then find this row and merge into it.
                        DS.Tables(0).Rows.Add(0, strOwnerObject.ToString, CInt(strOwnerObject), param.ToXmlWithMultipleConnectors)
                    Else
                        ' The OrElse order matters: DBNull has to be caught before the value is
                        ' compared with "".
                        If DS.Tables(0).Rows(0)("CustomFields") Is DBNull.Value OrElse DS.Tables(0).Rows(0)("CustomFields") = "" Then
                            DS.Tables(0).Rows(0)("CustomFields") = param.ToXmlWithMultipleConnectors
                        Else
                            DS.Tables(0).Rows(0)("CustomFields") = param.ToXml(CStr(DS.Tables(0).Rows(0)("CustomFields")))
                        End If
                    End If
                End If
            Next

            ApplyCustom_Fields(DS, "", "", workQEnvironment)

            Return True

        Catch ex As Exception
            Throw New CommonObjects.TraceableException(ex, workQEnvironment, "GenericFilterSearch", "SetCustomFieldsByBinding")
        End Try

    End Function

    Public Shared Function GetFilterVirtualColumnData(ByVal strOwnerObject As String, ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet

        Dim DS_Output As New DataSet("FilterVirtualColumnData")
        Dim DS As DataSet

        'Define the return data structure
        Try
            DS_Output.Tables.Add("FilterVirtualColumnData")

            DS_Output.Tables("FilterVirtualColumnData").Columns.Add("ColName", GetType(String))
            DS_Output.Tables("FilterVirtualColumnData").Columns.Add("ColDesc", GetType(String))
            DS_Output.Tables("FilterVirtualColumnData").Columns.Add("DisplayMember", GetType(String))
            DS_Output.Tables("FilterVirtualColumnData").Columns.Add("IsVirtual", GetType(Boolean))
            DS_Output.Tables("FilterVirtualColumnData").Columns.Add("ConnectorName", GetType(String))

            ' AcceptChanges leaves the rows Unchanged rather than Added, so callers see no pending
            ' changes.
            DS_Output.AcceptChanges()

            'Get the Dataset of custom field definitions
            DS = ExecProcGetCustomFieldsByBinding(strOwnerObject, workQEnvironment)

            Dim arrCustomFields() As CommonObjects.KeyOpValueList = New CommonObjects.KeyOpValueList() {}
            Dim strMasterTableName As String = ""
            'Load the Custom_Field definitions
            If DS.Tables(0).Rows.Count > 0 Then
                'If these are not empty
                If Not String.IsNullOrEmpty(CStr(DS.Tables(0).Rows(0)("CustomFields"))) Then
                    arrCustomFields = callatro.workQ.CommonObjects.KeyOpValueList.LoadFromXmlForMultipleGroups(CStr(DS.Tables(0).Rows(0)("CustomFields")))
                    ' The master table name is read only when custom fields exist. Otherwise the
                    ' result is the empty table.
                    strMasterTableName = CStr(DS.Tables(0).Rows(0)("MasterTableName"))

                End If

            End If

            If arrCustomFields.Length > 0 Then

                Dim arrCustomFieldGroup As CommonObjects.KeyOpValueList
                Dim customField As CommonObjects.KeyOpValuePair

                For Each arrCustomFieldGroup In arrCustomFields
                    For Each customField In arrCustomFieldGroup
                        ' ColName takes the form Master.Key, e.g. Tasks.Priority, the same shape
                        ' filter keys have after qualification.
                        DS_Output.Tables("FilterVirtualColumnData").Rows.Add(strMasterTableName & "." & customField.Key, _
                                                                             customField.Key, _
                                                                             "", _
                                                                             True, _
                                                                             customField.ConnectorName)
                    Next
                Next

                DS_Output.AcceptChanges()
            End If

        Catch ex As Exception
            Throw New CommonObjects.TraceableException(ex, workQEnvironment, "GenericFilterSearch", "GetFilterVirtualColumnData")
        End Try

        Return DS_Output

    End Function

    Public Shared Function ExecProcGetCustomFieldsByBinding(ByVal strOwnerObject As String, ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet
        Dim Con As New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Dim DS As New DataSet("Custom_Fields")
        Dim Cmd As New SqlClient.SqlCommand("dbo.GetCustomFieldsByBinding", Con)
        Cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlClient.SqlParameter

        'Define the parameters
        param = Cmd.Parameters.Add("@OwnerObject", SqlDbType.VarChar)
        param.Value = strOwnerObject

        'The DA
        Try
            Dim DA As New SqlClient.SqlDataAdapter(Cmd)

            ' Fill opens and closes the connection itself when it finds it closed, so no explicit
            ' Open is needed here.
            DA.Fill(DS, "Custom_Fields")

        Catch ex As SqlClient.SqlException
            Con.Close()
            Throw ex
        Catch ex As Exception
            Con.Close()
            Throw ex
        Finally
            Con.Close()
        End Try

        Return DS

    End Function

    ''' <summary>
    ''' Combines the input lists as if a logical AND operation was performed with their contents
    ''' </summary>
    ''' <param name="list1">First input list, A</param>
    ''' <param name="list2">Second input list, B</param>
    ''' <returns>
    ''' Set of items that are both in A and B (A ∩ B).
    ''' Formally: {x | x ∈ A ∧ x ∈ B}
    ''' </returns>
    Private Shared Function PerformLogicalAND(list1 As List(Of Integer), list2 As List(Of Integer)) As List(Of Integer)

        'We only take the contents of the output list from one of the input lists as it represents an intersection
        'between the two sets identified by the input lists
        Dim return_list As New List(Of Integer)

        For Each num In list1
            ' Order and duplicates follow list1: AND([3,1,3],[3]) gives [3,3]. Contains is a
            ' linear scan, so cost grows with the product of the two sizes.
            If list2.Contains(num) Then
                return_list.Add(num)
            End If
        Next

        Return return_list

    End Function

    ''' <summary>
    ''' Combines the input lists as if a logical OR operation was performed with their contents
    ''' </summary>
    ''' <param name="list1">First input list, A</param>
    ''' <param name="list2">Second input list, B</param>
    ''' <returns>
    ''' Set of items that are either in A or in B (A ∪ B).
    ''' Formally: {x | x ∈ A ∨ x ∈ B}
    ''' </returns>
    Private Shared Function PerformLogicalOR(list1 As List(Of Integer), list2 As List(Of Integer)) As List(Of Integer)

        'We only take the contents of the output list from one of the input lists as it represents a union
        'between the two sets identified by the input lists
        Dim return_list As New List(Of Integer)(list1)

        For Each num In list2
            ' list1 is kept whole, duplicates included. An item from list2 is added only if it is
            ' not already present, so OR([1,1],[2,2]) gives [1,1,2].
            If Not return_list.Contains(num) Then
                return_list.Add(num)
            End If
        Next

        Return return_list

    End Function

    ''' <summary>
    ''' Walks the params from last to first. Each param opens a group with every remaining param
    ''' whose key contains its key. Results within a group are OR'd and the groups are AND'd; unlike
    ''' the WHERE builder, differing operators do not switch to AND here.
    ''' </summary>
    Public Shared Function ExecuteVirtualFieldSearch(ByVal filter As CommonObjects.Filter, ByVal workQEnvironment As CommonObjects.workQEnvironment) As List(Of Integer)

        Dim intCurrentParamIndex As Integer
        Dim return_list_AND As New List(Of Integer)
        Dim temp_list_OR1 As New List(Of Integer)
        Dim temp_list_OR2 As New List(Of Integer)
        ' With zero params this declares arrParams(-1), an empty array, so the loop is skipped and
        ' an empty list is returned.
        Dim arrParams(filter.Params.Count - 1) As CommonObjects.KeyOpValuePair

        'Copy the Filter params to a separate array in order to prevent modification of order
        '(it helps to deal with the order of the search predicates here as they are of importance and not
        'in the DB query)
        filter.Params.CopyTo(arrParams)

        'Counts the groups of params that have been processed
        intCurrentParamIndex = 0

        'For each parameter
        'First Pass returns the current group of variables encapsulated in ( ) in the overall  Filter
        'Second Pass returns the OR'd valued of the result of the other parameters
        For i = arrParams.Length - 1 To 0 Step -1

            Dim lstParams As List(Of CommonObjects.KeyOpValuePair)
            Dim strKey As String = arrParams.ElementAt(i).Key
            Dim param_main As CommonObjects.KeyOpValuePair = arrParams.ElementAt(i)

            'Execute this initial search
            temp_list_OR1 = ExecuteSingleCustomFieldSelect(arrParams(i), filter.MasterTableName, workQEnvironment)

            'Remove the entry from the list of params to process
            lstParams = arrParams.ToList
            lstParams.RemoveAt(i)
            arrParams = lstParams.ToArray

            'If there are other parameters left to process, otherwise exit
            Dim param As CommonObjects.KeyOpValuePair = GetNextKeyThatContains(param_main, arrParams, Nothing)
            While Not param Is Nothing
                'Execute temp searches
                temp_list_OR2 = ExecuteSingleCustomFieldSelect(param, filter.MasterTableName, workQEnvironment)

                'Add the results recursively, (A U B)
                temp_list_OR1 = PerformLogicalOR(temp_list_OR1, temp_list_OR2)

                'Reset the copy of the filter
                lstParams = arrParams.ToList
                lstParams.Remove(param)
                arrParams = lstParams.ToArray

                ' Keeps i on the last remaining entry. Each removal shortens arrParams by one, so
                ' i drops by one too, and the outer Next lands on the new last element. Example:
                ' [A.x=1, B.y=2, A.x=3] runs A.x=3, OR's in A.x=1, then reaches i = 0 for B.y=2,
                ' giving (A.x=3 OR A.x=1) AND B.y=2.
                i -= 1

                param = GetNextKeyThatContains(param_main, arrParams, Nothing)
            End While

            'Determine whether this is the first group of parameters then directly assign or 
            'else apply the AND'd selection of results
            If intCurrentParamIndex = 0 Then
                ' The first group's result is taken as is and later groups are intersected with
                ' it.
                return_list_AND = temp_list_OR1
            Else
                return_list_AND = PerformLogicalAND(return_list_AND, temp_list_OR1)
            End If
            intCurrentParamIndex += 1

        Next

        Return return_list_AND

    End Function

    ''' <summary>
    ''' Based on the selection of fields and params defined in the param the method runs a search within the definitions 
    ''' of the custom fields. It queries field names and their specified values then joins the result with all the tables
    ''' specified in the param string (thus it filters by those tables as well) whilst it outputs the IDs of the objects which is
    ''' the link to the MasterID value by which the query results are then filtered.
    ''' </summary>
    ''' <param name="param">The Virtual Field Parameter to search with</param>
    ''' <returns>A List(Of Integer of the MasterIDs that pass the criteria).
    ''' </returns>
    ''' <remarks>
    ''' The method takes the MasterTableName value with which to call the ExecuteGenericFilter method.</remarks>
    Public Shared Function ExecuteSingleCustomFieldSelect(ByVal param As CommonObjects.KeyOpValuePair, _
                                                          ByVal strMasterTableName As String, _
                                                          ByVal workQEnvironment As CommonObjects.workQEnvironment) _
                                                          As List(Of Integer)

        Dim ListMasterIDs As New List(Of Integer)

        'The custom_fields XML definitions accessible through 'CustomFields' have
        'the definition of each group of Key, Operator, IDNumberValue, DateValue, CharValue | etc... but we are only 
        'interested in extracting the Key and Operator as for the Value of the CustomField
        'is the value for which we are searching


        Dim cmd As SqlClient.SqlCommand
        Dim Con As New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Dim DS As New DataSet("SingleCustomFieldSelect")
        Dim param_1 As SqlClient.SqlParameter

        Con.Open()

        '####################################################################################################
        '# Execute The Search For The Current Param Over Custom Fields To Find Records Representing Objects #
        '# That Match The Search Criteria                                                                   #
        '####################################################################################################
        cmd = New SqlClient.SqlCommand("dbo.SelectRecordsByCustomFieldValues", Con)
        cmd.CommandType = CommandType.StoredProcedure

        param_1 = cmd.Parameters.Add("@TableName", SqlDbType.NVarChar)
        ' Key must be Table.Field. The text before the first dot is the table, and the rest, which
        ' may hold further dots, is the root node. Without a dot IndexOf gives -1 and Substring
        ' throws.
        param_1.Value = (param.Key.Substring(0, param.Key.IndexOf(".")))

        param_1 = cmd.Parameters.Add("@ConnectorName", SqlDbType.NVarChar)
        param_1.Value = param.ConnectorName

        param_1 = cmd.Parameters.Add("@RootNode", SqlDbType.NVarChar)
        param_1.Value = param.Key.Substring(param.Key.IndexOf(".") + 1)

        param_1 = cmd.Parameters.Add("@Operator", SqlDbType.NVarChar)
        Select Case param.Operator
            Case CommonObjects.KeyOpValuePair.Operators.Equals
                param_1.Value = "="
            Case CommonObjects.KeyOpValuePair.Operators.GreaterThan
                param_1.Value = ">"
            Case CommonObjects.KeyOpValuePair.Operators.LessThan
                param_1.Value = "<"
            Case CommonObjects.KeyOpValuePair.Operators.GreaterThanOrEqualsTo
                param_1.Value = ">="
            Case CommonObjects.KeyOpValuePair.Operators.LessThanOrEqualsTo
                param_1.Value = "<="
            Case CommonObjects.KeyOpValuePair.Operators.Like
                param_1.Value = "LIKE"
            Case CommonObjects.KeyOpValuePair.Operators.NotEquals
                param_1.Value = "<>"
            Case Else
                Throw New InvalidOperationException("Operator for custom value select is not valid")
        End Select

        param_1 = cmd.Parameters.Add("@NodeVal", SqlDbType.NVarChar)
        If param.Operator <> CommonObjects.KeyOpValuePair.Operators.Like Then
            param_1.Value = param.ParamValue 'Wildcard can go into param
        Else
            ' For LIKE the value is sent as $value$, so abc becomes $abc$. Other operators send it
            ' unchanged.
            param_1.Value = "$" & param.ParamValue & "$" 'Wildcard must go in here
        End If

        Try
            Dim da As New SqlClient.SqlDataAdapter(cmd)

            da.Fill(DS)

        Catch ex As SqlClient.SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        Finally
            Con.Close()
        End Try

        Dim strParamTableName As String = param.Key.Substring(0, param.Key.IndexOf("."))

        'If the result refers to a different table than the one collected in the Master Table Name then
        'it represent a state through which we can access the Master Table through talbes and its IDs are not interesting
        'To get the Master Table IDs that connect to the result it is necessary to perform another search
        'of all records that reference the obtained IDs from a search over the related table in terms of a known
        'relationship value (relationship key value)
        If strParamTableName <> strMasterTableName Then
            ' The first result column holds the related table's IDs. Each row becomes one Equal
            ' leg on the same key and operator, so GetNextKeyThatContains puts all the legs into a
            ' single OR group.
            Dim filterCustomFieldParam As New CommonObjects.Filter
            filterCustomFieldParam.MasterTableName = strMasterTableName
            Dim _row As DataRow
            For Each _row In DS.Tables(0).Rows

                'Note:\\Could improve this to optimise the number of legs of the resulting OR statement
                'Currently the method pulls all rows of specified table irrespective of the content 
                filterCustomFieldParam.Params.Add(strParamTableName & "." & DS.Tables(0).Columns(0).ColumnName, _
                                                  CommonObjects.KeyOpValuePair.Operators.Equals, _
                                                  CStr(_row(0)), _
                                                  CommonObjects.KeyOpValuePair.AvailableDataTypes.Number)
                '###################################################################################################
                '# Return the list of object record IDs that fall inside the specified criteria agains the relevant#
                '# Custom_Field relationships                                                                      #
                '###################################################################################################
            Next

            ' Recursion into the generic search resolves the related-table IDs to IDs of
            ' strMasterTableName.
            ListMasterIDs = GenericFilterSearch.ExecuteGenericFilterSearch(filterCustomFieldParam, workQEnvironment)
        Else

            Dim _row As DataRow
            For Each _row In DS.Tables(0).Rows
                ' The source is the master table itself, so the first column already holds master
                ' IDs.
                ListMasterIDs.Add(CInt(_row(0)))
            Next

        End If

        Return ListMasterIDs

    End Function

    ''' <summary>
    ''' Runs the filter against the default table columns and the custom fields and returns the matching MasterIDs
    ''' </summary>
    ''' <param name="Filter">Filter to apply to DataSet in preparation for a query against the Database</param>
    ''' <param name="workQEnvironment">The Environment Object thta contains the details of the Caller</param>
    ''' <returns>The list of MasterIDs that pass the filter</returns>
    Public Shared Function ExecuteGenericFilterSearch(ByVal filter As CommonObjects.Filter, _
                                                      ByVal workQEnvironment As CommonObjects.workQEnvironment) As List(Of Integer)

        'Add the namespace category of the master table to all the params' keys
        For Each param As CommonObjects.KeyOpValuePair In filter.Params

            ' Keys are rewritten in place on the caller's filter, so a bare Status becomes
            ' Tasks.Status there too. Keys that already hold a dot are left alone.
            If Not param.Key.Contains(".") Then
                param.Key = filter.MasterTableName & "." & param.Key
            End If

        Next

        'Construct new temporary filter that will contain only the default value search part of the original filter
        Dim filterDefaultFieldSearch As New CommonObjects.Filter(False, False, filter.CallerUser_ID) With {.MasterTableName = filter.MasterTableName}

        'Construct new temporary filter that will contain only the Virtual value search part of the original filter
        Dim filterCustomFieldSearch As New CommonObjects.Filter(False, False, filter.CallerUser_ID) With {.MasterTableName = filter.MasterTableName}

        'Split the params into the virtual and the default field searches
        For Each param As CommonObjects.KeyOpValuePair In filter.Params

            ' Both halves keep the caller's order, which the WHERE builder and the virtual search
            ' rely on for grouping.
            If param.IsVirtualField Then
                filterCustomFieldSearch.Params.Add(param)
            Else
                filterDefaultFieldSearch.Params.Add(param)
            End If

        Next

        'Initialise return variables
        Dim list1 As New List(Of Integer)
        Dim list2 As New List(Of Integer)

        'Takes care of the searches of non-Virtual fields (default DB table columns)
        'Generates the list1 that contains the search result MasterIDs
        If filterDefaultFieldSearch.Params.Count > 0 Then

            Try

                'Generate the SQL query statement against the DB
                Dim query As String = BuildSQLSELECTFROMClause(filterDefaultFieldSearch, workQEnvironment)

                'Construct the WHERE clause
                query &= BuildSQLWHEREClause(filterDefaultFieldSearch)

                'Execture the generated select statement
                Dim DS As DataSet = ExecuteSQLStatement(query, workQEnvironment)

                For Each _row As DataRow In DS.Tables(0).Rows
                    'Add the valid record IDs to the first list
                    list1.Add(CInt(_row(0)))
                Next

            Catch ex As Exception
                Throw New CommonObjects.TraceableException(ex, "GenericFilterSearch", "ExecuteCustomSQLQuery")
            End Try

        End If

        'Takes care of the searches of Virtual fields (XML based custom definitions)
        'Generates the list2 that contains the search result MasterIDs
        If filterDefaultFieldSearch.Params.Count = 0 OrElse _
            (filterDefaultFieldSearch.Params.Count > 0 AndAlso list1.Count > 0) Then
            ' Skipped when the column search found nothing, since intersecting with an empty list1
            ' would be empty anyway. With no params at all this runs on an empty filter and
            ' returns an empty list.
            list2 = ExecuteVirtualFieldSearch(filterCustomFieldSearch, workQEnvironment)
        End If

        'If the payload was both default fields and virtual fields then AND the lists
        'through an intersection of the joined lists
        If filterDefaultFieldSearch.Params.Count > 0 And filterCustomFieldSearch.Params.Count > 0 Then
            Return PerformLogicalAND(list1, list2)

        ElseIf filterDefaultFieldSearch.Params.Count > 0 Then
            Return list1

        Else
            'If there were no params specified in the filter return the entire set of Custom_Field values
            Return list2

        End If

    End Function

    ''' <summary>
    ''' Selects the distinct master key from the master table, joined to every table named in a
    ''' param key, so each master ID appears once.
    ''' </summary>
    Private Shared Function BuildSQLSELECTFROMClause(ByVal filter As CommonObjects.Filter, ByVal workQEnvironment As CommonObjects.workQEnvironment) As String

        Dim dictParams(filter.Params.Count - 1) As CommonObjects.KeyOpValuePair 'This is used to properly set the default value search condition
        'The array is used to identify the order in which the params were inserted as the dictionary breaks
        'the natural order
        filter.Params.CopyTo(dictParams)

        Dim strTableList As String = ""
        For Each param As CommonObjects.KeyOpValuePair In dictParams
            strTableList &= param.Key.Substring(0, param.Key.IndexOf(".")) & ","
        Next

        'Make sure to return the table referenced in the master table field, otherwise the query won't return
        'The whole of the rows matched by the masterID.ID matching condition
        If Not strTableList.Contains(filter.MasterTableName) Then
            strTableList &= filter.MasterTableName & ","
        End If

        'Set the PK list from which to Get the relationships between the defined tables 
        'as wells as the PK for the MasterTable
        strTableList = strTableList.TrimEnd(","c)
        ' The list is comma separated with no trailing comma, e.g. Tasks,Users.
        Dim DS_PK_FK As DataSet = ExecProcGetTableConstraintsByTableNameList(strTableList, workQEnvironment)

        'Get the PK name for the MasterTable
        Dim MasterIDPKName As String

        If DS_PK_FK.Tables(0).Rows.Count = 0 Then
            'Means that the data source that was specified is a view and not a table
            MasterIDPKName = ExecProcGetViewPKByViewName(filter.MasterTableName, workQEnvironment)
        Else
            'This else handles when we are querying a table
            MasterIDPKName = CStr(DS_PK_FK.Tables(0).Select("PK_Table = '" & filter.MasterTableName.Replace("'", "''") & "'")(0)("PK_Column"))
        End If

        Dim sqlStatement As String = "SELECT DISTINCT " & QuoteIdentifier(filter.MasterTableName) & "." & _
                                                        QuoteIdentifier(MasterIDPKName) & " " & _
                                                        "FROM " & QuoteIdentifier(filter.MasterTableName) & " "
        'Keep a list of the Already Joined tables so as to prevent 
        'duplicates in the join
        Dim lstJoined As New List(Of String)
        For Each param As CommonObjects.KeyOpValuePair In dictParams
            Dim strTableName As String = param.Key.Substring(0, param.Key.IndexOf("."))

            Dim DS_TableRel As DataSet = ExecProcGetTablesRelation(filter.MasterTableName, strTableName, workQEnvironment)

            ' Row 0 of the relation result is skipped. Each later row pairs column 1 with column
            ' 2, and column 2 is the table the join adds.
            For i = 1 To DS_TableRel.Tables(0).Rows.Count - 1
                ' A table reached through several params is joined only once. The same table
                ' joined twice without an alias would make SQL Server reject the query.
                If Not lstJoined.Contains(CStr(DS_TableRel.Tables(0).Rows(i)(2))) Then
                    sqlStatement &= BuildSQLJoinStatement(CStr(DS_TableRel.Tables(0).Rows(i)(1)), CStr(DS_TableRel.Tables(0).Rows(i)(2)), DS_PK_FK) & " "
                    lstJoined.Add(CStr(DS_TableRel.Tables(0).Rows(i)(2)))
                End If
            Next

        Next

        sqlStatement.TrimEnd()

        Return sqlStatement

    End Function

    Private Shared Function BuildSQLJoinStatement(ByVal strTable1 As String, ByVal strTable2 As String, ByVal dsTableRel As DataSet) As String

        Dim rows1() As DataRow = dsTableRel.Tables(0).Select("PK_Table = '" & strTable2 & "' AND FK_Table = '" & strTable1 & "'")
        Dim rows2() As DataRow = dsTableRel.Tables(0).Select("PK_Table = '" & strTable1 & "' AND FK_Table = '" & strTable2 & "'")

        Dim sqlJoin As String = ""
        ' rows1 means strTable1 holds the foreign key to strTable2, and rows2 the reverse. With
        ' neither, an empty string is returned and no join is added.
        If rows1.Length > 0 Then

            sqlJoin = "INNER JOIN "

            Dim FK_Column_Tb1 As String = CStr(dsTableRel.Tables(0).Select("PK_Table = '" & strTable2 & "' AND FK_Table = '" & strTable1 & "'")(0)("FK_Column"))
            Dim PK_Column_Tb2 As String = CStr(dsTableRel.Tables(0).Select("PK_Table = '" & strTable2 & "' AND FK_Table = '" & strTable1 & "'")(0)("PK_Column"))

            sqlJoin &= QuoteIdentifier(strTable2) & " ON " & QuoteIdentifier(strTable1) & "." & QuoteIdentifier(FK_Column_Tb1) & " = " & QuoteIdentifier(strTable2) & "." & QuoteIdentifier(PK_Column_Tb2)

        ElseIf rows2.Length > 0 Then

            sqlJoin = "INNER JOIN "

            Dim PK_Column_Tb1 As String = CStr(dsTableRel.Tables(0).Select("PK_Table = '" & strTable1 & "' AND FK_Table = '" & strTable2 & "'")(0)("PK_Column"))
            Dim FK_Column_Tb2 As String = CStr(dsTableRel.Tables(0).Select("PK_Table = '" & strTable1 & "' AND FK_Table = '" & strTable2 & "'")(0)("FK_Column"))

            sqlJoin &= QuoteIdentifier(strTable2) & " ON " & QuoteIdentifier(strTable1) & "." & QuoteIdentifier(PK_Column_Tb1) & " = " & QuoteIdentifier(strTable2) & "." & QuoteIdentifier(FK_Column_Tb2)
        End If

        Return sqlJoin

    End Function

    Private Shared Function QuoteIdentifier(ByVal name As String) As String
        ' A closing bracket is doubled so it stays inside the identifier: a]b becomes [a]]b].
        Return "[" & name.Replace("]", "]]") & "]"
    End Function

    Private Shared Function QuoteColumnReference(ByVal key As String) As String
        Dim intDot As Integer = key.IndexOf(".")
        ' Splits at the first dot only, so Tasks.Due.Date gives [Tasks].[Due.Date]. The key must
        ' contain a dot.
        Return QuoteIdentifier(key.Substring(0, intDot)) & "." & QuoteIdentifier(key.Substring(intDot + 1))
    End Function

    ''' <summary>
    ''' Builds the WHERE with one bracketed group per key, the groups joined by AND.
    ''' </summary>
    Private Shared Function BuildSQLWHEREClause(ByVal filter As CommonObjects.Filter) As String

        ' Without this guard an empty filter would still leave a dangling WHERE fragment after the
        ' trims below.
        If filter.Params.Count = 0 Then Return ""

        Dim dictParams(filter.Params.Count - 1) As CommonObjects.KeyOpValuePair 'This is used to properly set the default value search condition
        'The array is used to identify the order in which the params were inserted as the dictionary breaks
        'the natural order
        Dim strWHERE_Statement As String = ""

        filter.Params.CopyTo(dictParams)

        ' The FROM clause already ends with a space, and " WHERE " is appended directly to it.
        strWHERE_Statement &= " WHERE "

        Dim param_main As CommonObjects.KeyOpValuePair
        For x = dictParams.Count - 1 To 0 Step -1

            Dim lstParams As List(Of CommonObjects.KeyOpValuePair)

            strWHERE_Statement &= "("

            'For each conditional group continue to add
            param_main = dictParams.ElementAt(x)

            strWHERE_Statement &= QuoteColumnReference(param_main.Key) & ConvertToSQLOpWithValue(param_main.Operator, param_main.ParamValue, param_main.Type) & " OR "

            'Reset the copy of the filter
            lstParams = dictParams.ToList
            lstParams.RemoveAt(x)
            dictParams = lstParams.ToArray

            'For each key of the filter executes it if it is an or condition
            Dim boolAND As Boolean
            ' boolAND compares each match with param_main's operator, not the previous one's. A
            ' mixed group A, B, C with only C differing becomes A OR B AND C, which SQL reads as A
            ' OR (B AND C).
            Dim param As CommonObjects.KeyOpValuePair = GetNextKeyThatContains(param_main, dictParams, boolAND)

            'Changed to support Multiple AND OR conditions. 
            While Not param Is Nothing
                If boolAND Then
                    ' A param whose operator differs from the group's first param is joined with
                    ' AND instead of OR. The 4-character " OR " just appended is cut and " AND "
                    ' put in its place. Example: T.a <> 2 followed by T.a = 1 gives ([T].[a] <>
                    ' '2' AND [T].[a] = '1').
                    strWHERE_Statement = strWHERE_Statement.Remove(strWHERE_Statement.Length - 4)
                    strWHERE_Statement &= " AND "
                End If

                strWHERE_Statement &= QuoteColumnReference(param.Key) & ConvertToSQLOpWithValue(param.Operator, param.ParamValue, param.Type) & " OR "

                'Reset the copy of the filter
                lstParams = dictParams.ToList
                lstParams.Remove(param)
                dictParams = lstParams.ToArray

                ' Same index bookkeeping as in the virtual search: every param removed from
                ' dictParams lowers x by one, so after Next x is the index of the new last entry.
                x -= 1

                param = GetNextKeyThatContains(param_main, dictParams, boolAND)
            End While

            'Remove the trailing OR of the conditional group
            strWHERE_Statement = strWHERE_Statement.Remove(strWHERE_Statement.Length - 4)

            strWHERE_Statement &= ") AND "

        Next

        'Remove the trailing AND condition
        strWHERE_Statement = strWHERE_Statement.Remove(strWHERE_Statement.Length - 4)

        'Return the WHERE clause
        Return strWHERE_Statement

    End Function

    Private Shared Function ConvertToSQLOpWithValue(ByVal [operator] As CommonObjects.KeyOpValuePair.Operators, ByVal value As String, type As CommonObjects.KeyOpValuePair.AvailableDataTypes) As String
        Dim s As String = ""

        If type = CommonObjects.KeyOpValuePair.AvailableDataTypes.Date Then
            ' The parsed date is only labelled UTC, not converted. CDate parses with the current
            ' culture.
            value = DateTime.SpecifyKind(CDate(value), DateTimeKind.Utc).FormatAsUTCString()
        End If

        'Escape the quotes of the literal value
        If value IsNot Nothing Then
            ' Single quotes are doubled so the value stays one literal: it's becomes it''s. A
            ' Nothing value concatenates as an empty string, so it is compared with ''.
            value = value.Replace("'", "''")
        End If

        Select Case [operator]
            Case CommonObjects.KeyOpValuePair.Operators.Equals
                ' Every value, numbers included, is emitted as a quoted string literal, and the
                ' server converts it implicitly.
                s = " = '" & value & "'"
            Case CommonObjects.KeyOpValuePair.Operators.GreaterThan
                s = " > '" & value & "'"
            Case CommonObjects.KeyOpValuePair.Operators.LessThan
                s = " < '" & value & "'"
            Case CommonObjects.KeyOpValuePair.Operators.GreaterThanOrEqualsTo
                s = " >= '" & value & "'"
            Case CommonObjects.KeyOpValuePair.Operators.LessThanOrEqualsTo
                s = " <= '" & value & "'"
            Case CommonObjects.KeyOpValuePair.Operators.Like
                ' The value is wrapped in % on both sides, so it matches anywhere in the column.
                ' Any % or _ inside the value still act as wildcards.
                s = " LIKE '%" & value & "%'"
            Case CommonObjects.KeyOpValuePair.Operators.NotEquals
                s = " <> '" & value & "'"
            Case Else
                Throw New InvalidOperationException("The operator was not recognised: " & [operator])
        End Select

        Return s
    End Function

    Private Shared Function GetNextKeyThatContains(ByVal strKey As CommonObjects.KeyOpValuePair, ByVal dictParams As CommonObjects.KeyOpValuePair(), ByRef boolAND As Boolean) As CommonObjects.KeyOpValuePair
        For Each param As CommonObjects.KeyOpValuePair In dictParams
            ' Grouping is by substring: a param joins the group when its key contains the group
            ' key, so T.Status also gathers T.StatusCode. The first match in array order is
            ' returned.
            If param.Key.Contains(strKey.Key) Then
                If param.Operator = strKey.Operator Then
                    boolAND = False
                Else
                    boolAND = True
                End If

                Return param
            End If
        Next

        Return Nothing
    End Function

    Private Shared Function ExecProcGetTableConstraintsByTableNameList(ByVal strTableList As String, ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet
        'Declare the connection to the SQL database
        Dim Con As New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Con.Open()

        Dim DS As New DataSet("Table_Relationships")
        Dim Cmd As New SqlClient.SqlCommand("dbo.GetTableConstraintsByTableNameList", Con)
        Cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlClient.SqlParameter

        'Define the parameters
        param = Cmd.Parameters.Add("@PKTableNameList", SqlDbType.NVarChar)
        param.Value = strTableList

        'The DA
        Try
            Dim DA As New SqlClient.SqlDataAdapter(Cmd)

            DA.Fill(DS)

        Catch ex As SqlClient.SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        Finally
            Con.Close()
        End Try

        Return DS

    End Function

    Private Shared Function ExecProcGetViewPKByViewName(ByVal strViewName As String, ByVal workQEnvironment As CommonObjects.workQEnvironment) As String
        'Declare the connection to the SQL database
        Dim Con As New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Con.Open()

        Dim DS As New DataSet("PKName")
        Dim Cmd As New SqlClient.SqlCommand("dbo.GetViewPKByViewName", Con)
        Cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlClient.SqlParameter

        'Define the parameters
        param = Cmd.Parameters.Add("@ViewName", SqlDbType.NVarChar)
        param.Value = strViewName

        'The DA
        Try
            Dim DA As New SqlClient.SqlDataAdapter(Cmd)

            DA.Fill(DS)

        Catch ex As SqlClient.SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        Finally
            Con.Close()
        End Try

        ' Only the first column of the first row is used, and a missing row makes this throw.
        Return CStr(DS.Tables(0).Rows(0)(0))

    End Function

    Private Shared Function ExecProcGetTablesRelation(ByVal strTable1 As String, ByVal strTable2 As String, ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet
        'Declare the connection to the SQL database
        Dim Con As New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Con.Open()

        Dim DS As New DataSet("TablesRelation")
        Dim Cmd As New SqlClient.SqlCommand("dbo.GetTablesRelation", Con)
        Cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlClient.SqlParameter

        'Define the parameters
        param = Cmd.Parameters.Add("@Table1", SqlDbType.NVarChar)
        param.Value = strTable1

        param = Cmd.Parameters.Add("@Table2", SqlDbType.NVarChar)
        param.Value = strTable2

        'The DA
        Try
            Dim DA As New SqlClient.SqlDataAdapter(Cmd)

            DA.Fill(DS)

        Catch ex As SqlClient.SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        Finally
            Con.Close()
        End Try

        Return DS

    End Function

    Private Shared Function ExecuteSQLStatement(ByVal strSQLStatement As String, ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet
        'Declare the connection to the SQL database
        Dim Con As New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Con.Open()

        'Declare the Dataset to hold the IDs
        Dim DS As New DataSet("MasterIDs")
        ' The text runs as given. Its identifiers and literals are quoted by QuoteIdentifier and
        ' ConvertToSQLOpWithValue.
        Dim Cmd As New SqlClient.SqlCommand(strSQLStatement, Con)
        Cmd.CommandType = CommandType.Text

        'The DA
        Try
            Dim DA As New SqlClient.SqlDataAdapter(Cmd)

            DA.Fill(DS)

        Catch ex As SqlClient.SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        Finally
            Con.Close()
        End Try

        Return DS

    End Function

    Public Shared Function GetMasterTableNameByOwnerObject(ByVal strOwnerObject As String, ByVal workQEnvironment As CommonObjects.workQEnvironment) As String

        Dim strMasterTableName As String = ""
        Try
            Dim DS As DataSet = ExecProcGetCustomFieldsByBinding(strOwnerObject, workQEnvironment)

            If DS.Tables(0).Rows.Count > 0 Then
                ' Returns "" when the owner object has no binding row.
                strMasterTableName = CStr(DS.Tables(0).Rows(0)("MasterTableName"))
            End If
        Catch ex As Exception
            Throw New CommonObjects.TraceableException(ex, workQEnvironment, "GenericFilterSearch", "GetMasterTableNameByOwnerObject")
        End Try
        Return strMasterTableName

    End Function

    Public Shared Function GetFilterByFilterID(ByVal intFilterID As Integer, ByVal workQEnvironment As CommonObjects.workQEnvironment) As CommonObjects.Filter

        ' Throws ArgumentOutOfRangeException when no filter row has this ID. Only the first row is
        ' deserialised.
        Dim user_filter As DataSet = ExecProcSelectUser_FilterByID(intFilterID, Nothing, Nothing, workQEnvironment)

        Dim filter As CommonObjects.Filter
        If user_filter.Tables(0).Rows.Count > 0 Then
            filter = DirectCast(CommonObjects.GenericFunctions.DeSerialiseObjectFromXML(CStr(user_filter.Tables(0).Rows(0)("FilterObject")), GetType(CommonObjects.Filter)), CommonObjects.Filter)
        Else
            Throw New ArgumentOutOfRangeException("UF_ID", CObj(intFilterID), "User Filter with this ID does not exist")
        End If

        Return filter

    End Function

    ''' <summary>
    ''' This Sub helps to TEMPORARLY add to the default values for columns of newly instanced dataables 
    ''' </summary>
    ''' <param name="Tables">DataSet that contains Table defintions, from 'New DataSet' on any table query, to be sent to the callatro.workQ.API</param>
    ''' <param name="workQEnvironment">Standard workQ Runtime Environment object that permits authentication and error handling</param>
    ''' <remarks>Sub applies a temporary fix to the DefaultValue issue</remarks>
    Public Shared Function GetDB_TableDefaults(ByVal Tables As DataSet, ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet

        Dim dsTableDefaults As DataSet = ExecProcGetTableDefaults(workQEnvironment)

        For Each dtbl As DataTable In Tables.Tables
            For Each dcol As DataColumn In dtbl.Columns
                Dim dv As New DataView(dsTableDefaults.Tables(0), "TableName = '" & dtbl.TableName & "' AND ColumnName = '" & dcol.ColumnName & "' ", Nothing, DataViewRowState.CurrentRows)
                If dv.Count = 0 Then
                    'No default
                Else
                    Dim Def As String = CStr(dv(0)("DefaultValue"))
                    If Def.Contains("getdate") Then
                        ' DefaultValue is fixed when it is set, so every new row in this column
                        ' gets this same timestamp, not the time the row was created.
                        dcol.DefaultValue = Now
                    ElseIf Def.Contains("newid") Then
                        ' Likewise, one Guid is shared by every new row of the column.
                        dcol.DefaultValue = Guid.NewGuid()
                    Else
                        ' Parentheses are stripped: ((0)) becomes 0, and ('x') becomes 'x' with
                        ' its quotes kept. Parentheses inside a literal are removed as well.
                        Def = Def.Replace("(", "")
                        Def = Def.Replace(")", "")
                        dcol.DefaultValue = Def
                    End If
                End If
            Next
        Next


        Return Tables

    End Function

    Private Shared Function ExecProcGetTableDefaults(ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet
        'Declare the connection to the SQL database
        Dim Con As New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Con.Open()

        Dim DS As New DataSet("TableDefaults")
        Dim Cmd As New SqlClient.SqlCommand("dbo.GetTableDefaults", Con)
        Cmd.CommandType = CommandType.StoredProcedure

        'The DA
        Try
            Dim DA As New SqlClient.SqlDataAdapter(Cmd)

            DA.Fill(DS)

        Catch ex As SqlClient.SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        Finally
            Con.Close()
        End Try

        Return DS


    End Function

    Public Shared Function ApplyDsToCustomObject(ByVal strTableName As String, _
                                    ByVal ds As DataSet, ByVal strUpdateStatus As String, _
                                    ByVal con As SqlClient.SqlConnection, _
                                    ByVal Trans As SqlClient.SqlTransaction, _
                                    ByVal workQEnvironment As CommonObjects.workQEnvironment) As Integer

        Dim DA As New SqlClient.SqlDataAdapter
        Dim cmdDel As New SqlClient.SqlCommand("DeleteCustomObjectByID", con)
        Dim cmdUpd As New SqlClient.SqlCommand("UpdateCustomObjectByID", con)
        Dim cmdAdd As New SqlClient.SqlCommand("InsertCustomObjectByID", con)
        Dim parm As SqlClient.SqlParameter

        'Set the command types of the commands to the SQL database
        cmdDel.CommandType = CommandType.StoredProcedure
        cmdUpd.CommandType = CommandType.StoredProcedure
        cmdAdd.CommandType = CommandType.StoredProcedure

        cmdDel.Transaction = Trans
        cmdUpd.Transaction = Trans
        cmdAdd.Transaction = Trans

        DA.DeleteCommand = cmdDel
        DA.UpdateCommand = cmdUpd
        DA.InsertCommand = cmdAdd

        'Define the ADO.Net command objects parameters
        DA.DeleteCommand.Parameters.Add(New SqlClient.SqlParameter("@TableName", SqlDbType.VarChar)).Value = strTableName
        DA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@TableName", SqlDbType.VarChar)).Value = strTableName
        DA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@TableName", SqlDbType.VarChar)).Value = strTableName


        parm = DA.DeleteCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ID", DataRowVersion.Current, 0))
        parm.SourceColumn = "ID"
        ' A deleted row has no Current version, so the key must be read from Original.
        parm.SourceVersion = DataRowVersion.Original
        DA.DeleteCommand.Parameters.Add(New SqlClient.SqlParameter("@ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ID", DataRowVersion.Current, 0))
        DA.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        DA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ID", DataRowVersion.Current, 0))
        DA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@ForeignKey_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ForeignKey_ID", DataRowVersion.Current, 0))
        DA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@CustomFields", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, 0, 0, "CustomFields", DataRowVersion.Current, 0))
        DA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        DA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Create_Date", SqlDbType.DateTime, 1073741823, ParameterDirection.Input, False, 0, 0, "Create_Date", DataRowVersion.Current, 0))
        DA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@DateLastModified", SqlDbType.DateTime, 1073741823, ParameterDirection.Input, False, 0, 0, "DateLastModified", DataRowVersion.Current, 0))

        DA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ID", DataRowVersion.Original, 0))
        ' The @O parameters send the values as they were first read (Original version) next to the
        ' new ones. @OKeyVal reads the Original ID, the row the procedure updates.
        DA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OForeignKey_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ForeignKey_ID", DataRowVersion.Original, 0))
        DA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OCustomFields", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, 0, 0, "CustomFields", DataRowVersion.Original, 0))
        DA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Original, 0))
        DA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OCreate_Date", SqlDbType.DateTime, 1073741823, ParameterDirection.Input, False, 0, 0, "Create_Date", DataRowVersion.Original, 0))
        DA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@ODateLastModified", SqlDbType.DateTime, 1073741823, ParameterDirection.Input, False, 0, 0, "DateLastModified", DataRowVersion.Original, 0))
        DA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ID", DataRowVersion.Current, 0))
        DA.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        DA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ID", DataRowVersion.Current, 0))
        DA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@ForeignKey_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ForeignKey_ID", DataRowVersion.Current, 0))
        DA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@CustomFields", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, 0, 0, "CustomFields", DataRowVersion.Current, 0))
        DA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        DA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Create_Date", SqlDbType.DateTime, 1073741823, ParameterDirection.Input, False, 0, 0, "Create_Date", DataRowVersion.Current, 0))
        DA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@DateLastModified", SqlDbType.DateTime, 1073741823, ParameterDirection.Input, False, 0, 0, "DateLastModified", DataRowVersion.Current, 0))
        DA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ID", DataRowVersion.Current, 0))
        ' With OutputParameters, the @ID returned by the procedure is written back into the row,
        ' which is how inserted rows get their ID.
        DA.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        If ds.HasChanges Then
            Try
                ' Only the CustomObject table is saved, although HasChanges looks at every table
                ' in ds.
                DA.Update(ds, "CustomObject")
                ' Deleted rows are gone after this, so the count below covers only rows left after
                ' the save.
                ds.AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

        If ds.Tables("CustomObject").Rows.Count > 0 Then
            ' The index comes from the first table's row count, so CustomObject must be the first
            ' table in ds. The ID of its last row is returned, or 0 when the table is empty.
            Return DirectCast(ds.Tables("CustomObject").Rows(ds.Tables()(0).Rows.Count - 1)("ID"), Integer)
        Else
            Return 0
        End If

    End Function

    Public Shared Function ApplyCustomObject(ByVal strTableName As String, ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As CommonObjects.workQEnvironment) As Integer
        Dim Con As New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Dim Trans As SqlClient.SqlTransaction = Nothing
        Dim SuccessfulCommit As Boolean = True
        Dim theCustomObjectID As Integer = 0

        'Open Connection to the database
        Try
            Con.Open()

            'Begin a transaction
            Trans = Con.BeginTransaction(IsolationLevel.ReadCommitted, "CustomObject-" & strTableName)
        Catch ex As Exception
            Throw ex
        End Try

        'Apply the DataSet to the custom object
        Try
            theCustomObjectID = ApplyDsToCustomObject(strTableName, ds, strUpdateStatus, Con, Trans, workQEnvironment)
        Catch ex As Exception

            SuccessfulCommit = False
            ' Rolled back and closed before rethrowing, so a failed save leaves no partial rows
            ' and no open connection.
            Trans.Rollback()
            Con.Close()

            Throw ex
        End Try

        'Commit and close connection
        Try
            Trans.Commit()
            Con.Close()
        Catch ex As Exception
            Throw ex
        End Try

        Return theCustomObjectID

    End Function

    ''' <summary>
    ''' When conTemp is given, the caller owns it: it must already be open, TransTemp must belong to
    ''' it, and it is not closed here.
    ''' </summary>
    Public Shared Function ExecProcSelectCustomObjectByID(ByVal strTableName As String, ByVal intID As Integer, ByVal conTemp As SqlClient.SqlConnection, ByVal TransTemp As SqlClient.SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet
        Dim Con As New SqlClient.SqlConnection
        Dim DA As SqlClient.SqlDataAdapter
        Dim Cmd As SqlClient.SqlCommand
        Dim param As SqlClient.SqlParameter

        'Establish connection to database if the connection object has not been defined
        If conTemp Is Nothing Then
            Con = New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Else
            Con = conTemp
        End If

        'Set up the commmand and the data adapter
        Cmd = New SqlClient.SqlCommand("SelectCustomObjectByID", Con, TransTemp)
        DA = New SqlClient.SqlDataAdapter(Cmd)

        'Fill up the dataset and schema
        Dim ds As New DataSet("SelectCustomObject")


        'Define the command type
        Cmd.CommandType = CommandType.StoredProcedure

        'Define the parameters
        param = Cmd.Parameters.Add("@TableName", SqlDbType.VarChar)
        param.Value = strTableName

        param = Cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intID

        'Fill the dataset
        Try
            'Open connection to database if con object is not defined
            If conTemp Is Nothing Then
                Con.Open()
            End If

            'Populate the Schema and Fill the DataSet
            DA.FillSchema(ds, SchemaType.Source, "CustomObject")
            DA.Fill(ds, "CustomObject")

            'Close DB connection if Con object is not defined
            If conTemp Is Nothing Then
                Con.Close()
            End If
        Catch ex As Exception
            If conTemp Is Nothing Then
                Con.Close()
            End If
            Throw ex
        End Try

        Return ds

    End Function

End Class
