' Loads single rows by integer key from the Attachment_Master, AuditTables and
' Base_Property_Service tables through stored procedures, and writes DataSet edits back to the
' first two through a SqlDataAdapter. Each select function either uses the caller's connection and
' transaction or builds, opens and closes its own connection from GetConnectionString. The select
' fills a table named after the database table, and the matching apply function looks up that same
' table name in the DataSet it is handed. A typical round trip is therefore: select into a
' DataSet, edit, add or delete its rows, then apply under the same connection and transaction.
Imports System.Data.SqlClient
Imports System
Imports callatro.workQ.CommonObjects
Partial Public Class TableHandlers
    ''' <summary>
    ''' Returns a DataSet whose "Attachment_Master" table holds the rows that
    ''' SelectAttachment_MasterByID returns for intATM_ID. When conTemp is Nothing the function owns
    ''' the connection and closes it on success and on failure. When conTemp is supplied, the
    ''' function leaves its open or closed state to the caller. TransTemp, which may be Nothing,
    ''' must belong to the connection that ends up on the command.
    ''' </summary>
    Public Shared Function ExecProcSelectAttachment_MasterByID(ByVal intATM_ID As Integer, ByVal conTemp As SqlClient.SqlConnection, ByVal TransTemp As SqlClient.SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As New SqlCommand("SelectAttachment_MasterByID", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        ' The DataSet name differs from the table name. ApplyDsToAttachment_Master uses only the
        ' table name "Attachment_Master", so that is the name that must stay in step with it.
        Dim ds As New DataSet("SelectAttachment_Master")
        cmd.CommandType = CommandType.StoredProcedure
        Dim myParm As SqlClient.SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        myParm.Value = intATM_ID
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' Loads the source schema (column types, lengths, primary key) before the rows.
            ' Without it the table would be typed only from the returned data and would have no
            ' key.
            da.FillSchema(ds, SchemaType.Source, "Attachment_Master")
            ' A key with no matching row still returns the DataSet, with an empty but fully typed
            ' table rather than an error.
            da.Fill(ds, "Attachment_Master")
            If conTemp Is Nothing Then
                con.Close()
            End If
        Catch ex As Exception
            ' Only a connection this function created is closed here, and the exception then
            ' propagates. A caller-supplied connection is left as it was.
            If conTemp Is Nothing Then con.Close()
            Throw ex
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Pushes every pending row change in the "Attachment_Master" table to the database. Each row's
    ''' RowState decides which procedure runs: Added uses the insert procedure, Modified uses the
    ''' update procedure, and Deleted uses the delete procedure. The return value is the ATM_ID of
    ''' the last row left in the table afterwards, or 0 when the table is empty. The DataSet must
    ''' contain that table, otherwise the lookups below fail.
    ''' </summary>
    Public Shared Function ApplyDsToAttachment_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlClient.SqlConnection, ByVal Trans As SqlClient.SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As Integer
        Dim da As New SqlDataAdapter()
        Dim cmdDelete As SqlCommand
        Dim cmdUpdate As SqlCommand
        Dim cmdInsert As SqlCommand
        Dim paramDelete As SqlClient.SqlParameter
        Dim paramUpdate As SqlClient.SqlParameter
        Dim paramInsert As SqlClient.SqlParameter
        Dim origParam As SqlClient.SqlParameter

        ' The commands are bound to con now and enlisted in Trans just below. All three therefore
        ' run inside the caller's transaction, and the caller decides whether to commit or roll
        ' back.
        cmdDelete = New SqlCommand("DeleteAttachment_MasterByID", con)
        cmdUpdate = New SqlCommand("UpdateAttachment_MasterByID", con)
        cmdInsert = New SqlCommand("InsertAttachment_MasterByID", con)
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        da.DeleteCommand = cmdDelete
        da.UpdateCommand = cmdUpdate
        da.InsertCommand = cmdInsert
        ' The constructor asks for the Current version, but the next two lines switch it to
        ' Original. A deleted row has no Current values, and reading them would throw, so the key
        ' must come from the version as loaded.
        origParam = da.DeleteCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ATM_ID", DataRowVersion.Current, 0))
        origParam.SourceColumn = "ATM_ID"
        origParam.SourceVersion = DataRowVersion.Original
        ' makes a fake variable for the output value.
        da.DeleteCommand.Parameters.Add(New SqlClient.SqlParameter("@ATM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ATM_ID", Global.System.Data.DataRowVersion.Current, 0))
        ' After each delete the adapter copies output parameters back into the row's mapped
        ' columns.
        da.DeleteCommand.UpdatedRowSource = Global.System.Data.UpdateRowSource.OutputParameters
        ' The update parameters carry the row's new (Current) values, one per column of the table.
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ATM_ID", DataRowVersion.Current, 0))
        ' A size of 2147483647, the largest Int32, lets the whole attachment blob pass without
        ' being cut to a smaller length.
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Attachment", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "Attachment", DataRowVersion.Current, 0))
        ' For string parameters the Size caps what is sent. A filename longer than 200 characters
        ' is cut to 200 by the parameter rather than rejected.
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Filename", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, 0, 0, "Filename", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Description", SqlDbType.NVarChar, 300, ParameterDirection.Input, False, 0, 0, "Description", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Extension", SqlDbType.NVarChar, 16, ParameterDirection.Input, False, 0, 0, "Extension", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@IsLocked", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsLocked", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@LockUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "LockUser_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@LockDate", SqlDbType.DateTime, 23, Global.System.Data.ParameterDirection.Input, False, 0, 0, "LockDate", Global.System.Data.DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Contact_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Contact_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Client_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Client_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OwnerUser_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "OwnerUser_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Business_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Business_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@TaskMast_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "TaskMast_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@User_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "User_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@CreateDate", SqlDbType.DateTime, 23, Global.System.Data.ParameterDirection.Input, False, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@GM_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "GM_ID", Global.System.Data.DataRowVersion.Current, 0))
        ' The O-prefixed parameters repeat every column with DataRowVersion.Original. They give
        ' the procedure the values as first loaded alongside the edited ones, including the old
        ' key in case ATM_ID itself was changed.
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OKeyVal", SqlDbType.Int, 16, Global.System.Data.ParameterDirection.Input, False, 0, 0, "ATM_ID", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OAttachment", SqlDbType.Image, 2147483647, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Attachment", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OFilename", SqlDbType.NVarChar, 200, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Filename", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@ODescription", SqlDbType.NVarChar, 300, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Description", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OExtension", SqlDbType.NVarChar, 16, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Extension", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OIsLocked", SqlDbType.Bit, 1, Global.System.Data.ParameterDirection.Input, False, 0, 0, "IsLocked", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OLockUser_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "LockUser_ID", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OLockDate", SqlDbType.DateTime, 23, Global.System.Data.ParameterDirection.Input, False, 0, 0, "LockDate", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OContact_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Contact_ID", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OClient_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Client_ID", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OOwnerUser_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "OwnerUser_ID", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OBusiness_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Business_ID", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OTaskMast_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "TaskMast_ID", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OUser_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "User_ID", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OCreateDate", SqlDbType.DateTime, 23, Global.System.Data.ParameterDirection.Input, False, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OGM_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "GM_ID", Global.System.Data.DataRowVersion.Original, 0))
        ' Because UpdatedRowSource is OutputParameters, whatever the procedure leaves in @ATM_ID
        ' is written into the row's ATM_ID column after each update.
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@ATM_ID", SqlDbType.Int, 16, Global.System.Data.ParameterDirection.Output, False, 0, 0, "ATM_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = Global.System.Data.UpdateRowSource.OutputParameters

        ' Insert sends the Current ATM_ID the caller put on the new row, plus all data columns.
        ' The output @ATM_ID then replaces it in the row. For example, a row added with ATM_ID 0
        ' for which the procedure sets @ATM_ID to 57 ends up holding 57.
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, Global.System.Data.ParameterDirection.Input, False, 0, 0, "ATM_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Attachment", SqlDbType.Image, 2147483647, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Attachment", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Filename", SqlDbType.NVarChar, 200, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Filename", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Description", SqlDbType.NVarChar, 300, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Description", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Extension", SqlDbType.NVarChar, 16, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Extension", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@IsLocked", SqlDbType.Bit, 1, Global.System.Data.ParameterDirection.Input, False, 0, 0, "IsLocked", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@LockUser_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "LockUser_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@LockDate", SqlDbType.DateTime, 23, Global.System.Data.ParameterDirection.Input, False, 0, 0, "LockDate", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Contact_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Contact_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Client_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Client_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@OwnerUser_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "OwnerUser_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Business_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "Business_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@TaskMast_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "TaskMast_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@User_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "User_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@CreateDate", SqlDbType.DateTime, 23, Global.System.Data.ParameterDirection.Input, False, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@GM_ID", SqlDbType.Int, 10, Global.System.Data.ParameterDirection.Input, False, 0, 0, "GM_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@ATM_ID", SqlDbType.Int, 16, Global.System.Data.ParameterDirection.Output, False, 0, 0, "ATM_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = Global.System.Data.UpdateRowSource.OutputParameters

        ' With no pending changes no command is built into a round trip. The function still falls
        ' through to return the last row's key.
        If ds.HasChanges Then
            Try
                ' The adapter walks the table's rows in order and runs one procedure call per
                ' changed row. A failure partway through leaves earlier calls done inside Trans,
                ' so undoing them depends on the caller rolling back.
                da.Update(ds, "Attachment_Master")
                ' Marks the whole table unchanged so that a second call with the same DataSet
                ' issues no commands. It also removes deleted rows from the table before the count
                ' below.
                ds.Tables("Attachment_Master").AcceptChanges()
            Catch ex As Exception
                ' Rethrown without rollback or cleanup, since the connection and transaction
                ' belong to the caller.
                Throw ex
            End Try
        End If

        ' The result is taken from the last row by position, not from whichever row was just
        ' inserted. For example, with rows keyed 10 and 12 and a new row appended that received
        ' 57, the function returns 57. If every row was deleted, the function returns 0.
        If ds.Tables("Attachment_Master").Rows.Count > 0 Then
            Return CInt(ds.Tables("Attachment_Master").Rows(ds.Tables("Attachment_Master").Rows.Count - 1)("ATM_ID"))
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Same load pattern as the attachment select, but for the "AuditTables" table keyed by
    ''' intAudTab_ID. The connection ownership rules and the empty-result behaviour are the same.
    ''' </summary>
    Public Shared Function ExecProcSelectAuditTablesByID(ByVal intAudTab_ID As Integer, ByVal conTemp As SqlClient.SqlConnection, ByVal TransTemp As SqlClient.SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As New SqlCommand("SelectAuditTablesByID", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        ' As above, ApplyDsToAuditTables finds the data by the table name "AuditTables", not by
        ' this DataSet name.
        Dim ds As New DataSet("SelectAuditTables")
        cmd.CommandType = CommandType.StoredProcedure
        Dim myParm As SqlClient.SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        myParm.Value = intAudTab_ID
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' The schema, including the primary key, is read before the rows so the table is typed
            ' even when no row matches.
            da.FillSchema(ds, SchemaType.Source, "AuditTables")
            da.Fill(ds, "AuditTables")
            If conTemp Is Nothing Then
                con.Close()
            End If
        Catch ex As Exception
            ' On error only a self-created connection is closed before the exception propagates.
            If conTemp Is Nothing Then con.Close()
            Throw ex
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Writes pending "AuditTables" changes back through the insert, update and delete procedures
    ''' inside Trans. It returns the AudTab_ID of the last remaining row, or 0 for an empty table.
    ''' The table has just a key and TableName, so each command carries only a few parameters.
    ''' </summary>
    Public Shared Function ApplyDsToAuditTables(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlClient.SqlConnection, ByVal Trans As SqlClient.SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As Integer
        Dim da As New SqlDataAdapter()
        Dim cmdDelete As SqlCommand
        Dim cmdUpdate As SqlCommand
        Dim cmdInsert As SqlCommand
        Dim paramDelete As SqlClient.SqlParameter
        Dim paramUpdate As SqlClient.SqlParameter
        Dim paramInsert As SqlClient.SqlParameter
        Dim origParam As SqlClient.SqlParameter

        cmdDelete = New SqlCommand("DeleteAuditTablesByID", con)
        cmdUpdate = New SqlCommand("UpdateAuditTablesByID", con)
        cmdInsert = New SqlCommand("InsertAuditTablesByID", con)
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        da.DeleteCommand = cmdDelete
        da.UpdateCommand = cmdUpdate
        da.InsertCommand = cmdInsert
        ' The delete key is read from the Original version, since a deleted row exposes no Current
        ' values.
        origParam = da.DeleteCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "AudTab_ID", DataRowVersion.Current, 0))
        origParam.SourceColumn = "AudTab_ID"
        origParam.SourceVersion = DataRowVersion.Original
        ' makes a fake variable for the output value.
        da.DeleteCommand.Parameters.Add(New SqlClient.SqlParameter("@AudTab_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "AudTab_ID", Global.System.Data.DataRowVersion.Current, 0))
        ' Output parameters from the delete call are copied back into the row's mapped column.
        da.DeleteCommand.UpdatedRowSource = Global.System.Data.UpdateRowSource.OutputParameters
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "AudTab_ID", DataRowVersion.Current, 0))
        ' TableName is capped at 64 characters by the parameter size, so a longer name is sent
        ' truncated.
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@TableName", SqlDbType.NVarChar, 64, ParameterDirection.Input, False, 0, 0, "TableName", DataRowVersion.Current, 0))
        ' The old key and old TableName go alongside the new ones, so the procedure can locate the
        ' row even if AudTab_ID was edited.
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OKeyVal", SqlDbType.Int, 16, Global.System.Data.ParameterDirection.Input, False, 0, 0, "AudTab_ID", Global.System.Data.DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OTableName", SqlDbType.NVarChar, 64, Global.System.Data.ParameterDirection.Input, False, 0, 0, "TableName", Global.System.Data.DataRowVersion.Original, 0))
        ' The procedure's @AudTab_ID output is copied into the row after each update.
        da.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@AudTab_ID", SqlDbType.Int, 16, Global.System.Data.ParameterDirection.Output, False, 0, 0, "AudTab_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = Global.System.Data.UpdateRowSource.OutputParameters

        ' On insert, the output @AudTab_ID overwrites whatever key the caller gave the new row, so
        ' the row holds the procedure's value afterwards.
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, Global.System.Data.ParameterDirection.Input, False, 0, 0, "AudTab_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@TableName", SqlDbType.NVarChar, 64, Global.System.Data.ParameterDirection.Input, False, 0, 0, "TableName", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@AudTab_ID", SqlDbType.Int, 16, Global.System.Data.ParameterDirection.Output, False, 0, 0, "AudTab_ID", Global.System.Data.DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = Global.System.Data.UpdateRowSource.OutputParameters

        ' When nothing is pending no procedure runs, and the current last row's key is still
        ' returned.
        If ds.HasChanges Then
            Try
                ' Throws if the DataSet has no "AuditTables" table. Rows are sent one call each,
                ' inside the caller's transaction.
                da.Update(ds, "AuditTables")
                ' Clears all row states so the DataSet can be reused without resending. Deleted
                ' rows drop out of the table here.
                ds.Tables("AuditTables").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' Takes the key from the last row by position. For example, with rows keyed 3, 8 and 15,
        ' the function returns 15 whether or not that row was changed in this call.
        If ds.Tables("AuditTables").Rows.Count > 0 Then
            Return CInt(ds.Tables("AuditTables").Rows(ds.Tables("AuditTables").Rows.Count - 1)("AudTab_ID"))
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Loads the Base_Property_Service rows for intBPS_ID into a table of that name. It follows the
    ''' same rule: use the caller's connection and transaction if given, otherwise open and close a
    ''' connection built from the environment.
    ''' </summary>
    Public Shared Function ExecProcSelectBase_Property_ServiceByID(ByVal intBPS_ID As Integer, ByVal conTemp As SqlClient.SqlConnection, ByVal TransTemp As SqlClient.SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As New SqlCommand("SelectBase_Property_ServiceByID", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectBase_Property_Service")
        cmd.CommandType = CommandType.StoredProcedure
        Dim myParm As SqlClient.SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        myParm.Value = intBPS_ID
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' Schema first, so the key and column types exist even when the procedure returns no
            ' rows.
            da.FillSchema(ds, SchemaType.Source, "Base_Property_Service")
            da.Fill(ds, "Base_Property_Service")
            If conTemp Is Nothing Then
                con.Close()
            End If
        Catch ex As Exception
            ' Closes only the connection this call created before the error propagates.
            If conTemp Is Nothing Then con.Close()
            Throw ex
        End Try
        ' Returned even when empty. Callers should check the table's row count rather than testing
        ' for Nothing.
        Return ds
    End Function
End Class
