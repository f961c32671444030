' Reads and writes rows of several tables through stored procedures, as shared functions on the
' partial TableHandlers class. Each ExecProcSelect…ByID function runs one select procedure for a
' single integer key. It uses either the caller's connection and transaction or a connection of
' its own, and returns a new DataSet whose table carries the source schema. Each ApplyDsTo…
' function takes a DataSet the caller has edited, wires delete, update and insert procedures into
' a SqlDataAdapter inside the caller's transaction, sends the pending row changes, and returns the
' key column of the table's last row. A select function and its matching apply function use the
' same table name, so a DataSet loaded for Binding_Group or Business_Category can be edited and
' passed straight back; committing or rolling back the transaction is left to the caller.
Imports System.Data
Imports System.Data.SqlClient
Imports System.DateTime
Imports callatro.workQ.CommonObjects


Partial Public Class TableHandlers


    ''' <summary>
    ''' Data from Base_Property_Service
    ''' </summary>
    Public Shared Function ApplyDsToBase_Property_Service(ByVal ds As DataSet, _
                                           ByVal strUpdateStatus As String, _
                                           ByVal con As SqlConnection, _
                                           ByVal Trans As SqlTransaction, _
                                            ByVal workQEnvironment As workQEnvironment) As Integer
        ' The adapter is built fresh on each call and only ever gets delete, update and insert
        ' commands, with no SelectCommand, so it can push changes but never load rows.
        Dim dapTemp As New SqlDataAdapter()

        Dim updateCMD As SqlCommand
        Dim delCMD As SqlCommand
        Dim insertCMD As SqlCommand

        Dim parameter As SqlParameter

        ' All three commands run on the caller's connection and join the caller's transaction;
        ' SqlClient rejects a command whose transaction was started on a different connection, so
        ' con and Trans must belong together.
        delCMD = New SqlCommand("DeleteBase_Property_ServiceByID", con)
        updateCMD = New SqlCommand("UpdateBase_Property_ServiceByID", con)
        insertCMD = New SqlCommand("InsertBase_Property_ServiceByID", con)

        ' With CommandType StoredProcedure the command text is a procedure name and parameters are
        ' bound by their @ names, so every name added below must match a parameter the procedure
        ' declares.
        delCMD.CommandType = CommandType.StoredProcedure
        updateCMD.CommandType = CommandType.StoredProcedure
        insertCMD.CommandType = CommandType.StoredProcedure

        'Assign them the transaction
        delCMD.Transaction = Trans
        updateCMD.Transaction = Trans
        insertCMD.Transaction = Trans


        'Assign command objects
        dapTemp.DeleteCommand = delCMD
        ' Update(ds, table) sends each changed row to one command by its RowState: Deleted rows to
        ' DeleteCommand, Modified rows to UpdateCommand and Added rows to InsertCommand; Unchanged
        ' rows are skipped.
        dapTemp.UpdateCommand = updateCMD
        dapTemp.InsertCommand = insertCMD


        'Add the parameters to the delete commands ========================================================
        parameter = dapTemp.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", _
                                                        SqlDbType.Int, 16, _
                                                        ParameterDirection.Input, _
                                                        False, 0, 0, _
                                                        "BPS_ID", DataRowVersion.Current, 0))
        ' These two lines override the Current version given to the constructor above. A row
        ' marked Deleted has no Current version, so reading the key from Original is what lets the
        ' adapter fill @KeyVal for a deleted row instead of throwing.
        parameter.SourceColumn = "BPS_ID"
        parameter.SourceVersion = DataRowVersion.Original


        ' Output parameter mapped to BPS_ID; together with UpdatedRowSource.OutputParameters,
        ' whatever the procedure leaves in @BPS_ID is copied back into the row's BPS_ID column
        ' once the command has run.
        dapTemp.DeleteCommand.Parameters.Add(New SqlParameter("@BPS_ID", SqlDbType.Int, 16, _
                                                         ParameterDirection.Output, False, 0, 0, _
                                                         "BPS_ID", DataRowVersion.Current, 0))

        ' OutputParameters copies output parameter values only; any result set the procedure
        ' returns is not mapped onto the row.
        dapTemp.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        'END ADD PARAMTERS ====================================================================================================================

        'Add the parameters to the UPDATE commands =========================================================================

        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                                                         ParameterDirection.Input, _
                                                         False, 0, 0, _
                                                         "BPS_ID", DataRowVersion.Current, 0))
        ' Each data column is sent twice: its Current value here and, under an O prefix further
        ' down, its Original value as loaded, so the procedure receives both the edited row and
        ' the state it was edited from.
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@PropertyCode", SqlDbType.VarChar, 50, ParameterDirection.Input, _
                                                                False, 0, 0, "PropertyCode", DataRowVersion.Current, 0))
        ' SqlClient truncates a string longer than the parameter Size rather than failing, so a
        ' 120-character ServiceName reaches the procedure as its first 100 characters.
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@ServiceName", SqlDbType.VarChar, 100, ParameterDirection.Input, _
                                                                False, 0, 0, "ServiceName", DataRowVersion.Current, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@Description", SqlDbType.VarChar, 100, ParameterDirection.Input, _
                                                                False, 0, 0, "Description", DataRowVersion.Current, 0))
        ' @OKeyVal carries the key as loaded while @KeyVal carries the current one; if BPS_ID
        ' itself was edited, from 8 to 9 say, the procedure receives 9 and 8 respectively.
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, _
                                                         ParameterDirection.Input, _
                                                         False, 0, 0, _
                                                         "BPS_ID", DataRowVersion.Original, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OPropertyCode", SqlDbType.VarChar, 50, ParameterDirection.Input, _
                                                                False, 0, 0, "PropertyCode", DataRowVersion.Original, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OServiceName", SqlDbType.VarChar, 100, ParameterDirection.Input, _
                                                                False, 0, 0, "ServiceName", DataRowVersion.Original, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@ODescription", SqlDbType.VarChar, 100, ParameterDirection.Input, _
                                                                False, 0, 0, "Description", DataRowVersion.Original, 0))
        ' As for delete, the value left in this output parameter is written back into the modified
        ' row's BPS_ID.
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@BPS_ID", SqlDbType.Int, 16, _
                                                         ParameterDirection.Output, False, 0, 0, _
                                                         "BPS_ID", DataRowVersion.Current, 0))
        dapTemp.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'END ADD PARAMTERS 




        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                                                         ParameterDirection.Input, _
                                                         False, 0, 0, _
                                                         "BPS_ID", DataRowVersion.Current, 0))

        ' Insert has no O-prefixed parameters because an Added row has no Original version;
        ' @KeyVal still carries whatever BPS_ID the new row holds before it is sent.
        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@PropertyCode", SqlDbType.VarChar, 50, ParameterDirection.Input, _
                                                             False, 0, 0, "PropertyCode", DataRowVersion.Current, 0))
        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@ServiceName", SqlDbType.VarChar, 100, ParameterDirection.Input, _
                                                             False, 0, 0, "ServiceName", DataRowVersion.Current, 0))
        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@Description", SqlDbType.VarChar, 100, ParameterDirection.Input, _
                                                             False, 0, 0, "Description", DataRowVersion.Current, 0))
        ' After the insert runs, the value returned in @BPS_ID replaces the row's BPS_ID: a new
        ' row holding a placeholder -1 ends up with whatever key the procedure put there, say 57,
        ' and that is the value the return lookup below can pick up.
        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@BPS_ID", SqlDbType.Int, 16, _
                                                        ParameterDirection.Output, False, 0, 0, _
                                                        "BPS_ID", DataRowVersion.Current, 0))
        dapTemp.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        ' HasChanges covers every table in the dataset, so a change only in some other table still
        ' runs Update here, which then finds nothing to send for Base_Property_Service.
        If ds.HasChanges Then
            Try
                ' Update throws if the dataset has no table of this name. With the adapter's
                ' ContinueUpdateOnError left false, the first failing row, or an update or delete
                ' that reports no rows affected, raises an exception and stops the loop, leaving
                ' earlier rows already sent inside Trans.
                dapTemp.Update(ds, "Base_Property_Service")
                ' Accepting changes turns remaining Added and Modified rows into Unchanged and
                ' removes Deleted rows from the table, so the row count read next sees only live
                ' rows and a repeat call sends nothing.
                ds.Tables("Base_Property_Service").AcceptChanges()

            Catch exc As Exception
                Throw exc

            End Try
        End If

        ' The result comes from the last row by position, not from the row just saved: with rows
        ' keyed 3 and 8 plus a new row that received 57 at the end, the result is 57, but an edit
        ' to row 3 alone still returns 8. An empty table returns 0, and a DBNull or non-Integer
        ' key makes the DirectCast throw.
        If ds.Tables("Base_Property_Service").Rows.Count > 0 Then
            ApplyDsToBase_Property_Service = DirectCast(ds.Tables("Base_Property_Service").Rows.Item(ds.Tables("Base_Property_Service").Rows.Count - 1).Item("BPS_ID"), Integer)
        Else
            ApplyDsToBase_Property_Service = 0
        End If

    End Function


    '#########################################################################################################################################################################################
    '#########################################################################################################################################################################################
    '#########################################################################################################################################################################################
    Public Shared Function ExecProcSelectBinding_GroupByID(ByVal intBG_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        ' With no connection from the caller, a private connection is built from the environment's
        ' connection string and is opened and closed entirely inside this call; a caller's
        ' connection is used as it is given.
        Dim conTemp1 As New SqlConnection
        If conTemp Is Nothing Then
            conTemp1 = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conTemp1 = conTemp
        End If

        ' The transaction is attached whichever connection is used; SqlClient accepts a
        ' non-Nothing TransTemp only when it was started on conTemp, so with conTemp Nothing the
        ' transaction has to be Nothing as well.
        Dim cmdTemp As New SqlCommand("SelectBinding_GroupByID", conTemp1, TransTemp)
        Dim dapTemp As New SqlDataAdapter(cmdTemp)
        ' The DataSet is named after the select, but the table inside is named Binding_Group, the
        ' name ApplyDsToBinding_Group reads, so the result can be edited and passed back to it.
        Dim dsTemp As New DataSet("SelectBinding_Group")

        cmdTemp.CommandType = CommandType.StoredProcedure
        Dim prmTemp As SqlParameter

        ' The integer key is the only input to the select procedure.
        prmTemp = cmdTemp.Parameters.Add("@KeyVal", SqlDbType.Int)
        prmTemp.Value = intBG_ID

        Try
            ' Only the private connection is opened here; the caller's connection is neither
            ' opened nor closed by this function.
            If conTemp Is Nothing Then
                conTemp1.Open()
            End If

            ' FillSchema first asks for column metadata and key information, giving the table its
            ' source column types and primary key; Fill then loads the rows. With the key in place
            ' a repeat Fill into the same table merges by key instead of adding duplicates, and an
            ' int key column comes back as Integer, the type the apply functions' DirectCast
            ' expects.
            dapTemp.FillSchema(dsTemp, SchemaType.Source, "Binding_Group")
            dapTemp.Fill(dsTemp, "Binding_Group")

        Catch exc As Exception
            Throw exc

        Finally
            ' Closing sits in Finally so the private connection is released whether the fill
            ' succeeds or throws; a connection supplied by the caller stays under the caller's
            ' control.
            If conTemp Is Nothing Then
                conTemp1.Close()
            End If
        End Try

        ' The DataSet is returned whether or not any row matched, so callers check the table's row
        ' count rather than Nothing.
        Return dsTemp

    End Function

    ''' <summary>
    ''' Same save pattern as ApplyDsToBase_Property_Service, applied to the Binding_Group table with
    ''' BG_ID as the key column; it expects a DataSet shaped like the one
    ''' ExecProcSelectBinding_GroupByID returns.
    ''' </summary>
    Public Shared Function ApplyDsToBinding_Group(ByVal ds As DataSet, _
                                              ByVal strUpdateStatus As String, _
                                              ByVal con As SqlConnection, _
                                              ByVal Trans As SqlTransaction, _
                                              ByVal workQEnvironment As workQEnvironment) As Integer
        '--Create Temporary Variables
        Dim dapTemp As New SqlDataAdapter()
        '--Create New Commands

        Dim updateCMD As SqlCommand
        Dim delCMD As SqlCommand
        Dim insertCMD As SqlCommand

        Dim parameter As SqlParameter

        ' The procedure names follow the table name, and con and Trans must belong together
        ' exactly as for the other apply functions.
        delCMD = New SqlCommand("DeleteBinding_GroupByID", con)
        updateCMD = New SqlCommand("UpdateBinding_GroupByID", con)
        insertCMD = New SqlCommand("InsertBinding_GroupByID", con)

        delCMD.CommandType = CommandType.StoredProcedure
        updateCMD.CommandType = CommandType.StoredProcedure
        insertCMD.CommandType = CommandType.StoredProcedure

        'Assign them the transaction
        delCMD.Transaction = Trans
        updateCMD.Transaction = Trans
        insertCMD.Transaction = Trans


        'Assign command objects
        dapTemp.DeleteCommand = delCMD
        dapTemp.UpdateCommand = updateCMD
        dapTemp.InsertCommand = insertCMD


        'Add the parameters to the delete commands ========================================================
        parameter = dapTemp.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", _
                                                        SqlDbType.Int, 16, _
                                                        ParameterDirection.Input, _
                                                        False, 0, 0, _
                                                        "BG_ID", DataRowVersion.Current, 0))
        ' The key of a deleted Binding_Group row is read from its Original version, since a
        ' Deleted row has no Current one.
        parameter.SourceColumn = "BG_ID"
        parameter.SourceVersion = DataRowVersion.Original


        ' Output mapped back to BG_ID, so the value the delete procedure leaves here is copied
        ' into the row.
        dapTemp.DeleteCommand.Parameters.Add(New SqlParameter("@BG_ID", SqlDbType.Int, 16, _
                                                         ParameterDirection.Output, False, 0, 0, _
                                                         "BG_ID", DataRowVersion.Current, 0))

        dapTemp.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        'END ADD PARAMTERS ================================================================================================


        'Add the parameters to the UPDATE commands =========================================================================

        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                                                         ParameterDirection.Input, _
                                                         False, 0, 0, _
                                                         "BG_ID", DataRowVersion.Current, 0))
        ' Size is ignored for fixed-length types such as Int, so the 10 here and the 16 on the key
        ' parameters behave the same.
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@GBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
                                                                False, 0, 0, "GBinding_ID", DataRowVersion.Current, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@Owner_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
                                                                False, 0, 0, "Owner_ID", DataRowVersion.Current, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@GM_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
                                                                False, 0, 0, "GM_ID", DataRowVersion.Current, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@Staff_User_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
                                                                False, 0, 0, "Staff_User_ID", DataRowVersion.Current, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@PL_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
                                                                False, 0, 0, "PL_ID", DataRowVersion.Current, 0))
        ' Precision 6 with scale 2 describes values with up to four digits before the point and
        ' two after, such as 1234.56; the same pair appears on the Original and insert parameters
        ' so all three commands describe Percentage alike.
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@Percentage", SqlDbType.Decimal, 6, ParameterDirection.Input, _
                                                                False, 6, 2, "Percentage", DataRowVersion.Current, 0))
        ' The O-prefixed parameters below send each column as it was loaded, next to the Current
        ' values above, so the procedure sees both states of the row.
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, _
                                                         ParameterDirection.Input, _
                                                         False, 0, 0, _
                                                         "BG_ID", DataRowVersion.Original, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OGBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
                                                                False, 0, 0, "GBinding_ID", DataRowVersion.Original, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OOwner_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
                                                                False, 0, 0, "Owner_ID", DataRowVersion.Original, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OGM_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
                                                                False, 0, 0, "GM_ID", DataRowVersion.Original, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OStaff_User_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
                                                                False, 0, 0, "Staff_User_ID", DataRowVersion.Original, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OPL_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
                                                                False, 0, 0, "PL_ID", DataRowVersion.Original, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OPercentage", SqlDbType.Decimal, 6, ParameterDirection.Input, _
                                                                False, 6, 2, "Percentage", DataRowVersion.Original, 0))
        ' The value the update procedure leaves in @BG_ID is written back into the modified row.
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@BG_ID", SqlDbType.Int, 16, _
                                                         ParameterDirection.Output, False, 0, 0, _
                                                         "BG_ID", DataRowVersion.Current, 0))
        dapTemp.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'END ADD PARAMTERS 


        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                                                         ParameterDirection.Input, _
                                                         False, 0, 0, _
                                                         "BG_ID", DataRowVersion.Current, 0))

        ' Only Current values are sent for inserts because an Added row has no Original version.
        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@GBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
                                                            False, 0, 0, "GBinding_ID", DataRowVersion.Current, 0))
        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@Owner_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
                                                             False, 0, 0, "Owner_ID", DataRowVersion.Current, 0))
        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@GM_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
                                                             False, 0, 0, "GM_ID", DataRowVersion.Current, 0))
        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@Staff_User_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
                                                             False, 0, 0, "Staff_User_ID", DataRowVersion.Current, 0))
        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@PL_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
                                                             False, 0, 0, "PL_ID", DataRowVersion.Current, 0))
        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@Percentage", SqlDbType.Decimal, 6, ParameterDirection.Input, _
                                                             False, 6, 2, "Percentage", DataRowVersion.Current, 0))
        ' After an insert, the key the procedure returns in @BG_ID replaces whatever placeholder
        ' the new row held.
        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@BG_ID", SqlDbType.Int, 16, _
                                                        ParameterDirection.Output, False, 0, 0, _
                                                        "BG_ID", DataRowVersion.Current, 0))
        dapTemp.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        ' HasChanges looks at the whole dataset, so a change elsewhere still runs Update, which
        ' then has nothing to send for Binding_Group.
        If ds.HasChanges Then
            Try
                ' The dataset must contain a Binding_Group table; a failing row or a
                ' zero-rows-affected update or delete throws and stops the remaining rows.
                dapTemp.Update(ds, "Binding_Group")
                ' Accepting changes removes deleted rows and marks the rest Unchanged, so the
                ' count below counts only live rows.
                ds.Tables("Binding_Group").AcceptChanges()

            Catch exc As Exception
                Throw exc

            End Try
        End If

        If ds.Tables("Binding_Group").Rows.Count > 0 Then
            ' As above, the result is the BG_ID of the last row by position, 0 for an empty table,
            ' and an exception if that key is DBNull.
            ApplyDsToBinding_Group = DirectCast(ds.Tables("Binding_Group").Rows.Item(ds.Tables("Binding_Group").Rows.Count - 1).Item("BG_ID"), Integer)
        Else
            ApplyDsToBinding_Group = 0

        End If

    End Function

    '#########################################################################################################################################################################################
    '#########################################################################################################################################################################################
    '#########################################################################################################################################################################################
    Public Shared Function ExecProcSelectBusiness_CategoryByID(ByVal intBusinessCat_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim conTemp1 As New SqlConnection
        If conTemp Is Nothing Then
            conTemp1 = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conTemp1 = conTemp
        End If

        ' Uses the caller's connection and transaction when conTemp is given, otherwise a private
        ' connection opened and closed in this call.
        Dim cmdTemp As New SqlCommand("SelectBusiness_CategoryByID", conTemp1, TransTemp)
        Dim dapTemp As New SqlDataAdapter(cmdTemp)
        ' The table is named Business_Category, matching the name ApplyDsToBusiness_Category
        ' reads.
        Dim dsTemp As New DataSet("SelectBusiness_Category")

        cmdTemp.CommandType = CommandType.StoredProcedure
        Dim prmTemp As SqlParameter

        prmTemp = cmdTemp.Parameters.Add("@KeyVal", SqlDbType.Int)
        prmTemp.Value = intBusinessCat_ID

        Try
            If conTemp Is Nothing Then
                conTemp1.Open()
            End If

            ' FillSchema gives the table its source column types and primary key before Fill loads
            ' the rows, so the result can be edited and saved back.
            dapTemp.FillSchema(dsTemp, SchemaType.Source, "Business_Category")
            dapTemp.Fill(dsTemp, "Business_Category")

        Catch exc As Exception
            Throw exc

        Finally
            ' Only the private connection is closed, and the Finally block closes it even when the
            ' fill throws.
            If conTemp Is Nothing Then
                conTemp1.Close()
            End If
        End Try

        Return dsTemp

    End Function

    ''' <summary>
    ''' Same save pattern again, applied to the Business_Category table with BusinessCat_ID as the
    ''' key column.
    ''' </summary>
    Public Shared Function ApplyDsToBusiness_Category(ByVal ds As DataSet, _
                                              ByVal strUpdateStatus As String, _
                                              ByVal con As SqlConnection, _
                                              ByVal Trans As SqlTransaction, _
                                              ByVal workQEnvironment As workQEnvironment) As Integer
        '--Create Temporary Variables
        Dim dapTemp As New SqlDataAdapter()
        '--Create New Commands

        Dim updateCMD As SqlCommand
        Dim delCMD As SqlCommand
        Dim insertCMD As SqlCommand

        Dim parameter As SqlParameter

        delCMD = New SqlCommand("DeleteBusiness_CategoryByID", con)
        updateCMD = New SqlCommand("UpdateBusiness_CategoryByID", con)
        insertCMD = New SqlCommand("InsertBusiness_CategoryByID", con)

        delCMD.CommandType = CommandType.StoredProcedure
        updateCMD.CommandType = CommandType.StoredProcedure
        insertCMD.CommandType = CommandType.StoredProcedure

        'Assign them the transaction
        delCMD.Transaction = Trans
        updateCMD.Transaction = Trans
        insertCMD.Transaction = Trans


        'Assign command objects
        dapTemp.DeleteCommand = delCMD
        dapTemp.UpdateCommand = updateCMD
        dapTemp.InsertCommand = insertCMD


        'Add the parameters to the delete commands ========================================================
        parameter = dapTemp.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", _
                                                        SqlDbType.Int, 16, _
                                                        ParameterDirection.Input, _
                                                        False, 0, 0, _
                                                        "BusinessCat_ID", DataRowVersion.Current, 0))
        ' Original version, so the key of a deleted category row can still be read.
        parameter.SourceColumn = "BusinessCat_ID"
        parameter.SourceVersion = DataRowVersion.Original


        ' Output mapped back to BusinessCat_ID, as for the other tables.
        dapTemp.DeleteCommand.Parameters.Add(New SqlParameter("@BusinessCat_ID", SqlDbType.Int, 16, _
                                                         ParameterDirection.Output, False, 0, 0, _
                                                         "BusinessCat_ID", DataRowVersion.Current, 0))

        dapTemp.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        'END ADD PARAMTERS ====================================================================================================================

        'Add the parameters to the UPDATE commands =========================================================================

        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                                                         ParameterDirection.Input, _
                                                         False, 0, 0, _
                                                         "BusinessCat_ID", DataRowVersion.Current, 0))
        ' CategoryCode is VarChar, limited to 30 characters and to what the server's code page can
        ' hold.
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@CategoryCode", SqlDbType.VarChar, 30, ParameterDirection.Input, _
                                                                False, 0, 0, "CategoryCode", DataRowVersion.Current, 0))
        ' CategoryDescription is sent as NVarChar, so any Unicode characters reach the procedure
        ' intact, cut to 50 characters if longer.
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@CategoryDescription", SqlDbType.NVarChar, 50, ParameterDirection.Input, _
                                                                False, 0, 0, "CategoryDescription", DataRowVersion.Current, 0))
        ' Original values follow, so the procedure sees the category both as edited and as loaded,
        ' including the old key if it changed.
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, _
                                                         ParameterDirection.Input, _
                                                         False, 0, 0, _
                                                         "BusinessCat_ID", DataRowVersion.Original, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OCategoryCode", SqlDbType.VarChar, 30, ParameterDirection.Input, _
                                                                False, 0, 0, "CategoryCode", DataRowVersion.Original, 0))
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OCategoryDescription", SqlDbType.NVarChar, 50, ParameterDirection.Input, _
                                                                False, 0, 0, "CategoryDescription", DataRowVersion.Original, 0))
        ' The value left in this output parameter is copied into the updated row's BusinessCat_ID.
        dapTemp.UpdateCommand.Parameters.Add(New SqlParameter("@BusinessCat_ID", SqlDbType.Int, 16, _
                                                         ParameterDirection.Output, False, 0, 0, _
                                                         "BusinessCat_ID", DataRowVersion.Current, 0))
        dapTemp.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'END ADD PARAMTERS 




        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                                                         ParameterDirection.Input, _
                                                         False, 0, 0, _
                                                         "BusinessCat_ID", DataRowVersion.Current, 0))

        ' Inserts send Current values only, since an Added row has no Original version.
        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@CategoryCode", SqlDbType.VarChar, 30, ParameterDirection.Input, _
                                                            False, 0, 0, "CategoryCode", DataRowVersion.Current, 0))
        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@CategoryDescription", SqlDbType.NVarChar, 50, ParameterDirection.Input, _
                                                             False, 0, 0, "CategoryDescription", DataRowVersion.Current, 0))
        ' The key returned here replaces the new row's placeholder BusinessCat_ID after the insert
        ' runs.
        dapTemp.InsertCommand.Parameters.Add(New SqlParameter("@BusinessCat_ID", SqlDbType.Int, 16, _
                                                        ParameterDirection.Output, False, 0, 0, _
                                                        "BusinessCat_ID", DataRowVersion.Current, 0))
        dapTemp.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        ' HasChanges spans all tables in the dataset, not just Business_Category.
        If ds.HasChanges Then
            Try
                ' Throws if the dataset lacks a Business_Category table or any row fails, leaving
                ' earlier rows sent within Trans.
                dapTemp.Update(ds, "Business_Category")
                ds.Tables("Business_Category").AcceptChanges()

            Catch exc As Exception
                Throw exc

            End Try
        End If

        If ds.Tables("Business_Category").Rows.Count > 0 Then
            ' The BusinessCat_ID of the last row by position is returned; an empty table gives 0.
            ApplyDsToBusiness_Category = DirectCast(ds.Tables("Business_Category").Rows.Item(ds.Tables("Business_Category").Rows.Count - 1).Item("BusinessCat_ID"), Integer)
        Else
            ApplyDsToBusiness_Category = 0

        End If

    End Function

    '#########################################################################################################################################################################################
    '#########################################################################################################################################################################################
    '#########################################################################################################################################################################################
    Public Shared Function ExecProcSelectBusiness_MasterByID(ByVal intBusiness_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim conTemp1 As New SqlConnection
        If conTemp Is Nothing Then
            ' A private connection is built from the environment only when the caller passes none.
            conTemp1 = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conTemp1 = conTemp
        End If

        Dim cmdTemp As New SqlCommand("SelectBusiness_MasterByID", conTemp1, TransTemp)
        Dim dapTemp As New SqlDataAdapter(cmdTemp)
        ' The table inside is named Business_Master, while the DataSet itself carries the select's
        ' name.
        Dim dsTemp As New DataSet("SelectBusiness_Master")

        cmdTemp.CommandType = CommandType.StoredProcedure
        Dim prmTemp As SqlParameter

        prmTemp = cmdTemp.Parameters.Add("@KeyVal", SqlDbType.Int)
        prmTemp.Value = intBusiness_ID

        Try
            If conTemp Is Nothing Then
                conTemp1.Open()
            End If


            ' Column types and the primary key are loaded before the rows, as for the other
            ' selects.
            dapTemp.FillSchema(dsTemp, SchemaType.Source, "Business_Master")
            dapTemp.Fill(dsTemp, "Business_Master")

        Catch exc As Exception
            Throw exc

        Finally
            If conTemp Is Nothing Then
                ' Only a connection opened here is closed, even when the fill throws.
                conTemp1.Close()
            End If
        End Try

        Return dsTemp

    End Function


End Class
