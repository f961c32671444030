Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes

Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers


    ' --------------------------------------------------------------
    ' Title: public function ApplyDsToTimeSheet_Record(ds As DataSet, 
    ' strUpdateStatus As String, con As SqlConnection, Trans As SqlTransaction)) As Int32
    ' Description: Update data source for update table
    ' Parameters: ds as the data set values to be saved
    '     strupdateStatus :-  Code used to establish if update to be applied and therefore if transaction to be used or not
    '            con as database connection to be used if during a transation it is passed in
    '            Trans as the transaction object eg insert sales rec and sales order is useful when
    '               creating a transction
    ' ---------------------------------------------------------------
    Public Shared Function ApplyDsToTimeSheet_Record(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Int32


        ' A new adapter and new commands are built on every call, so nothing carries over between
        ' saves.
        Dim Myda As New SqlDataAdapter()
        Dim objCommandDelete, objCommandInsert, objCommandUpdate As SqlCommand
        Dim objParam As SqlParameter

        ' Procedure and parameter names must match the stored procedure definitions exactly.
        objCommandDelete = New SqlCommand("DeleteTimeSheet_RecordByID", con)
        objCommandUpdate = New SqlCommand("UpdateTimeSheet_RecordByID", con)
        objCommandInsert = New SqlCommand("InsertTimeSheet_RecordByID", con)

        objCommandDelete.CommandType = CommandType.StoredProcedure
        objCommandUpdate.CommandType = CommandType.StoredProcedure
        objCommandInsert.CommandType = CommandType.StoredProcedure
        ' At this point update status is known and connection exists
        objCommandDelete.Transaction = Trans
        ' While con has a pending transaction, SqlClient refuses to run a command that does not
        ' carry it. Trans may be Nothing only when con has no transaction open, and otherwise it
        ' must belong to con.
        objCommandUpdate.Transaction = Trans
        objCommandInsert.Transaction = Trans
        ' Set the connection up 
        Myda.DeleteCommand = objCommandDelete
        Myda.UpdateCommand = objCommandUpdate
        Myda.InsertCommand = objCommandInsert

        ' Add the parameters to DeleteCommand.
        objParam = Myda.DeleteCommand.Parameters.Add( _
            New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                ParameterDirection.Input, False, _
                0, 0, "TSR_ID", DataRowVersion.Current, 0))
        ' A deleted row has no Current version, so the key is read from Original. Without this,
        ' filling the parameter for a delete would fail.
        objParam.SourceColumn = "TSR_ID"
        objParam.SourceVersion = DataRowVersion.Original
        '    rtns a value from proc
        Myda.DeleteCommand.Parameters.Add( _
                    New SqlParameter("@TSR_ID", SqlDbType.Int, 16, _
                        ParameterDirection.Output, False, _
                        0, 0, "TSR_ID", DataRowVersion.Current, 0))
        ' For an existing row In Output parameters (rtns values eg insert) specify the 
        ' "DeleteCommand.UpdatedRowSource" property:
        Myda.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Add the parameters for the UpdateCommand.
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, _
            False, 0, 0, "TSR_ID", DataRowVersion.Current, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@TaskMast_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
            False, 0, 0, "TaskMast_ID", DataRowVersion.Current, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@TRT_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
            False, 0, 0, "TRT_ID", DataRowVersion.Current, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
            False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        ' Values outside the SQL Server datetime range are rejected when sent.
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@TimeRecordDate", SqlDbType.DateTime, 23, ParameterDirection.Input, _
            False, 0, 0, "TimeRecordDate", DataRowVersion.Current, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@MinutesOnTask", SqlDbType.Int, 10, ParameterDirection.Input, _
            False, 0, 0, "MinutesOnTask", DataRowVersion.Current, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, _
            False, 0, 0, "CreateDate", DataRowVersion.Current, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@Submitted", SqlDbType.Bit, 1, ParameterDirection.Input, _
            False, 0, 0, "Submitted", DataRowVersion.Current, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input,
                False, 0, 0, "TSR_ID", DataRowVersion.Original, 0))
        ' From here the parameters pass the row's Original version, the values as loaded or last
        ' accepted, next to the Current values above.
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@OTaskMast_ID", SqlDbType.Int, 10, ParameterDirection.Input,
            False, 0, 0, "TaskMast_ID", DataRowVersion.Original, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@OTRT_ID", SqlDbType.Int, 10, ParameterDirection.Input,
            False, 0, 0, "TRT_ID", DataRowVersion.Original, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input,
            False, 0, 0, "User_ID", DataRowVersion.Original, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@OTimeRecordDate", SqlDbType.DateTime, 23, ParameterDirection.Input,
            False, 0, 0, "TimeRecordDate", DataRowVersion.Original, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@OMinutesOnTask", SqlDbType.Int, 10, ParameterDirection.Input,
            False, 0, 0, "MinutesOnTask", DataRowVersion.Original, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@OCreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input,
            False, 0, 0, "CreateDate", DataRowVersion.Original, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@OSubmitted", SqlDbType.Bit, 1, ParameterDirection.Input, _
            False, 0, 0, "Submitted", DataRowVersion.Original, 0))
        ' rtns a value from proc
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@TSR_ID", SqlDbType.Int, 16, ParameterDirection.Output,
            False, 0, 0, "TSR_ID", DataRowVersion.Current, 0))
        ' update data in row
        Myda.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Add the parameters for the InsertCommand.
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, _
            False, 0, 0, "TSR_ID", DataRowVersion.Current, 0))
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@TaskMast_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
            False, 0, 0, "TaskMast_ID", DataRowVersion.Current, 0))
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@TRT_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
            False, 0, 0, "TRT_ID", DataRowVersion.Current, 0))
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, _
            False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@TimeRecordDate", SqlDbType.DateTime, 23, ParameterDirection.Input, _
            False, 0, 0, "TimeRecordDate", DataRowVersion.Current, 0))
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@MinutesOnTask", SqlDbType.Int, 10, ParameterDirection.Input, _
            False, 0, 0, "MinutesOnTask", DataRowVersion.Current, 0))
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, _
            False, 0, 0, "CreateDate", DataRowVersion.Current, 0))
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@Submitted", SqlDbType.Bit, 1, ParameterDirection.Input, _
            False, 0, 0, "Submitted", DataRowVersion.Current, 0))
        ' rtns a value from proc
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@TSR_ID", SqlDbType.Int, 16, ParameterDirection.Output, _
            False, 0, 0, "TSR_ID", DataRowVersion.Current, 0))
        ' providing new updated data
        Myda.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges looks at the whole DataSet, so changes in another table also lead into
        ' Update. With no changes nothing is sent, and the ID below is simply the last existing
        ' row's.
        If ds.HasChanges() Then
            Try
                ' Update sends each row to the command for its state: Added rows to InsertCommand,
                ' Modified rows to UpdateCommand and Deleted rows to DeleteCommand. Unchanged rows
                ' are skipped. The DataSet must hold a table named TimeSheet_Record.
                Myda.Update(ds, "TimeSheet_Record")
                ' Leaves every row Unchanged and drops deleted rows. The row count below then sees
                ' only surviving rows, and a repeat call with the same DataSet sends nothing.
                ds.Tables("TimeSheet_Record").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' Return new row Id  - tbe new row is stored as the last row of a non empty table 
        ' so look for last row   - should only be one row - does not handle insert of multiple rows
        If ds.Tables("TimeSheet_Record").Rows.Count > 0 Then
            ' The ID is read back from the row itself. After each command runs, its @TSR_ID output
            ' is copied into the row's TSR_ID column, so an inserted row now holds its database
            ' ID. Only the last row counts: rows with IDs 5 and 12 return 12. A null TSR_ID makes
            ' CInt throw.
            Return CInt(ds.Tables("TimeSheet_Record").Rows(ds.Tables("TimeSheet_Record").Rows.Count - 1)("TSR_ID"))
        Else
            ' Reached when the table is empty, including when its only row was deleted and then
            ' removed by AcceptChanges.
            Return 0
        End If

    End Function



    ' --------------------------------------------------------------
    ' Title: Function ExecProcSelectTimeSheet_Record_TypeById(intTRT_ID As Int32) As DataSet
    ' Description:
    '   Return records from TimeSheet_Record_Type table for given ID
    '       returns data into TimeSheet_Record_Type table in the DataSet
    ' Parameters: intTRT_ID
    '          conTemp Is set if the function is being used during a transaction
    ' ---------------------------------------------------------------
    Public Shared Function ExecProcSelectTimeSheet_Record_TypeByID(ByVal intTRT_ID As Int32, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As New SqlConnection
        ' Nothing means a standalone read on a new connection built from GetConnectionString.
        If conTemp Is Nothing Then
            ' use the default connection for workQ
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' TransTemp must be Nothing when conTemp is Nothing, because a new connection has no
        ' transaction to join. Otherwise it must belong to conTemp.
        Dim objCommand As New SqlCommand("SelectTimeSheet_Record_TypeByID", con, TransTemp)
        Dim objDA As New SqlDataAdapter(objCommand)
        Dim objDS As New DataSet("SelectTimeSheet_Record_Type")
        Dim objParam As SqlParameter

        ' indicate that  a store procedure is being called
        objCommand.CommandType = CommandType.StoredProcedure
        ' Parameter - users must match store proc definitions
        objParam = objCommand.Parameters.Add _
            ("@KeyVal", SqlDbType.Int)
        ' The ID is sent as @KeyVal, as the procedure expects.
        objParam.Value = intTRT_ID
        ' run the proc using a dataadaptor
        Try
            ' Only a connection made here is opened and closed here. A passed-in connection is
            ' left in the state it had.
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' Builds the columns, types and primary key from the procedure's result before Fill
            ' loads rows, which runs the procedure for its metadata as well. If no row matches,
            ' the table still exists with its columns but has no rows, so callers check
            ' Rows.Count.
            objDA.FillSchema(objDS, SchemaType.Source, "TimeSheet_Record_Type")
            objDA.Fill(objDS, "TimeSheet_Record_Type")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try


        ' return the dataset
        Return objDS

    End Function


    ' --------------------------------------------------------------
    ' Title: public function ApplyDsToTimeSheet_Record_Type(ds As DataSet, 
    ' strUpdateStatus As String, con As SqlConnection, Trans As SqlTransaction)) As Int32
    ' Description: Update data source for update table
    ' Parameters: ds as the data set values to be saved
    '     strupdateStatus :-  Code used to establish if update to be applied and therefore if transaction to be used or not
    '            con as database connection to be used if during a transation it is passed in
    '            Trans as the transaction object eg insert sales rec and sales order is useful when
    '               creating a transction
    ' ---------------------------------------------------------------
    Public Shared Function ApplyDsToTimeSheet_Record_Type(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Int32


        Dim Myda As New SqlDataAdapter()
        Dim objCommandDelete, objCommandInsert, objCommandUpdate As SqlCommand
        Dim objParam As SqlParameter

        ' Names must match the stored procedure definitions.
        objCommandDelete = New SqlCommand("DeleteTimeSheet_Record_TypeByID", con)
        objCommandUpdate = New SqlCommand("UpdateTimeSheet_Record_TypeByID", con)
        objCommandInsert = New SqlCommand("InsertTimeSheet_Record_TypeByID", con)

        objCommandDelete.CommandType = CommandType.StoredProcedure
        objCommandUpdate.CommandType = CommandType.StoredProcedure
        objCommandInsert.CommandType = CommandType.StoredProcedure
        ' At this point update status is known and connection exists
        objCommandDelete.Transaction = Trans
        ' Each command must carry the connection's pending transaction. Trans must belong to con
        ' or be Nothing when none is open.
        objCommandUpdate.Transaction = Trans
        objCommandInsert.Transaction = Trans
        ' Set the connection up 
        Myda.DeleteCommand = objCommandDelete
        Myda.UpdateCommand = objCommandUpdate
        Myda.InsertCommand = objCommandInsert

        ' Add the parameters to DeleteCommand.
        objParam = Myda.DeleteCommand.Parameters.Add( _
            New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                ParameterDirection.Input, False, _
                0, 0, "TRT_ID", DataRowVersion.Current, 0))
        ' Deleted rows have only an Original version, so the key must come from it.
        objParam.SourceColumn = "TRT_ID"
        objParam.SourceVersion = DataRowVersion.Original
        '    rtns a value from proc
        Myda.DeleteCommand.Parameters.Add( _
                    New SqlParameter("@TRT_ID", SqlDbType.Int, 16, _
                        ParameterDirection.Output, False, _
                        0, 0, "TRT_ID", DataRowVersion.Current, 0))
        ' For an existing row In Output parameters (rtns values eg insert) specify the 
        ' "DeleteCommand.UpdatedRowSource" property:
        Myda.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Add the parameters for the UpdateCommand.
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, _
            False, 0, 0, "TRT_ID", DataRowVersion.Current, 0))
        ' Up to 100 characters. Longer text is cut to 100 when sent.
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@TypeDescription", SqlDbType.NVarChar, 100, ParameterDirection.Input, _
            False, 0, 0, "TypeDescription", DataRowVersion.Current, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@FwdPost", SqlDbType.Bit, 1, ParameterDirection.Input, _
            False, 0, 0, "FwdPost", DataRowVersion.Current, 0))
        ' Must fall in the SQL Server datetime range.
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@ExpiryDate", SqlDbType.DateTime, 23, ParameterDirection.Input, _
            False, 0, 0, "ExpiryDate", DataRowVersion.Current, 0))
        ' Original value to ensure correct record
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input,
                False, 0, 0, "TRT_ID", DataRowVersion.Original, 0))
        ' Original version of each column, sent with the Current values above.
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@OTypeDescription", SqlDbType.NVarChar, 100, ParameterDirection.Input, _
            False, 0, 0, "TypeDescription", DataRowVersion.Original, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@OFwdPost", SqlDbType.Bit, 1, ParameterDirection.Input,
            False, 0, 0, "FwdPost", DataRowVersion.Original, 0))
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@OExpiryDate", SqlDbType.DateTime, 23, ParameterDirection.Input,
            False, 0, 0, "ExpiryDate", DataRowVersion.Original, 0))
        ' rtns a value from proc
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@TRT_ID", SqlDbType.Int, 16, ParameterDirection.Output,
            False, 0, 0, "TRT_ID", DataRowVersion.Current, 0))
        ' update data in row
        Myda.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Add the parameters for the InsertCommand.
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, _
            False, 0, 0, "TRT_ID", DataRowVersion.Current, 0))
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@TypeDescription", SqlDbType.NVarChar, 100, ParameterDirection.Input, _
            False, 0, 0, "TypeDescription", DataRowVersion.Current, 0))
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@FwdPost", SqlDbType.Bit, 1, ParameterDirection.Input, _
            False, 0, 0, "FwdPost", DataRowVersion.Current, 0))
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@ExpiryDate", SqlDbType.DateTime, 23, ParameterDirection.Input, _
            False, 0, 0, "ExpiryDate", DataRowVersion.Current, 0))
        ' rtns a value from proc
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@TRT_ID", SqlDbType.Int, 16, ParameterDirection.Output, _
            False, 0, 0, "TRT_ID", DataRowVersion.Current, 0))
        ' providing new updated data
        Myda.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Changes in any table of the DataSet lead into Update. With none, the last existing row's
        ' ID is returned.
        If ds.HasChanges() Then
            Try
                ' Row state picks the command. The DataSet must hold a table named
                ' TimeSheet_Record_Type.
                Myda.Update(ds, "TimeSheet_Record_Type")
                ' Marks rows Unchanged and drops deleted ones before the row count is read.
                ds.Tables("TimeSheet_Record_Type").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' Return new row Id  - tbe new row is stored as the last row of a non empty table 
        ' so look for last row   - should only be one row - does not handle insert of multiple rows
        If ds.Tables("TimeSheet_Record_Type").Rows.Count > 0 Then
            ' Same read-back as for timesheet entries. The @TRT_ID output lands in the row, and
            ' only the last row's TRT_ID is returned, so rows 3 and 8 give 8. A null TRT_ID makes
            ' CInt throw.
            Return CInt(ds.Tables("TimeSheet_Record_Type").Rows(ds.Tables("TimeSheet_Record_Type").Rows.Count - 1)("TRT_ID"))
        Else
            ' Empty table, including after its only row was deleted and removed.
            Return 0
        End If

    End Function



    ' --------------------------------------------------------------
    ' Title: Function ExecProcSelectTitleById(intTitle_ID As Int32) As DataSet
    ' Description:
    '   Return records from Title table for given ID
    '       returns data into Title table in the DataSet
    ' Parameters: intTitle_ID
    '          conTemp Is set if the function is being used during a transaction
    ' ---------------------------------------------------------------
    Public Shared Function ExecProcSelectTitleByID(ByVal intTitle_ID As Int32, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As New SqlConnection
        ' Nothing means a standalone read on a new connection from GetConnectionString.
        If conTemp Is Nothing Then
            ' use the default connection for workQ
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' TransTemp must be Nothing when conTemp is Nothing, and otherwise it must belong to
        ' conTemp.
        Dim objCommand As New SqlCommand("SelectTitleByID", con, TransTemp)
        Dim objDA As New SqlDataAdapter(objCommand)
        Dim objDS As New DataSet("SelectTitle")
        Dim objParam As SqlParameter

        ' indicate that  a store procedure is being called
        objCommand.CommandType = CommandType.StoredProcedure
        ' Parameter - users must match store proc definitions
        objParam = objCommand.Parameters.Add _
            ("@KeyVal", SqlDbType.Int)
        ' Sent as @KeyVal to match the procedure.
        objParam.Value = intTitle_ID
        ' run the proc using a dataadaptor
        Try
            ' Only a connection made here is opened and closed here. A passed-in one stays under
            ' the caller's control.
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' Gives the table its columns and primary key before rows load. With no match, the
            ' Title table is empty but present.
            objDA.FillSchema(objDS, SchemaType.Source, "Title")
            objDA.Fill(objDS, "Title")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try

        ' return the dataset
        Return objDS

    End Function


    ' --------------------------------------------------------------
    ' Title: public function ApplyDsToTitle(ds As DataSet, 
    ' strUpdateStatus As String, con As SqlConnection, Trans As SqlTransaction)) As Int32
    ' Description: Update data source for update table
    ' Parameters: ds as the data set values to be saved
    '     strupdateStatus :-  Code used to establish if update to be applied and therefore if transaction to be used or not
    '            con as database connection to be used if during a transation it is passed in
    '            Trans as the transaction object eg insert sales rec and sales order is useful when
    '               creating a transction
    ' ---------------------------------------------------------------
    Public Shared Function ApplyDsToTitle(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Int32


        Dim Myda As New SqlDataAdapter()
        Dim objCommandDelete, objCommandInsert, objCommandUpdate As SqlCommand
        Dim objParam As SqlParameter

        ' Names must match the stored procedure definitions.
        objCommandDelete = New SqlCommand("DeleteTitleByID", con)
        objCommandUpdate = New SqlCommand("UpdateTitleByID", con)
        objCommandInsert = New SqlCommand("InsertTitleByID", con)

        objCommandDelete.CommandType = CommandType.StoredProcedure
        objCommandUpdate.CommandType = CommandType.StoredProcedure
        objCommandInsert.CommandType = CommandType.StoredProcedure
        ' At this point update status is known and connection exists
        objCommandDelete.Transaction = Trans
        ' Each command must carry con's pending transaction, if there is one.
        objCommandUpdate.Transaction = Trans
        objCommandInsert.Transaction = Trans
        ' Set the connection up 
        Myda.DeleteCommand = objCommandDelete
        Myda.UpdateCommand = objCommandUpdate
        Myda.InsertCommand = objCommandInsert

        ' Add the parameters to DeleteCommand.
        objParam = Myda.DeleteCommand.Parameters.Add( _
            New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                ParameterDirection.Input, False, _
                0, 0, "Title_ID", DataRowVersion.Current, 0))
        ' Deleted rows have only an Original version, so the key must come from it.
        objParam.SourceColumn = "Title_ID"
        objParam.SourceVersion = DataRowVersion.Original
        '    rtns a value from proc
        Myda.DeleteCommand.Parameters.Add( _
                    New SqlParameter("@Title_ID", SqlDbType.Int, 16, _
                        ParameterDirection.Output, False, _
                        0, 0, "Title_ID", DataRowVersion.Current, 0))
        ' For an existing row In Output parameters (rtns values eg insert) specify the 
        ' "DeleteCommand.UpdatedRowSource" property:
        Myda.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Add the parameters for the UpdateCommand.
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, _
            False, 0, 0, "Title_ID", DataRowVersion.Current, 0))
        ' Up to 50 characters. Longer text is cut to 50 when sent.
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@TitleDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, _
            False, 0, 0, "TitleDesc", DataRowVersion.Current, 0))
        ' Original value to ensure correct record
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input,
                False, 0, 0, "Title_ID", DataRowVersion.Original, 0))
        ' Original description, sent with the Current value above.
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@OTitleDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, _
            False, 0, 0, "TitleDesc", DataRowVersion.Original, 0))
        ' rtns a value from proc
        Myda.UpdateCommand.Parameters.Add(New SqlParameter("@Title_ID", SqlDbType.Int, 16, ParameterDirection.Output,
            False, 0, 0, "Title_ID", DataRowVersion.Current, 0))
        ' update data in row
        Myda.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Add the parameters for the InsertCommand.
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, _
            False, 0, 0, "Title_ID", DataRowVersion.Current, 0))
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@TitleDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, _
            False, 0, 0, "TitleDesc", DataRowVersion.Current, 0))
        ' rtns a value from proc
        Myda.InsertCommand.Parameters.Add(New SqlParameter("@Title_ID", SqlDbType.Int, 16, ParameterDirection.Output, _
            False, 0, 0, "Title_ID", DataRowVersion.Current, 0))
        ' providing new updated data
        Myda.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Changes anywhere in the DataSet lead into Update. Otherwise the last existing row's ID
        ' is returned.
        If ds.HasChanges() Then
            Try
                ' Row state picks the command. The DataSet must hold a table named Title.
                Myda.Update(ds, "Title")
                ' Leaves rows Unchanged and drops deleted ones before the count below.
                ds.Tables("Title").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' Return new row Id  - tbe new row is stored as the last row of a non empty table 
        ' so look for last row   - should only be one row - does not handle insert of multiple rows
        If ds.Tables("Title").Rows.Count > 0 Then
            ' The @Title_ID output is copied into the row, so a new title returns its database ID.
            ' Only the last row counts, and a null Title_ID makes CInt throw.
            Return CInt(ds.Tables("Title").Rows(ds.Tables("Title").Rows.Count - 1)("Title_ID"))
        Else
            ' Empty table, including after its only row was deleted and removed.
            Return 0
        End If

    End Function


    ' --------------------------------------------------------------
    ' Title: Function ExecProcSelectUser_ActivityById(intUA_ID As Int32) As DataSet
    ' Description:
    '   Return records from User_Activity table for given ID
    '       returns data into User_Activity table in the DataSet
    ' Parameters: intUA_ID
    '          conTemp Is set if the function is being used during a transaction
    ' ---------------------------------------------------------------
    Public Shared Function ExecProcSelectUser_ActivityByID(ByVal intUA_ID As Int32, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As New SqlConnection
        ' Nothing means a standalone read on a new connection from GetConnectionString.
        If conTemp Is Nothing Then
            ' use the default connection for workQ
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' TransTemp must be Nothing when conTemp is Nothing, and otherwise it must belong to
        ' conTemp.
        Dim objCommand As New SqlCommand("SelectUser_ActivityByID", con, TransTemp)
        Dim objDA As New SqlDataAdapter(objCommand)
        Dim objDS As New DataSet("SelectUser_Activity")
        Dim objParam As SqlParameter

        ' indicate that  a store procedure is being called
        objCommand.CommandType = CommandType.StoredProcedure
        ' Parameter - users must match store proc definitions
        objParam = objCommand.Parameters.Add _
            ("@KeyVal", SqlDbType.Int)
        ' Sent as @KeyVal to match the procedure.
        objParam.Value = intUA_ID
        ' run the proc using a dataadaptor
        Try
            ' Only a connection made here is opened and closed here. A passed-in one stays under
            ' the caller's control.
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' Gives the table its columns and primary key before rows load. With no match, the
            ' User_Activity table is empty but present.
            objDA.FillSchema(objDS, SchemaType.Source, "User_Activity")
            objDA.Fill(objDS, "User_Activity")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try


        ' return the dataset
        Return objDS

    End Function

End Class
