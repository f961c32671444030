' Saves pending changes in a DataSet's Task_Detail table through stored procedures inside a
' caller-supplied transaction, and loads Task_Master rows by key into a new DataSet.
' ApplyDsToTask_Detail builds a SqlDataAdapter whose delete, update and insert commands map
' parameters to DataTable columns by name, runs Update, accepts the changes and reports a
' TaskDtl_ID from the table's last row. ExecProcSelectTask_MasterByID either borrows the caller's
' connection and transaction or opens and closes a connection of its own, built from the
' environment. Both are shared members of the partial TableHandlers class.
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers

#Region " UpdateDataSet routines "
#Region " Task_Detail "
	''' <summary>
	''' Requires ds to hold a table named "Task_Detail". Returns the TaskDtl_ID of that table's last
	''' row once changes are saved, or 0 when the table has no rows. It returns the last row's ID
	''' even when nothing was saved. ds.HasChanges looks at every table in the DataSet, so changes
	''' in another table also lead to an Update call and to an AcceptChanges on Task_Detail.
	''' </summary>
	Public Shared Function ApplyDsToTask_Detail(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

		' No SelectCommand is set, because Update needs only the delete, update and insert
		' commands.
		Dim adapt As New SqlDataAdapter
		Dim cmdDel As New SqlCommand("DeleteTask_DetailByID", con)
		Dim cmdUpdate As New SqlCommand("UpdateTask_DetailByID", con)
		Dim cmdInsert As New SqlCommand("InsertTask_DetailByID", con)
		Dim parameter As SqlParameter

		'Set command types to stored procedure
		cmdDel.CommandType = CommandType.StoredProcedure
		cmdUpdate.CommandType = CommandType.StoredProcedure
		cmdInsert.CommandType = CommandType.StoredProcedure

		' Enlisting every command in Trans makes the saved rows commit or roll back with the
		' caller's other work. con must be the connection that Trans was started on.
		cmdDel.Transaction = Trans
		cmdUpdate.Transaction = Trans
		cmdInsert.Transaction = Trans



		'Create the deletecommand
		adapt.DeleteCommand = cmdDel

		'Create the updatecommand
		adapt.UpdateCommand = cmdUpdate

		'Create the insertcommand
		adapt.InsertCommand = cmdInsert



		' Create the DeleteCommand parameters
		parameter = adapt.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "TaskDtl_ID", DataRowVersion.Current, 0))
		' Reading the Original version lets the delete key on the ID the row had when loaded. A
		' deleted row has no Current version to read.
		parameter.SourceColumn = "TaskDtl_ID"
		parameter.SourceVersion = DataRowVersion.Original

		' Add Current parameter for TaskDtl_ID
		adapt.DeleteCommand.Parameters.Add(New SqlParameter("@TaskDtl_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "TaskDtl_ID", DataRowVersion.Current, 0))
		' OutputParameters copies the procedure's @TaskDtl_ID output back into the row's
		' TaskDtl_ID column after each command.
		adapt.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

		' Create the UpdateCommand parameters
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "TaskDtl_ID", DataRowVersion.Current, 0))


		' Each parameter takes the Current value of the column named in its SourceColumn. For
		' fixed-length types such as Int and DateTime, SqlClient ignores the size argument.
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@TaskMast_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TaskMast_ID", DataRowVersion.Current, 0))

		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Role_ID", DataRowVersion.Current, 0))

		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@AssignedTo_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "AssignedTo_ID", DataRowVersion.Current, 0))

		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@AssignedFrom_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "AssignedFrom_ID", DataRowVersion.Current, 0))

		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@ReviewDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "ReviewDate", DataRowVersion.Current, 0))

		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@NoReAllocs", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "NoReAllocs", DataRowVersion.Current, 0))

		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@TaskReason_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TaskReason_ID", DataRowVersion.Current, 0))

		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@MinutesOnTask", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "MinutesOnTask", DataRowVersion.Current, 0))

		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@FollowUpAssigner", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "FollowUpAssigner", DataRowVersion.Current, 0))

		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@FollowUpAssignee", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "FollowUpAssignee", DataRowVersion.Current, 0))

		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@Status", SqlDbType.SmallInt, 5, ParameterDirection.Input, False, 0, 0, "Status", DataRowVersion.Current, 0))

		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CreateDate", DataRowVersion.Current, 0))

		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))

		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@OM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "OM_ID", DataRowVersion.Current, 0))

		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@ReviewDateNotified", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "ReviewDateNotified", DataRowVersion.Current, 0))

		' Add Original Where parameters for Task_Detail
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "TaskDtl_ID", DataRowVersion.Original, 0))
		' These O-prefixed parameters send each column's Original value, as loaded or as last
		' accepted, beside the current values. The procedure therefore receives both versions of
		' every column in one call.
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@OTaskMast_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TaskMast_ID", DataRowVersion.Original, 0))
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@ORole_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Role_ID", DataRowVersion.Original, 0))
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@OAssignedTo_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "AssignedTo_ID", DataRowVersion.Original, 0))
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@OAssignedFrom_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "AssignedFrom_ID", DataRowVersion.Original, 0))
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@OReviewDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "ReviewDate", DataRowVersion.Original, 0))
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@ONoReAllocs", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "NoReAllocs", DataRowVersion.Original, 0))
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@OTaskReason_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TaskReason_ID", DataRowVersion.Original, 0))
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@OMinutesOnTask", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "MinutesOnTask", DataRowVersion.Original, 0))
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@OFollowUpAssigner", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "FollowUpAssigner", DataRowVersion.Original, 0))
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@OFollowUpAssignee", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "FollowUpAssignee", DataRowVersion.Original, 0))
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@OStatus", SqlDbType.SmallInt, 5, ParameterDirection.Input, False, 0, 0, "Status", DataRowVersion.Original, 0))
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@OCreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CreateDate", DataRowVersion.Original, 0))
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Original, 0))
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@OOM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "OM_ID", DataRowVersion.Original, 0))
		parameter = adapt.UpdateCommand.Parameters.Add(New SqlParameter("@OReviewDateNotified", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "ReviewDateNotified", DataRowVersion.Original, 0))


		' Add Current parameter for TaskDtl_ID
		adapt.UpdateCommand.Parameters.Add(New SqlParameter("@TaskDtl_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "TaskDtl_ID", DataRowVersion.Current, 0))
		' Copying the output back means a TaskDtl_ID that the update procedure changes is
		' reflected in the in-memory row.
		adapt.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


		' Create the InsertCommand parameters
		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "TaskDtl_ID", DataRowVersion.Current, 0))


		' An inserted row has only a Current version, so every insert parameter reads Current,
		' including @KeyVal.
		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@TaskMast_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TaskMast_ID", DataRowVersion.Current, 0))

		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Role_ID", DataRowVersion.Current, 0))

		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@AssignedTo_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "AssignedTo_ID", DataRowVersion.Current, 0))

		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@AssignedFrom_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "AssignedFrom_ID", DataRowVersion.Current, 0))

		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@ReviewDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "ReviewDate", DataRowVersion.Current, 0))

		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@NoReAllocs", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "NoReAllocs", DataRowVersion.Current, 0))

		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@TaskReason_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TaskReason_ID", DataRowVersion.Current, 0))

		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@MinutesOnTask", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "MinutesOnTask", DataRowVersion.Current, 0))

		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@FollowUpAssigner", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "FollowUpAssigner", DataRowVersion.Current, 0))

		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@FollowUpAssignee", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "FollowUpAssignee", DataRowVersion.Current, 0))

		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@Status", SqlDbType.SmallInt, 5, ParameterDirection.Input, False, 0, 0, "Status", DataRowVersion.Current, 0))

		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CreateDate", DataRowVersion.Current, 0))

		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))

		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@OM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "OM_ID", DataRowVersion.Current, 0))

		parameter = adapt.InsertCommand.Parameters.Add(New SqlParameter("@ReviewDateNotified", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "ReviewDateNotified", DataRowVersion.Current, 0))

		' Add Current parameter for TaskDtl_ID
		adapt.InsertCommand.Parameters.Add(New SqlParameter("@TaskDtl_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "TaskDtl_ID", DataRowVersion.Current, 0))
		' The @TaskDtl_ID output is written into the new row. The last-row lookup at the end then
		' returns the value the procedure assigned, not the one the row held before the insert.
		adapt.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


		'Only run the update if there are changes
		If ds.HasChanges Then

			'Apply new data to the database, then catch any errors
			Try
				' Update walks the table's rows in order and picks the delete, update or insert
				' command from each row's RowState. Rows left Unchanged are skipped.
				adapt.Update(ds, "Task_Detail")

				'Accept changes now so the don't get processed again later
				ds.Tables("Task_Detail").AcceptChanges()

			Catch ex As Exception
				' On failure the AcceptChanges call is skipped. Rows keep their Added, Modified or
				' Deleted states, so the caller can roll back Trans and try the same DataSet
				' again.
				Throw ex
			End Try
		End If

		' Example: with rows whose IDs are 5, 9 and 12, in that order, the method returns 12. If
		' every row was deleted, AcceptChanges removes them, the count is 0, and the method
		' returns 0. A DBNull TaskDtl_ID makes CInt throw.
		If ds.Tables("Task_Detail").Rows.Count > 0 Then
			Return CInt(ds.Tables("Task_Detail").Rows(ds.Tables("Task_Detail").Rows.Count - 1).Item("TaskDtl_ID"))
		Else
			Return 0
		End If

	End Function
#End Region

#End Region 'UpdateDS routines

#Region " Select row(s) by Key "
	''' <summary>
	''' Fetches the rows for intTaskMast_ID through SelectTask_MasterByID into a table named
	''' "Task_Master" inside a new DataSet named "SelectTask_Master". When conTemp is given, the
	''' caller owns it: it must already be open, and it stays open. When conTemp is Nothing, the
	''' method opens and closes its own connection from GetConnectionString(workQEnvironment).
	''' </summary>
	Public Shared Function ExecProcSelectTask_MasterByID(ByVal intTaskMast_ID As Int32, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
		' This empty connection is always replaced by one of the two branches below.
		Dim con As New SqlConnection
		If conTemp Is Nothing Then
			con = New SqlConnection(GetConnectionString(workQEnvironment))
		Else
			con = conTemp
		End If
		' TransTemp may be Nothing. When it is given, it has to belong to the connection the
		' command runs on.
		Dim cmd As New SqlCommand("SelectTask_MasterByID", con, TransTemp)
		Dim adapt As New SqlDataAdapter(cmd)
		Dim ds As New DataSet("SelectTask_Master")
		Dim parameter As SqlParameter

		'Set command types to stored procedure
		cmd.CommandType = CommandType.StoredProcedure
		' The key goes in as a typed parameter, not as text joined into the command.
		parameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
		parameter.Value = intTaskMast_ID

		Try
			' Only a connection this method created gets opened here. A borrowed one is used in
			' whatever state the caller left it.
			If conTemp Is Nothing Then
				con.Open()
			End If
			' FillSchema runs first so the table gets its column types, primary key and
			' constraints from the source. Fill then loads rows into that shaped table.
			adapt.FillSchema(ds, SchemaType.Source, "Task_Master")
			adapt.Fill(ds, "Task_Master")
		Catch ex As Exception
			Throw ex
		Finally
			' Only an owned connection is closed. A borrowed one stays open so the caller's
			' transaction can go on using it.
			If conTemp Is Nothing Then
				con.Close()
			End If
		End Try
		' The DataSet comes back even when no row matched, holding an empty, schema-shaped
		' Task_Master table.
		Return ds
	End Function
#End Region

End Class
