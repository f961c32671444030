' Loads rows from SQL Server stored procedures into named DataSets, and writes edits made to a
' loaded Task_Reasons DataSet back through insert, update and delete procedures. Each select
' function either borrows the caller's connection and transaction or builds its own connection
' from GetConnectionString for the given workQEnvironment, which it opens and then closes in
' Finally. ApplyDsToTask_Reasons expects a DataSet shaped like the one
' ExecProcSelectTask_ReasonsByID returns: a "Task_Reasons" table with TaskReason_ID, ReasonCode
' and ReasonDesc columns. Nothing here commits or rolls back a transaction; that is left to the
' caller who passed it.
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers

    ' New ExecProc Functions
    Public Shared Function ExecProcSelectTask_ReasonsByID(ByVal intTaskReason_ID As Integer, _
    ByVal conTemp As System.Data.SqlClient.SqlConnection, ByVal TransTemp As System.Data.SqlClient.SqlTransaction, _
    ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As SqlConnection = New SqlConnection()
        ' When conTemp is Nothing this call owns the connection and opens and closes it itself. A
        ' passed connection is used as it is, so it must already be open, and it stays open after
        ' the call.
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As SqlCommand
        ' TransTemp is attached to the command because SqlClient refuses to run a command on a
        ' connection with a pending local transaction unless the command carries that transaction.
        cmd = New SqlCommand("SelectTask_ReasonsByID", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(cmd)
        Dim ds As DataSet = New DataSet("SelectTask_Reasons")

        cmd.CommandType = CommandType.StoredProcedure
        ' The ID travels as the single Int parameter @KeyVal, so intTaskReason_ID 5 asks the
        ' procedure for the row keyed 5.
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intTaskReason_ID
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' FillSchema runs before Fill so the table gets the source's column types and primary
            ' key first. With the key in place, Fill merges rows that share a key instead of
            ' adding them twice.
            da.FillSchema(ds, SchemaType.Source, "Task_Reasons")
            da.Fill(ds, "Task_Reasons")
        Catch ex As System.Exception
            ' The exception goes on to the caller, and the Finally block still closes an owned
            ' connection on the way out.
            Throw ex
        Finally
            ' Only the connection this call opened is closed, so a caller can chain several calls
            ' inside one open transaction.
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        ' The DataSet named "SelectTask_Reasons" holds the table "Task_Reasons". When no row
        ' matches, that table is empty but still has its schema.
        Return ds
    End Function

    ''' <summary>
    ''' Sends each added, modified or deleted row of "Task_Reasons" to its stored procedure inside
    ''' Trans. It then returns the TaskReason_ID held by the last row of the table.
    ''' </summary>
    Public Shared Function ApplyDsToTask_Reasons(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As System.Data.SqlClient.SqlConnection, _
    ByVal Trans As System.Data.SqlClient.SqlTransaction, _
    ByVal workQEnvironment As workQEnvironment) As System.Int32
        Dim daEdit As SqlDataAdapter = New SqlDataAdapter()
        Dim cmdDelete As SqlCommand
        ' All three commands use the caller's connection, and this function never opens or closes
        ' it.
        cmdDelete = New SqlCommand("DeleteTask_ReasonsByID", con)
        Dim cmdUpdate As SqlCommand
        cmdUpdate = New SqlCommand("UpdateTask_ReasonsByID", con)
        Dim cmdInsert As SqlCommand
        cmdInsert = New SqlCommand("InsertTask_ReasonsByID", con)
        Dim param As SqlParameter

        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure

        ' Every row change joins the caller's transaction, so a later rollback by the caller
        ' undoes all of them together.
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        daEdit.DeleteCommand = cmdDelete
        daEdit.UpdateCommand = cmdUpdate
        daEdit.InsertCommand = cmdInsert

        ' The delete key is read from the Original row version, because the next line overrides
        ' the Current version given in the constructor and a deleted row has no current values to
        ' read.
        param = daEdit.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TaskReason_ID", DataRowVersion.Current, 0))
        param.SourceColumn = "TaskReason_ID"
        param.SourceVersion = DataRowVersion.Original

        ' With UpdatedRowSource set to OutputParameters, the adapter copies the procedure's
        ' @TaskReason_ID output back into the row's TaskReason_ID column after each command.
        daEdit.DeleteCommand.Parameters.Add(New SqlParameter("@TaskReason_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "TaskReason_ID", DataRowVersion.Current, 0))
        daEdit.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        ' @KeyVal, @ReasonCode and @ReasonDesc carry the row's current values, meaning the edits
        ' the caller made since loading.
        daEdit.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TaskReason_ID", DataRowVersion.Current, 0))
        daEdit.UpdateCommand.Parameters.Add(New SqlParameter("@ReasonCode", SqlDbType.NVarChar, 30, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ReasonCode", DataRowVersion.Current, 0))
        daEdit.UpdateCommand.Parameters.Add(New SqlParameter("@ReasonDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ReasonDesc", DataRowVersion.Current, 0))
        ' @OKeyVal, @OReasonCode and @OReasonDesc take the values the row held when loaded. The
        ' procedure therefore receives both the old and the new text.
        daEdit.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TaskReason_ID", DataRowVersion.Original, 0))
        daEdit.UpdateCommand.Parameters.Add(New SqlParameter("@OReasonCode", SqlDbType.NVarChar, 30, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ReasonCode", DataRowVersion.Original, 0))
        daEdit.UpdateCommand.Parameters.Add(New SqlParameter("@OReasonDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ReasonDesc", DataRowVersion.Original, 0))
        ' The procedure's output key is written back into the edited row, as it is for delete and
        ' insert.
        daEdit.UpdateCommand.Parameters.Add(New SqlParameter("@TaskReason_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "TaskReason_ID", DataRowVersion.Current, 0))
        daEdit.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' A new row sends whatever TaskReason_ID it holds as @KeyVal. The @TaskReason_ID output
        ' then replaces that value, so the row ends up with the key the procedure reports.
        daEdit.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TaskReason_ID", DataRowVersion.Current, 0))
        daEdit.InsertCommand.Parameters.Add(New SqlParameter("@ReasonCode", SqlDbType.NVarChar, 30, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ReasonCode", DataRowVersion.Current, 0))
        daEdit.InsertCommand.Parameters.Add(New SqlParameter("@ReasonDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ReasonDesc", DataRowVersion.Current, 0))
        daEdit.InsertCommand.Parameters.Add(New SqlParameter("@TaskReason_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "TaskReason_ID", DataRowVersion.Current, 0))
        daEdit.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        ' With no pending changes no procedure runs, but the return value below is still read from
        ' the table as it stands.
        If ds.HasChanges Then
            Try
                ' Rows are sent one at a time, each through the command for its RowState. The
                ' first failure stops the call and is thrown, and rows sent before it remain
                ' within the caller's transaction.
                daEdit.Update(ds, "Task_Reasons")
                ' Marks every row Unchanged and drops deleted rows, so passing the same DataSet in
                ' again sends nothing.
                ds.Tables("Task_Reasons").AcceptChanges()
            Catch ex As System.Exception
                Throw ex
            End Try

        End If


        Dim intRecordCount As System.Int32

        ' intRecordCount is the TaskReason_ID of the last row, not a row count. For rows with IDs
        ' 3, 7 and 12 it returns 12, and an empty table returns 0. When an inserted row is last,
        ' this is the key that came back from the insert procedure.
        If ds.Tables("Task_Reasons").Rows.Count > 0 Then intRecordCount = CInt(ds.Tables("Task_Reasons").Rows(ds.Tables("Task_Reasons").Rows.Count - 1).Item("TaskReason_ID")) Else intRecordCount = 0

        Return intRecordCount

    End Function


    ' New ExecProc Functions
    Public Shared Function ExecProcSelectTaskHighPriorityCount_ViewByID(ByVal intHighCount As Integer, _
    ByVal conTemp As System.Data.SqlClient.SqlConnection, ByVal TransTemp As System.Data.SqlClient.SqlTransaction, _
    ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As SqlConnection = New SqlConnection()
        ' Uses the same owned-or-borrowed connection rule as the Task_Reasons select: a connection
        ' built here is opened and closed here, and a passed one is left open.
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As SqlCommand
        cmd = New SqlCommand("SelectTaskHighPriorityCount_ViewByID", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(cmd)
        Dim ds As DataSet = New DataSet("SelectTaskHighPriorityCount_View")

        cmd.CommandType = CommandType.StoredProcedure
        ' The Integer goes to the view procedure as @KeyVal, and the result rows land in the table
        ' "TaskHighPriorityCount_View".
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intHighCount
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' The schema comes from the procedure's result set, so the table's columns are
            ' whatever the view procedure returns.
            da.FillSchema(ds, SchemaType.Source, "TaskHighPriorityCount_View")
            da.Fill(ds, "TaskHighPriorityCount_View")
        Catch ex As System.Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        ' The DataSet is named "SelectTaskHighPriorityCount_View", the same name the list version
        ' below uses, so callers can read both results the same way.
        Return ds
    End Function

    ' New ExecProc Functions
    Public Shared Function ExecProcSelectTaskHighPriorityCount_ViewByIDList(ByVal strHighCountList As String, _
    ByVal conTemp As System.Data.SqlClient.SqlConnection, ByVal TransTemp As System.Data.SqlClient.SqlTransaction, _
    ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As SqlConnection = New SqlConnection()
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As SqlCommand
        cmd = New SqlCommand("SelectTaskHighPriorityCount_ViewByIDList", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(cmd)
        Dim ds As DataSet = New DataSet("SelectTaskHighPriorityCount_View")

        cmd.CommandType = CommandType.StoredProcedure
        ' The whole list is sent as one NVarChar @KeyVal value. No size is given, so SqlClient
        ' sizes the parameter from the string's length.
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        param.Value = strHighCountList
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            da.FillSchema(ds, SchemaType.Source, "TaskHighPriorityCount_View")
            da.Fill(ds, "TaskHighPriorityCount_View")
        Catch ex As System.Exception
            Throw ex
        Finally
            ' A borrowed connection stays open here too, even when the procedure call failed.
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds
    End Function


    ' New ExecProc Functions
    Public Shared Function ExecProcSelectTaskLowPriorityCount_ViewByID(ByVal intLowCount As Integer, _
    ByVal conTemp As System.Data.SqlClient.SqlConnection, ByVal TransTemp As System.Data.SqlClient.SqlTransaction, _
    ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As SqlConnection = New SqlConnection()
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As SqlCommand
        ' Uses the same pattern as the high-priority select, but calls the low-priority view
        ' procedure with the Integer as @KeyVal.
        cmd = New SqlCommand("SelectTaskLowPriorityCount_ViewByID", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(cmd)
        Dim ds As DataSet = New DataSet("SelectTaskLowPriorityCount_View")

        cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intLowCount
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' Rows fill the table "TaskLowPriorityCount_View" inside a DataSet named
            ' "SelectTaskLowPriorityCount_View".
            da.FillSchema(ds, SchemaType.Source, "TaskLowPriorityCount_View")
            da.Fill(ds, "TaskLowPriorityCount_View")
        Catch ex As System.Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds
    End Function

    ' New ExecProc Functions
    Public Shared Function ExecProcSelectTaskLowPriorityCount_ViewByIDList(ByVal strLowCountList As String, _
    ByVal conTemp As System.Data.SqlClient.SqlConnection, ByVal TransTemp As System.Data.SqlClient.SqlTransaction, _
    ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As SqlConnection = New SqlConnection()
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As SqlCommand
        cmd = New SqlCommand("SelectTaskLowPriorityCount_ViewByIDList", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(cmd)
        Dim ds As DataSet = New DataSet("SelectTaskLowPriorityCount_View")

        cmd.CommandType = CommandType.StoredProcedure
        ' The list is passed unchanged as a single NVarChar value, sized by SqlClient from the
        ' string.
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        param.Value = strLowCountList
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            da.FillSchema(ds, SchemaType.Source, "TaskLowPriorityCount_View")
            da.Fill(ds, "TaskLowPriorityCount_View")
        Catch ex As System.Exception
            Throw ex
        Finally
            ' Only a connection created by this call is closed.
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds
    End Function

    ' New ExecProc Functions
    Public Shared Function ExecProcSelectTaskMediumPriorityCount_ViewByID(ByVal intMediumCount As Integer, _
    ByVal conTemp As System.Data.SqlClient.SqlConnection, ByVal TransTemp As System.Data.SqlClient.SqlTransaction, _
    ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As SqlConnection = New SqlConnection()
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As SqlCommand
        ' The medium-priority select repeats the same steps with its own procedure and table name
        ' "TaskMediumPriorityCount_View".
        cmd = New SqlCommand("SelectTaskMediumPriorityCount_ViewByID", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(cmd)
        Dim ds As DataSet = New DataSet("SelectTaskMediumPriorityCount_View")

        cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intMediumCount
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            da.FillSchema(ds, SchemaType.Source, "TaskMediumPriorityCount_View")
            da.Fill(ds, "TaskMediumPriorityCount_View")
        Catch ex As System.Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds
    End Function

    ' New ExecProc Functions
    Public Shared Function ExecProcSelectTaskMediumPriorityCount_ViewByIDList(ByVal strMediumCountList As String, _
    ByVal conTemp As System.Data.SqlClient.SqlConnection, ByVal TransTemp As System.Data.SqlClient.SqlTransaction, _
    ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As SqlConnection = New SqlConnection()
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As SqlCommand
        ' The list variant for medium priority differs from the ByID one only in the procedure
        ' name and the NVarChar parameter.
        cmd = New SqlCommand("SelectTaskMediumPriorityCount_ViewByIDList", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(cmd)
        Dim ds As DataSet = New DataSet("SelectTaskMediumPriorityCount_View")

        cmd.CommandType = CommandType.StoredProcedure
        ' strMediumCountList reaches the procedure as one @KeyVal string.
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        param.Value = strMediumCountList
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            da.FillSchema(ds, SchemaType.Source, "TaskMediumPriorityCount_View")
            da.Fill(ds, "TaskMediumPriorityCount_View")
        Catch ex As System.Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds
    End Function

    ' New ExecProc Functions
    Public Shared Function ExecProcSelectTemplate_MasterByID(ByVal intTemplate_ID As Integer, _
    ByVal conTemp As System.Data.SqlClient.SqlConnection, ByVal TransTemp As System.Data.SqlClient.SqlTransaction, _
    ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As SqlConnection = New SqlConnection()
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As SqlCommand
        ' Loads template rows keyed by intTemplate_ID, using the same connection and transaction
        ' handling as the other selects.
        cmd = New SqlCommand("SelectTemplate_MasterByID", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(cmd)
        Dim ds As DataSet = New DataSet("SelectTemplate_Master")

        cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intTemplate_ID
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' FillSchema gives "Template_Master" the source key before Fill, so rows that share a
            ' key are merged rather than duplicated.
            da.FillSchema(ds, SchemaType.Source, "Template_Master")
            da.Fill(ds, "Template_Master")
        Catch ex As System.Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        ' Returns a DataSet named "SelectTemplate_Master" whose "Template_Master" table is empty
        ' when no template matches.
        Return ds
    End Function


End Class
