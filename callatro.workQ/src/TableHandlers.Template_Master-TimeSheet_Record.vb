' Writes pending changes from the Template_Master and TimeSheet_Master tables of a caller's
' DataSet to SQL Server through insert, update and delete stored procedures. It also loads
' TimeSheet_Master or TimeSheet_Record rows by key into new DataSets. The two apply methods build
' a SqlDataAdapter whose three commands share the caller's connection and transaction. They let
' the adapter send each changed row to the matching procedure, then return the key of the table's
' last row. The select methods run a by-ID procedure on the caller's connection or on one they
' open and close themselves, and load the source schema before the rows; the caller commits or
' rolls back any transaction.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects.ResourceStrings
Imports callatro.workQ.CommonObjects


Partial Public Class TableHandlers


#Region "Template_Master table handlers"

    ''' <summary>
    ''' Returns the Template_ID of the last row left in the Template_Master table after saving, or 0
    ''' when that table is empty; the table must exist in ds because both Update and the return step
    ''' look it up by name. The adapter picks a command per row from its RowState: Added rows go to
    ''' the insert procedure, Modified rows to the update, Deleted rows to the delete, and Unchanged
    ''' rows are skipped.
    ''' </summary>
    Public Overloads Shared Function ApplyDsToTemplate_Master(ByVal ds As System.Data.DataSet, ByVal strUpdateStatus As String, ByVal con As System.Data.SqlClient.SqlConnection, ByVal Trans As System.Data.SqlClient.SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As Integer

        'Get the DataAdapter
        Dim da As New SqlDataAdapter

        'Set the Commands for the DataAdapter
        'using the stored procedures.
        ''''''
        'DELETE
        ''''''
        Dim objDeleteCommand As New SqlCommand("DeleteTemplate_MasterByID", con)
        objDeleteCommand.CommandType = CommandType.StoredProcedure
        ' Every command gets the caller's transaction because SqlClient refuses to run a command
        ' on a connection with a pending local transaction unless the command is enlisted in it;
        ' sharing Trans lets the caller roll back all row changes together.
        objDeleteCommand.Transaction = Trans
        da.DeleteCommand = objDeleteCommand
        Dim dParam As SqlParameter 'For building parameters

        dParam = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Template_ID", DataRowVersion.Current, 0)) 'KeyVal (PK Value) 
        dParam.SourceColumn = "Template_ID"
        ' The constructor bound @KeyVal to the Current version, but a Deleted row has no Current
        ' values and reading them throws, so the source version is switched to Original and the
        ' delete targets the key the row had when it was loaded.
        dParam.SourceVersion = DataRowVersion.Original

        da.DeleteCommand.Parameters.Add(New SqlParameter("@Template_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "Template_ID", DataRowVersion.Current, 0)) 'PK

        ' With OutputParameters the adapter copies @Template_ID back into the row's Template_ID
        ' column after the procedure runs; the update and insert commands below use the same
        ' write-back.
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ''''''
        'UPDATE
        ''''''

        'SQL Update Command name was set to use KeyVal which equals PK
        Dim objUpdateCommand As New SqlCommand("UpdateTemplate_MasterByID", con)
        objUpdateCommand.CommandType = CommandType.StoredProcedure
        objUpdateCommand.Transaction = Trans
        da.UpdateCommand = objUpdateCommand

        ' @KeyVal takes the Current key and @OKeyVal the Original one, so if Template_ID was
        ' edited in memory from 12 to 15, the procedure receives 15 and 12 and can find the stored
        ' row by its old key.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Template_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Template_Name", SqlDbType.VarChar, 150, ParameterDirection.Input, False, 0, 0, "Template_Name", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Template_Desc", SqlDbType.VarChar, 100, ParameterDirection.Input, False, 0, 0, "Template_Desc", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Template_Type", SqlDbType.VarChar, 16, ParameterDirection.Input, False, 0, 0, "Template_Type", DataRowVersion.Current, 0))
        ' A size of 2147483647 (Int32.MaxValue) lets the Text and Image parameters carry values of
        ' any length instead of cutting them to a declared size.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Template_File", SqlDbType.Text, 2147483647, ParameterDirection.Input, False, 0, 0, "Template_File", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Template_Binary", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "Template_Binary", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@IsReadOnly", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsReadOnly", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Create_Date", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "Create_Date", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Date_Last_Modified", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "Date_Last_Modified", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@BusinessObjects", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "BusinessObjects", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@GBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "GBinding_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ManualParams", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "ManualParams", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@DocGroup_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "DocGroup_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@GM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "GM_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Status", SqlDbType.SmallInt, 5, ParameterDirection.Input, False, 0, 0, "Status", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@App_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "App_ID", DataRowVersion.Current, 0))
        ' @OKeyVal and the other @O parameters carry Original values. The procedure therefore gets
        ' the edited row together with its values as first loaded.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Template_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OTemplate_Name", SqlDbType.VarChar, 150, ParameterDirection.Input, False, 0, 0, "Template_Name", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OTemplate_Desc", SqlDbType.VarChar, 100, ParameterDirection.Input, False, 0, 0, "Template_Desc", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OTemplate_Type", SqlDbType.VarChar, 16, ParameterDirection.Input, False, 0, 0, "Template_Type", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OTemplate_File", SqlDbType.Text, 2147483647, ParameterDirection.Input, False, 0, 0, "Template_File", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OTemplate_Binary", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "Template_Binary", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OIsReadOnly", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsReadOnly", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OCreate_Date", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "Create_Date", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ODate_Last_Modified", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "Date_Last_Modified", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OBusinessObjects", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "BusinessObjects", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OGBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "GBinding_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OManualParams", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "ManualParams", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ODocGroup_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "DocGroup_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OGM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "GM_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OStatus", SqlDbType.SmallInt, 5, ParameterDirection.Input, False, 0, 0, "Status", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OApp_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "App_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Template_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "Template_ID", DataRowVersion.Current, 0))
        ' The procedure's @Template_ID output is written into the row, so the in-memory key after
        ' an update is whatever the procedure reports.
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ''''''
        'INSERT
        ''''''

        'Create the Insert Command and add parameters
        Dim objInsertCommand As New SqlCommand("InsertTemplate_MasterByID", con)
        objInsertCommand.CommandType = CommandType.StoredProcedure
        objInsertCommand.Transaction = Trans
        da.InsertCommand = objInsertCommand

        ' For an Added row, Template_ID holds whatever value the DataSet currently has for the new
        ' row, and that value is passed in as @KeyVal.
        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Template_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Template_Name", SqlDbType.VarChar, 150, ParameterDirection.Input, False, 0, 0, "Template_Name", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Template_Desc", SqlDbType.VarChar, 100, ParameterDirection.Input, False, 0, 0, "Template_Desc", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Template_Type", SqlDbType.VarChar, 16, ParameterDirection.Input, False, 0, 0, "Template_Type", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Template_File", SqlDbType.Text, 2147483647, ParameterDirection.Input, False, 0, 0, "Template_File", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Template_Binary", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "Template_Binary", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@IsReadOnly", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsReadOnly", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Create_Date", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "Create_Date", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Date_Last_Modified", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "Date_Last_Modified", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@BusinessObjects", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "BusinessObjects", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@GBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "GBinding_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@ManualParams", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "ManualParams", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@DocGroup_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "DocGroup_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@GM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "GM_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Status", SqlDbType.SmallInt, 5, ParameterDirection.Input, False, 0, 0, "Status", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@App_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "App_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Template_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "Template_ID", DataRowVersion.Current, 0))

        ' Because an inserted row receives @Template_ID through this write-back, the return value
        ' below reports the key returned by the procedure for a newly inserted last row, not the
        ' value the row held before saving.
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges covers every table in ds, so pending edits in other tables also lead to the
        ' update call, which then writes only this table. With no changes at all, nothing is sent
        ' and the method still returns the last row's key.
        If ds.HasChanges Then

            ' If a procedure fails, Update stops at that row and the exception is rethrown before
            ' AcceptChanges runs, so the failing row and the rows after it keep their pending
            ' state; rows already written stay inside Trans for the caller to commit or roll back.
            Try
                'Do the Update!
                da.Update(ds, "Template_Master")
                'Commit any changes
                ds.Tables("Template_Master").AcceptChanges()
            Catch ex As Exception
                Throw (ex) '  we will jump to the funtion exit point and pass the exception back to the caller.
            End Try
        End If

        'return the ID of the affected document.
        If ds.Tables("Template_Master").Rows.Count > 0 Then
            ' After AcceptChanges, Deleted rows are removed from Rows, so the last position holds
            ' the last surviving row. With three rows where the third was just inserted and the
            ' procedure returned 57, the result is 57. Item returns an Object, which is converted
            ' to the Integer return type.
            Return ds.Tables("Template_Master").Rows(ds.Tables("Template_Master").Rows.Count - 1).Item("Template_ID")
        Else
            ' An empty table yields 0, and so does a table whose rows were all deleted in this
            ' call.
            Return 0
        End If

    End Function
#End Region



    '
    ' Select Timesheet_Master
    '
    Public Overloads Shared Function ExecProcSelectTimeSheet_MasterByID(ByVal intTSM_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As System.Data.SqlClient.SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet

        'Get the Command, DataAdapter and Table Mapping
        Dim conProcess As SqlConnection = New SqlConnection
        ' conTemp decides who owns the connection: with Nothing the method builds its own from
        ' workQEnvironment and opens and closes it. Otherwise it uses the caller's connection and
        ' never opens or closes that connection itself.
        If conTemp Is Nothing Then
            conProcess = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conProcess = conTemp
        End If

        Dim dsReturn As New DataSet("SelectTimeSheet_Master")
        ' TransTemp goes straight onto the command, so it has to belong to conProcess when set; a
        ' transaction from another connection makes execution fail, and a newly built connection
        ' has none.
        Dim cmdReturn As New SqlCommand("SelectTimeSheet_MasterByID", conProcess, TransTemp)
        Dim daReturn As New SqlDataAdapter(cmdReturn)

        cmdReturn.CommandType = CommandType.StoredProcedure

        ' The requested TSM_ID is the only input, and the procedure decides which rows match it.
        Dim paramKeyVal As SqlParameter = cmdReturn.Parameters.Add("@KeyVal", SqlDbType.Int)
        paramKeyVal.Value = intTSM_ID

        'Try to open the connection and execute the Select Command
        Try
            If conTemp Is Nothing Then conProcess.Open()
            ' FillSchema reads the procedure's result metadata and creates the TimeSheet_Master
            ' table with the source's columns, types and primary key, so the rows loaded next land
            ' in a keyed table.
            daReturn.FillSchema(dsReturn, SchemaType.Source, "TimeSheet_Master")
            ' Fill loads the matching rows into the table just created; when no row has that ID,
            ' the table stays empty but keeps its schema.
            daReturn.Fill(dsReturn, "TimeSheet_Master")

        Catch ex As Exception
            Throw (ex)  '  we will jump to the funtion exit point and pass the exception back to the caller.

        Finally
            ' This runs on success and on failure but closes only a connection this method opened,
            ' so a borrowed connection stays as the caller left it.
            If conTemp Is Nothing Then conProcess.Close()
        End Try

        ' The returned DataSet is disconnected and its loaded rows are Unchanged, so later edits
        ' show up as changes that an apply method can save.
        Return dsReturn

    End Function

    ''' <summary>
    ''' Follows the same save flow as ApplyDsToTemplate_Master for the TimeSheet_Master table, keyed
    ''' by TSM_ID with User_ID, SubmittedFromDate and CreateDate as data columns. It returns the
    ''' TSM_ID of the table's last row after saving, or 0 when the table is empty.
    ''' </summary>
    Public Overloads Shared Function ApplyDsToTimeSheet_Master(ByVal ds As System.Data.DataSet, ByVal strUpdateStatus As String, ByVal con As System.Data.SqlClient.SqlConnection, ByVal Trans As System.Data.SqlClient.SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As Integer

        'Get the DataAdapter
        Dim da As New SqlDataAdapter

        'Set the Commands for the DataAdapter
        'using the stored procedures.
        ''''''
        'DELETE
        ''''''
        Dim objDeleteCommand As New SqlCommand("DeleteTimeSheet_MasterByID", con)
        objDeleteCommand.CommandType = CommandType.StoredProcedure
        objDeleteCommand.Transaction = Trans
        da.DeleteCommand = objDeleteCommand
        Dim dParam As SqlParameter 'For building parameters

        dParam = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "TSM_ID", DataRowVersion.Current, 0)) 'KeyVal (PK Value) 
        dParam.SourceColumn = "TSM_ID"
        ' Deleted rows expose only Original values, so the version passed to the constructor is
        ' switched from Current to Original.
        dParam.SourceVersion = DataRowVersion.Original

        da.DeleteCommand.Parameters.Add(New SqlParameter("@TSM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "TSM_ID", DataRowVersion.Current, 0)) 'PK

        ' The @TSM_ID output is copied back into the row's TSM_ID column after each delete.
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ''''''
        'UPDATE
        ''''''

        'SQL Update Command name was set to use KeyVal which equals PK
        Dim objUpdateCommand As New SqlCommand("UpdateTimeSheet_MasterByID", con)
        objUpdateCommand.CommandType = CommandType.StoredProcedure
        objUpdateCommand.Transaction = Trans
        da.UpdateCommand = objUpdateCommand

        ' The update receives the key twice, @KeyVal from the Current version and @OKeyVal from
        ' the Original, along with the three data columns.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "TSM_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@SubmittedFromDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "SubmittedFromDate", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CreateDate", DataRowVersion.Current, 0))
        ' As in the template update, @OKeyVal and the other @O parameters take Original values.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "TSM_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OSubmittedFromDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "SubmittedFromDate", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OCreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CreateDate", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@TSM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "TSM_ID", DataRowVersion.Current, 0))
        ' @TSM_ID from the procedure overwrites the row's TSM_ID, so the in-memory key matches
        ' what the procedure reports.
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ''''''
        'INSERT
        ''''''

        'Create the Insert Command and add parameters
        Dim objInsertCommand As New SqlCommand("InsertTimeSheet_MasterByID", con)
        objInsertCommand.CommandType = CommandType.StoredProcedure
        objInsertCommand.Transaction = Trans
        da.InsertCommand = objInsertCommand

        ' An Added row sends its in-memory TSM_ID as @KeyVal; the write-back set below then
        ' replaces it with the value the procedure puts in @TSM_ID.
        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "TSM_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@SubmittedFromDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "SubmittedFromDate", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "CreateDate", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@TSM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "TSM_ID", DataRowVersion.Current, 0))

        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Any pending change in ds starts the call, but only TimeSheet_Master rows are written; on
        ' failure the exception is rethrown before AcceptChanges, and the caller handles the
        ' transaction.
        If ds.HasChanges Then

            Try
                'Do the Update!
                da.Update(ds, "TimeSheet_Master")
                'Commit any changes
                ds.Tables("TimeSheet_Master").AcceptChanges()
            Catch ex As Exception
                Throw (ex) '  we will jump to the funtion exit point and pass the exception back to the caller.
            End Try
        End If

        'return the ID of the affected document.
        If ds.Tables("TimeSheet_Master").Rows.Count > 0 Then
            ' Only one key comes back even when several rows were saved: two inserts that received
            ' 101 and 102, in that row order, return 102.
            Return ds.Tables("TimeSheet_Master").Rows(ds.Tables("TimeSheet_Master").Rows.Count - 1).Item("TSM_ID")
        Else
            ' When no rows are left in TimeSheet_Master, the method returns 0.
            Return 0
        End If

    End Function


    '
    ' Select TimeSheet_Record
    '
    Public Overloads Shared Function ExecProcSelectTimeSheet_RecordByID(ByVal intTSR_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As System.Data.SqlClient.SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet

        'Get the Command, DataAdapter and Table Mapping
        Dim conProcess As SqlConnection = New SqlConnection
        ' The ownership rule matches the TimeSheet_Master select: Nothing means the method opens
        ' and closes a connection built from workQEnvironment, and otherwise it uses the caller's
        ' connection as given.
        If conTemp Is Nothing Then
            conProcess = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conProcess = conTemp
        End If

        Dim dsReturn As New DataSet("SelectTimeSheet_Record")
        ' The procedure takes TSR_ID through the same @KeyVal parameter name used by the other
        ' procedures here.
        Dim cmdReturn As New SqlCommand("SelectTimeSheet_RecordByID", conProcess, TransTemp)
        Dim daReturn As New SqlDataAdapter(cmdReturn)

        cmdReturn.CommandType = CommandType.StoredProcedure

        Dim paramKeyVal As SqlParameter = cmdReturn.Parameters.Add("@KeyVal", SqlDbType.Int)
        paramKeyVal.Value = intTSR_ID

        'Try to open the connection and execute the Select Command
        Try
            If conTemp Is Nothing Then conProcess.Open()
            ' The schema is loaded first so the TimeSheet_Record table has the source's columns
            ' and primary key before any rows are added.
            daReturn.FillSchema(dsReturn, SchemaType.Source, "TimeSheet_Record")
            daReturn.Fill(dsReturn, "TimeSheet_Record")

        Catch ex As Exception
            Throw (ex)  '  we will jump to the funtion exit point and pass the exception back to the caller.

        Finally
            ' Closes only the connection created in this call, even when FillSchema or Fill
            ' throws.
            If conTemp Is Nothing Then conProcess.Close()
        End Try

        ' The result holds one table named TimeSheet_Record, which is empty when no row matches
        ' intTSR_ID.
        Return dsReturn

    End Function


End Class
