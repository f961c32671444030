' Reads and writes four toolbox-related tables through stored procedures, with ADO.NET DataSets
' carrying the rows. Each Select method runs a by-ID procedure with a single @KeyVal argument and
' returns a new DataSet holding one named table with its schema and rows. The three Apply methods
' take such a DataSet back after the caller has edited it. They push its added, modified and
' deleted rows through matching Insert, Update and Delete procedures, then report a key. Callers
' may pass their own connection and transaction so several calls share one unit of work, and
' Select and Apply must agree on table names because Apply finds its table by name.
Imports System.Data.SqlClient


Partial Public Class TableHandlers

    '========================================================================
    ' SelectStudio_Toolbox_GroupByID
    '========================================================================
    Public Shared Function ExecProcSelectStudio_Toolbox_GroupByID( _
            ByVal intToolBGroup_ID As Int32, _
            ByVal conTemp As SqlConnection, _
            ByVal TransTemp As SqlTransaction, _
            ByVal workQEnvironment As CommonObjects.workQEnvironment) _
            As DataSet
        ' Returns a DataSet named SelectStudio_Toolbox_Group whose Studio_Toolbox_Group table
        ' holds what SelectStudio_Toolbox_GroupByID yields for the given ID.
        ' ApplyDsToStudio_Toolbox_Group looks up that same table name, so the two must stay in
        ' step. Passing Nothing for conTemp makes this method own its connection; otherwise the
        ' caller's connection and TransTemp are used and never closed here.
        Dim daTemp As SqlDataAdapter
        Dim cmTemp As SqlCommand
        Dim prmTemp As SqlParameter
        Dim dsTemp As DataSet
        Dim conThis As SqlConnection = New SqlConnection


        'connect to the DB
        If conTemp Is Nothing Then
            ' No connection was supplied, so one is built from the environment's connection
            ' string; this method alone opens and closes it.
            conThis = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            ' Shared connection: the caller keeps ownership, and a non-Nothing TransTemp must
            ' belong to this connection or executing the command fails.
            conThis = conTemp
        End If


        'create the command object
        cmTemp = New SqlCommand("SelectStudio_Toolbox_GroupByID", conThis, TransTemp)
        'setup the data adapter
        daTemp = New SqlDataAdapter(cmTemp)
        'create a new dataset
        dsTemp = New DataSet("SelectStudio_Toolbox_Group")


        'setup the command object
        cmTemp.CommandType = CommandType.StoredProcedure


        ' The procedure receives its single key as @KeyVal, the same name every select in this
        ' class uses.
        prmTemp = cmTemp.Parameters.Add("@KeyVal", SqlDbType.Int)
        prmTemp.Value = intToolBGroup_ID


        'fill the dataset
        Try
            ' Only a self-created connection is opened here; a supplied connection that is closed
            ' is opened and closed again by the adapter itself around the fill.
            If conTemp Is Nothing Then
                conThis.Open()
            End If

            ' FillSchema runs first so the table carries the source's column types, lengths and
            ' primary key, which then travel with the DataSet to the Apply method.
            daTemp.FillSchema(dsTemp, SchemaType.Source, "Studio_Toolbox_Group")
            ' An ID with no matching row leaves the table empty rather than raising an error.
            daTemp.Fill(dsTemp, "Studio_Toolbox_Group")
        Catch ex As Exception
            Throw ex
        Finally
            ' Closing in Finally releases a self-created connection even when the fill throws.
            If conTemp Is Nothing Then
                conThis.Close()
            End If
        End Try


        ' A fresh DataSet is built on every call, so callers can edit it and pass it to
        ' ApplyDsToStudio_Toolbox_Group without affecting other callers.
        ExecProcSelectStudio_Toolbox_GroupByID = dsTemp

    End Function


    ''' <summary>
    ''' Writes every pending change in ds's Studio_Toolbox_Group table to the database and returns
    ''' the ToolBGroup_ID of the table's last row afterwards, or 0 if the table is empty. ds must
    ''' contain that table, normally one obtained from ExecProcSelectStudio_Toolbox_GroupByID. All
    ''' three commands share con and Trans, so the writes join the caller's transaction when one is
    ''' passed.
    ''' </summary>
    Public Shared Function ApplyDsToStudio_Toolbox_Group( _
            ByVal ds As DataSet, _
            ByVal strUpdateStatus As String, _
            ByVal con As SqlConnection, _
            ByVal Trans As SqlTransaction, _
            ByVal workQEnvironment As CommonObjects.workQEnvironment) As Int32
        'used to execute
        Dim daTemp As New SqlDataAdapter
        Dim cmTemp As SqlCommand
        Dim cmTemp2 As SqlCommand
        Dim cmTemp3 As SqlCommand
        Dim prmTemp As SqlParameter


        ' No command's connection is opened here; the adapter's Update opens a closed connection
        ' for the call and closes it again.
        cmTemp = New SqlCommand("DeleteStudio_Toolbox_GroupByID", con)
        cmTemp2 = New SqlCommand("UpdateStudio_Toolbox_GroupByID", con)
        cmTemp3 = New SqlCommand("InsertStudio_Toolbox_GroupByID", con)

        'setup the command object
        cmTemp.CommandType = CommandType.StoredProcedure
        cmTemp2.CommandType = CommandType.StoredProcedure
        cmTemp3.CommandType = CommandType.StoredProcedure

        'if the transaction was passed in, establish the command object on this connection
        cmTemp.Transaction = Trans
        cmTemp2.Transaction = Trans
        cmTemp3.Transaction = Trans

        'setup the data adapater
        daTemp.DeleteCommand = cmTemp
        daTemp.UpdateCommand = cmTemp2
        daTemp.InsertCommand = cmTemp3

        'setup the params
        prmTemp = daTemp.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolBGroup_ID", DataRowVersion.Current, 0))
        prmTemp.SourceColumn = "ToolBGroup_ID"
        ' A deleted row has no Current version, so the delete key must come from Original; binding
        ' it to Current would make the adapter fail on each delete.
        prmTemp.SourceVersion = DataRowVersion.Original

        ' Output value set by the procedure; with OutputParameters below it is copied back into
        ' the row's ToolBGroup_ID.
        daTemp.DeleteCommand.Parameters.Add(New SqlParameter("@ToolBGroup_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ToolBGroup_ID", DataRowVersion.Current, 0))
        daTemp.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        '@ToolBGroupCode nvarchar(50),
        '@ToolBGroupDesc nvarchar(100),
        '@ConnMast_ID int,

        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolBGroup_ID", DataRowVersion.Current, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@ToolBGroupCode", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "ToolBGroupCode", DataRowVersion.Current, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@ToolBGroupDesc", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "ToolBGroupDesc", DataRowVersion.Current, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@ConnMast_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ConnMast_ID", DataRowVersion.Current, 0))

        ' This second set carries the values as they were loaded, beside the edited values above,
        ' so the procedure receives both for each modified row.
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolBGroup_ID", DataRowVersion.Original, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OToolBGroupCode", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "ToolBGroupCode", DataRowVersion.Original, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OToolBGroupDesc", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "ToolBGroupDesc", DataRowVersion.Original, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OConnMast_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ConnMast_ID", DataRowVersion.Original, 0))

        ' After each update the procedure's @ToolBGroup_ID output is written back into the row,
        ' keeping the local key in step with the database.
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@ToolBGroup_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ToolBGroup_ID", DataRowVersion.Current, 0))

        daTemp.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        ' For an added row, @KeyVal is whatever the caller placed in ToolBGroup_ID before saving.
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolBGroup_ID", DataRowVersion.Current, 0))
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@ToolBGroupCode", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "ToolBGroupCode", DataRowVersion.Current, 0))
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@ToolBGroupDesc", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "ToolBGroupDesc", DataRowVersion.Current, 0))
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@ConnMast_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ConnMast_ID", DataRowVersion.Current, 0))

        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@ToolBGroup_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ToolBGroup_ID", DataRowVersion.Current, 0))
        ' Example: a row added with ToolBGroup_ID 0 goes out as @KeyVal 0; if the procedure sets
        ' @ToolBGroup_ID to 57, the row holds 57 after Update, and that is how a newly inserted
        ' key reaches the caller.
        daTemp.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        'update the database
        If ds.HasChanges() Then
            ' HasChanges looks at every table in ds, while Update below touches only
            ' Studio_Toolbox_Group; pending changes in other tables lead to an Update that finds
            ' nothing to send here.
            Try
                ' Update runs the matching command for each Added, Modified and Deleted row in
                ' turn; a command that affects zero rows makes the adapter raise
                ' DBConcurrencyException and stop.
                daTemp.Update(ds, "Studio_Toolbox_Group")
                ' Marks all rows Unchanged and removes deleted ones, so the count below covers
                ' only rows that still exist.
                ds.Tables("Studio_Toolbox_Group").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If


        ' The returned ID belongs to the last row in table order, not necessarily the row just
        ' saved. Example: rows with IDs 4, 9 and 57 return 57. If the row with 57 was deleted, the
        ' table then holds 4 and 9 and returns 9.
        If ds.Tables("Studio_Toolbox_Group").Rows.Count > 0 Then
            ' DirectCast needs a boxed Integer in the column; a DBNull ID in the last row throws
            ' InvalidCastException.
            ApplyDsToStudio_Toolbox_Group = DirectCast(ds.Tables("Studio_Toolbox_Group").Rows(ds.Tables("Studio_Toolbox_Group").Rows.Count - 1)("ToolBGroup_ID"), Integer)
        Else
            ' Empty table, including one whose rows were all deleted and accepted: 0 means no ID.
            ApplyDsToStudio_Toolbox_Group = 0
        End If


    End Function


    '========================================================================
    ' SelectStudio_Toolbox_ToolsByID
    '========================================================================
    Public Shared Function ExecProcSelectStudio_Toolbox_ToolsByID( _
            ByVal intToolB_ID As Int32, _
            ByVal conTemp As SqlConnection, _
            ByVal TransTemp As SqlTransaction, _
            ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet
        ' Same pattern as the group select, for Studio_Toolbox_Tools keyed by ToolB_ID;
        ' ApplyDsToStudio_Toolbox_Tools reads the table by that name.
        Dim daTemp As SqlDataAdapter
        Dim cmTemp As SqlCommand
        Dim prmTemp As SqlParameter
        Dim dsTemp As DataSet
        Dim conThis As SqlConnection = New SqlConnection


        'connect to the DB
        If conTemp Is Nothing Then
            ' Self-owned connection, opened and closed only inside this call.
            conThis = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conThis = conTemp
        End If


        'create the command object
        cmTemp = New SqlCommand("SelectStudio_Toolbox_ToolsByID", conThis, TransTemp)
        'setup the data adapter
        daTemp = New SqlDataAdapter(cmTemp)
        'create a new dataset
        dsTemp = New DataSet("SelectStudio_Toolbox_Tools")


        'setup the command object
        cmTemp.CommandType = CommandType.StoredProcedure


        prmTemp = cmTemp.Parameters.Add("@KeyVal", SqlDbType.Int)
        prmTemp.Value = intToolB_ID


        'fill the dataset
        Try
            If conTemp Is Nothing Then
                ' A supplied connection is left as the caller has it, and its transaction, if any,
                ' governs the read.
                conThis.Open()
            End If

            ' Schema first, so column sizes such as the 50-character ToolDescription and the
            ' primary key are known on the returned table.
            daTemp.FillSchema(dsTemp, SchemaType.Source, "Studio_Toolbox_Tools")
            daTemp.Fill(dsTemp, "Studio_Toolbox_Tools")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                ' Released in Finally so a failed fill does not leave a self-created connection
                ' open.
                conThis.Close()
            End If
        End Try


        ExecProcSelectStudio_Toolbox_ToolsByID = dsTemp

    End Function


    ''' <summary>
    ''' Saves pending changes in the Studio_Toolbox_Tools table of ds and returns the last remaining
    ''' row's ToolB_ID, or 0 for an empty table. The flow matches ApplyDsToStudio_Toolbox_Group:
    ''' three procedure commands on the caller's connection and transaction, parameters bound to
    ''' columns, then one adapter Update.
    ''' </summary>
    Public Shared Function ApplyDsToStudio_Toolbox_Tools( _
            ByVal ds As DataSet, _
            ByVal strUpdateStatus As String, _
            ByVal con As SqlConnection, _
            ByVal Trans As SqlTransaction, _
            ByVal workQEnvironment As CommonObjects.workQEnvironment) As Int32
        'used to execute
        Dim daTemp As New SqlDataAdapter
        Dim cmTemp As SqlCommand
        Dim cmTemp2 As SqlCommand
        Dim cmTemp3 As SqlCommand
        Dim prmTemp As SqlParameter


        cmTemp = New SqlCommand("DeleteStudio_Toolbox_ToolsByID", con)
        cmTemp2 = New SqlCommand("UpdateStudio_Toolbox_ToolsByID", con)
        cmTemp3 = New SqlCommand("InsertStudio_Toolbox_ToolsByID", con)

        'setup the command object
        cmTemp.CommandType = CommandType.StoredProcedure
        cmTemp2.CommandType = CommandType.StoredProcedure
        cmTemp3.CommandType = CommandType.StoredProcedure

        'if the transaction was passed in, establish the command object on this connection
        cmTemp.Transaction = Trans
        cmTemp2.Transaction = Trans
        cmTemp3.Transaction = Trans

        'setup the data adapater
        daTemp.DeleteCommand = cmTemp
        daTemp.UpdateCommand = cmTemp2
        daTemp.InsertCommand = cmTemp3

        'setup the params
        prmTemp = daTemp.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolB_ID", DataRowVersion.Current, 0))
        prmTemp.SourceColumn = "ToolB_ID"
        ' The key for deletes is read from the Original version, the only version a deleted row
        ' still has.
        prmTemp.SourceVersion = DataRowVersion.Original

        ' Output key; OutputParameters below copies the procedure's value into ToolB_ID after each
        ' delete.
        daTemp.DeleteCommand.Parameters.Add(New SqlParameter("@ToolB_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ToolB_ID", DataRowVersion.Current, 0))
        daTemp.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        '@ToolBType_ID int,
        '@ToolCategory_ID int,
        '@ToolDescription nvarchar(50),
        '@ToolIcon image,
        '@ToolTip nvarchar(150),
        '@ToolBGroup_ID int,
        '@CanReport bit,
        '@GroupMetaData varchar(200)

        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolB_ID", DataRowVersion.Current, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@ToolBType_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ToolBType_ID", DataRowVersion.Current, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@ToolCategory_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ToolCategory_ID", DataRowVersion.Current, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@ToolDescription", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "ToolDescription", DataRowVersion.Current, 0))
        ' ToolIcon is bound with size 2147483647, the largest Int32, so icon bytes up to that
        ' length are sent without being cut.
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@ToolIcon", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "ToolIcon", DataRowVersion.Current, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@ToolTip", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, 0, 0, "ToolTip", DataRowVersion.Current, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@ToolBGroup_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ToolBGroup_ID", DataRowVersion.Current, 0))
        ' A DBNull in CanReport is sent as SQL NULL, not as false.
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@CanReport", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "CanReport", DataRowVersion.Current, 0))
        ' An input string longer than a parameter's Size is cut to that Size when sent, so at most
        ' 200 GroupMetaData characters reach the procedure.
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@GroupMetaData", SqlDbType.VarChar, 200, ParameterDirection.Input, False, 0, 0, "GroupMetaData", DataRowVersion.Current, 0))

        ' As-loaded values for every column, so the procedure sees both old and new for each
        ' modified tool row.
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolB_ID", DataRowVersion.Original, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OToolBType_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ToolBType_ID", DataRowVersion.Original, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OToolCategory_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ToolCategory_ID", DataRowVersion.Original, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OToolDescription", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "ToolDescription", DataRowVersion.Original, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OToolIcon", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "ToolIcon", DataRowVersion.Original, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OToolTip", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, 0, 0, "ToolTip", DataRowVersion.Original, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OToolBGroup_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ToolBGroup_ID", DataRowVersion.Original, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OCanReport", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "CanReport", DataRowVersion.Original, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OGroupMetaData", SqlDbType.VarChar, 200, ParameterDirection.Input, False, 0, 0, "GroupMetaData", DataRowVersion.Original, 0))

        ' The procedure's @ToolB_ID output replaces the row's ToolB_ID after each update.
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@ToolB_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ToolB_ID", DataRowVersion.Current, 0))

        daTemp.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        ' Insert sends only Current values, since an added row has no Original version.
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolB_ID", DataRowVersion.Current, 0))
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@ToolBType_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ToolBType_ID", DataRowVersion.Current, 0))
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@ToolCategory_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ToolCategory_ID", DataRowVersion.Current, 0))
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@ToolDescription", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "ToolDescription", DataRowVersion.Current, 0))
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@ToolIcon", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, 0, 0, "ToolIcon", DataRowVersion.Current, 0))
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@ToolTip", SqlDbType.NVarChar, 150, ParameterDirection.Input, False, 0, 0, "ToolTip", DataRowVersion.Current, 0))
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@ToolBGroup_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "ToolBGroup_ID", DataRowVersion.Current, 0))
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@CanReport", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "CanReport", DataRowVersion.Current, 0))
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@GroupMetaData", SqlDbType.VarChar, 200, ParameterDirection.Input, False, 0, 0, "GroupMetaData", DataRowVersion.Current, 0))

        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@ToolB_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ToolB_ID", DataRowVersion.Current, 0))
        ' Example: a tool row added with ToolB_ID 0 that the procedure assigns 12 reads 12 after
        ' Update, and 12 is returned if it is the table's last row.
        daTemp.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        'update the database
        If ds.HasChanges() Then
            ' Update and AcceptChanges sit together so rows are marked Unchanged only after the
            ' adapter has finished without throwing.
            Try
                ' An exception stops the remaining rows; rows already sent stay sent unless the
                ' caller's transaction is rolled back.
                daTemp.Update(ds, "Studio_Toolbox_Tools")
                ' Deleted rows leave the table here, so they never count toward the returned ID.
                ds.Tables("Studio_Toolbox_Tools").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If


        ' A missing Studio_Toolbox_Tools table in ds makes this lookup fail, so ds must come with
        ' that table.
        If ds.Tables("Studio_Toolbox_Tools").Rows.Count > 0 Then
            ' Last row in table order; with rows 3, 8 and 21 remaining, 21 is returned.
            ApplyDsToStudio_Toolbox_Tools = DirectCast(ds.Tables("Studio_Toolbox_Tools").Rows(ds.Tables("Studio_Toolbox_Tools").Rows.Count - 1)("ToolB_ID"), Integer)
        Else
            ' 0 when no tool rows remain after saving.
            ApplyDsToStudio_Toolbox_Tools = 0
        End If


    End Function


    '========================================================================
    ' SelectStudio_Toolbox_TypeByID
    '========================================================================
    Public Shared Function ExecProcSelectStudio_Toolbox_TypeByID( _
            ByVal intToolBType_ID As Int32, _
            ByVal conTemp As SqlConnection, _
            ByVal TransTemp As SqlTransaction, _
            ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet
        ' Reads one Studio_Toolbox_Type row by ToolBType_ID into a table named
        ' Studio_Toolbox_Type, following the same connection rules as the other selects.
        Dim daTemp As SqlDataAdapter
        Dim cmTemp As SqlCommand
        Dim prmTemp As SqlParameter
        Dim dsTemp As DataSet
        Dim conThis As SqlConnection = New SqlConnection


        'connect to the DB
        If conTemp Is Nothing Then
            ' Own connection built from the environment's connection string.
            conThis = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            ' Caller's connection; TransTemp, if given, must be tied to it.
            conThis = conTemp
        End If


        'create the command object
        cmTemp = New SqlCommand("SelectStudio_Toolbox_TypeByID", conThis, TransTemp)
        'setup the data adapter
        daTemp = New SqlDataAdapter(cmTemp)
        'create a new dataset
        dsTemp = New DataSet("SelectStudio_Toolbox_Type")


        'setup the command object
        cmTemp.CommandType = CommandType.StoredProcedure


        ' Single key argument, passed as @KeyVal.
        prmTemp = cmTemp.Parameters.Add("@KeyVal", SqlDbType.Int)
        prmTemp.Value = intToolBType_ID


        'fill the dataset
        Try
            If conTemp Is Nothing Then
                conThis.Open()
            End If

            ' The key and column definitions come from the source, ready for
            ' ApplyDsToStudio_Toolbox_Type.
            daTemp.FillSchema(dsTemp, SchemaType.Source, "Studio_Toolbox_Type")
            ' No match yields an empty table, not an error.
            daTemp.Fill(dsTemp, "Studio_Toolbox_Type")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                ' Only a connection this method opened is closed.
                conThis.Close()
            End If
        End Try


        ExecProcSelectStudio_Toolbox_TypeByID = dsTemp

    End Function


    ''' <summary>
    ''' Saves pending changes in ds's Studio_Toolbox_Type table and returns the last remaining row's
    ''' ToolBType_ID, or 0 when none remain. It uses the same three-command adapter setup as the
    ''' group and tools versions, with ToolBType_ID as the key column.
    ''' </summary>
    Public Shared Function ApplyDsToStudio_Toolbox_Type( _
            ByVal ds As DataSet, _
            ByVal strUpdateStatus As String, _
            ByVal con As SqlConnection, _
            ByVal Trans As SqlTransaction, _
            ByVal workQEnvironment As CommonObjects.workQEnvironment) As Int32
        'used to execute
        Dim daTemp As New SqlDataAdapter
        Dim cmTemp As SqlCommand
        Dim cmTemp2 As SqlCommand
        Dim cmTemp3 As SqlCommand
        Dim prmTemp As SqlParameter


        ' Commands share con; a passed Trans is attached below, so all three writes run inside it.
        cmTemp = New SqlCommand("DeleteStudio_Toolbox_TypeByID", con)
        cmTemp2 = New SqlCommand("UpdateStudio_Toolbox_TypeByID", con)
        cmTemp3 = New SqlCommand("InsertStudio_Toolbox_TypeByID", con)

        'setup the command object
        cmTemp.CommandType = CommandType.StoredProcedure
        cmTemp2.CommandType = CommandType.StoredProcedure
        cmTemp3.CommandType = CommandType.StoredProcedure

        'if the transaction was passed in, establish the command object on this connection
        cmTemp.Transaction = Trans
        cmTemp2.Transaction = Trans
        cmTemp3.Transaction = Trans

        'setup the data adapater
        daTemp.DeleteCommand = cmTemp
        daTemp.UpdateCommand = cmTemp2
        daTemp.InsertCommand = cmTemp3

        'setup the params
        prmTemp = daTemp.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolBType_ID", DataRowVersion.Current, 0))
        prmTemp.SourceColumn = "ToolBType_ID"
        ' Original version, because a deleted row keeps only its Original values.
        prmTemp.SourceVersion = DataRowVersion.Original

        ' Output key copied back into ToolBType_ID after each delete.
        daTemp.DeleteCommand.Parameters.Add(New SqlParameter("@ToolBType_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ToolBType_ID", DataRowVersion.Current, 0))
        daTemp.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        '@ToolboxTypeCode nvarchar(20),
        '@TypeDescription nvarchar(100),

        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolBType_ID", DataRowVersion.Current, 0))
        ' ToolboxTypeCode values longer than 20 characters are cut to 20 when sent.
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@ToolboxTypeCode", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, 0, 0, "ToolboxTypeCode", DataRowVersion.Current, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@TypeDescription", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "TypeDescription", DataRowVersion.Current, 0))

        ' As-loaded values, sent alongside the edited ones for each modified type row.
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolBType_ID", DataRowVersion.Original, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OToolboxTypeCode", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, 0, 0, "ToolboxTypeCode", DataRowVersion.Original, 0))
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@OTypeDescription", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "TypeDescription", DataRowVersion.Original, 0))

        ' Writes the procedure's returned key into ToolBType_ID after each update.
        daTemp.UpdateCommand.Parameters.Add(New SqlParameter("@ToolBType_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ToolBType_ID", DataRowVersion.Current, 0))

        daTemp.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        ' Added rows send their Current key value as @KeyVal.
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "ToolBType_ID", DataRowVersion.Current, 0))
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@ToolboxTypeCode", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, 0, 0, "ToolboxTypeCode", DataRowVersion.Current, 0))
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@TypeDescription", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "TypeDescription", DataRowVersion.Current, 0))

        ' The output key is how an inserted type row learns the ID the procedure assigns.
        daTemp.InsertCommand.Parameters.Add(New SqlParameter("@ToolBType_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "ToolBType_ID", DataRowVersion.Current, 0))
        daTemp.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        'update the database
        If ds.HasChanges() Then
            ' Runs only when some table in ds has pending changes.
            Try
                ' Each changed type row is sent in table order; a zero-row result raises
                ' DBConcurrencyException.
                daTemp.Update(ds, "Studio_Toolbox_Type")
                ds.Tables("Studio_Toolbox_Type").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If


        ' Counted after AcceptChanges, so deleted rows are excluded.
        If ds.Tables("Studio_Toolbox_Type").Rows.Count > 0 Then
            ' Example: with rows 1 and 2 left after saving, 2 is returned; a DBNull key here
            ' throws InvalidCastException.
            ApplyDsToStudio_Toolbox_Type = DirectCast(ds.Tables("Studio_Toolbox_Type").Rows(ds.Tables("Studio_Toolbox_Type").Rows.Count - 1)("ToolBType_ID"), Integer)
        Else
            ' 0 stands for an empty table.
            ApplyDsToStudio_Toolbox_Type = 0
        End If


    End Function


    '========================================================================
    ' SelectTagByID
    '========================================================================
    Public Shared Function ExecProcSelectTagByID( _
            ByVal intTag_ID As Int32, _
            ByVal conTemp As SqlConnection, _
            ByVal TransTemp As SqlTransaction, _
            ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet
        ' Reads one Tag row by ID into a DataSet named SelectTag with a table named Tag. It uses
        ' the same connection handling as the other selects: it opens and closes its own
        ' connection only when conTemp is Nothing.
        Dim daTemp As SqlDataAdapter
        Dim cmTemp As SqlCommand
        Dim prmTemp As SqlParameter
        Dim dsTemp As DataSet
        Dim conThis As SqlConnection = New SqlConnection


        'connect to the DB
        If conTemp Is Nothing Then
            ' Own connection, opened and closed within this call.
            conThis = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            ' Caller's connection and transaction are used as given.
            conThis = conTemp
        End If


        'create the command object
        cmTemp = New SqlCommand("SelectTagByID", conThis, TransTemp)
        'setup the data adapter
        daTemp = New SqlDataAdapter(cmTemp)
        'create a new dataset
        dsTemp = New DataSet("SelectTag")


        'setup the command object
        cmTemp.CommandType = CommandType.StoredProcedure


        ' Tag ID passed as the single @KeyVal argument.
        prmTemp = cmTemp.Parameters.Add("@KeyVal", SqlDbType.Int)
        prmTemp.Value = intTag_ID


        'fill the dataset
        Try
            If conTemp Is Nothing Then
                conThis.Open()
            End If

            ' Schema from the source is applied before rows are loaded, so the Tag table has its
            ' key and column types.
            daTemp.FillSchema(dsTemp, SchemaType.Source, "Tag")
            ' An unknown Tag ID leaves the table empty.
            daTemp.Fill(dsTemp, "Tag")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                ' Self-created connection closed even if the fill fails.
                conThis.Close()
            End If
        End Try


        ' A new DataSet on every call, so no state is shared between callers.
        ExecProcSelectTagByID = dsTemp

    End Function


End Class
