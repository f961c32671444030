' Loads and saves rows of the Workflow_Event_Trigger, Workflow_Event_Type and Workflow_Instance
' tables through stored procedures, and loads rows of Workflow_Master. Each ExecProcSelect…ByID
' function fills a DataSet table that has the same name as the database table. The matching
' ApplyDs… function takes that same DataSet back, after the caller has edited it, and pushes the
' changes through delete, update and insert procedures. It then returns the key of the table's
' last row. Select functions can open and close their own connection. Apply functions always use
' the connection and transaction the caller supplies, so the caller decides when to commit.
Imports System.Data.SqlClient
Imports callatro.workQ.TableHandlers
Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers
    ''' <summary>
    ''' Returns a new DataSet holding one table, "Workflow_Event_Trigger", filled by the
    ''' SelectWorkflow_Event_TriggerByID procedure for the given Event_ID. Pass Nothing for conTemp
    ''' to have a connection built from GetConnectionString and closed again before returning. Pass
    ''' an open connection to share it with other calls in the same unit of work.
    ''' </summary>
    Public Shared Function ExecProcSelectWorkflow_Event_TriggerByID(ByVal intEvent_ID As Integer, ByVal conTemp As SqlClient.SqlConnection, ByVal TransTemp As SqlClient.SqlTransaction, ByVal workQEnvironment As workQEnvironment) _
    As DataSet
        Dim con = New SqlConnection
        ' When the caller supplies conTemp it is used as-is: it is never opened or closed here, so
        ' it must already be open when passed in.
        If conTemp Is Nothing Then con = New SqlConnection(GetConnectionString(workQEnvironment)) Else con = conTemp
        ' TransTemp is attached to the command because SqlClient refuses to run a command on a
        ' connection that has a pending local transaction unless the command carries that
        ' transaction. Nothing is valid when conTemp is Nothing or has no open transaction.
        Dim cmdSelect As SqlClient.SqlCommand = New SqlClient.SqlCommand("SelectWorkflow_Event_TriggerByID", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(cmdSelect)
        Dim ds As New DataSet("SelectWorkflow_Event_Trigger")

        cmdSelect.CommandType = CommandType.StoredProcedure

        Dim paramKeyVal As SqlParameter
        paramKeyVal = cmdSelect.Parameters.Add( _
            "@KeyVal", SqlDbType.Int)
        ' The procedure receives the ID only as @KeyVal. Which rows it returns, possibly none, is
        ' decided on the server.
        paramKeyVal.Value = intEvent_ID

        Try
            ' Only a connection created in this function is opened here, which pairs with the
            ' conditional Close in the Finally block.
            If conTemp Is Nothing Then con.Open()
            ' FillSchema creates the table with its columns and primary key even when the
            ' procedure returns no rows. ApplyDsToWorkflow_Event_Trigger can then find the table
            ' by name and count zero rows instead of failing on a missing table. The primary key
            ' also makes a repeated Fill merge rows by key rather than duplicate them.
            da.FillSchema(ds, SchemaType.Source, "Workflow_Event_Trigger")
            ' Fill appends the returned rows to the schema-built table. They arrive marked
            ' Unchanged, so only edits the caller makes afterwards are sent back by the apply
            ' function.
            da.Fill(ds, "Workflow_Event_Trigger")
        Catch ex As Exception
            ' Any SqlException or other failure goes back to the caller. The Finally block still
            ' runs first, so a locally opened connection is not left open.
            Throw (ex)
        Finally
            ' A caller-supplied connection is left open for the caller's later work. Only the
            ' connection built at the top is closed.
            If conTemp Is Nothing Then con.Close()
        End Try

        ' The DataSet is disconnected from the connection, so it stays usable after the connection
        ' is closed.
        Return ds
    End Function

    ''' <summary>
    ''' Writes every pending change in ds.Tables("Workflow_Event_Trigger") to the database and
    ''' returns the Event_ID of the table's last row, or 0 when the table is empty. The DataSet must
    ''' contain that table name, which ExecProcSelectWorkflow_Event_TriggerByID provides. Otherwise
    ''' the lookups below get Nothing and throw.
    ''' </summary>
    Public Shared Function ApplyDsToWorkflow_Event_Trigger(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        Dim paramKeyValWorkflow_Event_Trigger As SqlClient.SqlParameter

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' Build Delete command for Workflow_Event_Trigger
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim daWorkflow_Event_Trigger As New SqlDataAdapter()

        ' All three commands use the caller's connection, and none is opened here. With a
        ' transaction, con must be the open connection that Trans was started on, so the writes
        ' commit or roll back with the caller's other work.
        Dim cmdDeleteWorkflow_Event_Trigger As New SqlCommand("DeleteWorkflow_Event_TriggerByID", con)
        Dim cmdUpdateWorkflow_Event_Trigger As New SqlCommand("UpdateWorkflow_Event_TriggerByID", con)
        Dim cmdInsertWorkflow_Event_Trigger As New SqlCommand("InsertWorkflow_Event_TriggerByID", con)
        cmdDeleteWorkflow_Event_Trigger.CommandType = CommandType.StoredProcedure
        cmdUpdateWorkflow_Event_Trigger.CommandType = CommandType.StoredProcedure
        cmdInsertWorkflow_Event_Trigger.CommandType = CommandType.StoredProcedure
        ' Setting the same transaction on all three commands keeps deletes, updates and inserts
        ' from one call inside a single transaction.
        cmdDeleteWorkflow_Event_Trigger.Transaction = Trans
        cmdUpdateWorkflow_Event_Trigger.Transaction = Trans
        cmdInsertWorkflow_Event_Trigger.Transaction = Trans

        ''Bind params
        daWorkflow_Event_Trigger.DeleteCommand = cmdDeleteWorkflow_Event_Trigger
        daWorkflow_Event_Trigger.UpdateCommand = cmdUpdateWorkflow_Event_Trigger
        daWorkflow_Event_Trigger.InsertCommand = cmdInsertWorkflow_Event_Trigger

        ''@KeyVal
        paramKeyValWorkflow_Event_Trigger = daWorkflow_Event_Trigger.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Event_ID", DataRowVersion.Current, 0))
        ' The key column is set again after construction so the parameter reliably reads Event_ID.
        paramKeyValWorkflow_Event_Trigger.SourceColumn = "Event_ID"
        ' Deleted rows have no Current version, and reading it would throw, so the delete key must
        ' come from the Original version, the value loaded by the select.
        paramKeyValWorkflow_Event_Trigger.SourceVersion = DataRowVersion.Original
        ''@Event_ID
        daWorkflow_Event_Trigger.DeleteCommand.Parameters.Add(New SqlParameter("@Event_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Event_ID", DataRowVersion.Current, 0))
        ' The output @Event_ID is copied back into the row after each command runs. This mapping
        ' is what lets server-assigned keys reach the DataSet.
        daWorkflow_Event_Trigger.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' Build Update command for Workflow_Event_Trigger
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''@KeyVal
        daWorkflow_Event_Trigger.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Event_ID", DataRowVersion.Current, 0))
        ''@EventCode
        daWorkflow_Event_Trigger.UpdateCommand.Parameters.Add(New SqlParameter("@EventCode", SqlDbType.VarChar, 30, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventCode", DataRowVersion.Current, 0))
        ''@EventKey
        daWorkflow_Event_Trigger.UpdateCommand.Parameters.Add(New SqlParameter("@EventKey", SqlDbType.VarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventKey", DataRowVersion.Current, 0))
        ''@Description
        daWorkflow_Event_Trigger.UpdateCommand.Parameters.Add(New SqlParameter("@Description", SqlDbType.VarChar, 100, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", DataRowVersion.Current, 0))
        ''@OKeyVal
        daWorkflow_Event_Trigger.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Event_ID", DataRowVersion.Original, 0))
        ''@OEventCode
        daWorkflow_Event_Trigger.UpdateCommand.Parameters.Add(New SqlParameter("@OEventCode", SqlDbType.VarChar, 30, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventCode", DataRowVersion.Original, 0))
        ''@OEventKey
        daWorkflow_Event_Trigger.UpdateCommand.Parameters.Add(New SqlParameter("@OEventKey", SqlDbType.VarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventKey", DataRowVersion.Original, 0))
        ''@ODescription
        daWorkflow_Event_Trigger.UpdateCommand.Parameters.Add(New SqlParameter("@ODescription", SqlDbType.VarChar, 100, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", DataRowVersion.Original, 0))
        ''@Event_ID
        daWorkflow_Event_Trigger.UpdateCommand.Parameters.Add(New SqlParameter("@Event_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Event_ID", DataRowVersion.Current, 0))
        ' Update passes each column twice: the edited values from the row's Current version, and,
        ' as the O-prefixed parameters, the values as they were when loaded (Original version).
        ' The procedure thus gets both the old key and the new data, and the output @Event_ID is
        ' written back to the row.
        daWorkflow_Event_Trigger.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' Build Insert command for Workflow_Event_Trigger
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''@KeyVal
        daWorkflow_Event_Trigger.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Event_ID", DataRowVersion.Current, 0))
        ''@EventCode
        daWorkflow_Event_Trigger.InsertCommand.Parameters.Add(New SqlParameter("@EventCode", SqlDbType.VarChar, 30, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventCode", DataRowVersion.Current, 0))
        ''@EventKey
        daWorkflow_Event_Trigger.InsertCommand.Parameters.Add(New SqlParameter("@EventKey", SqlDbType.VarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventKey", DataRowVersion.Current, 0))
        ''@Description
        daWorkflow_Event_Trigger.InsertCommand.Parameters.Add(New SqlParameter("@Description", SqlDbType.VarChar, 100, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", DataRowVersion.Current, 0))
        ''@Event_ID
        daWorkflow_Event_Trigger.InsertCommand.Parameters.Add(New SqlParameter("@Event_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Event_ID", DataRowVersion.Current, 0))
        ' An added row has only a Current version, so insert sends no O-prefixed parameters. The
        ' @KeyVal sent is whatever placeholder the new row holds. The output @Event_ID then
        ' overwrites that placeholder with the value the procedure returns.
        daWorkflow_Event_Trigger.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges looks at every table in the DataSet, not just this one. If only other tables
        ' changed, Update still runs but has nothing to send for this table.
        If (ds.HasChanges()) Then
            Try
                ' The adapter picks the delete, update or insert command for each row by its
                ' RowState. Unchanged rows are skipped. An exception from any row stops the batch
                ' and goes to the caller, leaving the transaction for the caller to roll back.
                daWorkflow_Event_Trigger.Update(ds, "Workflow_Event_Trigger")
                ' After this, every row in the table is Unchanged, so calling the function again
                ' sends nothing. Deleted rows are removed from Rows, which affects the count and
                ' last-row lookup below.
                ds.Tables("Workflow_Event_Trigger").AcceptChanges()
            Catch ex As Exception
                ' The failure goes to the caller, and the DataSet is left without AcceptChanges.
                Throw (ex)
            End Try
        End If

        ' The row count is taken after AcceptChanges, so deleted rows are not counted. A table
        ' whose rows were all deleted returns 0.
        If ds.Tables("Workflow_Event_Trigger").Rows.Count > 0 Then
            ' Takes the key from the row at index Count - 1. Example: the rows hold Event_ID 4, 7
            ' and a new row holding -1. The insert writes back, say, 12. Count is 3, index 2 is
            ' read, and 12 is returned. A DBNull key in that last row makes CInt throw.
            Return CInt(ds.Tables("Workflow_Event_Trigger").Rows(ds.Tables("Workflow_Event_Trigger").Rows.Count - 1).Item("Event_ID"))
        Else
            ' Zero also comes back when the select found nothing and the caller added nothing.
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Same connection, transaction and schema handling as the trigger select, but it fills the
    ''' table "Workflow_Event_Type" from SelectWorkflow_Event_TypeByID, keyed by WET_ID.
    ''' </summary>
    Public Shared Function ExecProcSelectWorkflow_Event_TypeByID(ByVal intWET_ID As Integer, ByVal conTemp As SqlClient.SqlConnection, ByVal TransTemp As SqlClient.SqlTransaction, ByVal workQEnvironment As workQEnvironment) _
    As DataSet
        Dim con = New SqlConnection
        If conTemp Is Nothing Then con = New SqlConnection(GetConnectionString(workQEnvironment)) Else con = conTemp
        Dim cmdSelect As SqlClient.SqlCommand = New SqlClient.SqlCommand("SelectWorkflow_Event_TypeByID", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(cmdSelect)
        Dim ds As New DataSet("SelectWorkflow_Event_Type")

        cmdSelect.CommandType = CommandType.StoredProcedure

        Dim paramKeyVal As SqlParameter
        paramKeyVal = cmdSelect.Parameters.Add( _
            "@KeyVal", SqlDbType.Int)
        paramKeyVal.Value = intWET_ID

        Try
            If conTemp Is Nothing Then con.Open()
            ' The schema load makes the table exist even with no rows, which
            ' ApplyDsToWorkflow_Event_Type relies on.
            da.FillSchema(ds, SchemaType.Source, "Workflow_Event_Type")
            da.Fill(ds, "Workflow_Event_Type")
        Catch ex As Exception
            Throw (ex)
        Finally
            If conTemp Is Nothing Then con.Close()
        End Try

        Return ds
    End Function

    ''' <summary>
    ''' Pushes pending changes in ds.Tables("Workflow_Event_Type") through the caller's connection
    ''' and transaction. It returns the WET_ID of the last remaining row, or 0 for an empty table.
    ''' It follows the same steps as the trigger version.
    ''' </summary>
    Public Shared Function ApplyDsToWorkflow_Event_Type(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        Dim paramKeyValWorkflow_Event_Type As SqlClient.SqlParameter

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' Build Delete command for Workflow_Event_Type
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim daWorkflow_Event_Type As New SqlDataAdapter()

        Dim cmdDeleteWorkflow_Event_Type As New SqlCommand("DeleteWorkflow_Event_TypeByID", con)
        Dim cmdUpdateWorkflow_Event_Type As New SqlCommand("UpdateWorkflow_Event_TypeByID", con)
        Dim cmdInsertWorkflow_Event_Type As New SqlCommand("InsertWorkflow_Event_TypeByID", con)
        cmdDeleteWorkflow_Event_Type.CommandType = CommandType.StoredProcedure
        cmdUpdateWorkflow_Event_Type.CommandType = CommandType.StoredProcedure
        cmdInsertWorkflow_Event_Type.CommandType = CommandType.StoredProcedure
        cmdDeleteWorkflow_Event_Type.Transaction = Trans
        cmdUpdateWorkflow_Event_Type.Transaction = Trans
        cmdInsertWorkflow_Event_Type.Transaction = Trans

        ''Bind params
        daWorkflow_Event_Type.DeleteCommand = cmdDeleteWorkflow_Event_Type
        daWorkflow_Event_Type.UpdateCommand = cmdUpdateWorkflow_Event_Type
        daWorkflow_Event_Type.InsertCommand = cmdInsertWorkflow_Event_Type

        ''@KeyVal
        paramKeyValWorkflow_Event_Type = daWorkflow_Event_Type.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WET_ID", DataRowVersion.Current, 0))
        paramKeyValWorkflow_Event_Type.SourceColumn = "WET_ID"
        ' The delete key reads the Original version, because a deleted row has no Current WET_ID
        ' to read.
        paramKeyValWorkflow_Event_Type.SourceVersion = DataRowVersion.Original
        ''@WET_ID
        daWorkflow_Event_Type.DeleteCommand.Parameters.Add(New SqlParameter("@WET_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "WET_ID", DataRowVersion.Current, 0))
        daWorkflow_Event_Type.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' Build Update command for Workflow_Event_Type
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''@KeyVal
        daWorkflow_Event_Type.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WET_ID", DataRowVersion.Current, 0))
        ''@EventDesc
        daWorkflow_Event_Type.UpdateCommand.Parameters.Add(New SqlParameter("@EventDesc", SqlDbType.NVarChar, 32, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventDesc", DataRowVersion.Current, 0))
        ''@OKeyVal
        daWorkflow_Event_Type.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WET_ID", DataRowVersion.Original, 0))
        ''@OEventDesc
        daWorkflow_Event_Type.UpdateCommand.Parameters.Add(New SqlParameter("@OEventDesc", SqlDbType.NVarChar, 32, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventDesc", DataRowVersion.Original, 0))
        ''@WET_ID
        daWorkflow_Event_Type.UpdateCommand.Parameters.Add(New SqlParameter("@WET_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "WET_ID", DataRowVersion.Current, 0))
        ' EventDesc is sent as NVarChar limited to 32 characters in both its current and original
        ' forms. The output @WET_ID is copied back into the row.
        daWorkflow_Event_Type.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' Build Insert command for Workflow_Event_Type
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''@KeyVal
        daWorkflow_Event_Type.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WET_ID", DataRowVersion.Current, 0))
        ''@EventDesc
        daWorkflow_Event_Type.InsertCommand.Parameters.Add(New SqlParameter("@EventDesc", SqlDbType.NVarChar, 32, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventDesc", DataRowVersion.Current, 0))
        ''@WET_ID
        daWorkflow_Event_Type.InsertCommand.Parameters.Add(New SqlParameter("@WET_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "WET_ID", DataRowVersion.Current, 0))
        ' New rows get their WET_ID from the insert procedure's output parameter, replacing
        ' whatever placeholder the row held.
        daWorkflow_Event_Type.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        If (ds.HasChanges()) Then
            Try
                daWorkflow_Event_Type.Update(ds, "Workflow_Event_Type")
                ds.Tables("Workflow_Event_Type").AcceptChanges()
            Catch ex As Exception
                Throw (ex)
            End Try
        End If

        ' The count and last-row read run after AcceptChanges. With rows 1, 2, 3 and the last one
        ' deleted, index 1 is read and 2 is returned.
        If ds.Tables("Workflow_Event_Type").Rows.Count > 0 Then
            Return CInt(ds.Tables("Workflow_Event_Type").Rows(ds.Tables("Workflow_Event_Type").Rows.Count - 1).Item("WET_ID"))
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Same pattern as the other selects, filling the table "Workflow_Instance" from
    ''' SelectWorkflow_InstanceByID for the given WI_ID.
    ''' </summary>
    Public Shared Function ExecProcSelectWorkflow_InstanceByID(ByVal intWI_ID As Integer, ByVal conTemp As SqlClient.SqlConnection, ByVal TransTemp As SqlClient.SqlTransaction, ByVal workQEnvironment As workQEnvironment) _
    As DataSet
        Dim con = New SqlConnection
        If conTemp Is Nothing Then con = New SqlConnection(GetConnectionString(workQEnvironment)) Else con = conTemp
        Dim cmdSelect As SqlClient.SqlCommand = New SqlClient.SqlCommand("SelectWorkflow_InstanceByID", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(cmdSelect)
        Dim ds As New DataSet("SelectWorkflow_Instance")

        cmdSelect.CommandType = CommandType.StoredProcedure

        Dim paramKeyVal As SqlParameter
        paramKeyVal = cmdSelect.Parameters.Add( _
            "@KeyVal", SqlDbType.Int)
        paramKeyVal.Value = intWI_ID

        Try
            If conTemp Is Nothing Then con.Open()
            ' The schema, including the XML and binary columns, is loaded so an empty result still
            ' yields a usable table for ApplyDsToWorkflow_Instance.
            da.FillSchema(ds, SchemaType.Source, "Workflow_Instance")
            da.Fill(ds, "Workflow_Instance")
        Catch ex As Exception
            Throw (ex)
        Finally
            If conTemp Is Nothing Then con.Close()
        End Try

        Return ds
    End Function

    ''' <summary>
    ''' Saves pending changes in ds.Tables("Workflow_Instance") using the caller's connection and
    ''' transaction. It returns the WI_ID of the last remaining row, or 0. This table carries the
    ''' WM_ID reference, status flags, retry count, and the workflow as both XML and binary.
    ''' </summary>
    Public Shared Function ApplyDsToWorkflow_Instance(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        Dim paramKeyValWorkflow_Instance As SqlClient.SqlParameter

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' Build Delete command for Workflow_Instance
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim daWorkflow_Instance As New SqlDataAdapter()

        Dim cmdDeleteWorkflow_Instance As New SqlCommand("DeleteWorkflow_InstanceByID", con)
        Dim cmdUpdateWorkflow_Instance As New SqlCommand("UpdateWorkflow_InstanceByID", con)
        Dim cmdInsertWorkflow_Instance As New SqlCommand("InsertWorkflow_InstanceByID", con)
        cmdDeleteWorkflow_Instance.CommandType = CommandType.StoredProcedure
        cmdUpdateWorkflow_Instance.CommandType = CommandType.StoredProcedure
        cmdInsertWorkflow_Instance.CommandType = CommandType.StoredProcedure
        cmdDeleteWorkflow_Instance.Transaction = Trans
        cmdUpdateWorkflow_Instance.Transaction = Trans
        cmdInsertWorkflow_Instance.Transaction = Trans

        ''Bind params
        daWorkflow_Instance.DeleteCommand = cmdDeleteWorkflow_Instance
        daWorkflow_Instance.UpdateCommand = cmdUpdateWorkflow_Instance
        daWorkflow_Instance.InsertCommand = cmdInsertWorkflow_Instance

        ''@KeyVal
        paramKeyValWorkflow_Instance = daWorkflow_Instance.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WI_ID", DataRowVersion.Current, 0))
        paramKeyValWorkflow_Instance.SourceColumn = "WI_ID"
        ' Delete must read the Original WI_ID, since the Current version of a deleted row cannot
        ' be read.
        paramKeyValWorkflow_Instance.SourceVersion = DataRowVersion.Original
        ''@WI_ID
        daWorkflow_Instance.DeleteCommand.Parameters.Add(New SqlParameter("@WI_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "WI_ID", DataRowVersion.Current, 0))
        daWorkflow_Instance.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' Build Update command for Workflow_Instance
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''@KeyVal
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WI_ID", DataRowVersion.Current, 0))
        ''@WM_ID
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@WM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WM_ID", DataRowVersion.Current, 0))
        ''@WorkflowXml
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@WorkflowXml", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowXml", DataRowVersion.Current, 0))
        ''@Status
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@Status", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", DataRowVersion.Current, 0))
        ''@Create_Date
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@Create_Date", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Create_Date", DataRowVersion.Current, 0))
        ''@Date_Last_Modified
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@Date_Last_Modified", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Date_Last_Modified", DataRowVersion.Current, 0))
        ''@IsSuspended
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@IsSuspended", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsSuspended", DataRowVersion.Current, 0))
        ''@IsLoaded
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@IsLoaded", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsLoaded", DataRowVersion.Current, 0))
        ''@IsCancelled
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@IsCancelled", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsCancelled", DataRowVersion.Current, 0))
        ''@RetryCount
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@RetryCount", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RetryCount", DataRowVersion.Current, 0))
        ''@WorkflowBin
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@WorkflowBin", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowBin", DataRowVersion.Current, 0))
        ''@OKeyVal
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WI_ID", DataRowVersion.Original, 0))
        ''@OWM_ID
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@OWM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WM_ID", DataRowVersion.Original, 0))
        ''@OWorkflowXml
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@OWorkflowXml", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowXml", DataRowVersion.Original, 0))
        ''@OStatus
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@OStatus", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", DataRowVersion.Original, 0))
        ''@OCreate_Date
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@OCreate_Date", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Create_Date", DataRowVersion.Original, 0))
        ''@ODate_Last_Modified
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@ODate_Last_Modified", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Date_Last_Modified", DataRowVersion.Original, 0))
        ''@OIsSuspended
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@OIsSuspended", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsSuspended", DataRowVersion.Original, 0))
        ''@OIsLoaded
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@OIsLoaded", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsLoaded", DataRowVersion.Original, 0))
        ''@OIsCancelled
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@OIsCancelled", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsCancelled", DataRowVersion.Original, 0))
        ''@ORetryCount
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@ORetryCount", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RetryCount", DataRowVersion.Original, 0))
        ''@OWorkflowBin
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@OWorkflowBin", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowBin", DataRowVersion.Original, 0))
        ''@WI_ID
        daWorkflow_Instance.UpdateCommand.Parameters.Add(New SqlParameter("@WI_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "WI_ID", DataRowVersion.Current, 0))
        ' Every column, including WorkflowXml and WorkflowBin, is sent both as its current value
        ' and, through the O-prefixed parameters, as its original value. Updating one row can
        ' therefore send each large value twice. The output @WI_ID is written back into the row.
        daWorkflow_Instance.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' Build Insert command for Workflow_Instance
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''@KeyVal
        daWorkflow_Instance.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WI_ID", DataRowVersion.Current, 0))
        ''@WM_ID
        daWorkflow_Instance.InsertCommand.Parameters.Add(New SqlParameter("@WM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WM_ID", DataRowVersion.Current, 0))
        ''@WorkflowXml
        daWorkflow_Instance.InsertCommand.Parameters.Add(New SqlParameter("@WorkflowXml", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowXml", DataRowVersion.Current, 0))
        ''@Status
        daWorkflow_Instance.InsertCommand.Parameters.Add(New SqlParameter("@Status", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", DataRowVersion.Current, 0))
        ''@Create_Date
        daWorkflow_Instance.InsertCommand.Parameters.Add(New SqlParameter("@Create_Date", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Create_Date", DataRowVersion.Current, 0))
        ''@Date_Last_Modified
        daWorkflow_Instance.InsertCommand.Parameters.Add(New SqlParameter("@Date_Last_Modified", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Date_Last_Modified", DataRowVersion.Current, 0))
        ''@IsSuspended
        daWorkflow_Instance.InsertCommand.Parameters.Add(New SqlParameter("@IsSuspended", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsSuspended", DataRowVersion.Current, 0))
        ''@IsLoaded
        daWorkflow_Instance.InsertCommand.Parameters.Add(New SqlParameter("@IsLoaded", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsLoaded", DataRowVersion.Current, 0))
        ''@IsCancelled
        daWorkflow_Instance.InsertCommand.Parameters.Add(New SqlParameter("@IsCancelled", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsCancelled", DataRowVersion.Current, 0))
        ''@RetryCount
        daWorkflow_Instance.InsertCommand.Parameters.Add(New SqlParameter("@RetryCount", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RetryCount", DataRowVersion.Current, 0))
        ''@WorkflowBin
        daWorkflow_Instance.InsertCommand.Parameters.Add(New SqlParameter("@WorkflowBin", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkflowBin", DataRowVersion.Current, 0))
        ''@WI_ID
        daWorkflow_Instance.InsertCommand.Parameters.Add(New SqlParameter("@WI_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "WI_ID", DataRowVersion.Current, 0))
        ' Insert sends only Current values. The output @WI_ID replaces the new row's placeholder
        ' key, so the value returned below is the stored key.
        daWorkflow_Instance.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        If (ds.HasChanges()) Then
            Try
                daWorkflow_Instance.Update(ds, "Workflow_Instance")
                ds.Tables("Workflow_Instance").AcceptChanges()
            Catch ex As Exception
                Throw (ex)
            End Try
        End If

        If ds.Tables("Workflow_Instance").Rows.Count > 0 Then
            ' The last row's WI_ID is read after AcceptChanges, so a row just inserted at the end
            ' of the table yields its server-assigned key.
            Return CInt(ds.Tables("Workflow_Instance").Rows(ds.Tables("Workflow_Instance").Rows.Count - 1).Item("WI_ID"))
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Same connection and transaction handling as the other selects, filling the table
    ''' "Workflow_Master" from SelectWorkflow_MasterByID for the given WM_ID.
    ''' </summary>
    Public Shared Function ExecProcSelectWorkflow_MasterByID(ByVal intWM_ID As Integer, ByVal conTemp As SqlClient.SqlConnection, ByVal TransTemp As SqlClient.SqlTransaction, ByVal workQEnvironment As workQEnvironment) _
    As DataSet
        Dim con = New SqlConnection
        If conTemp Is Nothing Then con = New SqlConnection(GetConnectionString(workQEnvironment)) Else con = conTemp
        Dim cmdSelect As SqlClient.SqlCommand = New SqlClient.SqlCommand("SelectWorkflow_MasterByID", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(cmdSelect)
        Dim ds As New DataSet("SelectWorkflow_Master")

        cmdSelect.CommandType = CommandType.StoredProcedure

        Dim paramKeyVal As SqlParameter
        paramKeyVal = cmdSelect.Parameters.Add( _
            "@KeyVal", SqlDbType.Int)
        paramKeyVal.Value = intWM_ID

        Try
            If conTemp Is Nothing Then con.Open()
            ' The table, columns and primary key are created before any rows arrive, so the result
            ' has a "Workflow_Master" table even when no row matches.
            da.FillSchema(ds, SchemaType.Source, "Workflow_Master")
            da.Fill(ds, "Workflow_Master")
        Catch ex As Exception
            Throw (ex)
        Finally
            If conTemp Is Nothing Then con.Close()
        End Try

        Return ds
    End Function

End Class
