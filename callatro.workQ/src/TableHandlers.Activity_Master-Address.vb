' Sends pending DataSet row changes to stored procedures for two tables, and reads single rows by
' key into new DataSets. Each ApplyDsTo function builds a SqlDataAdapter whose delete, update and
' insert commands run on the caller's connection and transaction, pushes every changed row of one
' named table, accepts the changes and returns the key of that table's last row. Each
' ExecProcSelect function uses the caller's connection when one is given, or opens and closes its
' own from GetConnectionString, and fills schema then data under a fixed table name. The caller
' owns the connection and transaction passed to the Apply functions and decides whether to commit
' or roll back. The table name a select function fills, such as "Activity_Outcome", is the name
' the matching Apply function looks up.
Imports System.Data.SqlClient


Partial Public Class TableHandlers

    '*************** Activity_MasterS*******************

    Public Shared Function ApplyDsToActivity_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As Integer

        Dim cmdDelete As SqlCommand
        Dim cmdInsert As SqlCommand
        Dim cmdUpdate As SqlCommand
        Dim param As SqlParameter

        Dim daActivity_Master As New SqlDataAdapter

        ' All three commands share the caller's connection; when Trans is not Nothing it must
        ' belong to con, and con must already be open, because nothing here opens it.
        cmdDelete = New SqlCommand("DeleteActivity_MasterByID", con)
        cmdUpdate = New SqlCommand("UpdateActivity_MasterByID", con)
        cmdInsert = New SqlCommand("InsertActivity_MasterByID", con)

        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure

        cmdDelete.Transaction = Trans
        cmdInsert.Transaction = Trans
        cmdUpdate.Transaction = Trans

        daActivity_Master.DeleteCommand = cmdDelete
        daActivity_Master.UpdateCommand = cmdUpdate
        daActivity_Master.InsertCommand = cmdInsert

        '---------------------------------------------------------------
        '   Delete Parameters
        '---------------------------------------------------------------

        param = daActivity_Master.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AM_ID", DataRowVersion.Current, 0))
        ' A deleted row has no Current version, so reading it would throw; switching to Original
        ' takes the AM_ID the row had when it was loaded or last accepted.
        param.SourceColumn = "AM_ID"
        param.SourceVersion = DataRowVersion.Original

        ' With UpdatedRowSource set to OutputParameters, the adapter copies this output value back
        ' into the row's AM_ID after the command runs.
        daActivity_Master.DeleteCommand.Parameters.Add(New SqlParameter("@AM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AM_ID", DataRowVersion.Current, 0))
        daActivity_Master.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        '---------------------------------------------------------------
        '   update Parameters
        '---------------------------------------------------------------

        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AM_ID", DataRowVersion.Current, 0))

        ' Size is ignored for fixed-length types such as Int and Bit; it matters only for the
        ' VarChar and NVarChar columns, where longer values are cut to 200 and 150 characters.
        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@AC_Category_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AC_Category_ID", DataRowVersion.Current, 0))

        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@ToolB_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ToolB_ID", DataRowVersion.Current, 0))

        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@ActivityDescription", SqlDbType.VarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityDescription", DataRowVersion.Current, 0))

        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@IsTasking", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsTasking", DataRowVersion.Current, 0))

        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@ActivityDataType", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityDataType", DataRowVersion.Current, 0))

        ' 1073741823 is 2^30 - 1, the largest size a parameter can take, so the Xml value is not
        ' cut short.
        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@Properties", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Properties", DataRowVersion.Current, 0))

        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@BaselineEstimateMins", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BaselineEstimateMins", DataRowVersion.Current, 0))

        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@Status", SqlDbType.SmallInt, 5, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", DataRowVersion.Current, 0))

        ' @KeyVal reads the current AM_ID. @OKeyVal and the other @O parameters take the
        ' Original version, which holds the values from when the row was loaded or last accepted.
        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AM_ID", DataRowVersion.Original, 0))

        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@OAC_Category_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AC_Category_ID", DataRowVersion.Original, 0))

        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@OToolB_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ToolB_ID", DataRowVersion.Original, 0))

        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@OActivityDescription", SqlDbType.VarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityDescription", DataRowVersion.Original, 0))

        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@OIsTasking", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsTasking", DataRowVersion.Original, 0))

        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@OActivityDataType", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityDataType", DataRowVersion.Original, 0))

        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@OProperties", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Properties", DataRowVersion.Original, 0))

        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@OBaselineEstimateMins", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BaselineEstimateMins", DataRowVersion.Original, 0))

        daActivity_Master.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@OStatus", SqlDbType.SmallInt, 5, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", DataRowVersion.Original, 0))


        ' After an update the procedure's output AM_ID is written back to the row, so the row
        ' carries whatever key the database reports.
        param = daActivity_Master.UpdateCommand.Parameters.Add(New SqlParameter("@AM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AM_ID", DataRowVersion.Current, 0))
        daActivity_Master.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        '---------------------------------------------------------------
        '   Insert Parameters
        '---------------------------------------------------------------

        daActivity_Master.InsertCommand.Parameters.Add( _
                    New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AM_ID", DataRowVersion.Current, 0))

        daActivity_Master.InsertCommand.Parameters.Add( _
                    New SqlParameter("@AC_Category_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AC_Category_ID", DataRowVersion.Current, 0))

        daActivity_Master.InsertCommand.Parameters.Add( _
                    New SqlParameter("@ToolB_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ToolB_ID", DataRowVersion.Current, 0))

        daActivity_Master.InsertCommand.Parameters.Add( _
                    New SqlParameter("@ActivityDescription", SqlDbType.VarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityDescription", DataRowVersion.Current, 0))

        daActivity_Master.InsertCommand.Parameters.Add( _
                    New SqlParameter("@IsTasking", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsTasking", DataRowVersion.Current, 0))

        daActivity_Master.InsertCommand.Parameters.Add( _
                    New SqlParameter("@ActivityDataType", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityDataType", DataRowVersion.Current, 0))

        daActivity_Master.InsertCommand.Parameters.Add( _
                    New SqlParameter("@Properties", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Properties", DataRowVersion.Current, 0))

        daActivity_Master.InsertCommand.Parameters.Add( _
                    New SqlParameter("@BaselineEstimateMins", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BaselineEstimateMins", DataRowVersion.Current, 0))

        daActivity_Master.InsertCommand.Parameters.Add( _
                    New SqlParameter("@Status", SqlDbType.SmallInt, 5, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", DataRowVersion.Current, 0))

        ' After an insert, the key the procedure returns replaces whatever AM_ID the new row held.
        ' The return value at the end of this function reads that written-back key.
        param = daActivity_Master.InsertCommand.Parameters.Add(New SqlParameter("@AM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AM_ID", DataRowVersion.Current, 0))
        daActivity_Master.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges looks at the whole DataSet, not just this table, so this block can run when
        ' only other tables changed; Update then finds no rows here to send.
        If ds.HasChanges Then
            Try
                ' The adapter runs one command per Added, Modified or Deleted row, in row order. A
                ' command that affects no rows raises a DBConcurrencyException, which stops the
                ' loop and reaches the caller.
                daActivity_Master.Update(ds, "Activity_Master")
                ' This runs only when Update finished without an exception. It marks every row
                ' Unchanged and removes Deleted rows, so a second call sends nothing.
                ds.Tables("Activity_Master").AcceptChanges()
            Catch ex As Exception
                ' On failure AcceptChanges is skipped, so rows not yet reached keep their pending
                ' state. The caller's transaction decides whether rows already sent persist.
                Throw ex
            End Try
        End If

        ' The DataSet must hold a table named "Activity_Master"; a missing name gives Nothing
        ' here, and Rows would then throw.
        If ds.Tables("Activity_Master").Rows.Count > 0 Then
            ' Returns the last row's key, which need not be a row that changed. For example, rows
            ' with AM_ID 5, 9 and 12 give 12, and an empty table gives 0. The Object returned by
            ' Item is converted to Integer, so a DBNull key fails here.
            Return ds.Tables("Activity_Master").Rows(ds.Tables("Activity_Master").Rows.Count - 1).Item("AM_ID")
        Else
            Return 0
        End If

    End Function

    '*************** End Of Activity_Master*******************


    '*************** Activity_OutcomeS*******************

    Public Shared Function ExecProcSelectActivity_OutcomeByID(ByVal intAO_ID As Integer, _
                                                          ByVal conTemp As SqlConnection, _
                                                          ByVal TransTemp As SqlTransaction, _
                                                          ByVal workQEnvironment As CommonObjects.workQEnvironment _
                                                          ) As DataSet

        Dim da As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim con As New SqlConnection
        '***********************************************************************
        '*   SelectActivity_OutcomeByID is a stored procedure that selects
        '*   the information for a specific activity outcome
        '***********************************************************************

        If conTemp Is Nothing Then
            ' With no connection supplied, a connection is built for the given environment and is
            ' opened and closed within this call, so the caller gets a disconnected DataSet.
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            ' A supplied connection is used as it is and never opened here, so it must already be
            ' open, and TransTemp, if not Nothing, must belong to it.
            con = conTemp
        End If

        cmd = New SqlCommand("SelectActivity_OutcomeByID", con, TransTemp)
        da = New SqlDataAdapter(cmd)

        ' The table is filled as "Activity_Outcome", which is the name ApplyDsToActivity_Outcome
        ' looks up, so this DataSet can be edited and passed straight to it.
        Dim ds As New DataSet("SelectActivity_Outcome")

        cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' @KeyVal carries the AO_ID to look up.
        param.Value = intAO_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' FillSchema runs the procedure for schema only and adds the columns, types and
            ' primary key. Fill then runs it again for the rows, and because a key is set, rows
            ' with a key already present are merged rather than added twice.
            da.FillSchema(ds, SchemaType.Source, "Activity_Outcome")
            da.Fill(ds, "Activity_Outcome")
            ' Only a connection opened by this call is closed; a caller's connection stays open on
            ' success and on failure alike.
            If conTemp Is Nothing Then
                con.Close()
            End If
        Catch ex As Exception
            ' Closing here on failure keeps a connection opened by this call from staying open
            ' once the exception leaves.
            If conTemp Is Nothing Then
                con.Close()
            End If
            Throw ex
        End Try

        ' When no row matches, the table still exists with its columns and key but has zero rows.
        Return ds

    End Function
    Public Shared Function ApplyDsToActivity_Outcome(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As Integer


        Dim cmdDelete As SqlCommand
        Dim cmdInsert As SqlCommand
        Dim cmdUpdate As SqlCommand
        Dim param As SqlParameter

        Dim daActivity_Outcome As New SqlDataAdapter

        ' Same layout as the Activity_Master function, keyed by AO_ID and using the
        ' Activity_Outcome procedures.
        cmdDelete = New SqlCommand("DeleteActivity_OutcomeByID", con)
        cmdUpdate = New SqlCommand("UpdateActivity_OutcomeByID", con)
        cmdInsert = New SqlCommand("InsertActivity_OutcomeByID", con)

        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure

        cmdDelete.Transaction = Trans
        cmdInsert.Transaction = Trans
        cmdUpdate.Transaction = Trans

        daActivity_Outcome.DeleteCommand = cmdDelete
        daActivity_Outcome.UpdateCommand = cmdUpdate
        daActivity_Outcome.InsertCommand = cmdInsert

        '---------------------------------------------------------------
        '   Delete Parameters
        '---------------------------------------------------------------

        param = daActivity_Outcome.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AO_ID", DataRowVersion.Current, 0))
        ' As for the master table, a deleted row is identified by its Original AO_ID, since its
        ' Current version cannot be read.
        param.SourceColumn = "AO_ID"
        param.SourceVersion = DataRowVersion.Original

        ' The output AO_ID is written back to the row because UpdatedRowSource is set to
        ' OutputParameters on the next line.
        daActivity_Outcome.DeleteCommand.Parameters.Add(New SqlParameter("@AO_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AO_ID", DataRowVersion.Current, 0))
        daActivity_Outcome.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        '---------------------------------------------------------------
        '   update Parameters
        '---------------------------------------------------------------

        daActivity_Outcome.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AO_ID", DataRowVersion.Current, 0))

        daActivity_Outcome.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@AM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AM_ID", DataRowVersion.Current, 0))

        daActivity_Outcome.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@OM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OM_ID", DataRowVersion.Current, 0))

        ' TinyInt holds 0 to 255, so a Weight outside that range fails when the command runs.
        daActivity_Outcome.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@Weight", SqlDbType.TinyInt, 3, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Weight", DataRowVersion.Current, 0))

        ' As with the master table, @OKeyVal and the other @O parameters take the Original
        ' version.
        daActivity_Outcome.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AO_ID", DataRowVersion.Original, 0))

        daActivity_Outcome.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@OAM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AM_ID", DataRowVersion.Original, 0))

        daActivity_Outcome.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@OOM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OM_ID", DataRowVersion.Original, 0))

        daActivity_Outcome.UpdateCommand.Parameters.Add( _
                    New SqlParameter("@OWeight", SqlDbType.TinyInt, 3, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Weight", DataRowVersion.Original, 0))


        ' The output AO_ID from the update procedure overwrites the row's key, as for AM_ID in the
        ' master function.
        param = daActivity_Outcome.UpdateCommand.Parameters.Add(New SqlParameter("@AO_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AO_ID", DataRowVersion.Current, 0))
        daActivity_Outcome.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        '---------------------------------------------------------------
        '   Insert Parameters
        '---------------------------------------------------------------

        daActivity_Outcome.InsertCommand.Parameters.Add( _
                    New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AO_ID", DataRowVersion.Current, 0))

        daActivity_Outcome.InsertCommand.Parameters.Add( _
                    New SqlParameter("@AM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AM_ID", DataRowVersion.Current, 0))

        daActivity_Outcome.InsertCommand.Parameters.Add( _
                    New SqlParameter("@OM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OM_ID", DataRowVersion.Current, 0))

        daActivity_Outcome.InsertCommand.Parameters.Add( _
                    New SqlParameter("@Weight", SqlDbType.TinyInt, 3, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Weight", DataRowVersion.Current, 0))

        ' An inserted row receives the AO_ID the procedure returns, and the return value below
        ' reads that key.
        param = daActivity_Outcome.InsertCommand.Parameters.Add(New SqlParameter("@AO_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AO_ID", DataRowVersion.Current, 0))
        daActivity_Outcome.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Changes in any table of the DataSet make this true; only rows of "Activity_Outcome" are
        ' sent.
        If ds.HasChanges Then
            Try
                daActivity_Outcome.Update(ds, "Activity_Outcome")
                ' Runs only after every changed row was sent; it leaves all rows Unchanged and
                ' drops Deleted ones.
                ds.Tables("Activity_Outcome").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' The DataSet must contain "Activity_Outcome". The result is the AO_ID of the last row,
        ' for example 31 for rows keyed 30 and 31, or 0 when the table is empty.
        If ds.Tables("Activity_Outcome").Rows.Count > 0 Then
            Return ds.Tables("Activity_Outcome").Rows(ds.Tables("Activity_Outcome").Rows.Count - 1).Item("AO_ID")
        Else
            Return 0
        End If

    End Function

    '*************** End Of Activity_Outcome*******************


    '*************** AddressS*******************

    Public Shared Function ExecProcSelectAddressByID(ByVal intAddress_ID As Integer, _
                                                          ByVal conTemp As SqlConnection, _
                                                          ByVal TransTemp As SqlTransaction, _
                                                          ByVal workQEnvironment As CommonObjects.workQEnvironment _
                                                          ) As DataSet

        Dim da As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim con As New SqlConnection
        '***********************************************************************
        '*   SelectAddressByID is a stored procedure that selects
        '*   the information for a specific address
        '***********************************************************************

        If conTemp Is Nothing Then
            ' A connection built for the given environment is owned by this call and is closed
            ' before it returns or throws.
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' TransTemp may be Nothing; otherwise it must belong to the connection chosen above.
        cmd = New SqlCommand("SelectAddressByID", con, TransTemp)
        da = New SqlDataAdapter(cmd)

        ' The rows land in a table named "Address" inside a DataSet named "SelectAddress".
        Dim ds As New DataSet("SelectAddress")

        cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intAddress_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' The schema pass sets the primary key before Fill, so repeated keys are merged rather
            ' than duplicated.
            da.FillSchema(ds, SchemaType.Source, "Address")
            da.Fill(ds, "Address")
            If conTemp Is Nothing Then
                con.Close()
            End If
        Catch ex As Exception
            ' A supplied connection is left open even when the select fails.
            If conTemp Is Nothing Then
                con.Close()
            End If
            Throw ex
        End Try

        ' A key with no match gives an "Address" table with columns but no rows.
        Return ds

    End Function

    '*************** End Of Address*******************


End Class
