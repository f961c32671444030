' Reads single records from, and writes DataSet changes back to, four tables (Role_Project,
' Role_User, Source, Studio_Tool_Category), using stored procedures only. The ExecProcSelect
' functions load one record by integer key into a new DataSet, with the table's schema applied,
' and create and close their own connection only when the caller passes none. The ApplyDsTo
' functions send each pending row change in a named DataSet table through delete, update and
' insert procedures on the caller's connection and transaction, then return the key of that
' table's last row. A typical round trip loads a record with a select function, edits the DataSet,
' and applies it with the matching ApplyDsTo function inside a transaction.
Imports System
Imports System.Data
Imports Microsoft.VisualBasic
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects


Partial Public Class TableHandlers

    ''' <summary>
    ''' Sends the pending changes in the DataSet's Role_Project table to the database and returns
    ''' the RP_ID of the table's last row. The DataSet must contain a table named Role_Project, and
    ''' Trans must have been begun on con.
    ''' </summary>
    Public Shared Function ApplyDsToRole_Project(ByVal ds As DataSet, _
       ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        Dim cmdDelete, cmdInsert, cmdUpdate As SqlCommand
        Dim paramKeyVal As SqlParameter

        Dim da As New SqlDataAdapter()

        ' All three commands share con and Trans, so every row change made here commits or rolls
        ' back together with the caller's other work in that transaction.
        cmdDelete = New SqlCommand("DeleteRole_ProjectByID", con)
        cmdUpdate = New SqlCommand("UpdateRole_ProjectByID", con)
        cmdInsert = New SqlCommand("InsertRole_ProjectByID", con)
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure

        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        da.DeleteCommand = cmdDelete
        da.UpdateCommand = cmdUpdate
        da.InsertCommand = cmdInsert

        ' A deleted row exposes only its original values, so the key is switched to
        ' DataRowVersion.Original after construction. Reading the Current version of a deleted row
        ' raises an exception.
        paramKeyVal = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RP_ID", DataRowVersion.Current, 0))
        paramKeyVal.SourceColumn = "RP_ID"
        paramKeyVal.SourceVersion = DataRowVersion.Original
        ' Each command has an output parameter named after the key, and UpdatedRowSource is
        ' OutputParameters. The adapter therefore copies the returned value into the row's RP_ID
        ' after every call. For an insert, this is how a key assigned by the database replaces the
        ' row's local value.
        da.DeleteCommand.Parameters.Add(New SqlParameter("@RP_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "RP_ID", DataRowVersion.Current, 0))
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' The update procedure receives each column twice: the current value in the plain
        ' parameter and the value as loaded in the O-prefixed one. For example, a rate edited from
        ' 80.00 to 95.50 sends @ChargeoutRate 95.50 and @OChargeoutRate 80.00.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RP_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@PM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PM_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Current, 0))
        ' Precision 14 with scale 2 gives up to twelve digits before the decimal point and two
        ' after it.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ChargeoutRate", SqlDbType.Decimal, 14, ParameterDirection.Input, False, CType(14, Byte), CType(2, Byte), "ChargeoutRate", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RP_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OPM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PM_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ORole_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OChargeoutRate", SqlDbType.Decimal, 14, ParameterDirection.Input, False, CType(14, Byte), CType(2, Byte), "ChargeoutRate", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@RP_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "RP_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' An insert sends only current values, so @KeyVal carries whatever RP_ID the new row holds
        ' locally until the procedure's output overwrites it.
        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RP_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@PM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PM_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@ChargeoutRate", SqlDbType.Decimal, 14, ParameterDirection.Input, False, CType(14, Byte), CType(2, Byte), "ChargeoutRate", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@RP_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "RP_ID", DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges checks the whole DataSet. A change in another table alone still reaches
        ' Update here, which then finds no changed Role_Project rows and sends nothing.
        If ds.HasChanges() Then
            Try
                ' Update walks the table's rows and chooses the delete, update or insert command
                ' from each row's RowState. Unchanged rows are skipped.
                da.Update(ds, "Role_Project")
                ' AcceptChanges marks every row Unchanged and drops deleted rows, so a second call
                ' with the same DataSet sends nothing again.
                ds.Tables("Role_Project").AcceptChanges()
            Catch e As Exception
                ' Nothing is rolled back here; the caller that owns Trans decides what to do after
                ' the failure.
                Throw e
            End Try
        End If

        ' The key of the last row is returned whether or not anything changed. For example, rows 5
        ' and 7 plus one appended row numbered 12 by the insert procedure return 12, and an empty
        ' table returns 0. That row's RP_ID must hold an integer, because DirectCast of DBNull
        ' throws InvalidCastException.
        If ds.Tables("Role_Project").Rows.Count > 0 Then
            Return DirectCast(ds.Tables("Role_Project").Rows(ds.Tables("Role_Project").Rows.Count - 1)("RP_ID"), Integer)
        Else
            Return 0
        End If

    End Function


    ''' <summary>
    ''' Loads the Role_User record whose key equals intRU_ID. When conTemp is Nothing, the method
    ''' builds a connection from workQEnvironment and owns it. Otherwise it uses conTemp as given
    ''' and leaves its state to the caller. TransTemp must be Nothing or a transaction begun on that
    ''' connection.
    ''' </summary>
    Public Shared Function ExecProcSelectRole_UserByID(ByVal intRU_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim conLocal As New SqlConnection
        Dim paramKeyVal As SqlParameter

        If conTemp Is Nothing Then
            conLocal = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conLocal = conTemp
        End If

        Dim cmdLocal As New SqlCommand("SelectRole_UserByID", conLocal, TransTemp)
        Dim daLocal As New SqlDataAdapter(cmdLocal)
        Dim dsLocal As New DataSet("SelectRole_User")

        cmdLocal.CommandType = CommandType.StoredProcedure
        paramKeyVal = cmdLocal.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' @KeyVal is the procedure's only input, and its result set becomes the Role_User table of
        ' the returned DataSet.
        paramKeyVal.Value = intRU_ID

        Try
            If conTemp Is Nothing Then
                conLocal.Open()
            End If

            ' FillSchema runs first so the table gets the source's column types, primary key and
            ' constraints. An edited copy can then go to ApplyDsToRole_User with its keys in
            ' place. Fill then adds the rows, or leaves the table empty when no record matches.
            daLocal.FillSchema(dsLocal, SchemaType.Source, "Role_User")
            daLocal.Fill(dsLocal, "Role_User")

        Catch e As Exception
            Throw e
        Finally
            ' The connection is closed in Finally only when it was created here, so a failing
            ' query still releases it while a caller's connection stays open for its transaction.
            If conTemp Is Nothing Then
                conLocal.Close()
            End If
        End Try

        Return dsLocal

    End Function


    ''' <summary>
    ''' Works like ApplyDsToRole_Project but for the Role_User table, keyed by RU_ID, with Role_ID,
    ''' User_ID and PercentOfWorkload as data columns. It returns the last row's RU_ID, or 0 for an
    ''' empty table.
    ''' </summary>
    Public Shared Function ApplyDsToRole_User(ByVal ds As DataSet, _
       ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        Dim cmdDelete, cmdInsert, cmdUpdate As SqlCommand
        Dim paramKeyVal As SqlParameter

        Dim da As New SqlDataAdapter()

        cmdDelete = New SqlCommand("DeleteRole_UserByID", con)
        cmdUpdate = New SqlCommand("UpdateRole_UserByID", con)
        cmdInsert = New SqlCommand("InsertRole_UserByID", con)
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure

        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        da.DeleteCommand = cmdDelete
        da.UpdateCommand = cmdUpdate
        da.InsertCommand = cmdInsert

        ' The delete key is read from the Original version, because deleted rows have no Current
        ' values to read.
        paramKeyVal = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RU_ID", DataRowVersion.Current, 0))
        paramKeyVal.SourceColumn = "RU_ID"
        paramKeyVal.SourceVersion = DataRowVersion.Original
        da.DeleteCommand.Parameters.Add(New SqlParameter("@RU_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "RU_ID", DataRowVersion.Current, 0))
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RU_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "User_ID", DataRowVersion.Current, 0))
        ' Precision 18 with scale 0 declares PercentOfWorkload as whole numbers of up to 18
        ' digits, both here and in the original-value parameter below.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@PercentOfWorkload", SqlDbType.Decimal, 18, ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "PercentOfWorkload", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RU_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ORole_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "User_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OPercentOfWorkload", SqlDbType.Decimal, 18, ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "PercentOfWorkload", DataRowVersion.Original, 0))
        ' The output @RU_ID is copied back into each row's RU_ID, because UpdatedRowSource is
        ' OutputParameters.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@RU_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "RU_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RU_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "User_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@PercentOfWorkload", SqlDbType.Decimal, 18, ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "PercentOfWorkload", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@RU_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "RU_ID", DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        If ds.HasChanges() Then
            Try
                ' Rows are sent in table order, each through the command that matches its
                ' RowState, all inside Trans.
                da.Update(ds, "Role_User")
                ds.Tables("Role_User").AcceptChanges()
            Catch e As Exception
                ' No rollback happens here; the caller holding Trans decides.
                Throw e
            End Try
        End If

        ' For example, two rows keyed 3 and 9 return 9, whichever row changed; no rows returns 0.
        If ds.Tables("Role_User").Rows.Count > 0 Then
            Return DirectCast(ds.Tables("Role_User").Rows(ds.Tables("Role_User").Rows.Count - 1)("RU_ID"), Integer)
        Else
            Return 0
        End If

    End Function


    ''' <summary>
    ''' Loads the Source record whose key equals intSource_ID into a new DataSet, opening and
    ''' closing a connection itself only when conTemp is Nothing.
    ''' </summary>
    Public Shared Function ExecProcSelectSourceByID(ByVal intSource_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim conLocal As New SqlConnection
        Dim paramKeyVal As SqlParameter

        If conTemp Is Nothing Then
            conLocal = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conLocal = conTemp
        End If

        Dim cmdLocal As New SqlCommand("SelectSourceByID", conLocal, TransTemp)
        Dim daLocal As New SqlDataAdapter(cmdLocal)
        Dim dsLocal As New DataSet("SelectSource")

        cmdLocal.CommandType = CommandType.StoredProcedure
        paramKeyVal = cmdLocal.Parameters.Add("@KeyVal", SqlDbType.Int)
        paramKeyVal.Value = intSource_ID

        ' Opening happens inside Try, so the Finally below closes a locally built connection even
        ' when the query fails.
        Try
            If conTemp Is Nothing Then
                conLocal.Open()
            End If

            ' The schema is loaded before the data so the Source table carries its key and column
            ' limits, such as string lengths, for later edits and ApplyDsToSource.
            daLocal.FillSchema(dsLocal, SchemaType.Source, "Source")
            daLocal.Fill(dsLocal, "Source")

        Catch e As Exception
            Throw e
        Finally
            If conTemp Is Nothing Then
                conLocal.Close()
            End If
        End Try

        Return dsLocal

    End Function


    ''' <summary>
    ''' Works like ApplyDsToRole_Project for the Source table, keyed by Source_ID, with GBinding_ID,
    ''' SourceCode and SourceDesc as data columns. It returns the last row's Source_ID, or 0 when
    ''' the table is empty.
    ''' </summary>
    Public Shared Function ApplyDsToSource(ByVal ds As DataSet, _
       ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        Dim cmdDelete, cmdInsert, cmdUpdate As SqlCommand
        Dim paramKeyVal As SqlParameter

        Dim da As New SqlDataAdapter()

        cmdDelete = New SqlCommand("DeleteSourceByID", con)
        cmdUpdate = New SqlCommand("UpdateSourceByID", con)
        cmdInsert = New SqlCommand("InsertSourceByID", con)
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure

        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        da.DeleteCommand = cmdDelete
        da.UpdateCommand = cmdUpdate
        da.InsertCommand = cmdInsert

        ' Deleted rows expose only original values, so the delete key uses
        ' DataRowVersion.Original.
        paramKeyVal = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Source_ID", DataRowVersion.Current, 0))
        paramKeyVal.SourceColumn = "Source_ID"
        paramKeyVal.SourceVersion = DataRowVersion.Original
        da.DeleteCommand.Parameters.Add(New SqlParameter("@Source_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Source_ID", DataRowVersion.Current, 0))
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Source_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@GBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GBinding_ID", DataRowVersion.Current, 0))
        ' SourceCode is declared as NVarChar of 16 characters and SourceDesc as 50 characters in
        ' the update, original-value and insert parameters alike.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@SourceCode", SqlDbType.NVarChar, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SourceCode", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@SourceDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SourceDesc", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Source_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OGBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GBinding_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OSourceCode", SqlDbType.NVarChar, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SourceCode", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OSourceDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SourceDesc", DataRowVersion.Original, 0))
        ' After each call, the output @Source_ID is written back into the row's Source_ID, so
        ' inserted rows receive the key the procedure returns.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Source_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Source_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Source_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@GBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GBinding_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@SourceCode", SqlDbType.NVarChar, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SourceCode", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@SourceDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SourceDesc", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Source_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Source_ID", DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges covers every table in the DataSet, not only Source.
        If ds.HasChanges() Then
            Try
                da.Update(ds, "Source")
                ' Accepting changes makes a repeated call with the same DataSet send nothing.
                ds.Tables("Source").AcceptChanges()
            Catch e As Exception
                Throw e
            End Try
        End If

        ' The last row in table order supplies the result, so after an insert that appends a row,
        ' it is the new row's key; its Source_ID must not be DBNull.
        If ds.Tables("Source").Rows.Count > 0 Then
            Return DirectCast(ds.Tables("Source").Rows(ds.Tables("Source").Rows.Count - 1)("Source_ID"), Integer)
        Else
            Return 0
        End If

    End Function


    ''' <summary>
    ''' Loads the Studio_Tool_Category record whose key equals intToolCategory_ID. A connection is
    ''' built from workQEnvironment and opened and closed here only when conTemp is Nothing.
    ''' </summary>
    Public Shared Function ExecProcSelectStudio_Tool_CategoryByID(ByVal intToolCategory_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim conLocal As New SqlConnection
        Dim paramKeyVal As SqlParameter

        If conTemp Is Nothing Then
            conLocal = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conLocal = conTemp
        End If

        Dim cmdLocal As New SqlCommand("SelectStudio_Tool_CategoryByID", conLocal, TransTemp)
        Dim daLocal As New SqlDataAdapter(cmdLocal)
        Dim dsLocal As New DataSet("SelectStudio_Tool_Category")

        cmdLocal.CommandType = CommandType.StoredProcedure
        paramKeyVal = cmdLocal.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The key goes in as @KeyVal, the same parameter name the other select procedures in this
        ' file use.
        paramKeyVal.Value = intToolCategory_ID

        Try
            If conTemp Is Nothing Then
                conLocal.Open()
            End If

            ' FillSchema gives the table its source key and constraints before Fill adds any
            ' matching rows; no match leaves an empty table with its columns defined.
            daLocal.FillSchema(dsLocal, SchemaType.Source, "Studio_Tool_Category")
            daLocal.Fill(dsLocal, "Studio_Tool_Category")

        Catch e As Exception
            Throw e
        Finally
            ' Only a connection built inside this method is closed, so a caller's connection and
            ' transaction stay usable afterward.
            If conTemp Is Nothing Then
                conLocal.Close()
            End If
        End Try

        Return dsLocal

    End Function


End Class
