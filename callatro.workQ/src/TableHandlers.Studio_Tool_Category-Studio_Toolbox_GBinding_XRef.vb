' Writes pending DataSet edits for three tables back through per-table stored procedures, and
' loads single rows of two of those tables by key. Each ApplyDsTo function builds a SqlDataAdapter
' whose delete, update and insert commands run inside the caller's transaction. It pushes the
' named table's changes, accepts them, and returns the key held by the table's last row. Each
' ExecProcSelect function fills a fresh DataSet with a table of the same name its ApplyDsTo
' partner reads, so rows loaded, edited and passed back are saved under that name. The select
' functions open and close a connection themselves only when the caller passes none.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers


    ''' <summary>
    ''' Saves changes in the DataSet's Studio_Tool_Category table using the caller's open connection
    ''' and transaction. It returns the ToolCategory_ID of the table's last row after saving, or 0
    ''' when the table has no rows.
    ''' </summary>
    Public Shared Function ApplyDsToStudio_Tool_Category(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        Dim AdoDa As New SqlDataAdapter
        Dim spDeleteCommand As SqlCommand
        Dim spUpdateCommand As SqlCommand
        Dim spInsertCommand As SqlCommand
        Dim DaParam As SqlParameter

        ' The Delete, Update And Insert Commands
        spDeleteCommand = New SqlCommand("DeleteStudio_Tool_CategoryByID", con)
        spUpdateCommand = New SqlCommand("UpdateStudio_Tool_CategoryByID", con)
        spInsertCommand = New SqlCommand("InsertStudio_Tool_CategoryByID", con)

        ' With StoredProcedure, the command text is sent as a procedure name, and the parameters
        ' below are bound by name rather than placed in SQL text.
        spDeleteCommand.CommandType = CommandType.StoredProcedure
        spUpdateCommand.CommandType = CommandType.StoredProcedure
        spInsertCommand.CommandType = CommandType.StoredProcedure

        ' Every command gets the caller's transaction. SqlClient refuses to run a command on a
        ' connection with a pending local transaction unless the command carries that transaction,
        ' and sharing it lets the caller commit or roll back all rows together.
        spDeleteCommand.Transaction = Trans
        spUpdateCommand.Transaction = Trans
        spInsertCommand.Transaction = Trans

        ' For each row, Update picks the command from the row's state: Deleted rows use the delete
        ' command, Modified rows the update command and Added rows the insert command. Unchanged
        ' rows send nothing.
        AdoDa.DeleteCommand = spDeleteCommand
        AdoDa.UpdateCommand = spUpdateCommand
        AdoDa.InsertCommand = spInsertCommand

        ' Create Parameters For The Delete Command
        DaParam = AdoDa.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolCategory_ID", DataRowVersion.Current, 0))

        ' The constructor already set Current; it is switched to Original because a deleted row
        ' has no Current version, and reading Current from it would throw.
        DaParam.SourceColumn = "ToolCategory_ID"
        DaParam.SourceVersion = DataRowVersion.Original

        AdoDa.DeleteCommand.Parameters.Add(New SqlParameter("@ToolCategory_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ToolCategory_ID", DataRowVersion.Current, 0))
        ' The output value is copied back into the row's mapped column after the procedure runs.
        AdoDa.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Create Parameters For The Update Command
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolCategory_ID", DataRowVersion.Current, 0))
        ' For variable-length types, Size caps the value sent. A 25-character CategoryCode would
        ' reach the procedure as its first 20 characters.
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@CategoryCode", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, 0, 0, "CategoryCode", DataRowVersion.Current, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@CategoryDescription", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "CategoryDescription", DataRowVersion.Current, 0))
        ' 2147483647 is Int32.MaxValue, so icon bytes are not cut short by the parameter.
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@CategoryIcon", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "CategoryIcon", DataRowVersion.Current, 0))

        ' The O-prefixed parameters carry each column as it was when the row was loaded or last
        ' accepted. The procedure therefore receives both the old and the new values of every
        ' column.
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolCategory_ID", DataRowVersion.Original, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OCategoryCode", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, 0, 0, "CategoryCode", DataRowVersion.Original, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OCategoryDescription", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "CategoryDescription", DataRowVersion.Original, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OCategoryIcon", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "CategoryIcon", DataRowVersion.Original, 0))

        ' The output key is written into ToolCategory_ID of the updated row.
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@ToolCategory_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ToolCategory_ID", DataRowVersion.Current, 0))
        AdoDa.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Create Parameters For The Insert Command
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolCategory_ID", DataRowVersion.Current, 0))
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@CategoryCode", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, 0, 0, "CategoryCode", DataRowVersion.Current, 0))
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@CategoryDescription", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "CategoryDescription", DataRowVersion.Current, 0))
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@CategoryIcon", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "CategoryIcon", DataRowVersion.Current, 0))

        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@ToolCategory_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ToolCategory_ID", DataRowVersion.Current, 0))
        ' After each insert, the server's output key replaces the row's ToolCategory_ID. The
        ' return value at the end therefore reflects stored keys, not client-side placeholders.
        AdoDa.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges looks at every table in the DataSet. Edits elsewhere still trigger the Update
        ' call, which then finds no changed rows in this table and sends nothing.
        If ds.HasChanges Then
            Try
                ' Rows are sent one command at a time in table order. By default the first failing
                ' row stops the call, and rows sent before it stay inside the caller's
                ' transaction.
                AdoDa.Update(ds, "Studio_Tool_Category")
                ' Leaves every row Unchanged and drops deleted rows from Rows, so the count below
                ' only sees rows that still exist.
                ds.Tables("Studio_Tool_Category").AcceptChanges()
            Catch ex As Exception
                ' On failure, AcceptChanges is skipped, so rows not yet saved keep their pending
                ' state for a retry after rollback.
                Throw (ex)
            End Try
        End If

        ' Example: rows with IDs 5, 9 and a newly inserted row that got 12 from the server give a
        ' count of 3, and the function returns 12. Position decides the result, not the largest
        ' key.
        If ds.Tables("Studio_Tool_Category").Rows.Count > 0 Then
            ' Item returns an Object, which is converted to the Integer return type on the way
            ' out.
            Return ds.Tables("Studio_Tool_Category").Rows(ds.Tables("Studio_Tool_Category").Rows.Count - 1).Item("ToolCategory_ID")
        Else
            ' Reached when the table was empty or all its rows were deleted and accepted.
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Loads the Studio_Toolbox_Detail row whose key matches the given ID into a new DataSet. It
    ''' uses the passed connection and transaction when a connection is given.
    ''' </summary>
    Public Shared Function ExecProcSelectStudio_Toolbox_DetailByID(ByVal intStudio_Toolbox_Detail_ID As Int32, _
	ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim Ds As DataSet
        Dim Da As SqlDataAdapter
        Dim Cmd As SqlCommand
        Dim Con As New SqlConnection

        ' ExecProcSelectStudio_Toolbox_DetailByID.vb
        ' Proc code generated by  The Db Delta on 3/12/2007 5:35:55 AM.


        If conTemp Is Nothing Then
            ' With no connection from the caller, one is built from the environment's connection
            ' string. This function then owns it and closes it in the Finally block.
            Con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            ' A caller-supplied connection is left in whatever state the caller manages. This
            ' function neither opens nor closes it.
            Con = conTemp
        End If

        ' TransTemp may be Nothing. When the caller's connection has a pending transaction, it
        ' must be that transaction.
        Cmd = New SqlCommand("SelectStudio_Toolbox_DetailByID", Con, TransTemp)
        Da = New SqlDataAdapter(Cmd)

        ' The DataSet name differs from the table name. Callers and ApplyDsToStudio_Toolbox_Detail
        ' look the table up as Studio_Toolbox_Detail.
        Ds = New DataSet("SelectStudio_Toolbox_Detail")

        Cmd.CommandType = CommandType.StoredProcedure

        Dim Param As SqlParameter
        Param = Cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The ID is the only parameter the select procedure receives.
        Param.Value = intStudio_Toolbox_Detail_ID

        Try
            If conTemp Is Nothing Then
                Con.Open()
            End If
            ' FillSchema runs first so the table gets its key, column types and constraints before
            ' any rows arrive. Without the key, later merges or Find calls on the table could not
            ' locate rows by key.
            Da.FillSchema(Ds, SchemaType.Source, "Studio_Toolbox_Detail")
            ' If no row matches, the table still exists with its schema and zero rows.
            Da.Fill(Ds, "Studio_Toolbox_Detail")
        Catch ex As Exception
            Throw (ex)
        Finally
            ' Runs whether Fill succeeded or threw, so a connection opened here is never left
            ' open.
            If conTemp Is Nothing Then
                Con.Close()
            End If
        End Try


        Return Ds

    End Function


    ''' <summary>
    ''' Same save pattern as ApplyDsToStudio_Tool_Category, applied to the Studio_Toolbox_Detail
    ''' table. It returns that table's last Studio_Toolbox_Detail_ID, or 0 when the table has no
    ''' rows.
    ''' </summary>
    Public Shared Function ApplyDsToStudio_Toolbox_Detail(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        Dim AdoDa As New SqlDataAdapter
        Dim spDeleteCommand As SqlCommand
        Dim spUpdateCommand As SqlCommand
        Dim spInsertCommand As SqlCommand
        Dim DaParam As SqlParameter

        ' The Delete, Update And Insert Commands
        spDeleteCommand = New SqlCommand("DeleteStudio_Toolbox_DetailByID", con)
        spUpdateCommand = New SqlCommand("UpdateStudio_Toolbox_DetailByID", con)
        spInsertCommand = New SqlCommand("InsertStudio_Toolbox_DetailByID", con)

        spDeleteCommand.CommandType = CommandType.StoredProcedure
        spUpdateCommand.CommandType = CommandType.StoredProcedure
        spInsertCommand.CommandType = CommandType.StoredProcedure

        spDeleteCommand.Transaction = Trans
        spUpdateCommand.Transaction = Trans
        spInsertCommand.Transaction = Trans

        AdoDa.DeleteCommand = spDeleteCommand
        AdoDa.UpdateCommand = spUpdateCommand
        AdoDa.InsertCommand = spInsertCommand

        ' Create Parameters For The Delete Command
        DaParam = AdoDa.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Studio_Toolbox_Detail_ID", DataRowVersion.Current, 0))

        ' A deleted row has only an Original version, so the key must be read from it.
        DaParam.SourceColumn = "Studio_Toolbox_Detail_ID"
        DaParam.SourceVersion = DataRowVersion.Original

        AdoDa.DeleteCommand.Parameters.Add(New SqlParameter("@Studio_Toolbox_Detail_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "Studio_Toolbox_Detail_ID", DataRowVersion.Current, 0))
        AdoDa.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Create Parameters For The Update Command
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Studio_Toolbox_Detail_ID", DataRowVersion.Current, 0))
        ' Size is ignored for fixed-length types such as Int and Bit. Only the NVarChar and
        ' VarBinary sizes limit what is sent.
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@ToolB_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ToolB_ID", DataRowVersion.Current, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@ToolboxItemName", SqlDbType.NVarChar, 250, ParameterDirection.Input, False, 0, 0, "ToolboxItemName", DataRowVersion.Current, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@ToolboxItemDesc", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, 0, 0, "ToolboxItemDesc", DataRowVersion.Current, 0))
        ' Icon bytes beyond 100 are cut off before reaching the procedure. A 150-byte image would
        ' arrive as its first 100 bytes.
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@ToolboxItemIcon", SqlDbType.VarBinary, 100, ParameterDirection.Input, False, 0, 0, "ToolboxItemIcon", DataRowVersion.Current, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@ToolboxItemMetaData", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, 0, 0, "ToolboxItemMetaData", DataRowVersion.Current, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@ToolboxItemType", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, 0, 0, "ToolboxItemType", DataRowVersion.Current, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@ToolboxItemProperty", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "ToolboxItemProperty", DataRowVersion.Current, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@CanGroup", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "CanGroup", DataRowVersion.Current, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@IsVisible", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsVisible", DataRowVersion.Current, 0))

        ' Original values of all ten columns follow, matching the current-value list above in
        ' order.
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Studio_Toolbox_Detail_ID", DataRowVersion.Original, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OToolB_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ToolB_ID", DataRowVersion.Original, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OToolboxItemName", SqlDbType.NVarChar, 250, ParameterDirection.Input, False, 0, 0, "ToolboxItemName", DataRowVersion.Original, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OToolboxItemDesc", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, 0, 0, "ToolboxItemDesc", DataRowVersion.Original, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OToolboxItemIcon", SqlDbType.VarBinary, 100, ParameterDirection.Input, False, 0, 0, "ToolboxItemIcon", DataRowVersion.Original, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OToolboxItemMetaData", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, 0, 0, "ToolboxItemMetaData", DataRowVersion.Original, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OToolboxItemType", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, 0, 0, "ToolboxItemType", DataRowVersion.Original, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OToolboxItemProperty", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "ToolboxItemProperty", DataRowVersion.Original, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OCanGroup", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "CanGroup", DataRowVersion.Original, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OIsVisible", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsVisible", DataRowVersion.Original, 0))

        ' The procedure's key output is mapped back onto Studio_Toolbox_Detail_ID of the updated
        ' row.
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@Studio_Toolbox_Detail_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "Studio_Toolbox_Detail_ID", DataRowVersion.Current, 0))
        AdoDa.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Create Parameters For The Insert Command
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Studio_Toolbox_Detail_ID", DataRowVersion.Current, 0))
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@ToolB_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ToolB_ID", DataRowVersion.Current, 0))
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@ToolboxItemName", SqlDbType.NVarChar, 250, ParameterDirection.Input, False, 0, 0, "ToolboxItemName", DataRowVersion.Current, 0))
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@ToolboxItemDesc", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, 0, 0, "ToolboxItemDesc", DataRowVersion.Current, 0))
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@ToolboxItemIcon", SqlDbType.VarBinary, 100, ParameterDirection.Input, False, 0, 0, "ToolboxItemIcon", DataRowVersion.Current, 0))
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@ToolboxItemMetaData", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, 0, 0, "ToolboxItemMetaData", DataRowVersion.Current, 0))
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@ToolboxItemType", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, 0, 0, "ToolboxItemType", DataRowVersion.Current, 0))
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@ToolboxItemProperty", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "ToolboxItemProperty", DataRowVersion.Current, 0))
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@CanGroup", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "CanGroup", DataRowVersion.Current, 0))
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@IsVisible", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsVisible", DataRowVersion.Current, 0))

        ' After an insert, this output replaces the new row's provisional key with the stored one.
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@Studio_Toolbox_Detail_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "Studio_Toolbox_Detail_ID", DataRowVersion.Current, 0))
        AdoDa.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Checks the whole DataSet. The Update call below only touches rows in
        ' Studio_Toolbox_Detail.
        If ds.HasChanges Then
            Try
                AdoDa.Update(ds, "Studio_Toolbox_Detail")
                ' Clears remaining row states and removes deleted rows, so the count below
                ' reflects only surviving rows.
                ds.Tables("Studio_Toolbox_Detail").AcceptChanges()
            Catch ex As Exception
                Throw (ex)
            End Try
        End If

        ' Example: after deleting the only row, the accepted table is empty and the function
        ' returns 0.
        If ds.Tables("Studio_Toolbox_Detail").Rows.Count > 0 Then
            Return ds.Tables("Studio_Toolbox_Detail").Rows(ds.Tables("Studio_Toolbox_Detail").Rows.Count - 1).Item("Studio_Toolbox_Detail_ID")
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Loads the Studio_Toolbox_GBinding_XRef row matching the given ID. It follows the same
    ''' connection rules as ExecProcSelectStudio_Toolbox_DetailByID.
    ''' </summary>
    Public Shared Function ExecProcSelectStudio_Toolbox_GBinding_XRefByID(ByVal intStudio_Toolbox_GBinding_XRef_ID As Int32, _
	ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim Ds As DataSet
        Dim Da As SqlDataAdapter
        Dim Cmd As SqlCommand
        Dim Con As New SqlConnection

        ' ExecProcSelectStudio_Toolbox_GBinding_XRefByID.vb
        ' Proc code generated by  The Db Delta on 3/12/2007 5:36:18 AM.


        If conTemp Is Nothing Then
            ' Only this branch creates a connection that the Finally block later closes.
            Con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            Con = conTemp
        End If

        Cmd = New SqlCommand("SelectStudio_Toolbox_GBinding_XRefByID", Con, TransTemp)
        Da = New SqlDataAdapter(Cmd)

        ' The table inside is named Studio_Toolbox_GBinding_XRef, the name
        ' ApplyDsToStudio_Toolbox_GBinding_XRef expects.
        Ds = New DataSet("SelectStudio_Toolbox_GBinding_XRef")

        Cmd.CommandType = CommandType.StoredProcedure

        Dim Param As SqlParameter
        Param = Cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        Param.Value = intStudio_Toolbox_GBinding_XRef_ID

        Try
            If conTemp Is Nothing Then
                Con.Open()
            End If
            ' The schema, including the key, is loaded before the data, as in the
            ' Studio_Toolbox_Detail loader.
            Da.FillSchema(Ds, SchemaType.Source, "Studio_Toolbox_GBinding_XRef")
            Da.Fill(Ds, "Studio_Toolbox_GBinding_XRef")
        Catch ex As Exception
            Throw (ex)
        Finally
            If conTemp Is Nothing Then
                ' Closes only the connection this function opened; a caller's connection is left
                ' open.
                Con.Close()
            End If
        End Try


        ' Callers get a DataSet with one table and zero or more matching rows.
        Return Ds

    End Function


    ''' <summary>
    ''' Same save pattern as the other ApplyDsTo functions, applied to the
    ''' Studio_Toolbox_GBinding_XRef table. Only ToolB_ID and GBinding_ID are sent as data columns
    ''' besides the key.
    ''' </summary>
    Public Shared Function ApplyDsToStudio_Toolbox_GBinding_XRef(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        Dim AdoDa As New SqlDataAdapter
        Dim spDeleteCommand As SqlCommand
        Dim spUpdateCommand As SqlCommand
        Dim spInsertCommand As SqlCommand
        Dim DaParam As SqlParameter

        ' The Delete, Update And Insert Commands
        spDeleteCommand = New SqlCommand("DeleteStudio_Toolbox_GBinding_XRefByID", con)
        spUpdateCommand = New SqlCommand("UpdateStudio_Toolbox_GBinding_XRefByID", con)
        spInsertCommand = New SqlCommand("InsertStudio_Toolbox_GBinding_XRefByID", con)

        spDeleteCommand.CommandType = CommandType.StoredProcedure
        spUpdateCommand.CommandType = CommandType.StoredProcedure
        spInsertCommand.CommandType = CommandType.StoredProcedure

        spDeleteCommand.Transaction = Trans
        spUpdateCommand.Transaction = Trans
        spInsertCommand.Transaction = Trans

        AdoDa.DeleteCommand = spDeleteCommand
        AdoDa.UpdateCommand = spUpdateCommand
        AdoDa.InsertCommand = spInsertCommand

        ' Create Parameters For The Delete Command
        DaParam = AdoDa.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Studio_Toolbox_GBinding_XRef_ID", DataRowVersion.Current, 0))

        ' Reads the key from the Original version, the only version a deleted row still has.
        DaParam.SourceColumn = "Studio_Toolbox_GBinding_XRef_ID"
        DaParam.SourceVersion = DataRowVersion.Original

        AdoDa.DeleteCommand.Parameters.Add(New SqlParameter("@Studio_Toolbox_GBinding_XRef_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "Studio_Toolbox_GBinding_XRef_ID", DataRowVersion.Current, 0))
        AdoDa.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Create Parameters For The Update Command
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Studio_Toolbox_GBinding_XRef_ID", DataRowVersion.Current, 0))
        ' The same two integer columns are passed again below with their Original values.
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@ToolB_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ToolB_ID", DataRowVersion.Current, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@GBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "GBinding_ID", DataRowVersion.Current, 0))

        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Studio_Toolbox_GBinding_XRef_ID", DataRowVersion.Original, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OToolB_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ToolB_ID", DataRowVersion.Original, 0))
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@OGBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "GBinding_ID", DataRowVersion.Original, 0))

        ' The output key is written back into the updated row's Studio_Toolbox_GBinding_XRef_ID.
        AdoDa.UpdateCommand.Parameters.Add(New SqlParameter("@Studio_Toolbox_GBinding_XRef_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "Studio_Toolbox_GBinding_XRef_ID", DataRowVersion.Current, 0))
        AdoDa.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Create Parameters For The Insert Command
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Studio_Toolbox_GBinding_XRef_ID", DataRowVersion.Current, 0))
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@ToolB_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ToolB_ID", DataRowVersion.Current, 0))
        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@GBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "GBinding_ID", DataRowVersion.Current, 0))

        AdoDa.InsertCommand.Parameters.Add(New SqlParameter("@Studio_Toolbox_GBinding_XRef_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "Studio_Toolbox_GBinding_XRef_ID", DataRowVersion.Current, 0))
        ' New rows receive their server-assigned key through this output before the last-row key
        ' is read below.
        AdoDa.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        If ds.HasChanges Then
            Try
                ' Each Added, Modified or Deleted row runs its own procedure call inside the
                ' caller's transaction.
                AdoDa.Update(ds, "Studio_Toolbox_GBinding_XRef")
                ds.Tables("Studio_Toolbox_GBinding_XRef").AcceptChanges()
            Catch ex As Exception
                Throw (ex)
            End Try
        End If

        ' The last row by position supplies the return value, which for a single freshly inserted
        ' row is its new key.
        If ds.Tables("Studio_Toolbox_GBinding_XRef").Rows.Count > 0 Then
            Return ds.Tables("Studio_Toolbox_GBinding_XRef").Rows(ds.Tables("Studio_Toolbox_GBinding_XRef").Rows.Count - 1).Item("Studio_Toolbox_GBinding_XRef_ID")
        Else
            ' Returned when no rows remain after the deleted ones are accepted.
            Return 0
        End If

    End Function

End Class
