' Pushes pending row changes in a DataSet's Task_Master table to SQL Server through three stored
' procedures, all run on the caller's connection inside the caller's transaction. A single
' SqlDataAdapter is given a delete, an update and an insert command, whose parameters read each
' row's column values. The adapter then picks one command per changed row by its row state. Output
' key values are written back into the rows, the table's changes are accepted, and the key of the
' table's last row is returned, or 0 when the table is empty. The caller must open the connection
' and begin the transaction first, and stays responsible for committing or rolling it back.
Imports System.Data.SqlClient

Partial Public Class TableHandlers

        ''' <summary>
        ''' The returned key comes from whatever row is last in Task_Master after the save. That is
        ''' a newly inserted row only when added rows sit at the end of the table, so a caller that
        ''' saves several new rows gets just one key back. The method builds fresh commands on every
        ''' call and never commits, so several calls can share one transaction.
        ''' </summary>
        Public Shared Function ApplyDsToTask_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlClient.SqlConnection, ByVal Trans As SqlClient.SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As Integer

        ' The adapter is used only for its Update pass. No SelectCommand is set, so it cannot fill
        ' or refresh the table here.
        Dim oDA As New SqlClient.SqlDataAdapter

        ' Each command names a stored procedure and runs on the caller's connection. The
        ' procedures must exist in the target database, with parameter names matching those added
        ' below.
        Dim oDeleteCmd As New SqlClient.SqlCommand("DeleteTask_MasterByID", con)
        Dim oUpdateCmd As New SqlClient.SqlCommand("UpdateTask_MasterByID", con)
        Dim oInsertCmd As New SqlClient.SqlCommand("InsertTask_MasterByID", con)

        ' As stored-procedure calls, parameters are matched to the procedure by name rather than
        ' by position. The order of the Add calls below therefore does not matter, but a misspelt
        ' name fails at execution.
        oDeleteCmd.CommandType = CommandType.StoredProcedure
        oUpdateCmd.CommandType = CommandType.StoredProcedure
        oInsertCmd.CommandType = CommandType.StoredProcedure

        ' Every command must carry the transaction that is open on con. SqlCommand refuses to run
        ' on a connection with a pending transaction when its own Transaction is unset or
        ' different. The connection must already be open for that transaction to exist.
        oDeleteCmd.Transaction = Trans
        oUpdateCmd.Transaction = Trans
        oInsertCmd.Transaction = Trans

        ' The adapter chooses among these per row: Added rows go to the insert command, Modified
        ' rows to the update command and Deleted rows to the delete command, while Unchanged rows
        ' are skipped.
        oDA.DeleteCommand = oDeleteCmd
        oDA.UpdateCommand = oUpdateCmd
        oDA.InsertCommand = oInsertCmd
       
        Dim param As SqlClient.SqlParameter

        ' The constructor first sets the source version to Current, and the next two lines then
        ' repoint it. Original is required because a deleted row has no Current version, and
        ' reading one would throw DeletedRowInaccessibleException.
        param = oDA.DeleteCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "TaskMast_ID", DataRowVersion.Current, 0))
        param.SourceColumn = "TaskMast_ID"
        param.SourceVersion = DataRowVersion.Original

        ' Like the other two commands, the delete command declares an output @TaskMast_ID and asks
        ' the adapter to copy output parameters back into the row after the call.
        oDA.DeleteCommand.Parameters.Add(New SqlClient.SqlParameter("@TaskMast_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "TaskMast_ID", DataRowVersion.Current, 0))
        oDA.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' The trailing arguments give each parameter no value of its own. At execution the adapter
        ' reads the named source column of the row being saved, in the stated row version, and
        ' sets the parameter from it; Current is the value as edited in the DataSet.
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "TaskMast_ID", DataRowVersion.Current, 0))
        ' For string columns the size caps what is sent, so a TaskSubject longer than 200
        ' characters is cut to 200 before it reaches the procedure. The 100-character lists
        ' further down behave the same way.
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@TaskSubject", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, 0, 0, "TaskSubject", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@GBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "GBinding_ID", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@AM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "AM_ID", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Business_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Business_ID", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Contact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Contact_ID", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Client_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Client_ID", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Staff_User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Staff_User_ID", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@NotifyReAlloc", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyReAlloc", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Priority_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Priority_ID", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@NotifyComplete", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyComplete", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@NotifyDueDate", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyDueDate", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@NotifyFollowUp", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyFollowUp", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@NotifyDueDateChange", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyDueDateChange", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@NotifyRejected", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyRejected", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@CompletionDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CompletionDate", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Status", SqlDbType.SmallInt, 5, ParameterDirection.Input, False, 0, 0, "Status", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Locked", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "Locked", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Appt_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Appt_ID", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@AssignToIDList", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "AssignToIDList", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@AssignToRole", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "AssignToRole", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@ATM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ATM_ID", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@WI_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "WI_ID", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@BaselineEstimateMins", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "BaselineEstimateMins", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@UserEstimateMins", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "UserEstimateMins", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@PM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "PM_ID", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@LastNotifiedAssignedTo_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "LastNotifiedAssignedTo_ID", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@IsPerpetual", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPerpetual", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@IsDecisionOnly", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsDecisionOnly", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@ExpiryDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "ExpiryDate", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@ObjectInstanceIDList", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "ObjectInstanceIDList", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@MetaData", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, 0, 0, "MetaData", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@WM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "WM_ID", DataRowVersion.Current, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@AcceptOnDocDownload", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "AcceptOnDocDownload", DataRowVersion.Current, 0))
        ' From here on each column is sent a second time under an @O-prefixed name with its
        ' Original version, the value as loaded or as last accepted, so the procedure gets both
        ' the old and new value of every column. @OKeyVal matters when the key itself was edited:
        ' @KeyVal then carries the new key and @OKeyVal the one the stored row still has. For
        ' example, a row loaded with TaskMast_ID 7 and edited to 8 sends 8 and 7 respectively.
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "TaskMast_ID", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OTaskSubject", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, 0, 0, "TaskSubject", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OGBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "GBinding_ID", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OAM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "AM_ID", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OBusiness_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Business_ID", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OContact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Contact_ID", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OClient_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Client_ID", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OStaff_User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Staff_User_ID", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@ONotifyReAlloc", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyReAlloc", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OPriority_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Priority_ID", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@ONotifyComplete", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyComplete", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@ONotifyDueDate", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyDueDate", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@ONotifyFollowUp", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyFollowUp", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@ONotifyDueDateChange", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyDueDateChange", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@ONotifyRejected", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyRejected", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OCompletionDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CompletionDate", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OStatus", SqlDbType.SmallInt, 5, ParameterDirection.Input, False, 0, 0, "Status", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OLocked", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "Locked", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OAppt_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Appt_ID", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OAssignToIDList", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "AssignToIDList", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OAssignToRole", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "AssignToRole", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OATM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ATM_ID", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OWI_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "WI_ID", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OBaselineEstimateMins", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "BaselineEstimateMins", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OUserEstimateMins", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "UserEstimateMins", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OPM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "PM_ID", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OLastNotifiedAssignedTo_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "LastNotifiedAssignedTo_ID", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OIsPerpetual", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPerpetual", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OIsDecisionOnly", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsDecisionOnly", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OExpiryDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "ExpiryDate", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OObjectInstanceIDList", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "ObjectInstanceIDList", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OMetaData", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, 0, 0, "MetaData", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OWM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "WM_ID", DataRowVersion.Original, 0))
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OAcceptOnDocDownload", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "AcceptOnDocDownload", DataRowVersion.Original, 0))
        ' After each update call the adapter copies @TaskMast_ID from the procedure back into the
        ' row's TaskMast_ID column. Whatever key the procedure reports therefore overwrites the
        ' one held in the DataSet.
        oDA.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@TaskMast_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "TaskMast_ID", DataRowVersion.Current, 0))
        oDA.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' The insert command sends only Current values, since an added row has no Original
        ' version. @KeyVal carries whatever placeholder key the new row holds in the DataSet.
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "TaskMast_ID", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@TaskSubject", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, 0, 0, "TaskSubject", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@GBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "GBinding_ID", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@AM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "AM_ID", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Business_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Business_ID", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Contact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Contact_ID", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Client_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Client_ID", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Staff_User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Staff_User_ID", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@NotifyReAlloc", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyReAlloc", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Priority_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Priority_ID", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@NotifyComplete", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyComplete", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@NotifyDueDate", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyDueDate", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@NotifyFollowUp", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyFollowUp", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@NotifyDueDateChange", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyDueDateChange", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@NotifyRejected", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "NotifyRejected", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@CompletionDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CompletionDate", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Status", SqlDbType.SmallInt, 5, ParameterDirection.Input, False, 0, 0, "Status", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Locked", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "Locked", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Appt_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Appt_ID", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@AssignToIDList", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "AssignToIDList", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@AssignToRole", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "AssignToRole", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@ATM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ATM_ID", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@WI_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "WI_ID", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@BaselineEstimateMins", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "BaselineEstimateMins", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@UserEstimateMins", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "UserEstimateMins", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@PM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "PM_ID", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@LastNotifiedAssignedTo_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "LastNotifiedAssignedTo_ID", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@IsPerpetual", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPerpetual", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@IsDecisionOnly", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsDecisionOnly", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@ExpiryDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "ExpiryDate", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@ObjectInstanceIDList", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "ObjectInstanceIDList", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@MetaData", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, 0, 0, "MetaData", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@WM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "WM_ID", DataRowVersion.Current, 0))
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@AcceptOnDocDownload", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "AcceptOnDocDownload", DataRowVersion.Current, 0))
        ' This output parameter is how a key assigned by the database reaches the DataSet. With
        ' UpdatedRowSource set to OutputParameters, the adapter writes it into the new row's
        ' TaskMast_ID once the call returns, and the return value of this method relies on that.
        ' For example, a new row held locally as -1 comes back holding 42 if the procedure sets
        ' @TaskMast_ID to 42.
        oDA.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@TaskMast_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "TaskMast_ID", DataRowVersion.Current, 0))
        oDA.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' HasChanges looks at every table in the DataSet. A change only in another table still
        ' runs the save, which then finds nothing to send for Task_Master. With no changes
        ' anywhere, no database call is made.
        If ds.HasChanges Then
            Try
                ' Update needs a table named Task_Master in ds and throws
                ' InvalidOperationException otherwise. If a command reports zero rows affected,
                ' the adapter raises DBConcurrencyException and stops. Rows sent before a failure
                ' have already been accepted by the adapter, while later rows keep their pending
                ' state.
                oDA.Update(ds, "Task_Master")
                ' Marks every remaining row of the table Unchanged and drops rows that were marked
                ' Deleted. The count and last-row read below therefore see only the rows that
                ' still exist.
                ds.Tables("Task_Master").AcceptChanges()
            Catch ex As Exception
                ' A failure leaves the transaction open for the caller to roll back, and
                ' AcceptChanges has not run on this path.
                Throw ex
            End Try

        End If

        ' This check runs whether or not a save happened, so an empty table returns 0 without
        ' touching the database. If ds has no Task_Master table at all, Tables returns Nothing and
        ' this line throws NullReferenceException.
        If ds.Tables("Task_Master").Rows.Count > 0 Then
            ' The key is taken from the last row by position, not from the highest key. For
            ' example, rows with keys 5 and 9 plus a newly added row that came back as 42 return
            ' 42. If the last row was deleted in this save, AcceptChanges has removed it and the
            ' row before it supplies the key. A DBNull key makes CType throw InvalidCastException.
            Return CType(ds.Tables("Task_Master").Rows(ds.Tables("Task_Master").Rows.Count - 1).Item("TaskMast_ID"), Integer)
        Else
            ' An empty Task_Master table returns 0, which is the same value a last row holding key
            ' 0 would give.
            Return 0
        End If

    End Function

End Class
