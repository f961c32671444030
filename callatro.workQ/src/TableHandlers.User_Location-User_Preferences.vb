Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers

#Region " User_Location Table Handler"

    ''' <summary>
    ''' Sends the pending changes in the User_Location table of ds to the database and returns the
    ''' UserLoc_ID of the table's last row, or 0 when the table is empty. The DataSet must contain a
    ''' table named exactly User_Location, or the adapter update and the row lookups fail.
    ''' </summary>
    Public Shared Function ApplyDsToUser_Location(ByVal ds As DataSet _
                                                , ByVal strUpdateStatus As String _
                                                , ByVal con As SqlConnection _
                                                , ByVal Trans As SqlTransaction _
                                                , ByVal workQEnvironment As WorkQEnvironment) As Integer

        ' SqlDataAdapter.Update picks one command per changed row: Added rows go to the insert
        ' procedure, Modified rows to the update procedure and Deleted rows to the delete
        ' procedure.
        Dim cmdDelete As New SqlCommand("DeleteUser_LocationByID", con)
        Dim cmdUpdate As New SqlCommand("UpdateUser_LocationByID", con)
        Dim cmdInsert As New SqlCommand("InsertUser_LocationByID", con)

        Dim prm As SqlParameter
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter

        ' Without StoredProcedure, the procedure names above would be sent as plain text batches
        ' and their parameters would not bind by name.
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure

        ' Every command joins the caller's transaction. SqlClient rejects a command on a
        ' connection with an open local transaction unless the command carries that transaction,
        ' and it rejects a transaction that belongs to another connection, so Trans must come from
        ' con.
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        da.DeleteCommand = cmdDelete
        da.UpdateCommand = cmdUpdate
        da.InsertCommand = cmdInsert

        ' -----------------------
        'Add the Input parameter and set its properties.
        '-----------------------

        prm = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UserLoc_ID", DataRowVersion.Current, 0))
        ' A Deleted row has no Current version, and reading it throws. The key for the delete is
        ' therefore taken from the Original version, which overrides the Current version set in
        ' the constructor.
        prm.SourceColumn = "UserLoc_ID"
        prm.SourceVersion = DataRowVersion.Original
        ' With OutputParameters, the adapter copies whatever the procedure returns in @UserLoc_ID
        ' back into the row's UserLoc_ID column after each command runs.
        da.DeleteCommand.Parameters.Add(New SqlParameter("@UserLoc_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "UserLoc_ID", DataRowVersion.Current, 0))
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' Update sends the current value of every column, with the row's current key as @KeyVal.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UserLoc_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        ' Decimal with precision 9 and scale 6 holds at most 3 digits before the point and 6
        ' after, so the largest magnitude is 999.999999.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Latitude", SqlDbType.Decimal, 9, ParameterDirection.Input, False, 9, 6, "Latitude", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Longitude", SqlDbType.Decimal, 9, ParameterDirection.Input, False, 9, 6, "Longitude", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Altitude", SqlDbType.Decimal, 9, ParameterDirection.Input, False, 9, 6, "Altitude", DataRowVersion.Current, 0))
        ' The O-prefixed parameters carry each column's Original version, meaning the value as
        ' loaded or as last accepted. For example, if Latitude was edited from 1.500000 to
        ' 2.000000, @Latitude is 2.000000 and @OLatitude is 1.500000.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UserLoc_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OLatitude", SqlDbType.Decimal, 9, ParameterDirection.Input, False, 9, 6, "Latitude", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OLongitude", SqlDbType.Decimal, 9, ParameterDirection.Input, False, 9, 6, "Longitude", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OAltitude", SqlDbType.Decimal, 9, ParameterDirection.Input, False, 9, 6, "Altitude", DataRowVersion.Original, 0))
        ' This output parameter lets the update procedure hand back the key, which is then written
        ' into the row.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@UserLoc_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "UserLoc_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' Insert also sends the row's current key as @KeyVal. The key the row finally keeps is the
        ' one returned through the @UserLoc_ID output parameter.
        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UserLoc_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Latitude", SqlDbType.Decimal, 9, ParameterDirection.Input, False, 9, 6, "Latitude", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Longitude", SqlDbType.Decimal, 9, ParameterDirection.Input, False, 9, 6, "Longitude", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Altitude", SqlDbType.Decimal, 9, ParameterDirection.Input, False, 9, 6, "Altitude", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@UserLoc_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "UserLoc_ID", DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges looks at the whole DataSet, so this block also runs when only another table
        ' changed. In that case Update finds no changed rows in User_Location and sends nothing.
        If ds.HasChanges Then

            Try
                ' Update walks the table's rows in order and runs one procedure call per changed
                ' row. The first failing call raises an exception and stops the walk. Calls
                ' already made stay inside Trans until the caller commits or rolls back.
                da.Update(ds, "User_Location")

                ' Table is now auto updated
                ds.Tables("User_Location").AcceptChanges()
            Catch ex As Exception
                ' On failure, the AcceptChanges call is skipped and the exception reaches the
                ' caller, so the caller can roll back Trans while unsent rows keep their pending
                ' state.
                Throw ex
            End Try
        End If

        ' The key comes from the last row by position, not the newest row. Example: rows with keys
        ' 7 and 8 plus an appended new row whose key came back as 12 give 12; if the new row had
        ' been inserted at position 0, the result would be 8. Deleted rows were removed by
        ' AcceptChanges, so they never count.
        If ds.Tables("User_Location").Rows.Count > 0 Then
            ' DirectCast needs a boxed Integer, so a DBNull key in the last row throws
            ' InvalidCastException.
            ApplyDsToUser_Location = DirectCast(ds.Tables("User_Location").Rows(ds.Tables("User_Location").Rows.Count - 1).Item("UserLoc_ID"), Integer)
        Else
            ' 0 is also returned when every row was deleted.
            ApplyDsToUser_Location = 0
        End If

    End Function

#End Region

#Region " User_Master Table Handler"

    ''' <summary>
    ''' Returns a new DataSet holding a User_Master table with the rows that SelectUser_MasterByID
    ''' returns for intUser_ID.
    ''' </summary>
    Public Shared Function ExecProcSelectUser_MasterByID(ByVal intUser_ID As Integer _
                                              , ByVal conTemp As SqlConnection _
                                              , ByVal TransTemp As SqlTransaction _
                                              , ByVal workQEnvironment As WorkQEnvironment) As DataSet
        Dim conThisNewConnection As New SqlConnection

        ' With no caller connection, a private connection is built from the environment's
        ' connection string and is opened and closed here. Otherwise the caller's connection is
        ' used, and this function never opens or closes it.
        If conTemp Is Nothing Then
            conThisNewConnection = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conThisNewConnection = conTemp
        End If

        ' TransTemp lets the read run inside the caller's transaction. When conTemp is Nothing,
        ' TransTemp must also be Nothing, because SqlClient rejects a transaction that does not
        ' belong to the command's connection.
        Dim cmd As New SqlCommand("SelectUser_MasterByID", conThisNewConnection, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectUser_Master")
        Dim prm As SqlParameter

        cmd.CommandType = CommandType.StoredProcedure

        prm = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The key is the only input, sent as @KeyVal.
        prm.Value = intUser_ID

        Try
            If conTemp Is Nothing Then conThisNewConnection.Open()
            ' FillSchema runs before Fill so the table gets the source's column types, lengths,
            ' nullability and primary key. ApplyDsToUser_Master then works on properly typed
            ' columns, and the DirectCast to Integer on User_ID holds.
            da.FillSchema(ds, SchemaType.Source, "User_Master")
            da.Fill(ds, "User_Master")
        Catch ex As Exception
            Throw ex
        Finally
            ' Only a connection opened in this function is closed here, on success or failure.
            If conTemp Is Nothing Then conThisNewConnection.Close()
        End Try

        ExecProcSelectUser_MasterByID = ds
    End Function

    ''' <summary>
    ''' Sends the pending changes in the User_Master table of ds, in the same way as
    ''' ApplyDsToUser_Location, and returns the User_ID of the table's last row, or 0 when the table
    ''' is empty.
    ''' </summary>
    Public Shared Function ApplyDsToUser_Master(ByVal ds As DataSet _
                                                , ByVal strUpdateStatus As String _
                                                , ByVal con As SqlConnection _
                                                , ByVal Trans As SqlTransaction _
                                                , ByVal workQEnvironment As WorkQEnvironment) As Integer

        Dim cmdDelete As New SqlCommand("DeleteUser_MasterByID", con)
        Dim cmdUpdate As New SqlCommand("UpdateUser_MasterByID", con)
        Dim cmdInsert As New SqlCommand("InsertUser_MasterByID", con)

        Dim prm As SqlParameter
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter

        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure

        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        da.DeleteCommand = cmdDelete
        da.UpdateCommand = cmdUpdate
        da.InsertCommand = cmdInsert

        ' -----------------------
        'Add the Input parameter and set its properties.
        '-----------------------

        prm = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        ' Deleted rows expose only their Original version, so the delete key is read from there.
        prm.SourceColumn = "User_ID"
        prm.SourceVersion = DataRowVersion.Original
        ' The delete command also declares an output parameter and OutputParameters, as the update
        ' and insert commands do.
        da.DeleteCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        ' For NVarChar parameters, Size caps how many characters are sent. SqlClient truncates
        ' longer strings, so a 35-character LoginName sent through a size-30 parameter reaches the
        ' procedure as its first 30 characters.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@UserCode", SqlDbType.NVarChar, 19, ParameterDirection.Input, False, 0, 0, "UserCode", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@LastName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "LastName", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@FirstName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "FirstName", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@PreferredName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "PreferredName", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@LoginName", SqlDbType.NVarChar, 30, ParameterDirection.Input, False, 0, 0, "LoginName", DataRowVersion.Current, 0))
        ' Int parameters ignore the size argument, since the type fixes the width.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@MaxHighPriorityTasks", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "MaxHighPriorityTasks", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@MaxTasks", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "MaxTasks", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@LM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "LM_ID", DataRowVersion.Current, 0))
        ' Decimal with precision 14 and scale 2 allows up to 12 integer digits and 2 decimal
        ' places, for example 999999999999.99.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Cost", SqlDbType.Decimal, 14, ParameterDirection.Input, False, 14, 2, "Cost", DataRowVersion.Current, 0))
        ' The Bit parameters carry Boolean columns, where True is sent as 1 and False as 0.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@IsStudioLicenced", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsStudioLicenced", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@IsProcMonitorLicenced", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsProcMonitorLicenced", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@UserContact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "UserContact_ID", DataRowVersion.Current, 0))
        ' From here, the O-prefixed parameters repeat each column with its Original version, so
        ' the update procedure receives both the before and the after value of every field.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OUserCode", SqlDbType.NVarChar, 19, ParameterDirection.Input, False, 0, 0, "UserCode", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OLastName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "LastName", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OFirstName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "FirstName", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OPreferredName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "PreferredName", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OLoginName", SqlDbType.NVarChar, 30, ParameterDirection.Input, False, 0, 0, "LoginName", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OMaxHighPriorityTasks", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "MaxHighPriorityTasks", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OMaxTasks", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "MaxTasks", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OLM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "LM_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OCost", SqlDbType.Decimal, 14, ParameterDirection.Input, False, 14, 2, "Cost", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OIsStudioLicenced", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsStudioLicenced", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OIsProcMonitorLicenced", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsProcMonitorLicenced", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OUserContact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "UserContact_ID", DataRowVersion.Original, 0))
        ' The User_ID returned by the update procedure is copied back into the row.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' Insert sends the same current-version columns as update, without the O-prefixed set,
        ' because an Added row has no Original version.
        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@UserCode", SqlDbType.NVarChar, 19, ParameterDirection.Input, False, 0, 0, "UserCode", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@LastName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "LastName", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@FirstName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "FirstName", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@PreferredName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "PreferredName", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@LoginName", SqlDbType.NVarChar, 30, ParameterDirection.Input, False, 0, 0, "LoginName", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@MaxHighPriorityTasks", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "MaxHighPriorityTasks", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@MaxTasks", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "MaxTasks", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@LM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "LM_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Cost", SqlDbType.Decimal, 14, ParameterDirection.Input, False, 14, 2, "Cost", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@IsStudioLicenced", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsStudioLicenced", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@IsProcMonitorLicenced", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsProcMonitorLicenced", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@UserContact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "UserContact_ID", DataRowVersion.Current, 0))
        ' The key returned here replaces whatever User_ID the new row held in the DataTable.
        da.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' The check covers every table in ds, not only User_Master.
        If ds.HasChanges Then

            Try
                ' Each successfully sent row is accepted by the adapter itself. The explicit
                ' AcceptChanges afterward also clears any rows the adapter left pending.
                da.Update(ds, "User_Master")

                ' Table is now auto updated
                ds.Tables("User_Master").AcceptChanges()
            Catch ex As Exception
                ' The exception reaches the caller with the changes of the failing row and all
                ' later rows still pending.
                Throw ex
            End Try
        End If

        ' The result is the key of the last row by position, after the update has run.
        If ds.Tables("User_Master").Rows.Count > 0 Then
            ' If User_ID is DBNull in the last row, this cast throws.
            ApplyDsToUser_Master = DirectCast(ds.Tables("User_Master").Rows(ds.Tables("User_Master").Rows.Count - 1).Item("User_ID"), Integer)
        Else
            ApplyDsToUser_Master = 0
        End If

    End Function

#End Region

#Region " User_Preferences Table Handler"

    ''' <summary>
    ''' Reads the User_Preferences rows for intUP_ID into a new DataSet, opening a private
    ''' connection only when conTemp is Nothing.
    ''' </summary>
    Public Shared Function ExecProcSelectUser_PreferencesByID(ByVal intUP_ID As Integer _
                                              , ByVal conTemp As SqlConnection _
                                              , ByVal TransTemp As SqlTransaction _
                                              , ByVal workQEnvironment As WorkQEnvironment) As DataSet
        Dim conThisNewConnection As New SqlConnection

        If conTemp Is Nothing Then
            ' The connection string depends on the environment passed in, so the same call can
            ' target different databases.
            conThisNewConnection = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conThisNewConnection = conTemp
        End If

        ' The command carries TransTemp so the read takes part in the caller's transaction when
        ' one is given.
        Dim cmd As New SqlCommand("SelectUser_PreferencesByID", conThisNewConnection, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectUser_Preferences")
        Dim prm As SqlParameter

        cmd.CommandType = CommandType.StoredProcedure

        prm = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        prm.Value = intUP_ID

        Try
            If conTemp Is Nothing Then conThisNewConnection.Open()
            ' Loading the schema gives UP_ID its integer type and primary key before the rows
            ' arrive.
            da.FillSchema(ds, SchemaType.Source, "User_Preferences")
            da.Fill(ds, "User_Preferences")
        Catch ex As Exception
            Throw ex
        Finally
            ' A caller-supplied connection is left open for further work in the same transaction.
            If conTemp Is Nothing Then conThisNewConnection.Close()
        End Try

        ExecProcSelectUser_PreferencesByID = ds
    End Function

    ''' <summary>
    ''' Writes the pending changes in the User_Preferences table of ds through the three procedures
    ''' below and returns the UP_ID of the table's last row, or 0 when the table is empty.
    ''' </summary>
    Public Shared Function ApplyDsToUser_Preferences(ByVal ds As DataSet _
                                                , ByVal strUpdateStatus As String _
                                                , ByVal con As SqlConnection _
                                                , ByVal Trans As SqlTransaction _
                                                , ByVal workQEnvironment As WorkQEnvironment) As Integer

        ' All three commands share con, and the adapter runs them one row at a time.
        Dim cmdDelete As New SqlCommand("DeleteUser_PreferencesByID", con)
        Dim cmdUpdate As New SqlCommand("UpdateUser_PreferencesByID", con)
        Dim cmdInsert As New SqlCommand("InsertUser_PreferencesByID", con)

        Dim prm As SqlParameter
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter

        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure

        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        da.DeleteCommand = cmdDelete
        da.UpdateCommand = cmdUpdate
        da.InsertCommand = cmdInsert

        ' -----------------------
        'Add the Input parameter and set its properties.
        '-----------------------

        prm = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UP_ID", DataRowVersion.Current, 0))
        ' The delete key comes from the Original version, because a Deleted row has no Current
        ' values to read.
        prm.SourceColumn = "UP_ID"
        prm.SourceVersion = DataRowVersion.Original
        da.DeleteCommand.Parameters.Add(New SqlParameter("@UP_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "UP_ID", DataRowVersion.Current, 0))
        ' This makes the adapter read @UP_ID back into the row after each delete call.
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' Update sends the current UP_ID, User_ID and DocEdit_ID, followed by the Original version
        ' of each of them.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UP_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@DocEdit_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "DocEdit_ID", DataRowVersion.Current, 0))
        ' For example, moving a preference from DocEdit_ID 3 to 5 sends @DocEdit_ID 5 and
        ' @ODocEdit_ID 3, with @KeyVal and @OKeyVal both holding the unchanged UP_ID.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UP_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ODocEdit_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "DocEdit_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@UP_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "UP_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' Insert sends only current values, because an Added row has no Original version to read.
        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "UP_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@DocEdit_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "DocEdit_ID", DataRowVersion.Current, 0))
        ' The UP_ID returned by the insert procedure is written into the new row before the
        ' adapter accepts it.
        da.InsertCommand.Parameters.Add(New SqlParameter("@UP_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "UP_ID", DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' When the DataSet has no pending changes, no procedure runs and only the last-row key is
        ' computed.
        If ds.HasChanges Then

            Try
                ' A failure in any row stops the remaining rows. Rows already sent remain part of
                ' Trans, to be committed or rolled back by the caller.
                da.Update(ds, "User_Preferences")

                ' Table is now auto updated
                ds.Tables("User_Preferences").AcceptChanges()
            Catch ex As Exception
                ' The exception passes to the caller without AcceptChanges, so pending rows can be
                ' retried or discarded.
                Throw ex
            End Try
        End If

        ' The key is read from the last row by position after deleted rows have been removed.
        If ds.Tables("User_Preferences").Rows.Count > 0 Then
            ApplyDsToUser_Preferences = DirectCast(ds.Tables("User_Preferences").Rows(ds.Tables("User_Preferences").Rows.Count - 1).Item("UP_ID"), Integer)
        Else
            ' 0 is returned both for a table that was empty and for one whose rows were all
            ' deleted.
            ApplyDsToUser_Preferences = 0
        End If

    End Function

#End Region

End Class
