' Saves and loads rows of the Workflow_Master and Workflow_Queue tables through stored procedures,
' and routes calls to such table handlers by name. Each ApplyDsTo handler builds a SqlDataAdapter
' whose insert, update and delete procedures run on the caller's connection and transaction. It
' then pushes the pending changes of its one named table and returns the key of that table's last
' row. GenericDBProvider finds handlers by reflection: a table name N maps to ExecProcSelectNByID
' for loading and ApplyDsToN for saving, so a table returned by a select keeps the name that the
' later save looks up. ApplyNamedTablesToDB owns one connection and one ReadCommitted transaction
' for all the tables it saves, and commits only after every handler has returned.
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects
Partial Public Class TableHandlers
#Region "Workflow_Master"
    ''' <summary>
    ''' Pushes the pending inserts, updates and deletes of the Workflow_Master table in ds to the
    ''' database and returns the WM_ID of that table's last row, or 0 if it has no rows. The caller
    ''' must supply an open connection and the transaction pending on it, because the commands are
    ''' bound to both and nothing here opens, commits or closes them. The table must be named
    ''' Workflow_Master in ds, or Update and the later lookups fail.
    ''' </summary>
    Public Shared Function ApplyDsToWorkflow_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        Dim dapWorkflow_Master As New Data.SqlClient.SqlDataAdapter
        Dim cmdDelete As Data.SqlClient.SqlCommand
        Dim cmdUpdate As Data.SqlClient.SqlCommand
        Dim cmdInsert As Data.SqlClient.SqlCommand
        Dim param As Data.SqlClient.SqlParameter
        ' All three commands call stored procedures and share con and Trans. SqlClient rejects a
        ' command whose transaction does not match the one pending on its connection, so Trans
        ' must be that transaction, or Nothing when none is open.
        cmdDelete = New SqlCommand("DeleteWorkflow_MasterByID", con)
        cmdUpdate = New SqlCommand("UpdateWorkflow_MasterByID", con)
        cmdInsert = New SqlCommand("InsertWorkflow_MasterByID", con)
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans
        dapWorkflow_Master.DeleteCommand = cmdDelete
        dapWorkflow_Master.UpdateCommand = cmdUpdate
        dapWorkflow_Master.InsertCommand = cmdInsert
        ' The parameter is built with the Current version and then switched to Original. A row
        ' marked Deleted has no Current version and reading it would throw, so the key the row was
        ' loaded with is sent as @KeyVal.
        param = dapWorkflow_Master.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WM_ID", System.Data.DataRowVersion.Current, 0))
        param.SourceColumn = "WM_ID"
        param.SourceVersion = System.Data.DataRowVersion.Original
        ' Output parameter mapped to WM_ID; the next line has the adapter copy output values back
        ' into the row after the command runs.
        dapWorkflow_Master.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WM_ID", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "WM_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.DeleteCommand.UpdatedRowSource = Data.UpdateRowSource.OutputParameters
        ' Update sends every column twice: first the Current values as @Name, then, from @OKeyVal
        ' on, the Original values as @OName. The procedure thus receives both the row as edited
        ' and the row as it was loaded or last accepted.
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WM_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WorkflowName", System.Data.SqlDbType.NVarChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowName", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WorkflowXml", System.Data.SqlDbType.Xml, 1073741823, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowXml", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WorkflowDesc", System.Data.SqlDbType.NVarChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowDesc", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@FilterBin", System.Data.SqlDbType.Image, 2147483647, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FilterBin", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RulesXml", System.Data.SqlDbType.Xml, 1073741823, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RulesXml", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ManualParams", System.Data.SqlDbType.Image, 2147483647, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ManualParams", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@GBinding_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GBinding_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CustomField_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CustomField_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Event_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Event_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Status", System.Data.SqlDbType.SmallInt, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Create_Date", System.Data.SqlDbType.DateTime, 23, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Create_Date", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DocGroup_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DocGroup_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@GM_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GM_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@App_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "App_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WorkflowType", System.Data.SqlDbType.SmallInt, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowType", System.Data.DataRowVersion.Current, 0))
        ' Worked case: a row loaded with WorkflowName A and edited to B sends @WorkflowName as B
        ' and @OWorkflowName as A; an unedited column sends the same value in both.
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OKeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WM_ID", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OWorkflowName", System.Data.SqlDbType.NVarChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowName", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OWorkflowXml", System.Data.SqlDbType.Xml, 1073741823, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowXml", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OWorkflowDesc", System.Data.SqlDbType.NVarChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowDesc", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OFilterBin", System.Data.SqlDbType.Image, 2147483647, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FilterBin", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ORulesXml", System.Data.SqlDbType.Xml, 1073741823, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RulesXml", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OManualParams", System.Data.SqlDbType.Image, 2147483647, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ManualParams", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OGBinding_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GBinding_ID", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OCustomField_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CustomField_ID", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OEvent_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Event_ID", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OStatus", System.Data.SqlDbType.SmallInt, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OCreate_Date", System.Data.SqlDbType.DateTime, 23, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Create_Date", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ODocGroup_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DocGroup_ID", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OGM_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GM_ID", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OApp_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "App_ID", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OWorkflowType", System.Data.SqlDbType.SmallInt, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowType", System.Data.DataRowVersion.Original, 0))
        ' After each update the procedure's @WM_ID output is written back into the row, so a key
        ' returned by the procedure replaces the one the row held.
        dapWorkflow_Master.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WM_ID", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "WM_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.UpdateCommand.UpdatedRowSource = Data.UpdateRowSource.OutputParameters
        ' Insert passes the row's current WM_ID as @KeyVal, whatever value a new row holds before
        ' saving, together with each column's current value.
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WM_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WorkflowName", System.Data.SqlDbType.NVarChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowName", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WorkflowXml", System.Data.SqlDbType.Xml, 1073741823, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowXml", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WorkflowDesc", System.Data.SqlDbType.NVarChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowDesc", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@FilterBin", System.Data.SqlDbType.Image, 2147483647, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FilterBin", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RulesXml", System.Data.SqlDbType.Xml, 1073741823, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RulesXml", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ManualParams", System.Data.SqlDbType.Image, 2147483647, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ManualParams", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@GBinding_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GBinding_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CustomField_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CustomField_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Event_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Event_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Status", System.Data.SqlDbType.SmallInt, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Create_Date", System.Data.SqlDbType.DateTime, 23, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Create_Date", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DocGroup_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DocGroup_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@GM_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GM_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@App_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "App_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WorkflowType", System.Data.SqlDbType.SmallInt, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowType", System.Data.DataRowVersion.Current, 0))
        ' With OutputParameters, the key the insert procedure returns in @WM_ID is copied into the
        ' new row; that is how the WM_ID returned at the end of this method can be a key just set
        ' by the procedure.
        dapWorkflow_Master.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WM_ID", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "WM_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Master.InsertCommand.UpdatedRowSource = Data.UpdateRowSource.OutputParameters
        ' HasChanges looks at the whole DataSet, so this also runs when only another table
        ' changed. The adapter then sends nothing for Workflow_Master, because it only acts on
        ' rows whose state is Added, Modified or Deleted.
        If ds.HasChanges Then
            Try
                ' Update raises on the first failing row and the exception goes back to the
                ' caller, which owns the transaction and decides whether to roll back.
                dapWorkflow_Master.Update(ds, "Workflow_Master")
                ' Marks every row in this table Unchanged and drops rows marked Deleted, so a
                ' second call with the same ds sends nothing for this table again.
                ds.Tables("Workflow_Master").AcceptChanges()
            Catch e As Exception
                Throw e
            End Try
        End If
        ' Returns the key of the last row: rows with WM_ID 3, 8 and 15 give 15. A row appended by
        ' the caller before saving sits last, so after one insert this is its new key. The value
        ' must be a non-null Integer, as DirectCast throws on DBNull. An empty table, including
        ' one whose rows were all deleted and accepted above, gives 0.
        If ds.Tables("Workflow_Master").Rows.Count > 0 Then
            Return DirectCast(ds.Tables("Workflow_Master").Rows(ds.Tables("Workflow_Master").Rows.Count - 1).Item("WM_ID"), Integer)
        End If
        Return 0
    End Function
#End Region

#Region "Workflow_Queue"

    ''' <summary>
    ''' Loads the rows the SelectWorkflow_QueueByID procedure returns for intWQ_ID into a DataSet
    ''' named SelectWorkflow_Queue, in a table named Workflow_Queue so the name matches
    ''' ApplyDsToWorkflow_Queue. With conTemp Nothing it opens and closes its own connection from
    ''' GetConnectionString. Otherwise it uses conTemp, which must already be open, and leaves it
    ''' open. TransTemp must be Nothing or the transaction pending on the connection in use.
    ''' </summary>
    Public Shared Function ExecProcSelectWorkflow_QueueByID(ByVal intWQ_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim cmd As New SqlCommand("SelectWorkflow_QueueByID", con, TransTemp)
        Dim dap As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectWorkflow_Queue")
        cmd.CommandType = CommandType.StoredProcedure
        Dim parameter As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        parameter.Value = intWQ_ID
        Try
            ' Only a connection created here is opened here, and the Finally closes only that one,
            ' so a caller's connection and transaction stay under the caller's control even when
            ' the select fails.
            If conTemp Is Nothing Then con.Open()
            ' FillSchema adds the table with its columns, types and primary key from the source,
            ' so the result has a usable Workflow_Queue table even when no row matches, and
            ' Rows.Find can locate rows by key.
            dap.FillSchema(ds, SchemaType.Source, "Workflow_Queue")
            dap.Fill(ds, "Workflow_Queue")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then con.Close()
        End Try
        ' When no exception was raised, the returned DataSet holds the Workflow_Queue table,
        ' possibly with zero rows.
        Return ds
    End Function

    ''' <summary>
    ''' Same scheme as ApplyDsToWorkflow_Master for the Workflow_Queue table: changes go through the
    ''' Insert, Update and DeleteWorkflow_QueueByID procedures on the caller's con and Trans. It
    ''' returns the WQ_ID of the table's last row, or 0 for an empty table.
    ''' </summary>
    Public Shared Function ApplyDsToWorkflow_Queue(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        Dim dapWorkflow_Queue As New Data.SqlClient.SqlDataAdapter
        Dim cmdDelete As Data.SqlClient.SqlCommand
        Dim cmdUpdate As Data.SqlClient.SqlCommand
        Dim cmdInsert As Data.SqlClient.SqlCommand
        Dim param As Data.SqlClient.SqlParameter
        cmdDelete = New SqlCommand("DeleteWorkflow_QueueByID", con)
        cmdUpdate = New SqlCommand("UpdateWorkflow_QueueByID", con)
        cmdInsert = New SqlCommand("InsertWorkflow_QueueByID", con)
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans
        dapWorkflow_Queue.DeleteCommand = cmdDelete
        dapWorkflow_Queue.UpdateCommand = cmdUpdate
        dapWorkflow_Queue.InsertCommand = cmdInsert
        ' Deleted rows only have an Original version, so the delete key is read from it.
        param = dapWorkflow_Queue.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WQ_ID", System.Data.DataRowVersion.Current, 0))
        param.SourceColumn = "WQ_ID"
        param.SourceVersion = System.Data.DataRowVersion.Original
        dapWorkflow_Queue.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WQ_ID", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "WQ_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Queue.DeleteCommand.UpdatedRowSource = Data.UpdateRowSource.OutputParameters
        ' WI_ID, TaskMast_ID, ActivityID and BinFile are sent as current values here and again as
        ' Original values under the O prefix below. Adding a column means adding it to both lists
        ' and to the insert list, using the parameter names the procedures expect.
        dapWorkflow_Queue.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WQ_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Queue.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WI_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WI_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Queue.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TaskMast_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TaskMast_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Queue.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ActivityID", System.Data.SqlDbType.VarChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Queue.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BinFile", System.Data.SqlDbType.Image, 2147483647, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BinFile", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Queue.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OKeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WQ_ID", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Queue.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OWI_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WI_ID", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Queue.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OTaskMast_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TaskMast_ID", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Queue.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OActivityID", System.Data.SqlDbType.VarChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityID", System.Data.DataRowVersion.Original, 0))
        dapWorkflow_Queue.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OBinFile", System.Data.SqlDbType.Image, 2147483647, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BinFile", System.Data.DataRowVersion.Original, 0))
        ' The procedure's @WQ_ID output is copied back into the row after each update.
        dapWorkflow_Queue.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WQ_ID", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "WQ_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Queue.UpdateCommand.UpdatedRowSource = Data.UpdateRowSource.OutputParameters
        dapWorkflow_Queue.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WQ_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Queue.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WI_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WI_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Queue.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TaskMast_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TaskMast_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Queue.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ActivityID", System.Data.SqlDbType.VarChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Queue.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BinFile", System.Data.SqlDbType.Image, 2147483647, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BinFile", System.Data.DataRowVersion.Current, 0))
        ' The key produced by the insert procedure lands in the new row's WQ_ID, which is what the
        ' return below reads for an appended row.
        dapWorkflow_Queue.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WQ_ID", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "WQ_ID", System.Data.DataRowVersion.Current, 0))
        dapWorkflow_Queue.InsertCommand.UpdatedRowSource = Data.UpdateRowSource.OutputParameters
        ' Runs when any table in ds has changes; the adapter skips unchanged rows of
        ' Workflow_Queue.
        If ds.HasChanges Then
            Try
                dapWorkflow_Queue.Update(ds, "Workflow_Queue")
                ' Leaves every Workflow_Queue row Unchanged before the caller commits, so the
                ' DataSet shows these rows as saved while Trans is still open.
                ds.Tables("Workflow_Queue").AcceptChanges()
            Catch e As Exception
                Throw e
            End Try
        End If

        ' Worked case: after one appended row is inserted and the procedure keys it as 42,
        ' Rows.Count - 1 indexes that row and 42 is returned.
        If ds.Tables("Workflow_Queue").Rows.Count > 0 Then
            Return DirectCast(ds.Tables("Workflow_Queue").Rows(ds.Tables("Workflow_Queue").Rows.Count - 1).Item("WQ_ID"), Integer)
        End If
        Return 0
    End Function

#End Region

End Class

''' <summary>
''' Dispatches loads and saves to TableHandlers methods chosen by table name, so callers can work on
''' several tables through one DataSet without naming each handler.
''' </summary>
Public Class GenericDBProvider

    ''' <summary>
    ''' Builds one DataSet with a table for each entry of dictTableKeys, where each key is a table
    ''' name and each value the ID to select. For key N it invokes TableHandlers.ExecProcSelectNByID
    ''' with no connection and no transaction, so each select opens and closes its own connection.
    ''' An empty dictionary yields an empty DataSet named NamedTables.
    ''' </summary>
    Public Shared Function SelectNamedTablesByID(ByVal dictTableKeys As Dictionary(Of String, Integer), ByVal boolReturnSystemEntries As Boolean, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim dsOutput As New DataSet("NamedTables")
        Try
            For Each strTableName As String In dictTableKeys.Keys
                ' GetMethod returns Nothing when no public method has exactly this name, and the
                ' Invoke below then throws NullReferenceException. An exception raised inside the
                ' select arrives wrapped in a TargetInvocationException.
                Dim miSelect As System.Reflection.MethodInfo = GetType(callatro.workQ.TableHandlers).GetMethod("ExecProcSelect" & strTableName & "ByID")
                ' Arguments follow the select signature: ID, connection, transaction, environment.
                ' Nothing for the connection makes the select create its own.
                Dim mobjectParams(3) As Object
                mobjectParams(0) = dictTableKeys(strTableName)
                mobjectParams(1) = Nothing
                mobjectParams(2) = Nothing
                mobjectParams(3) = workQEnvironment
                Dim dsTempTable As DataSet = DirectCast(miSelect.Invoke(Nothing, mobjectParams), DataSet)
                ' With boolReturnSystemEntries False, every row whose first column is below 10 is
                ' marked Deleted: first-column values 3, 9, 10 and 25 keep only the rows with 10
                ' and 25. Rows from Fill are only marked by Delete, not removed, so the For Each
                ' over Rows is not disturbed.
                If boolReturnSystemEntries = False Then
                    For Each rowCurrent As DataRow In dsTempTable.Tables(0).Rows
                        If rowCurrent(0) < 10 Then
                            rowCurrent.Delete()
                        End If
                    Next
                End If
                ' AcceptChanges removes the rows marked Deleted for good and sets the rest
                ' Unchanged. Without it, the filtered rows would stay as pending deletes and
                ' ApplyNamedTablesToDB would delete them from the database.
                dsTempTable.AcceptChanges()
                ' A DataTable can belong to only one DataSet at a time, so it is taken out of the
                ' temporary DataSet before being added to dsOutput, or Add would throw. Two
                ' selects returning tables with the same name also make Add throw.
                Dim dtTemp As DataTable = dsTempTable.Tables(0)
                dsTempTable.Tables.RemoveAt(0)
                dsTempTable.Dispose()
                ' dsOutput holds the tables in the order the dictionary enumerates its keys, which
                ' is the order ApplyNamedTablesToDB saves them in if this DataSet is passed back.
                dsOutput.Tables.Add(dtTemp)
            Next
        Catch e As Exception
            Throw e
        End Try
        Return dsOutput
    End Function

    ''' <summary>
    ''' Saves every table of dsTables in one transaction and returns the sum of the handlers'
    ''' results. For a table named N it invokes TableHandlers.ApplyDsToN with the whole DataSet, an
    ''' empty status string, the shared connection and transaction, and the environment; each
    ''' handler picks out its own table by name. Tables are handled in the order of dsTables.Tables.
    ''' </summary>
    Public Shared Function ApplyNamedTablesToDB(ByVal dsTables As DataSet, ByVal workQEnvironment As workQEnvironment) As Integer
        ' Summed from the handlers' return values, which are the key of each table's last row (0
        ' for an empty table), not counts of rows: tables ending in keys 12 and 42 give 54.
        Dim iRecordsAffected As Integer = 0

        Dim mvarcon As SqlConnection
        mvarcon = New SqlConnection(callatro.workQ.TableHandlers.GetConnectionString(workQEnvironment))
        Dim mvarTrans As SqlTransaction = Nothing
        Try
            mvarcon.Open()
            ' Every handler's commands join this ReadCommitted transaction through the Trans
            ' argument, so all tables' changes are committed together or rolled back together.
            mvarTrans = mvarcon.BeginTransaction(IsolationLevel.ReadCommitted, "TaskMaintenance")

            For Each dtTable As DataTable In dsTables.Tables
                ' A table whose name has no ApplyDsTo method leaves miApply Nothing, so Invoke
                ' throws and the whole transaction is rolled back. Exceptions inside a handler
                ' arrive as TargetInvocationException.
                Dim miApply As System.Reflection.MethodInfo = GetType(callatro.workQ.TableHandlers).GetMethod("ApplyDsTo" & dtTable.TableName)
                Dim mobjectParams(4) As Object
                mobjectParams(0) = dsTables
                mobjectParams(1) = ""
                mobjectParams(2) = mvarcon
                mobjectParams(3) = mvarTrans
                mobjectParams(4) = workQEnvironment
                iRecordsAffected += miApply.Invoke(Nothing, mobjectParams)
            Next

            ' Commits only after every table has gone through; on this path the connection and
            ' transaction are released here rather than in a Finally.
            mvarTrans.Commit()

            mvarcon.Close()
            mvarTrans.Dispose()
            mvarcon.Dispose()
        Catch ex As Exception
            ' On any failure the transaction is rolled back if one was started, and the connection
            ' is closed. mvarTrans is still Nothing when Open or BeginTransaction failed, hence
            ' the check. Handlers have already accepted changes on the tables they finished, so
            ' after the rollback those tables in dsTables stay marked Unchanged and keep the keys
            ' the procedures returned.
            If Not mvarTrans Is Nothing Then
                mvarTrans.Rollback()
                mvarTrans.Dispose()
            End If
            If Not mvarcon Is Nothing Then
                mvarcon.Close()
                mvarcon.Dispose()
            End If
            ' The exception is rethrown after cleanup, so callers see the failure only once the
            ' database work has been rolled back and the connection closed.
            Throw ex
        End Try
        Return iRecordsAffected
    End Function

End Class
