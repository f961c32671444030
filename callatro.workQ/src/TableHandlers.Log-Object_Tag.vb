' Shared functions move rows between ADO.NET DataSets and SQL Server stored procedures for the
' Log, Note_Master and Object_Tag tables. Each select function runs a "Select…ByID" procedure with
' one integer key and returns a new DataSet holding that table's schema and rows. It opens and
' closes its own connection only when the caller passes none. Each apply function builds an
' adapter whose delete, update and insert procedures run on the caller's connection and
' transaction, sends the named table's pending row changes, accepts them, and returns the key of
' the table's last row. Committing or rolling back is left to the caller.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers

#Region " Log "

    ''' <summary>
    ''' Sends every pending change in ds's "Log" table through the three Log procedures and returns
    ''' the Log_ID of the last row afterwards. ds must contain a table named "Log", and Trans, if
    ''' given, must belong to con, because SqlCommand refuses to execute under a transaction from
    ''' another connection.
    ''' </summary>
    Public Shared Function ApplyDsToLog(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        Dim sParam As SqlParameter
        ' No SelectCommand is set. The adapter is only used for Update, which picks the insert,
        ' update or delete command from each row's RowState.
        Dim da As New SqlDataAdapter

        '   Next create the commands for each action - insert, update, and delete
        Dim cmdDelete As New SqlCommand("DeleteLogByID", con)
        Dim cmdUpdate As New SqlCommand("UpdateLogByID", con)
        Dim cmdInsert As New SqlCommand("InsertLogByID", con)

        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure

        ' All three commands join the caller's transaction, so every row written by one call
        ' commits or rolls back together. Nothing in this function commits.
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        da.DeleteCommand = cmdDelete
        da.UpdateCommand = cmdUpdate
        da.InsertCommand = cmdInsert


        '   Now the parameters for delete

        sParam = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Log_ID", DataRowVersion.Current, 0))
        ' The constructor bound the Current version; it is switched to Original because a deleted
        ' row has no Current version, and reading it would throw when the delete runs.
        sParam.SourceColumn = "Log_ID"
        sParam.SourceVersion = DataRowVersion.Original

        ' With OutputParameters, whatever the procedure returns in @Log_ID is copied back into the
        ' row's Log_ID once the command succeeds; the update and insert commands follow the same
        ' rule.
        da.DeleteCommand.Parameters.Add(New SqlParameter("@Log_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "Log_ID", DataRowVersion.Current, 0))
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        '   And for update

        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Log_ID", DataRowVersion.Current, 0))
        ' For variable-length types, Size caps the data sent, so a LogMessage longer than 500
        ' characters is cut to 500 before it reaches the procedure.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@LogMessage", SqlDbType.NVarChar, 500, ParameterDirection.Input, False, 0, 0, "LogMessage", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@StackTrace", SqlDbType.NVarChar, 1000, ParameterDirection.Input, False, 0, 0, "StackTrace", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ModuleName", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, 0, 0, "ModuleName", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@MethodName", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, 0, 0, "MethodName", DataRowVersion.Current, 0))
        ' 1073741823 is 2^30 − 1, so the XML value is effectively not capped by the parameter.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@AppState", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, 0, 0, "AppState", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@workQVersion", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "workQVersion", DataRowVersion.Current, 0))
        ' For a fixed-size type such as DateTime, the size argument has no effect on what is sent.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CreateDate", DataRowVersion.Current, 0))

        ' This second set sends each column's Original version, the value as last loaded or
        ' accepted, so the procedure gets both the before and after value of every column.
        ' Example: a row loaded with LogMessage "a" and edited to "b" sends @LogMessage = "b" and
        ' @OLogMessage = "a".
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Log_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OLogMessage", SqlDbType.NVarChar, 500, ParameterDirection.Input, False, 0, 0, "LogMessage", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OStackTrace", SqlDbType.NVarChar, 1000, ParameterDirection.Input, False, 0, 0, "StackTrace", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OModuleName", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, 0, 0, "ModuleName", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OMethodName", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, 0, 0, "MethodName", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OAppState", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, 0, 0, "AppState", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OworkQVersion", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "workQVersion", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OCreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CreateDate", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@Log_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "Log_ID", DataRowVersion.Current, 0))

        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        '   And finally for insert

        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Log_ID", DataRowVersion.Current, 0))
        ' An added row's Log_ID goes in as @KeyVal whatever it holds. The @Log_ID output then
        ' overwrites that value in the row after the insert.
        da.InsertCommand.Parameters.Add(New SqlParameter("@LogMessage", SqlDbType.NVarChar, 500, ParameterDirection.Input, False, 0, 0, "LogMessage", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@StackTrace", SqlDbType.NVarChar, 1000, ParameterDirection.Input, False, 0, 0, "StackTrace", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@ModuleName", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, 0, 0, "ModuleName", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@MethodName", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, 0, 0, "MethodName", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@AppState", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, 0, 0, "AppState", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@workQVersion", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "workQVersion", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CreateDate", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Log_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "Log_ID", DataRowVersion.Current, 0))


        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        ' HasChanges looks at every table in ds, so this can be true when only another table
        ' changed. In that case Update finds no Log rows to send.
        If ds.HasChanges Then
            Try
                ' Rows are sent one at a time. The first failing row raises an exception, and rows
                ' already sent remain inside the caller's transaction until it commits or rolls
                ' back.
                da.Update(ds, "Log")
                ' After this, deleted rows are gone from the table and all remaining rows are
                ' Unchanged, so the row count below reflects only surviving rows.
                ds.Tables("Log").AcceptChanges()

            Catch ex As Exception
                ' Any failure is passed up unchanged to the caller, which owns the transaction and
                ' must decide whether to roll back.
                Throw ex
            End Try


        End If
        ' Returns the key of the last row in table order, which is not necessarily the row just
        ' written. Example: rows with Log_ID 5 and 9 plus an appended insert given 12 returns 12,
        ' while an edit to row 5 alone returns 9. A DBNull key makes CInt throw.
        If ds.Tables("Log").Rows.Count > 0 Then

            Return CInt(ds.Tables("Log").Rows(ds.Tables("Log").Rows.Count - 1)("Log_ID"))
        Else
            ' Nothing converted to Integer is 0, so an empty table yields 0.
            Return Nothing
        End If

    End Function

#End Region

#Region " Note_Master "

    ''' <summary>
    ''' Loads the Note_Master row or rows matching intNM_ID. If conTemp is Nothing, a connection is
    ''' built from GetConnectionString(workQEnvironment), opened and closed here. Otherwise conTemp
    ''' is used as is and must already be open; it is left open. TransTemp must be Nothing or a
    ''' transaction on whichever connection is used.
    ''' </summary>
    Public Shared Function ExecProcSelectNote_MasterByID(ByVal intNM_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim paramNM_ID As SqlParameter
        Dim da As SqlDataAdapter
        Dim cmd As SqlCommand
        ' This instance is replaced on both branches below and only fixes the variable's type.
        Dim con As New SqlConnection()

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If


        cmd = New SqlCommand("SelectNote_MasterByID", con, TransTemp)
        da = New SqlDataAdapter(cmd)

        ' The table is named "Note_Master", the same name ApplyDsToNote_Master reads, so an edited
        ' result can be passed straight back to it.
        Dim ds As New DataSet("SelectNote_Master")
        cmd.CommandType = CommandType.StoredProcedure

        ' A key that matches nothing still returns the DataSet, with an empty but fully described
        ' table.
        paramNM_ID = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        paramNM_ID.Value = intNM_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If

            ' FillSchema runs first so the table gets the source's column types, key and
            ' constraints before rows arrive. With a primary key in place, Fill merges rows with
            ' an existing key instead of adding duplicates.
            da.FillSchema(ds, SchemaType.Source, "Note_Master")
            da.Fill(ds, "Note_Master")

        Catch ex As Exception
            Throw ex
        Finally
            ' Only a connection created in this call is closed. A caller-supplied one stays open
            ' whether or not the fill succeeded.
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try

        Return ds

    End Function

    ''' <summary>
    ''' Same flow as ApplyDsToLog, applied to the "Note_Master" table keyed on NM_ID. ds needs that
    ''' table, and the result is the NM_ID of its last row after changes are accepted, or 0 when it
    ''' is empty.
    ''' </summary>
    Public Shared Function ApplyDsToNote_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        Dim sParam As SqlParameter
        Dim da As New SqlDataAdapter

        '   Next create the commands for each action - insert, update, and delete


        Dim cmdDelete As New SqlCommand("DeleteNote_MasterByID", con)
        Dim cmdUpdate As New SqlCommand("UpdateNote_MasterByID", con)
        Dim cmdInsert As New SqlCommand("InsertNote_MasterByID", con)

        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure

        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        da.DeleteCommand = cmdDelete
        da.UpdateCommand = cmdUpdate
        da.InsertCommand = cmdInsert


        '   Now the parameters for delete

        sParam = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "NM_ID", DataRowVersion.Current, 0))
        sParam.SourceColumn = "NM_ID"
        ' Deleted rows have only an Original version, so the key must be read from it.
        sParam.SourceVersion = DataRowVersion.Original

        da.DeleteCommand.Parameters.Add(New SqlParameter("@NM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "NM_ID", DataRowVersion.Current, 0))
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        '   And for update

        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "NM_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@NoteText", SqlDbType.NVarChar, 500, ParameterDirection.Input, False, 0, 0, "NoteText", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Cul_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Cul_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Contact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Contact_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Client_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Client_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OwnerUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "OwnerUser_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Business_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Business_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@TaskMast_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TaskMast_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CreateDate", DataRowVersion.Current, 0))

        ' Original versions travel alongside the current ones. Example: a note whose Client_ID
        ' changed from 3 to 7 sends @Client_ID = 7 and @OClient_ID = 3.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "NM_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ONoteText", SqlDbType.NVarChar, 500, ParameterDirection.Input, False, 0, 0, "NoteText", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OCul_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Cul_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OContact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Contact_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OClient_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Client_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OOwnerUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "OwnerUser_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OBusiness_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Business_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OTaskMast_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TaskMast_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OCreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CreateDate", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@NM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "NM_ID", DataRowVersion.Current, 0))

        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        '   And finally for insert


        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "NM_ID", DataRowVersion.Current, 0))
        ' NoteText is capped at 500 characters by the parameter size. The @NM_ID output writes the
        ' assigned key back into the inserted row.
        da.InsertCommand.Parameters.Add(New SqlParameter("@NoteText", SqlDbType.NVarChar, 500, ParameterDirection.Input, False, 0, 0, "NoteText", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Cul_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Cul_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Contact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Contact_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Client_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Client_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@OwnerUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "OwnerUser_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Business_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Business_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@TaskMast_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TaskMast_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CreateDate", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@NM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "NM_ID", DataRowVersion.Current, 0))


        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        If ds.HasChanges Then
            Try
                da.Update(ds, "Note_Master")
                ' Accepting here removes deleted rows and marks the rest Unchanged, so the
                ' last-row lookup below only sees rows that still exist.
                ds.Tables("Note_Master").AcceptChanges()

            Catch ex As Exception
                Throw ex
            End Try


        End If
        If ds.Tables("Note_Master").Rows.Count > 0 Then

            ' Gives the key of the last row in table order. An appended insert becomes the result
            ' only if it sits last.
            Return CInt(ds.Tables("Note_Master").Rows(ds.Tables("Note_Master").Rows.Count - 1)("NM_ID"))
        Else
            Return Nothing
        End If

    End Function

#End Region

#Region " Object_Tag "

    ''' <summary>
    ''' Same pattern as ExecProcSelectNote_MasterByID, for Object_Tag rows matching intOT_ID. The
    ''' connection is opened and closed here only when conTemp is Nothing.
    ''' </summary>
    Public Shared Function ExecProcSelectObject_TagByID(ByVal intOT_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim paramOT_ID As SqlParameter
        Dim da As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim con As New SqlConnection()

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If


        cmd = New SqlCommand("SelectObject_TagByID", con, TransTemp)
        da = New SqlDataAdapter(cmd)

        ' The rows land in a table named "Object_Tag" inside a DataSet named "SelectObject_Tag".
        Dim ds As New DataSet("SelectObject_Tag")
        cmd.CommandType = CommandType.StoredProcedure

        paramOT_ID = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        paramOT_ID.Value = intOT_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If

            ' The schema is loaded before the data, so the returned table carries its key and
            ' column rules even when no row matches.
            da.FillSchema(ds, SchemaType.Source, "Object_Tag")
            da.Fill(ds, "Object_Tag")

        Catch ex As Exception
            Throw ex
        Finally
            ' A caller's connection is never closed here, so one connection can serve several
            ' calls under the same transaction.
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try

        Return ds

    End Function

#End Region

End Class
