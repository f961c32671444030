' Reads rows by integer key from Client_Category, Client_Fee or Client_Master into a new DataSet,
' and writes pending row changes of Business_Master, Client_Category or Client_Fee back through
' Insert, Update and Delete stored procedures. The read functions open and close a connection of
' their own only when the caller passes none. The write functions run on the caller's connection
' and transaction and never commit or roll back, so the caller decides whether the work is kept.
' Each writer finds its DataTable by a fixed name and binds its parameters to columns by name. A
' DataSet filled by the matching read function, such as the Client_Category one, already has that
' table name, so it can be edited and passed straight to the writer.
Imports Microsoft.VisualBasic

Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers

    ''' <summary>
    ''' Builds a data adapter whose three commands call the Business_Master stored procedures, then
    ''' posts every Added, Modified and Deleted row of the "Business_Master" table in one Update
    ''' call. The result is the Business_ID of the table's last row once changes are accepted, or 0
    ''' for an empty table. The DataSet must contain a table with that exact name and the columns
    ''' bound below, or the call fails.
    ''' </summary>
    Public Shared Function ApplyDsToBusiness_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, _
                            ByVal con As SqlClient.SqlConnection, ByVal Trans As SqlClient.SqlTransaction, _
                                ByVal workQEnvironment As workQEnvironment) As Integer

        '************************************************************************
        ' Purpose:      Posts updates of Business_Master data (inserts, updates 
        '                   and deletes) to the database.
        ' Inputs:       dataset containing Business_Master overrides field, 
        '                   constring, ,key value and strUpdateStatus
        ' Returns:      Integer value representing the primary key of the business input row/s added
        '               Posts Interchanges (changes) back to the database
        '************************************************************************

        Dim daUpdater As New SqlClient.SqlDataAdapter
        Dim parameter As SqlClient.SqlParameter
        Dim DeleteCMD, InsertCMD, UpdateCMD As SqlClient.SqlCommand


        '************************** CREATE COMMANDS AND PARAMETERS *************************
        DeleteCMD = New SqlClient.SqlCommand("DeleteBusiness_MasterByID", con)
        UpdateCMD = New SqlClient.SqlCommand("UpdateBusiness_MasterByID", con)
        InsertCMD = New SqlClient.SqlCommand("InsertBusiness_MasterByID", con)

        DeleteCMD.CommandType = CommandType.StoredProcedure
        UpdateCMD.CommandType = CommandType.StoredProcedure
        InsertCMD.CommandType = CommandType.StoredProcedure

        ' All three commands are enlisted in the caller's transaction because SqlClient rejects a
        ' command on a connection with a pending local transaction unless that transaction is set
        ' on the command; Trans may be Nothing only when no transaction is open on con.
        DeleteCMD.Transaction = Trans
        UpdateCMD.Transaction = Trans
        InsertCMD.Transaction = Trans


        ' During Update the adapter picks a command for each row from its RowState: InsertCommand
        ' for Added rows, UpdateCommand for Modified rows and DeleteCommand for Deleted rows.
        daUpdater.DeleteCommand = DeleteCMD
        daUpdater.UpdateCommand = UpdateCMD
        daUpdater.InsertCommand = InsertCMD


        '************************************ DELETE ***********************************

        parameter = daUpdater.DeleteCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Business_ID", DataRowVersion.Current, 0))
        parameter.SourceColumn = "Business_ID"
        ' A Deleted row has no Current version, and reading it would throw, so the key is taken
        ' from the Original version, which holds the key as it was loaded.
        parameter.SourceVersion = DataRowVersion.Original


        ' Output parameter bound to the key column; with OutputParameters set below, the adapter
        ' copies whatever the procedure returns here back into the row after the command runs.
        daUpdater.DeleteCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@Business_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Business_ID", DataRowVersion.Current, 0))

        daUpdater.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        '************************************ UPDATE ***********************************


        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Business_ID", DataRowVersion.Current, 0))
        ' Each Current-version parameter reads the edited value from the column of the same name,
        ' so column names and parameter sizes must stay in step with the table and the procedure.
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@BusinessCode", SqlDbType.NVarChar, 60, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BusinessCode", DataRowVersion.Current, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@BusinessCat_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BusinessCat_ID", DataRowVersion.Current, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@BusinessName", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BusinessName", DataRowVersion.Current, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@TradingName", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TradingName", DataRowVersion.Current, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@BusinessNumber", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BusinessNumber", DataRowVersion.Current, 0))
        ' CustomFields is passed as SQL xml, so its column value must be well-formed XML or
        ' Nothing.
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@CustomFields", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CustomFields", DataRowVersion.Current, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@GM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GM_ID", DataRowVersion.Current, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "User_ID", DataRowVersion.Current, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", DataRowVersion.Current, 0))
        ' The O-prefixed parameters carry the Original version of every column, so the procedure
        ' receives each value both as loaded and as edited, including the key in case the key
        ' itself was changed.
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Business_ID", DataRowVersion.Original, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@OBusinessCode", SqlDbType.NVarChar, 60, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BusinessCode", DataRowVersion.Original, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@OBusinessCat_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BusinessCat_ID", DataRowVersion.Original, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@OBusinessName", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BusinessName", DataRowVersion.Original, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@OTradingName", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TradingName", DataRowVersion.Original, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@OBusinessNumber", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BusinessNumber", DataRowVersion.Original, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@OCustomFields", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CustomFields", DataRowVersion.Original, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@OGM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GM_ID", DataRowVersion.Original, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "User_ID", DataRowVersion.Original, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@OCreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", DataRowVersion.Original, 0))

        ' Returns the row's key from the procedure, and OutputParameters below writes it back into
        ' Business_ID after the update.
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@Business_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Business_ID", DataRowVersion.Current, 0))

        daUpdater.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        '************************************ INSERT ***********************************

        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Business_ID", DataRowVersion.Current, 0))
        ' Inserts send only Current values, since an Added row has no Original version to read.
        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@BusinessCode", SqlDbType.NVarChar, 60, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BusinessCode", DataRowVersion.Current, 0))
        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@BusinessCat_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BusinessCat_ID", DataRowVersion.Current, 0))
        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@BusinessName", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BusinessName", DataRowVersion.Current, 0))
        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@TradingName", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TradingName", DataRowVersion.Current, 0))
        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@BusinessNumber", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BusinessNumber", DataRowVersion.Current, 0))
        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@CustomFields", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CustomFields", DataRowVersion.Current, 0))
        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@GM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GM_ID", DataRowVersion.Current, 0))
        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "User_ID", DataRowVersion.Current, 0))
        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", DataRowVersion.Current, 0))

        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@Business_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Business_ID", DataRowVersion.Current, 0))

        ' After each insert the output @Business_ID, which is the key the procedure reports, is
        ' written into the new row's Business_ID column, so the return value below can pick it up.
        daUpdater.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        '**************************************** UPDATE ******************************************
        If ds.HasChanges Then

            ' bug fix - this exposed a bug in the sqlserver/ado.net.  It occassionally did not update
            ' a parameter during an insert or update leaving the parameter set to its default value (ie 0 for ints)
            ' if we get error "update requires a valid updatecommand"
            ' this is related - check code and system error logs (error)

            Try
                ' HasChanges looks at the whole DataSet, so this runs if any table has changes,
                ' but only rows of "Business_Master" are posted. Rows are sent one at a time on
                ' the caller's transaction.
                daUpdater.Update(ds, "Business_Master")
                ' Marks every row of the table Unchanged and drops Deleted rows, so calling this
                ' function again with the same DataSet posts nothing twice.
                ds.Tables("Business_Master").AcceptChanges()
            Catch exp As Exception
                ' On failure AcceptChanges is skipped, so rows keep their pending states and the
                ' caller can roll back its transaction and retry with the same DataSet.
                Throw exp
            End Try

        End If

        'Return primary key
        If ds.Tables("Business_Master").Rows.Count > 0 Then
            ' New rows are appended at the end of the table, so after an insert the last row
            ' normally holds the new key. Example: rows keyed 5 and 7 plus one added row whose
            ' procedure returns 12 gives 12; with no added row the result is 7. The Object value
            ' is converted to Integer, so a DBNull key fails here.
            Return ds.Tables("Business_Master").Rows(ds.Tables("Business_Master").Rows.Count - 1).Item("Business_ID")
        Else
            ' Reached when the table is empty, for instance when every row was deleted and then
            ' dropped by AcceptChanges.
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Returns a new DataSet named "SelectClient_Category" holding a "Client_Category" table with
    ''' the rows SelectClient_CategoryByID yields for intCCat_ID. A key with no match gives the
    ''' table with its columns and zero rows.
    ''' </summary>
    Public Shared Function ExecProcSelectClient_CategoryByID( _
                ByVal intCCat_ID As Integer, ByVal conTemp As SqlClient.SqlConnection, _
                        ByVal TransTemp As SqlClient.SqlTransaction, _
                                ByVal workQEnvironment As workQEnvironment) As DataSet

        '************************************************************************
        ' Purpose:      Selects data from Client_Category for particular
        '                   rows that match the 'keyvalue' input
        ' Inputs:       dataset containing Client_Category overrides field, 
        '                   constring and ,key value
        ' Returns:      dataset containing Client_Category data
        '************************************************************************

        Dim con As New SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand
        Dim param As SqlClient.SqlParameter

        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet = New DataSet("SelectClient_Category")


        ' With no connection supplied the function builds one from the environment's connection
        ' string and owns it; a supplied connection is used as is and never closed here.
        If conTemp Is Nothing Then

            con = New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))

        Else
            con = conTemp
        End If

        ' TransTemp is attached as given, so it must belong to con, which means Nothing whenever
        ' the function makes its own connection.
        cmd = New SqlClient.SqlCommand("SelectClient_CategoryByID", con, TransTemp)
        da = New System.Data.SqlClient.SqlDataAdapter(cmd)

        cmd.CommandType = CommandType.StoredProcedure

        ' The key is sent as the procedure's @KeyVal parameter, typed Int.
        param = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intCCat_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If

            ' FillSchema runs first so the table gets its column types and any key information
            ' from the procedure's result before data arrives; Fill then loads rows into that
            ' already shaped table. The procedure is executed once for each call.
            da.FillSchema(ds, SchemaType.Source, "Client_Category")

            da.Fill(ds, "Client_Category")

        Catch exp As Exception
            Throw exp
        Finally
            ' Closes only a connection this function opened, so a caller's connection and
            ' transaction remain usable.
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try

        ' The DataSet is returned with its rows Unchanged, so ApplyDsToClient_Category posts only
        ' edits made after this call.
        Return ds

    End Function

    ''' <summary>
    ''' Same pattern as ApplyDsToBusiness_Master for the "Client_Category" table, keyed by CCat_ID
    ''' and carrying CategoryCode and CategoryDesc; returns the CCat_ID of the last row after
    ''' changes are accepted, or 0 when the table is empty.
    ''' </summary>
    Public Shared Function ApplyDsToClient_Category(ByVal ds As DataSet, ByVal strUpdateStatus As String, _
                            ByVal con As SqlClient.SqlConnection, ByVal Trans As SqlClient.SqlTransaction, _
                                ByVal workQEnvironment As workQEnvironment) As Integer

        '************************************************************************
        ' Purpose:      Posts updates of Client_Category data (inserts, updates 
        '                   and deletes) to the database.
        ' Inputs:       dataset containing Client_Category overrides field, 
        '                   constring, ,key value and strUpdateStatus
        ' Returns:      Integer value representing the primary key of the business input row/s added
        '               Posts Interchanges (changes) back to the database
        '************************************************************************

        Dim daUpdater As New SqlClient.SqlDataAdapter
        Dim parameter As SqlClient.SqlParameter
        Dim DeleteCMD, InsertCMD, UpdateCMD As SqlClient.SqlCommand


        '************************** CREATE COMMANDS AND PARAMETERS *************************
        DeleteCMD = New SqlClient.SqlCommand("DeleteClient_CategoryByID", con)
        UpdateCMD = New SqlClient.SqlCommand("UpdateClient_CategoryByID", con)
        InsertCMD = New SqlClient.SqlCommand("InsertClient_CategoryByID", con)

        DeleteCMD.CommandType = CommandType.StoredProcedure
        UpdateCMD.CommandType = CommandType.StoredProcedure
        InsertCMD.CommandType = CommandType.StoredProcedure

        DeleteCMD.Transaction = Trans
        UpdateCMD.Transaction = Trans
        InsertCMD.Transaction = Trans


        daUpdater.DeleteCommand = DeleteCMD
        daUpdater.UpdateCommand = UpdateCMD
        daUpdater.InsertCommand = InsertCMD


        '************************************ DELETE ***********************************

        parameter = daUpdater.DeleteCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCat_ID", DataRowVersion.Current, 0))
        parameter.SourceColumn = "CCat_ID"
        ' Deleted rows expose only their Original version, so the delete key is read from there.
        parameter.SourceVersion = DataRowVersion.Original


        daUpdater.DeleteCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@CCat_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "CCat_ID", DataRowVersion.Current, 0))

        daUpdater.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        '************************************ UPDATE ***********************************


        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCat_ID", DataRowVersion.Current, 0))
        ' CategoryCode is sized to 30 characters and CategoryDesc to 150; keep these in step with
        ' the procedure's parameters.
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@CategoryCode", SqlDbType.NVarChar, 30, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryCode", DataRowVersion.Current, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@CategoryDesc", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryDesc", DataRowVersion.Current, 0))
        ' The update procedure receives the original key and values beside the current ones.
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCat_ID", DataRowVersion.Original, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@OCategoryCode", SqlDbType.NVarChar, 30, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryCode", DataRowVersion.Original, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@OCategoryDesc", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryDesc", DataRowVersion.Original, 0))

        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@CCat_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "CCat_ID", DataRowVersion.Current, 0))

        daUpdater.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        '************************************ INSERT ***********************************

        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CCat_ID", DataRowVersion.Current, 0))
        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@CategoryCode", SqlDbType.NVarChar, 30, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryCode", DataRowVersion.Current, 0))
        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@CategoryDesc", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryDesc", DataRowVersion.Current, 0))

        ' The key the insert procedure returns is written back into CCat_ID of the new row.
        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@CCat_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "CCat_ID", DataRowVersion.Current, 0))

        daUpdater.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        '**************************************** UPDATE ******************************************
        If ds.HasChanges Then

            ' bug fix - this exposed a bug in the sqlserver/ado.net.  It occassionally did not update
            ' a parameter during an insert or update leaving the parameter set to its default value (ie 0 for ints)
            ' if we get error "update requires a valid updatecommand"
            ' this is related - check code and system error logs (error)

            Try
                ' Posts only rows of "Client_Category", on the caller's transaction; on an
                ' exception the rows keep their pending states.
                daUpdater.Update(ds, "Client_Category")
                ds.Tables("Client_Category").AcceptChanges()
            Catch exp As Exception
                Throw exp
            End Try

        End If

        'Return primary key
        If ds.Tables("Client_Category").Rows.Count > 0 Then
            ' Example: after adding one row to a table loaded with keys 2 and 4, and the procedure
            ' returning 9, the result is 9, the key of the appended row.
            Return ds.Tables("Client_Category").Rows(ds.Tables("Client_Category").Rows.Count - 1).Item("CCat_ID")
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Returns a new DataSet named "SelectClient_Fee" with a "Client_Fee" table holding what
    ''' SelectClient_FeeByID yields for intCF_ID, opening and closing a connection of its own only
    ''' when conTemp is Nothing.
    ''' </summary>
    Public Shared Function ExecProcSelectClient_FeeByID( _
                ByVal intCF_ID As Integer, ByVal conTemp As SqlClient.SqlConnection, _
                        ByVal TransTemp As SqlClient.SqlTransaction, _
                                ByVal workQEnvironment As workQEnvironment) As DataSet

        '************************************************************************
        ' Purpose:      Selects data from Client_Fee for particular
        '                   rows that match the 'keyvalue' input
        ' Inputs:       dataset containing Client_Fee overrides field, 
        '                   constring and ,key value
        ' Returns:      dataset containing Client_Fee data
        '************************************************************************

        Dim con As New SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand
        Dim param As SqlClient.SqlParameter

        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet = New DataSet("SelectClient_Fee")


        If conTemp Is Nothing Then

            con = New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))

        Else
            con = conTemp
        End If

        ' TransTemp must be Nothing or belong to the connection used here.
        cmd = New SqlClient.SqlCommand("SelectClient_FeeByID", con, TransTemp)
        da = New System.Data.SqlClient.SqlDataAdapter(cmd)

        cmd.CommandType = CommandType.StoredProcedure

        param = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intCF_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If

            ' Schema is loaded before data so the table gets column types and key information from
            ' the procedure's result.
            da.FillSchema(ds, SchemaType.Source, "Client_Fee")

            da.Fill(ds, "Client_Fee")

        Catch exp As Exception
            Throw exp
        Finally
            If conTemp Is Nothing Then
                ' Only a connection made in this function is closed.
                con.Close()
            End If
        End Try

        Return ds

    End Function

    ''' <summary>
    ''' Same pattern as ApplyDsToBusiness_Master for the "Client_Fee" table, keyed by CF_ID with one
    ''' data column, DefaultFee; returns the last row's CF_ID after changes are accepted, or 0 when
    ''' the table is empty.
    ''' </summary>
    Public Shared Function ApplyDsToClient_Fee(ByVal ds As DataSet, ByVal strUpdateStatus As String, _
                            ByVal con As SqlClient.SqlConnection, ByVal Trans As SqlClient.SqlTransaction, _
                                ByVal workQEnvironment As workQEnvironment) As Integer

        '************************************************************************
        ' Purpose:      Posts updates of Client_Fee data (inserts, updates 
        '                   and deletes) to the database.
        ' Inputs:       dataset containing Client_Fee overrides field, 
        '                   constring, ,key value and strUpdateStatus
        ' Returns:      Integer value representing the primary key of the business input row/s added
        '               Posts Interchanges (changes) back to the database
        '************************************************************************

        Dim daUpdater As New SqlClient.SqlDataAdapter
        Dim parameter As SqlClient.SqlParameter
        Dim DeleteCMD, InsertCMD, UpdateCMD As SqlClient.SqlCommand


        '************************** CREATE COMMANDS AND PARAMETERS *************************
        DeleteCMD = New SqlClient.SqlCommand("DeleteClient_FeeByID", con)
        UpdateCMD = New SqlClient.SqlCommand("UpdateClient_FeeByID", con)
        InsertCMD = New SqlClient.SqlCommand("InsertClient_FeeByID", con)

        DeleteCMD.CommandType = CommandType.StoredProcedure
        UpdateCMD.CommandType = CommandType.StoredProcedure
        InsertCMD.CommandType = CommandType.StoredProcedure

        DeleteCMD.Transaction = Trans
        UpdateCMD.Transaction = Trans
        InsertCMD.Transaction = Trans


        daUpdater.DeleteCommand = DeleteCMD
        daUpdater.UpdateCommand = UpdateCMD
        daUpdater.InsertCommand = InsertCMD


        '************************************ DELETE ***********************************

        parameter = daUpdater.DeleteCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CF_ID", DataRowVersion.Current, 0))
        parameter.SourceColumn = "CF_ID"
        ' The delete key comes from the row's Original version because a Deleted row has no
        ' Current one.
        parameter.SourceVersion = DataRowVersion.Original


        daUpdater.DeleteCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@CF_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "CF_ID", DataRowVersion.Current, 0))

        daUpdater.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        '************************************ UPDATE ***********************************


        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CF_ID", DataRowVersion.Current, 0))
        ' DefaultFee is sent as a decimal with precision 14 and scale 2, so it allows at most 12
        ' digits before the point and two after, for example 123456789012.34.
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@DefaultFee", SqlDbType.Decimal, 14, ParameterDirection.Input, False, 14, 2, "DefaultFee", DataRowVersion.Current, 0))
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CF_ID", DataRowVersion.Original, 0))
        ' The fee as originally loaded is sent beside the edited one.
        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@ODefaultFee", SqlDbType.Decimal, 14, ParameterDirection.Input, False, 14, 2, "DefaultFee", DataRowVersion.Original, 0))

        daUpdater.UpdateCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@CF_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "CF_ID", DataRowVersion.Current, 0))

        daUpdater.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        '************************************ INSERT ***********************************

        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CF_ID", DataRowVersion.Current, 0))
        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@DefaultFee", SqlDbType.Decimal, 14, ParameterDirection.Input, False, 14, 2, "DefaultFee", DataRowVersion.Current, 0))

        ' The insert procedure's returned key is copied into CF_ID of the new row.
        daUpdater.InsertCommand.Parameters.Add( _
            New SqlClient.SqlParameter("@CF_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "CF_ID", DataRowVersion.Current, 0))

        daUpdater.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        '**************************************** UPDATE ******************************************
        If ds.HasChanges Then

            ' bug fix - this exposed a bug in the sqlserver/ado.net.  It occassionally did not update
            ' a parameter during an insert or update leaving the parameter set to its default value (ie 0 for ints)
            ' if we get error "update requires a valid updatecommand"
            ' this is related - check code and system error logs (error)

            Try
                ' Posts only rows of "Client_Fee", inside the caller's transaction.
                daUpdater.Update(ds, "Client_Fee")
                ds.Tables("Client_Fee").AcceptChanges()
            Catch exp As Exception
                Throw exp
            End Try

        End If

        'Return primary key
        If ds.Tables("Client_Fee").Rows.Count > 0 Then
            ' Example: a single added row whose insert returns 3 gives 3; an empty table gives 0.
            Return ds.Tables("Client_Fee").Rows(ds.Tables("Client_Fee").Rows.Count - 1).Item("CF_ID")
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Returns a new DataSet named "SelectClient_Master" with a "Client_Master" table holding what
    ''' SelectClient_MasterByID yields for intClient_ID, using the supplied connection or else one
    ''' it opens and closes itself.
    ''' </summary>
    Public Shared Function ExecProcSelectClient_MasterByID( _
                ByVal intClient_ID As Integer, ByVal conTemp As SqlClient.SqlConnection, _
                        ByVal TransTemp As SqlClient.SqlTransaction, _
                                ByVal workQEnvironment As workQEnvironment) As DataSet

        '************************************************************************
        ' Purpose:      Selects data from Client_Master for particular
        '                   rows that match the 'keyvalue' input
        ' Inputs:       dataset containing Client_Master overrides field, 
        '                   constring and ,key value
        ' Returns:      dataset containing Client_Master data
        '************************************************************************

        Dim con As New SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand
        Dim param As SqlClient.SqlParameter

        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet = New DataSet("SelectClient_Master")


        If conTemp Is Nothing Then

            con = New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))

        Else
            con = conTemp
        End If

        ' The command joins TransTemp, which must be Nothing or belong to con.
        cmd = New SqlClient.SqlCommand("SelectClient_MasterByID", con, TransTemp)
        da = New System.Data.SqlClient.SqlDataAdapter(cmd)

        cmd.CommandType = CommandType.StoredProcedure

        param = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intClient_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If

            ' Schema first, then rows, so the table carries column types and key information from
            ' the procedure's result.
            da.FillSchema(ds, SchemaType.Source, "Client_Master")

            da.Fill(ds, "Client_Master")

        Catch exp As Exception
            Throw exp
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try

        ' A key that matches nothing returns the table with its columns and no rows.
        Return ds

    End Function

End Class
