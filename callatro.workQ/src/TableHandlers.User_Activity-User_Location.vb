' Moves rows between four user tables in SQL Server and DataSets, always through stored
' procedures. Each ApplyDs function builds a SqlDataAdapter whose delete, update and insert
' commands take their values from the columns of the named DataTable. It runs those commands
' inside the caller's transaction, then returns the key of the table's last row. Each
' ExecProcSelect function calls a keyed select procedure and fills a new DataSet with both the
' table schema and the rows. The select function can use the caller's connection and transaction
' or open and close a connection of its own. The functions share no state, so they can be called
' in any order.
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers


    ''' <summary>
    ''' The DataSet must hold a table named exactly User_Activity, because both da.Update and the
    ''' final key lookup find it by that name. The function neither opens nor closes con, and
    ''' strUpdateStatus and workQEnvironment are not read here.
    ''' </summary>
    Public Shared Function ApplyDsToUser_Activity(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        '********************************************************************************
        'Description: Apply the Dataset passed in for the User_Activity table
        'Parameters:  ds - the dataset to apply, con - the connection object to use
        'Returns:     The Primary key of the last row in the table
        '********************************************************************************

        Dim cmdDel As SqlCommand
        Dim cmdIns As SqlCommand
        Dim cmdUpd As SqlCommand
        Dim prmDel As SqlParameter
        Dim da As New SqlDataAdapter

        ' The three procedure names are fixed. Any routing to another environment comes only from
        ' the connection the caller passes in.
        cmdDel = New SqlCommand("DeleteUser_ActivityByID", con)
        cmdUpd = New SqlCommand("UpdateUser_ActivityByID", con)
        cmdIns = New SqlCommand("InsertUser_ActivityByID", con)

        cmdDel.CommandType = CommandType.StoredProcedure
        cmdUpd.CommandType = CommandType.StoredProcedure
        cmdIns.CommandType = CommandType.StoredProcedure

        ' Every command is enlisted in the caller's transaction. Nothing is committed or rolled
        ' back here, so the caller decides whether all row changes persist together.
        cmdDel.Transaction = Trans
        cmdUpd.Transaction = Trans
        cmdIns.Transaction = Trans

        ' da.Update chooses one of these commands for each row by its RowState: Deleted rows use
        ' the delete command, Modified rows use the update command, and Added rows use the insert
        ' command.
        da.DeleteCommand = cmdDel
        da.UpdateCommand = cmdUpd
        da.InsertCommand = cmdIns

        ' The Size of 16 on an Int parameter has no effect, because int is a fixed-size type.
        prmDel = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UA_ID", DataRowVersion.Current, 0))
        prmDel.SourceColumn = "UA_ID"
        ' The key is switched to the Original version because a deleted row has no Current
        ' version, and reading Current would fail.
        prmDel.SourceVersion = DataRowVersion.Original

        da.DeleteCommand.Parameters.Add(New SqlParameter("@UA_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "UA_ID", DataRowVersion.Current, 0))
        ' With OutputParameters, any output value the procedure returns is written back into the
        ' row's UA_ID column after each command.
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' The update procedure gets each column twice: once with the new values (this block) and
        ' once with the @O values as they were when the row was loaded.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UA_ID", DataRowVersion.Current, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Role_ID", DataRowVersion.Current, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@AM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "AM_ID", DataRowVersion.Current, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@TotalPerformed", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TotalPerformed", DataRowVersion.Current, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@TotalTime", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TotalTime", DataRowVersion.Current, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@TotalOutcome", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TotalOutcome", DataRowVersion.Current, 0))

        ' The Original-version parameters come from the row as it stood at its last AcceptChanges
        ' or load. For example, TotalTime edited from 30 to 45 sends @TotalTime = 45 and
        ' @OTotalTime = 30.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UA_ID", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@ORole_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Role_ID", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@OAM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "AM_ID", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@OTotalPerformed", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TotalPerformed", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@OTotalTime", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TotalTime", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@OTotalOutcome", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TotalOutcome", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@UA_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "UA_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' For an Added row, @KeyVal carries whatever UA_ID the row holds locally. The real key
        ' comes back through the @UA_ID output below.
        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UA_ID", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Role_ID", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@AM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "AM_ID", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@TotalPerformed", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TotalPerformed", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@TotalTime", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TotalTime", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@TotalOutcome", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "TotalOutcome", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@UA_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "UA_ID", DataRowVersion.Current, 0))
        ' This lets a key assigned by the insert procedure replace the row's local UA_ID. Because
        ' of that, the value returned at the end can be a database key for a newly added row.
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges covers the whole DataSet, not just User_Activity. If only another table
        ' changed, Update still runs here but sends nothing for this table's unchanged rows.
        If ds.HasChanges() Then
            Try
                ' Rows are sent one command at a time, in table order. If a command fails, the
                ' exception leaves the method and the remaining rows are not sent.
                da.Update(ds, "User_Activity")
                ' This marks every row of this table as Unchanged and drops rows marked Deleted.
                ' It does not touch other tables in the DataSet.
                ds.Tables("User_Activity").AcceptChanges()
            Catch exp As Exception
                Throw exp
            End Try
        End If


        ' The key is read even when nothing was saved. It comes from the last row by position,
        ' which need not be the highest key.
        If ds.Tables("User_Activity").Rows.Count > 0 Then
            ' Example: rows keyed 5 and 9, plus an added row whose insert returned 12 and which
            ' sits last, gives 12. An empty table gives 0.
            Return CInt(ds.Tables("User_Activity").Rows(ds.Tables("User_Activity").Rows.Count - 1)("UA_ID"))
        Else
            Return 0
        End If


    End Function

    ''' <summary>
    ''' The DataSet is built from scratch on each call. Its single table is named
    ''' User_Docking_Controls, the same name ApplyDsToUser_Docking_Controls looks up.
    ''' </summary>
    Public Shared Function ExecProcSelectUser_Docking_ControlsByID(ByVal intUC_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        '********************************************************************************
        'Description: Execute the procedure SelectUser_Docking_ControlsByID  
        'Parameters:  intUC_ID - the key of the row to retrieve, conTemp - an open connection to use or Nothing for a new one, TransTemp - the SQLTransaction object of an existing transaction, workQEnvironment - the environment (data source prefix) of the database to retrieve the dataset from
        'Returns:     The dataset for the User_Docking_Controls table
        '********************************************************************************

        Dim dts As DataSet

        Dim objConnection As SqlConnection = New SqlConnection()
        ' When no connection is given, a new one is built from the environment's connection
        ' string. This method then owns it and opens and closes it.
        If conTemp Is Nothing Then
            objConnection = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            ' When the caller supplies a connection, it is used as is and never opened or closed
            ' here. If TransTemp is set, it must belong to this connection.
            objConnection = conTemp
        End If

        Dim objCommand As SqlCommand = New SqlCommand("SelectUser_Docking_ControlsByID", objConnection, TransTemp)
        Dim objDatAdapter As SqlDataAdapter = New SqlDataAdapter(objCommand)

        Dim prmTemp As SqlParameter


        ' The DataSet's name is only a label; the table name passed to FillSchema and Fill below
        ' is what other code uses.
        dts = New DataSet("SelectUser_Docking_Controls")

        objCommand.CommandType = CommandType.StoredProcedure
        ' The single @KeyVal input selects the row, so the result normally holds zero or one rows.
        prmTemp = objCommand.Parameters.Add("@KeyVal", SqlDbType.Int)
        prmTemp.Value = intUC_ID


        Try
            ' The connection is opened only when this method created it. This pairs with the Close
            ' in Finally, so an owned connection is closed even if Fill throws.
            If conTemp Is Nothing Then objConnection.Open()

            ' FillSchema runs before Fill so the table gets its column types, primary key and
            ' other constraints from the database. This applies even when no row matches.
            objDatAdapter.FillSchema(dts, SchemaType.Source, "User_Docking_Controls")
            ' Fill adds the rows to the table FillSchema just created. A key that matches no row
            ' leaves the table empty but still present.
            objDatAdapter.Fill(dts, "User_Docking_Controls")
        Catch exp As Exception
            Throw exp
        Finally
            If conTemp Is Nothing Then objConnection.Close()
        End Try

        ' The caller receives a fresh DataSet. Its rows are Unchanged, so only later edits count
        ' as changes for an apply call.
        Return dts

    End Function

    ''' <summary>
    ''' This works the same way as ApplyDsToUser_Activity, but for the User_Docking_Controls table
    ''' with key UC_ID and columns Dock_ID and Control_ID. The named table must exist in ds, and con
    ''' is neither opened nor closed here.
    ''' </summary>
    Public Shared Function ApplyDsToUser_Docking_Controls(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        '********************************************************************************
        'Description: Apply the Dataset passed in for the User_Docking_Controls table
        'Parameters:  ds - the dataset to apply, con - the connection object to use
        'Returns:     The Primary key of the last row in the table
        '********************************************************************************

        Dim cmdDel As SqlCommand
        Dim cmdIns As SqlCommand
        Dim cmdUpd As SqlCommand
        Dim prmDel As SqlParameter
        Dim da As New SqlDataAdapter

        ' These procedures run on con, inside the transaction assigned below.
        cmdDel = New SqlCommand("DeleteUser_Docking_ControlsByID", con)
        cmdUpd = New SqlCommand("UpdateUser_Docking_ControlsByID", con)
        cmdIns = New SqlCommand("InsertUser_Docking_ControlsByID", con)

        cmdDel.CommandType = CommandType.StoredProcedure
        cmdUpd.CommandType = CommandType.StoredProcedure
        cmdIns.CommandType = CommandType.StoredProcedure

        cmdDel.Transaction = Trans
        cmdUpd.Transaction = Trans
        cmdIns.Transaction = Trans

        da.DeleteCommand = cmdDel
        da.UpdateCommand = cmdUpd
        da.InsertCommand = cmdIns

        prmDel = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UC_ID", DataRowVersion.Current, 0))
        prmDel.SourceColumn = "UC_ID"
        ' Deleted rows expose only their Original values, so the delete key is read from that
        ' version.
        prmDel.SourceVersion = DataRowVersion.Original

        da.DeleteCommand.Parameters.Add(New SqlParameter("@UC_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "UC_ID", DataRowVersion.Current, 0))
        ' Output values from the delete procedure are copied back to the row, as they are for the
        ' other two commands.
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UC_ID", DataRowVersion.Current, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@Dock_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Dock_ID", DataRowVersion.Current, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@Control_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Control_ID", DataRowVersion.Current, 0))

        ' The @O parameters give the update procedure the Dock_ID and Control_ID values as they
        ' were loaded, alongside the new ones.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UC_ID", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@ODock_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Dock_ID", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@OControl_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Control_ID", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@UC_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "UC_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' For an Added row, the local UC_ID goes in as @KeyVal, and the output @UC_ID can replace
        ' it.
        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UC_ID", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@Dock_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Dock_ID", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@Control_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Control_ID", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@UC_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "UC_ID", DataRowVersion.Current, 0))
        ' The returned key flows back into the row before the final lookup. This makes the
        ' last-row value a database key when that row was just inserted.
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' The check is on the whole DataSet, so Update may run here even when only another table
        ' has pending edits.
        If ds.HasChanges() Then
            Try
                da.Update(ds, "User_Docking_Controls")
                ' Deleted rows are gone after this step. Rows.Count below counts only the rows
                ' that remain.
                ds.Tables("User_Docking_Controls").AcceptChanges()
            Catch exp As Exception
                Throw exp
            End Try
        End If


        ' Example: three remaining rows, with UC_ID 4, 7 and 2 in table order, return 2. That is
        ' the last row, not the largest key.
        If ds.Tables("User_Docking_Controls").Rows.Count > 0 Then
            Return CInt(ds.Tables("User_Docking_Controls").Rows(ds.Tables("User_Docking_Controls").Rows.Count - 1)("UC_ID"))
        Else
            Return 0
        End If


    End Function

    ''' <summary>
    ''' This follows the same pattern as the other select functions: it uses the caller's connection
    ''' when one is given, otherwise a new connection for workQEnvironment. The table it fills is
    ''' named User_Filter.
    ''' </summary>
    Public Shared Function ExecProcSelectUser_FilterByID(ByVal intUF_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        '********************************************************************************
        'Description: Execute the procedure SelectUser_FilterByID  
        'Parameters:  intUF_ID - the key of the row to retrieve, conTemp - an open connection to use or Nothing for a new one, TransTemp - the SQLTransaction object of an existing transaction, workQEnvironment - the environment (data source prefix) of the database to retrieve the dataset from
        'Returns:     The dataset for the User_Filter table
        '********************************************************************************

        Dim dts As DataSet

        Dim objConnection As SqlConnection = New SqlConnection()
        ' A connection created here is opened and closed by this call alone. A supplied connection
        ' keeps whatever state it had.
        If conTemp Is Nothing Then
            objConnection = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            objConnection = conTemp
        End If

        ' TransTemp is attached to the command so that the read can run inside the caller's open
        ' transaction on conTemp.
        Dim objCommand As SqlCommand = New SqlCommand("SelectUser_FilterByID", objConnection, TransTemp)
        Dim objDatAdapter As SqlDataAdapter = New SqlDataAdapter(objCommand)

        Dim prmTemp As SqlParameter


        dts = New DataSet("SelectUser_Filter")

        objCommand.CommandType = CommandType.StoredProcedure
        ' intUF_ID is sent as an int. A key with no matching row yields an empty table rather than
        ' an error.
        prmTemp = objCommand.Parameters.Add("@KeyVal", SqlDbType.Int)
        prmTemp.Value = intUF_ID


        Try
            If conTemp Is Nothing Then objConnection.Open()

            ' The schema is loaded first, so the table has a primary key and column types even
            ' when it has no rows.
            objDatAdapter.FillSchema(dts, SchemaType.Source, "User_Filter")
            objDatAdapter.Fill(dts, "User_Filter")
        Catch exp As Exception
            Throw exp
        Finally
            ' This Close runs on both success and failure, but only for a connection this method
            ' opened.
            If conTemp Is Nothing Then objConnection.Close()
        End Try

        Return dts

    End Function

    ''' <summary>
    ''' This applies pending changes for the User_Filter table, keyed by UF_ID, through the
    ''' User_Filter procedures in the caller's transaction. It returns the last row's UF_ID, or 0
    ''' when the table is empty.
    ''' </summary>
    Public Shared Function ApplyDsToUser_Filter(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        '********************************************************************************
        'Description: Apply the Dataset passed in for the User_Filter table
        'Parameters:  ds - the dataset to apply, con - the connection object to use
        'Returns:     The Primary key of the last row in the table
        '********************************************************************************

        Dim cmdDel As SqlCommand
        Dim cmdIns As SqlCommand
        Dim cmdUpd As SqlCommand
        Dim prmDel As SqlParameter
        Dim da As New SqlDataAdapter

        cmdDel = New SqlCommand("DeleteUser_FilterByID", con)
        cmdUpd = New SqlCommand("UpdateUser_FilterByID", con)
        cmdIns = New SqlCommand("InsertUser_FilterByID", con)

        cmdDel.CommandType = CommandType.StoredProcedure
        cmdUpd.CommandType = CommandType.StoredProcedure
        cmdIns.CommandType = CommandType.StoredProcedure

        cmdDel.Transaction = Trans
        cmdUpd.Transaction = Trans
        cmdIns.Transaction = Trans

        da.DeleteCommand = cmdDel
        da.UpdateCommand = cmdUpd
        da.InsertCommand = cmdIns

        ' The delete key uses the Original version, because a Deleted row has no Current version.
        prmDel = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UF_ID", DataRowVersion.Current, 0))
        prmDel.SourceColumn = "UF_ID"
        prmDel.SourceVersion = DataRowVersion.Original

        da.DeleteCommand.Parameters.Add(New SqlParameter("@UF_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "UF_ID", DataRowVersion.Current, 0))
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UF_ID", DataRowVersion.Current, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))

        ' With an explicit Size of 16, SqlParameter sends at most 16 characters of FilterCode.
        ' Longer text is cut to that length rather than rejected here.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@FilterCode", SqlDbType.NVarChar, 16, ParameterDirection.Input, False, 0, 0, "FilterCode", DataRowVersion.Current, 0))

        ' 1073741823 is 2^30 - 1, the largest character count an ntext value can hold. This lets
        ' FilterObject carry text of any size the column accepts.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@FilterObject", SqlDbType.NText, 1073741823, ParameterDirection.Input, False, 0, 0, "FilterObject", DataRowVersion.Current, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@Description", SqlDbType.NVarChar, 64, ParameterDirection.Input, False, 0, 0, "Description", DataRowVersion.Current, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@DefaultYN", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "DefaultYN", DataRowVersion.Current, 0))

        ' As in the other apply functions, the @O values carry each column as loaded, so the
        ' update procedure sees both old and new values.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UF_ID", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@OFilterCode", SqlDbType.NVarChar, 16, ParameterDirection.Input, False, 0, 0, "FilterCode", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@OFilterObject", SqlDbType.NText, 1073741823, ParameterDirection.Input, False, 0, 0, "FilterObject", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@ODescription", SqlDbType.NVarChar, 64, ParameterDirection.Input, False, 0, 0, "Description", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@ODefaultYN", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "DefaultYN", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@UF_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "UF_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UF_ID", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))

        ' The insert sends the same FilterCode, Description and DefaultYN limits as the update.
        ' Description is cut to 64 characters, and DefaultYN goes as a bit.
        da.InsertCommand.Parameters.Add(New SqlParameter("@FilterCode", SqlDbType.NVarChar, 16, ParameterDirection.Input, False, 0, 0, "FilterCode", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@FilterObject", SqlDbType.NText, 1073741823, ParameterDirection.Input, False, 0, 0, "FilterObject", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@Description", SqlDbType.NVarChar, 64, ParameterDirection.Input, False, 0, 0, "Description", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@DefaultYN", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "DefaultYN", DataRowVersion.Current, 0))

        ' The procedure's @UF_ID output is copied into the inserted row. This is how a new filter
        ' row receives its database key.
        da.InsertCommand.Parameters.Add(New SqlParameter("@UF_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "UF_ID", DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' No database work happens unless some table in ds has changes. Even then, the key of the
        ' last row is still returned.
        If ds.HasChanges() Then
            Try
                da.Update(ds, "User_Filter")
                ds.Tables("User_Filter").AcceptChanges()
            Catch exp As Exception
                Throw exp
            End Try
        End If


        ' Example: a new filter row appended last, whose insert returned 31, makes the function
        ' return 31.
        If ds.Tables("User_Filter").Rows.Count > 0 Then
            Return CInt(ds.Tables("User_Filter").Rows(ds.Tables("User_Filter").Rows.Count - 1)("UF_ID"))
        Else
            Return 0
        End If


    End Function

    ''' <summary>
    ''' This reads one User_Location row by key into a new DataSet whose table is named
    ''' User_Location. It follows the same connection rules as the other select functions.
    ''' </summary>
    Public Shared Function ExecProcSelectUser_LocationByID(ByVal intUserLoc_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        '********************************************************************************
        'Description: Execute the procedure SelectUser_LocationByID  
        'Parameters:  intUserLoc_ID - the key of the row to retrieve, conTemp - an open connection to use or Nothing for a new one, TransTemp - the SQLTransaction object of an existing transaction, workQEnvironment - the environment (data source prefix) of the database to retrieve the dataset from
        'Returns:     The dataset for the User_Location table
        '********************************************************************************

        Dim dts As DataSet

        Dim objConnection As SqlConnection = New SqlConnection()
        ' The environment matters only when no connection is given; it picks the connection string
        ' for the new connection.
        If conTemp Is Nothing Then
            objConnection = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            objConnection = conTemp
        End If

        Dim objCommand As SqlCommand = New SqlCommand("SelectUser_LocationByID", objConnection, TransTemp)
        Dim objDatAdapter As SqlDataAdapter = New SqlDataAdapter(objCommand)

        Dim prmTemp As SqlParameter


        ' The DataSet name is a label; code finds the data through the table name User_Location
        ' used below.
        dts = New DataSet("SelectUser_Location")

        objCommand.CommandType = CommandType.StoredProcedure
        ' The key goes to the procedure as its single @KeyVal input.
        prmTemp = objCommand.Parameters.Add("@KeyVal", SqlDbType.Int)
        prmTemp.Value = intUserLoc_ID


        Try
            If conTemp Is Nothing Then objConnection.Open()

            ' FillSchema first gives the table its primary key, so the Fill below adds rows into a
            ' keyed table.
            objDatAdapter.FillSchema(dts, SchemaType.Source, "User_Location")
            objDatAdapter.Fill(dts, "User_Location")
        Catch exp As Exception
            Throw exp
        Finally
            ' A caller-supplied connection stays open for further work in the same transaction.
            If conTemp Is Nothing Then objConnection.Close()
        End Try

        ' The DataSet is returned with its schema even when no row matched intUserLoc_ID.
        Return dts

    End Function

End Class
