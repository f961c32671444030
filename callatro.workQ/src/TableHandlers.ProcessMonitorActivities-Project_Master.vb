' Reads process-monitor activity, activity-instance, workflow-instance and workflow rows, plus
' project category and project master rows. Each read calls one stored procedure and returns the
' rows in a new DataSet under a fixed table name. Each select either borrows the caller's
' connection and transaction, or opens and closes its own connection built from the environment's
' connection string. The two ApplyDs methods take a DataSet shaped by the matching select and push
' its added, modified and deleted rows through insert, update and delete procedures inside the
' caller's transaction. They return the key of the last remaining row. The table names given to
' FillSchema and Fill must match the ones the ApplyDs methods read back, so an edited select
' result can be passed straight to them.
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects

Partial Class TableHandlers

#Region "Selects"
    '----------------------------------------------------------------
    Public Shared Function ExecProcSelectProcessMonitorActivitiesByIDList(ByVal strAM_IDList As String, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        ' With no connection passed in, a private one is built from the environment, and this
        ' method owns its open and close. With one passed in, the caller owns it, and TransTemp,
        ' if set, must belong to that same connection.
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        ' Passing TransTemp lets the read run inside a caller's open transaction. SqlClient
        ' rejects a command without that transaction when its connection has a local transaction
        ' pending.
        Dim cmd As New SqlCommand("SelectProcessMonitorActivitiesByIDList", con, TransTemp)
        Dim ad As New SqlDataAdapter(cmd)
        ' The DataSet name is only a label. Callers find the rows through the table name given to
        ' Fill below.
        Dim ds As New DataSet("SelectProcessMonitorActivities")
        cmd.CommandType = CommandType.StoredProcedure
        ' The whole ID list travels as one NVarChar string with no size set, so how it is
        ' formatted and split is left to the stored procedure.
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        param.Value = strAM_IDList
        Try
            ' Only a connection created here is opened. A borrowed connection is used in whatever
            ' state the caller left it; if it is closed, the adapter opens and closes it around
            ' each call itself.
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' FillSchema copies column types, keys and constraints from the source first. The
            ' table then has a primary key before Fill loads rows, and later edits can be matched
            ' and written back by key.
            ad.FillSchema(ds, SchemaType.Source, "ProcessMonitorActivities")
            ad.Fill(ds, "ProcessMonitorActivities")
        Catch ex As Exception
            Throw ex
        Finally
            ' Only the private connection is closed, so a borrowed connection stays open for the
            ' caller's following statements even when the read throws.
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        ' An empty result still returns this DataSet, holding the schema-built table with zero
        ' rows, not Nothing.
        Return ds
    End Function
    '----------------------------------------------------------------
    Public Shared Function ExecProcSelectProcessMonitorActivityInstancesByID(ByVal intAM_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As New SqlCommand("SelectProcessMonitorActivityInstancesByID", con, TransTemp)
        Dim ad As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectProcessMonitorActivityInstances")
        cmd.CommandType = CommandType.StoredProcedure
        ' Unlike the list lookups, this one binds a single integer ID to @KeyVal.
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intAM_ID
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' The table name is shared with the list variant below, so the results of either
            ' lookup have the same shape and table name.
            ad.FillSchema(ds, SchemaType.Source, "ProcessMonitorActivityInstances")
            ad.Fill(ds, "ProcessMonitorActivityInstances")
        Catch ex As Exception
            Throw ex
        Finally
            ' The borrowed-connection rule is the same as above: the caller's connection is left
            ' open here.
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds
    End Function
    '----------------------------------------------------------------
    Public Shared Function ExecProcSelectProcessMonitorActivityInstancesByIDList(ByVal strAM_IDList As String, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As New SqlCommand("SelectProcessMonitorActivityInstancesByIDList", con, TransTemp)
        Dim ad As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectProcessMonitorActivityInstances")
        cmd.CommandType = CommandType.StoredProcedure
        ' A single NVarChar string carries the list, as in the activity list lookup; the procedure
        ' decides how to read it.
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        param.Value = strAM_IDList
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ad.FillSchema(ds, SchemaType.Source, "ProcessMonitorActivityInstances")
            ' The same table name as the by-ID variant lets callers treat one ID and many IDs
            ' alike.
            ad.Fill(ds, "ProcessMonitorActivityInstances")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds
    End Function
    '----------------------------------------------------------------
    Public Shared Function ExecProcSelectProcessMonitorWorkflowInstancesByID(ByVal intWM_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        ' The procedure name, the integer key and the table name below are all that set this read
        ' apart from the other single-ID selects.
        Dim cmd As New SqlCommand("SelectProcessMonitorWorkflowInstancesByID", con, TransTemp)
        Dim ad As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectProcessMonitorWorkflowInstances")
        cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intWM_ID
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' The workflow-instance table name is shared with the list variant that follows.
            ad.FillSchema(ds, SchemaType.Source, "ProcessMonitorWorkflowInstances")
            ad.Fill(ds, "ProcessMonitorWorkflowInstances")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds
    End Function
    '----------------------------------------------------------------
    Public Shared Function ExecProcSelectProcessMonitorWorkflowInstancesByIDList(ByVal strWM_IDList As String, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As New SqlCommand("SelectProcessMonitorWorkflowInstancesByIDList", con, TransTemp)
        Dim ad As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectProcessMonitorWorkflowInstances")
        cmd.CommandType = CommandType.StoredProcedure
        ' The list form of the workflow-instance lookup, again passed as one unsized string.
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        param.Value = strWM_IDList
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ad.FillSchema(ds, SchemaType.Source, "ProcessMonitorWorkflowInstances")
            ad.Fill(ds, "ProcessMonitorWorkflowInstances")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds
    End Function
    '----------------------------------------------------------------
    Public Shared Function ExecProcSelectProcessMonitorWorkflowsByID(ByVal intWM_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        ' Workflow rows are looked up by the same integer ID type used for workflow instances
        ' above.
        Dim cmd As New SqlCommand("SelectProcessMonitorWorkflowsByID", con, TransTemp)
        Dim ad As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectProcessMonitorWorkflows")
        cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intWM_ID
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' FillSchema before Fill gives the workflow table its key columns before any rows
            ' arrive.
            ad.FillSchema(ds, SchemaType.Source, "ProcessMonitorWorkflows")
            ad.Fill(ds, "ProcessMonitorWorkflows")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds
    End Function
    '----------------------------------------------------------------
    Public Shared Function ExecProcSelectProcessMonitorWorkflowsByIDList(ByVal strWM_IDList As String, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As New SqlCommand("SelectProcessMonitorWorkflowsByIDList", con, TransTemp)
        Dim ad As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectProcessMonitorWorkflows")
        cmd.CommandType = CommandType.StoredProcedure
        ' The list form of the workflow lookup; the procedure splits the string.
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        param.Value = strWM_IDList
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ad.FillSchema(ds, SchemaType.Source, "ProcessMonitorWorkflows")
            ad.Fill(ds, "ProcessMonitorWorkflows")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                ' The caller's connection is never closed here, matching every other select.
                con.Close()
            End If
        End Try
        Return ds
    End Function
    '----------------------------------------------------------------
    Public Shared Function ExecProcSelectProject_CategoryByID(ByVal intPC_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        ' The category read is shaped for editing; its output feeds ApplyDsToProject_Category.
        Dim cmd As New SqlCommand("SelectProject_CategoryByID", con, TransTemp)
        Dim ad As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectProject_Category")
        cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intPC_ID
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' Project_Category is exactly the table name ApplyDsToProject_Category reads, so this
            ' DataSet can be edited and handed back to it unchanged in structure.
            ad.FillSchema(ds, SchemaType.Source, "Project_Category")
            ad.Fill(ds, "Project_Category")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds
    End Function
    '----------------------------------------------------------------
    Public Shared Function ApplyDsToProject_Category(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        ' Unlike the selects, there is no fallback connection. con must be supplied and must be
        ' the connection that Trans belongs to.
        Dim ad As New SqlDataAdapter
        Dim Param As SqlParameter
        Dim cmddelete As SqlCommand
        Dim cmdInsert As SqlCommand
        Dim cmdUpdate As SqlCommand
        ' The adapter sends each changed row to one procedure by its row state: Deleted rows to
        ' delete, Modified rows to update and Added rows to insert.
        cmddelete = New SqlCommand("DeleteProject_CategoryByID", con)
        cmdUpdate = New SqlCommand("UpdateProject_CategoryByID", con)
        cmdInsert = New SqlCommand("InsertProject_CategoryByID", con)

        cmddelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure

        ' All three commands share Trans, so every row written by one Update call commits or rolls
        ' back together when the caller ends the transaction.
        cmddelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        ad.DeleteCommand = cmddelete
        ad.UpdateCommand = cmdUpdate
        ad.InsertCommand = cmdInsert

        Param = ad.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "PC_ID", DataRowVersion.Current, 0))
        Param.SourceColumn = "PC_ID"
        ' The delete key is switched to the Original version because a deleted row has no Current
        ' version, and reading Current on it would throw.
        Param.SourceVersion = DataRowVersion.Original

        ad.DeleteCommand.Parameters.Add(New SqlParameter("@PC_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "PC_ID", DataRowVersion.Current, 0))
        ' OutputParameters copies the procedure's output @PC_ID back into the row after each
        ' command runs.
        ad.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Update sends the edited values first and then, with an O prefix, the same columns'
        ' Original values, so the procedure receives the row both as loaded and as changed.
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "PC_ID", DataRowVersion.Current, 0))
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@CategoryCode", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "CategoryCode", DataRowVersion.Current, 0))
        ' Size 80 caps the text sent for an NVarChar input, so a longer description reaches the
        ' procedure cut to 80 characters.
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@CategoryDescription", SqlDbType.NVarChar, 80, ParameterDirection.Input, False, 0, 0, "CategoryDescription", DataRowVersion.Current, 0))


        ad.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "PC_ID", DataRowVersion.Original, 0))
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@OCategoryCode", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "CategoryCode", DataRowVersion.Original, 0))
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@OCategoryDescription", SqlDbType.NVarChar, 80, ParameterDirection.Input, False, 0, 0, "CategoryDescription", DataRowVersion.Original, 0))

        ad.UpdateCommand.Parameters.Add(New SqlParameter("@PC_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "PC_ID", DataRowVersion.Current, 0))
        ad.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Insert also sends @KeyVal from the new row's current PC_ID, which holds whatever value
        ' the caller put there. The output @PC_ID below then overwrites it with the value the
        ' procedure returns.
        ad.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "PC_ID", DataRowVersion.Current, 0))
        ad.InsertCommand.Parameters.Add(New SqlParameter("@CategoryCode", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "CategoryCode", DataRowVersion.Current, 0))
        ad.InsertCommand.Parameters.Add(New SqlParameter("@CategoryDescription", SqlDbType.NVarChar, 80, ParameterDirection.Input, False, 0, 0, "CategoryDescription", DataRowVersion.Current, 0))

        ad.InsertCommand.Parameters.Add(New SqlParameter("@PC_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "PC_ID", DataRowVersion.Current, 0))
        ad.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges looks at every table in the DataSet, but Update writes only Project_Category.
        ' When nothing changed, no command runs and the method just reads the last row.
        If ds.HasChanges Then
            Try
                ' The adapter stops at the first failing row. Rows already sent stay written
                ' inside Trans, so the caller must roll back to undo them.
                ad.Update(ds, "Project_Category")
                ' AcceptChanges marks every row Unchanged and removes deleted ones. A second call
                ' with the same DataSet then sends nothing, and the last row read below is always
                ' a live one.
                ds.Tables("Project_Category").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If
        ' Example: one added row holding PC_ID -1, with the procedure returning 57, makes the
        ' method return 57; with two added rows, it returns the second row's key. An empty table
        ' returns 0, a DBNull key in the last row makes DirectCast throw, and a missing table
        ' throws here too.
        If ds.Tables("Project_Category").Rows.Count > 0 Then
            Return DirectCast(ds.Tables("Project_Category").Rows(ds.Tables("Project_Category").Rows.Count - 1).Item("PC_ID"), Integer)
        Else
            Return 0
        End If
    End Function
    '----------------------------------------------------------------
    Public Shared Function ExecProcSelectProject_MasterByID(ByVal intPM_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        ' Reads one project by integer ID, in the shape ApplyDsToProject_Master expects.
        Dim cmd As New SqlCommand("SelectProject_MasterByID", con, TransTemp)
        Dim ad As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectProject_Master")
        cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intPM_ID
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' Project_Master must match the table name ApplyDsToProject_Master reads back.
            ad.FillSchema(ds, SchemaType.Source, "Project_Master")
            ad.Fill(ds, "Project_Master")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds
    End Function
    '----------------------------------------------------------------
    Public Shared Function ApplyDsToProject_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        ' Follows the same pattern as ApplyDsToProject_Category, but keyed on PM_ID; con and Trans
        ' are required in the same way.
        Dim ad As New SqlDataAdapter
        Dim Param As SqlParameter
        Dim cmddelete As SqlCommand
        Dim cmdInsert As SqlCommand
        Dim cmdUpdate As SqlCommand
        cmddelete = New SqlCommand("DeleteProject_MasterByID", con)
        cmdUpdate = New SqlCommand("UpdateProject_MasterByID", con)
        cmdInsert = New SqlCommand("InsertProject_MasterByID", con)

        cmddelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure

        cmddelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        ad.DeleteCommand = cmddelete
        ad.UpdateCommand = cmdUpdate
        ad.InsertCommand = cmdInsert

        Param = ad.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "PM_ID", DataRowVersion.Current, 0))
        Param.SourceColumn = "PM_ID"
        ' As for categories, the delete reads the key's Original version, because a deleted row
        ' exposes no Current values.
        Param.SourceVersion = DataRowVersion.Original

        ad.DeleteCommand.Parameters.Add(New SqlParameter("@PM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "PM_ID", DataRowVersion.Current, 0))
        ' The procedure's @PM_ID output is written back into the row after each delete command.
        ad.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ad.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "PM_ID", DataRowVersion.Current, 0))
        ' PC_ID here is a plain input value tying the project to a category; only @PM_ID is
        ' returned as an output.
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@PC_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "PC_ID", DataRowVersion.Current, 0))
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@ProjectName", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, 0, 0, "ProjectName", DataRowVersion.Current, 0))
        ' Precision 14 and scale 2 leave 12 digits before the decimal point, so values up to
        ' 999,999,999,999.99 fit in FixedRate and FixedHours.
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@FixedRate", SqlDbType.Decimal, 14, ParameterDirection.Input, False, 14, 2, "FixedRate", DataRowVersion.Current, 0))
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@FixedHours", SqlDbType.Decimal, 14, ParameterDirection.Input, False, 14, 2, "FixedHours", DataRowVersion.Current, 0))
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@Business_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Business_ID", DataRowVersion.Current, 0))
        ' Size 23 on a DateTime has no effect, since SqlClient ignores Size for fixed-length
        ' types.
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CreateDate", DataRowVersion.Current, 0))
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        ' The O-prefixed parameters repeat every column from the rows' Original version beside the
        ' current values sent above.
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "PM_ID", DataRowVersion.Original, 0))
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@OPC_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "PC_ID", DataRowVersion.Original, 0))
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@OProjectName", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, 0, 0, "ProjectName", DataRowVersion.Original, 0))

        ad.UpdateCommand.Parameters.Add(New SqlParameter("@OFixedRate", SqlDbType.Decimal, 14, ParameterDirection.Input, False, 14, 2, "FixedRate", DataRowVersion.Original, 0))
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@OFixedHours", SqlDbType.Decimal, 14, ParameterDirection.Input, False, 14, 2, "FixedHours", DataRowVersion.Original, 0))
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@OBusiness_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Business_ID", DataRowVersion.Original, 0))
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@OCreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CreateDate", DataRowVersion.Original, 0))
        ad.UpdateCommand.Parameters.Add(New SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Original, 0))

        ad.UpdateCommand.Parameters.Add(New SqlParameter("@PM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "PM_ID", DataRowVersion.Current, 0))
        ' The output @PM_ID is copied back into the modified row after the update procedure runs.
        ad.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' The inserted row's current PM_ID goes in as @KeyVal before the procedure supplies the
        ' real key through the output @PM_ID.
        ad.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "PM_ID", DataRowVersion.Current, 0))
        ad.InsertCommand.Parameters.Add(New SqlParameter("@PC_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "PC_ID", DataRowVersion.Current, 0))
        ad.InsertCommand.Parameters.Add(New SqlParameter("@ProjectName", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, 0, 0, "ProjectName", DataRowVersion.Current, 0))

        ad.InsertCommand.Parameters.Add(New SqlParameter("@FixedRate", SqlDbType.Decimal, 14, ParameterDirection.Input, False, 14, 2, "FixedRate", DataRowVersion.Current, 0))
        ad.InsertCommand.Parameters.Add(New SqlParameter("@FixedHours", SqlDbType.Decimal, 14, ParameterDirection.Input, False, 14, 2, "FixedHours", DataRowVersion.Current, 0))
        ad.InsertCommand.Parameters.Add(New SqlParameter("@Business_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Business_ID", DataRowVersion.Current, 0))
        ad.InsertCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CreateDate", DataRowVersion.Current, 0))
        ad.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))


        ad.InsertCommand.Parameters.Add(New SqlParameter("@PM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "PM_ID", DataRowVersion.Current, 0))
        ' Writing the output key back into each added row is what lets the return below report a
        ' newly created project's ID.
        ad.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Only Project_Master is written, even though HasChanges checks the whole DataSet.
        If ds.HasChanges Then
            Try
                ' A failure stops the batch partway; earlier rows remain written within Trans
                ' until the caller commits or rolls back.
                ad.Update(ds, "Project_Master")
                ' After this, no row is still pending, and deleted rows are gone from the table.
                ds.Tables("Project_Master").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If
        ' Returns the PM_ID of the last row, for example a freshly inserted project's key. An
        ' empty table returns 0, and a DBNull key makes DirectCast throw.
        If ds.Tables("Project_Master").Rows.Count > 0 Then
            Return DirectCast(ds.Tables("Project_Master").Rows(ds.Tables("Project_Master").Rows.Count - 1).Item("PM_ID"), Integer)
        Else
            Return 0
        End If
    End Function
#End Region
End Class
