' Moves rows between ADO.NET DataSets and SQL Server stored procedures for the Cultures,
' Custom_Fields and Custom_Fields_Activity_Master tables, as part of the shared TableHandlers
' class. The ExecProcSelect functions fill a DataSet table with the schema and rows for one key.
' The ApplyDsTo functions send that table's pending inserts, updates and deletes back through
' matching Insert, Update and Delete procedures and return a key from the table's last row. Each
' select writes to the same table name its apply function reads, so a DataSet from a select can be
' edited and handed straight back. The apply functions run inside the caller's connection and
' transaction, so committing or rolling back is left to the caller.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.math
Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers

    ''' <summary>
    ''' Writes every pending change in the DataSet's Cultures table to the database, then returns
    ''' the Cul_ID of the table's last row. The adapter sends each row according to its RowState:
    ''' Added rows go to InsertCulturesByID, Modified rows to UpdateCulturesByID and Deleted rows to
    ''' DeleteCulturesByID. Unchanged rows are skipped. The Cultures table must exist in ds, because
    ''' it is read by name after the update even when nothing changed.
    ''' </summary>
    Public shared Function ApplyDsToCultures(byVal ds as DataSet, byVal strUpdateStatus As String _
                                    , ByVal con As SqlConnection, ByVal Trans As SqlTransaction _
                                    , byVal workQEnvironment as workQEnvironment) As Integer
        ' Return value; it stays 0 when the table has no rows.
        Dim intKeyVal as Integer
        Dim adapter As New SqlDataAdapter
        Dim param As SqlParameter


        'Create commands.
        Dim cmdDelete As New SqlCommand("DeleteCulturesByID", con)
        Dim cmdUpdate As New SqlCommand("UpdateCulturesByID", con)
        Dim cmdInsert As New SqlCommand("InsertCulturesByID", con)
        ' StoredProcedure makes SqlClient treat each command text as a procedure name and bind the
        ' parameters below to it by name.
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure

        'Add transaction
        cmdDelete.Transaction = Trans
        ' Every command joins Trans, which must be the transaction pending on con. SqlClient
        ' rejects a command without it while a transaction is open, and nothing in this function
        ' commits or rolls back.
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        ' add to DataAdapter
        adapter.DeleteCommand = cmdDelete
        ' The adapter chooses one of these three commands for each changed row.
        adapter.UpdateCommand = cmdUpdate
        adapter.InsertCommand = cmdInsert


        'Parameters.
        param = adapter.DeleteCommand.Parameters.Add( _
            new SqlParameter("@KeyVal", SqlDbType.Int, 16, _
            ParameterDirection.Input, false, 0, 0, _
            "Cul_ID", DataRowVersion.Current, 0))
        ' The constructor above set Current, but these two lines rebind the key to Original. A
        ' deleted row keeps only its Original values, and asking it for Current throws.
        param.SourceColumn = "Cul_ID"
        param.SourceVersion = DataRowVersion.Original


        ' Output key mapped to Cul_ID. Because UpdatedRowSource is OutputParameters, the adapter
        ' copies the value back into the row after the procedure runs.
        adapter.DeleteCommand.Parameters.Add( _
         new SqlParameter("@Cul_ID", SqlDbType.Int, 16, _
            ParameterDirection.Output, false, 0, 0, _
            "Cul_ID", DataRowVersion.Current, 0))
        adapter.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Before each row runs, the adapter fills every parameter from its SourceColumn and
        ' SourceVersion. The value passed to each constructor is not what gets sent.
        adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@KeyVal", SqlDbType.Int, 16, _
            ParameterDirection.Input, false, 0, 0, _
            "Cul_ID", DataRowVersion.Current, 0))
        ' For NVarChar inputs, Size caps what is transmitted: a CultureName longer than 20
        ' characters, or a Description longer than 100, is cut to that length.
        adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@CultureName", SqlDbType.NVarChar, 20, _
            ParameterDirection.Input, false, 0, 0, _
            "CultureName", DataRowVersion.Current, 0))
        adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@Description", SqlDbType.NVarChar, 100, _
            ParameterDirection.Input, false, 0, 0, _
            "Description", DataRowVersion.Current, 0))

        ' The @O parameters carry the row's values as they were loaded or last accepted. The
        ' procedure therefore gets the old and new value of every column, including the old key.
        adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OKeyVal", SqlDbType.Int, 16, _
            ParameterDirection.Input, false, 0, 0, _
            "Cul_ID", DataRowVersion.Original, 0))
        adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OCultureName", SqlDbType.NVarChar, 20, _
            ParameterDirection.Input, false, 0, 0, _
            "CultureName", DataRowVersion.Original, 0))
        adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@ODescription", SqlDbType.NVarChar, 100, _
            ParameterDirection.Input, false, 0, 0, _
           "Description", DataRowVersion.Original, 0))

        ' Output key for updates, written back into Cul_ID, so a key the procedure returns reaches
        ' the row.
        adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@Cul_ID", SqlDbType.Int, 16, _
            ParameterDirection.Output, false, 0, 0, _
            "Cul_ID", DataRowVersion.Current, 0))
        adapter.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' An added row has no Original version, so insert sends only current values. Its Cul_ID is
        ' whatever the DataSet holds locally for the new row.
        adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
            ParameterDirection.Input, false, 0, 0, _
            "Cul_ID", DataRowVersion.Current, 0))

        adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@CultureName", SqlDbType.NVarChar, 20, _
            ParameterDirection.Input, false, 0, 0, _
            "CultureName", DataRowVersion.Current, 0))

        adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@Description", SqlDbType.NVarChar, 100, _
            ParameterDirection.Input, false, 0, 0, _
            "Description", DataRowVersion.Current, 0))

        ' After the insert, the value the procedure places in @Cul_ID is copied into the new row,
        ' and that is the key the last-row lookup below sees.
        adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@Cul_ID", SqlDbType.Int, 16, _
            ParameterDirection.Output, false, 0, 0, _
           "Cul_ID", DataRowVersion.Current, 0))
        adapter.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        ' HasChanges checks the whole DataSet, so changes in other tables also lead into this
        ' block. Update still touches only Cultures rows marked Added, Modified or Deleted.
        If Ds.HasChanges() Then
            Try
                ' Update raises DBConcurrencyException when a procedure reports zero rows
                ' affected. AcceptChanges afterwards marks the remaining rows Unchanged, so a
                ' repeated call sends nothing again.
                adapter.Update(Ds, "Cultures")
                Ds.Tables("Cultures").AcceptChanges()
            Catch e As Exception
                 ' On any failure AcceptChanges is skipped and the rows keep their pending state.
                 ' The exception reaches the caller, who holds Trans and decides whether to roll
                 ' back.
                 Throw e
            End Try
        End If

        ' Added rows are appended to the end of Rows. Take rows keyed 3 and 7 plus one new row for
        ' which the insert procedure returns 8: the new row is last, so 8 is returned. If nothing
        ' changed, the last loaded row's key is returned.
        if Ds.Tables("Cultures").Rows.Count > 0 Then
            ' DirectCast needs a boxed Integer; a DBNull key throws InvalidCastException here.
            intKeyVal = DirectCast(ds.Tables("Cultures").Rows(ds.Tables("Cultures").Rows.Count - 1).Item("Cul_ID"), Integer)
        Else
            intKeyVal = 0
        End If

        Return intKeyVal

    End Function

    ''' <summary>
    ''' Loads the rows that SelectCustom_FieldsByID returns for one CustomField_ID into a new
    ''' DataSet, schema included. When conTemp is Nothing, the function builds a connection from the
    ''' environment's connection string, opens it and closes it itself. Otherwise it uses the
    ''' caller's connection and TransTemp and never closes that connection.
    ''' </summary>
    Public shared Function ExecProcSelectCustom_FieldsByID(ByVal intCustomField_ID As Integer, ByVal conTemp As SqlConnection, BYVAL TransTemp As SqlTransaction _
                    , byVal workQEnvironment as workQEnvironment) As DataSet

        Dim adapter As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim conTemp2 As New SqlConnection()

        'create the connection object if not passed in
        If conTemp Is Nothing Then
            ' Only this branch owns the connection. That is why Open and Close below test conTemp
            ' again rather than conTemp2.
            conTemp2 = new SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conTemp2 = conTemp
        End If

        ' Create Instance of Connection and Command Object
        cmd = New SqlCommand("SelectCustom_FieldsByID", conTemp2, TransTemp)
        ' TransTemp must be Nothing when the connection is made here, since a transaction can only
        ' be used on the connection that began it.
        adapter = New SqlDataAdapter(cmd)

        ' The DataSet name is only a label; ApplyDsToCustom_Fields finds the data by the table
        ' name Custom_Fields.
        Dim Ds As New DataSet("SelectCustom_Fields")
        ' Mark the Command as a Stored Procedure
        cmd.CommandType = CommandType.StoredProcedure

        ' Add Parameters to SPROC
        Dim param As SqlParameter
        ' The ID is sent as @KeyVal, the same key parameter name the apply functions use.
        param = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intCustomField_ID

        Try
            If conTemp Is Nothing Then
                conTemp2.Open()
            End If
            ' The procedure runs twice: once here for the schema and once in Fill for the rows.
            ' Loading the schema first gives the table its column types, lengths and primary key,
            ' so Fill merges rows by key instead of appending duplicates.
            adapter.FillSchema(DS, SchemaType.Source, "Custom_Fields")
            adapter.Fill(DS, "Custom_Fields")

        Catch e As Exception
             ' Errors go to the caller, and Finally still closes a connection opened here.
             Throw e
        Finally
            If conTemp Is Nothing Then
                conTemp2.Close()
            End If
        End Try

        ' With no matching row the table still exists, with its columns and zero rows;
        ' ApplyDsToCustom_Fields on it returns 0.
        Return Ds

    End Function
    ''' <summary>
    ''' Follows the same flow as ApplyDsToCultures for the Custom_Fields table and its three
    ''' procedures, keyed on CustomField_ID. Eleven non-key columns are sent as current values on
    ''' insert and update, and again as original values on update. It returns the CustomField_ID of
    ''' the table's last row, or 0 for an empty table.
    ''' </summary>
    Public shared Function ApplyDsToCustom_Fields(byVal ds as DataSet, byVal strUpdateStatus As String _
                                    , ByVal con As SqlConnection, ByVal Trans As SqlTransaction _
                                    , byVal workQEnvironment as workQEnvironment) As Integer
        Dim intKeyVal as Integer
        Dim adapter As New SqlDataAdapter
        Dim param As SqlParameter

        'Create commands.
        Dim cmdDelete As New SqlCommand("DeleteCustom_FieldsByID", con)
        Dim cmdUpdate As New SqlCommand("UpdateCustom_FieldsByID", con)
        Dim cmdInsert As New SqlCommand("InsertCustom_FieldsByID", con)
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure

        'Add transaction
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        ' add to DataAdapter
        adapter.DeleteCommand = cmdDelete
        adapter.UpdateCommand = cmdUpdate
        adapter.InsertCommand = cmdInsert


        'Parameters.
        param = adapter.DeleteCommand.Parameters.Add( _
            new SqlParameter("@KeyVal", SqlDbType.Int, 16, _
            ParameterDirection.Input, false, 0, 0, _
            "CustomField_ID", DataRowVersion.Current, 0))
        ' As with Cultures, the delete key has to come from the Original version, the only one a
        ' deleted row keeps.
        param.SourceColumn = "CustomField_ID"
        param.SourceVersion = DataRowVersion.Original


        adapter.DeleteCommand.Parameters.Add( _
         new SqlParameter("@CustomField_ID", SqlDbType.Int, 16, _
            ParameterDirection.Output, false, 0, 0, _
            "CustomField_ID", DataRowVersion.Current, 0))
        adapter.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@KeyVal", SqlDbType.Int, 16, _
            ParameterDirection.Input, false, 0, 0, _
            "CustomField_ID", DataRowVersion.Current, 0))

    ' These names, types and sizes mirror the table's columns. A column added to Custom_Fields
    ' needs a current parameter, an @O original parameter and an insert parameter, or its value is
    ' never sent.
    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OwnerObject", SqlDbType.VarChar, 50, _
            ParameterDirection.Input, false, 0, 0, _
            "OwnerObject", DataRowVersion.Current, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@GBinding_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "GBinding_ID", DataRowVersion.Current, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@CustomFields", SqlDbType.Xml, 1073741823, _
            ParameterDirection.Input, false, 0, 0, _
            "CustomFields", DataRowVersion.Current, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@ConMast_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "ConMast_ID", DataRowVersion.Current, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@LinkedCustomField_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "LinkedCustomField_ID", DataRowVersion.Current, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@MasterTableName", SqlDbType.VarChar, 100, _
            ParameterDirection.Input, false, 0, 0, _
            "MasterTableName", DataRowVersion.Current, 0))

    ' Bit parameters take the row's Boolean values, and a DBNull in the row is sent as SQL NULL.
    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@IsUserCustomObject", SqlDbType.Bit, 1, _
            ParameterDirection.Input, false, 0, 0, _
            "IsUserCustomObject", DataRowVersion.Current, 0))
        
    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@App_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "App_ID", DataRowVersion.Current, 0))
        
    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@IsRemote", SqlDbType.Bit, 1, _
            ParameterDirection.Input, false, 0, 0, _
            "IsRemote", DataRowVersion.Current, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@ServiceMethodName", SqlDbType.NVarChar, 300, _
            ParameterDirection.Input, false, 0, 0, _
            "ServiceMethodName", DataRowVersion.Current, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@CanTriggerWorkflow", SqlDbType.Bit, 1, _
            ParameterDirection.Input, false, 0, 0, _
            "CanTriggerWorkflow", DataRowVersion.Current, 0))

    ' Original values follow in the same column order, each named with an O prefix on the current
    ' name.
    adapter.UpdateCommand.Parameters.Add( _
        new SqlParameter("@OKeyVal", SqlDbType.Int, 16, _
            ParameterDirection.Input, false, 0, 0, _
            "CustomField_ID", DataRowVersion.Original, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OOwnerObject", SqlDbType.VarChar, 50, _
        ParameterDirection.Input, false, 0, 0, _
        "OwnerObject", DataRowVersion.Original, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OGBinding_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "GBinding_ID", DataRowVersion.Original, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OCustomFields", SqlDbType.Xml, 1073741823, _
            ParameterDirection.Input, false, 0, 0, _
            "CustomFields", DataRowVersion.Original, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OConMast_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "ConMast_ID", DataRowVersion.Original, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OLinkedCustomField_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "LinkedCustomField_ID", DataRowVersion.Original, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OMasterTableName", SqlDbType.VarChar, 100, _
            ParameterDirection.Input, false, 0, 0, _
            "MasterTableName", DataRowVersion.Original, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OIsUserCustomObject", SqlDbType.Bit, 1, _
            ParameterDirection.Input, false, 0, 0, _
            "IsUserCustomObject", DataRowVersion.Original, 0))
        
    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OApp_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "App_ID", DataRowVersion.Original, 0))
        
    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OIsRemote", SqlDbType.Bit, 1, _
            ParameterDirection.Input, false, 0, 0, _
            "IsRemote", DataRowVersion.Original, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OServiceMethodName", SqlDbType.NVarChar, 300, _
            ParameterDirection.Input, false, 0, 0, _
            "ServiceMethodName", DataRowVersion.Original, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OCanTriggerWorkflow", SqlDbType.Bit, 1, _
            ParameterDirection.Input, false, 0, 0, _
            "CanTriggerWorkflow", DataRowVersion.Original, 0))

    ' Output key copied back into CustomField_ID after each update.
    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@CustomField_ID", SqlDbType.Int, 16, _
            ParameterDirection.Output, false, 0, 0, _
            "CustomField_ID", DataRowVersion.Current, 0))
    adapter.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
    ' Insert binds the same eleven columns plus the key from their current values only, since an
    ' added row has no Original version.
    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
            ParameterDirection.Input, false, 0, 0, _
            "CustomField_ID", DataRowVersion.Current, 0))

    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@OwnerObject", SqlDbType.VarChar, 50, _
            ParameterDirection.Input, false, 0, 0, _
            "OwnerObject", DataRowVersion.Current, 0))

    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@GBinding_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "GBinding_ID", DataRowVersion.Current, 0))

    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@CustomFields", SqlDbType.Xml, 1073741823, _
            ParameterDirection.Input, false, 0, 0, _
            "CustomFields", DataRowVersion.Current, 0))

    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@ConMast_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "ConMast_ID", DataRowVersion.Current, 0))

    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@LinkedCustomField_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "LinkedCustomField_ID", DataRowVersion.Current, 0))

    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@MasterTableName", SqlDbType.VarChar, 100, _
            ParameterDirection.Input, false, 0, 0, _
            "MasterTableName", DataRowVersion.Current, 0))

    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@IsUserCustomObject", SqlDbType.Bit, 1, _
            ParameterDirection.Input, false, 0, 0, _
            "IsUserCustomObject", DataRowVersion.Current, 0))

    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@App_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "App_ID", DataRowVersion.Current, 0))

    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@IsRemote", SqlDbType.Bit, 1, _
            ParameterDirection.Input, false, 0, 0, _
            "IsRemote", DataRowVersion.Current, 0))

    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@ServiceMethodName", SqlDbType.NVarChar, 300, _
            ParameterDirection.Input, false, 0, 0, _
            "ServiceMethodName", DataRowVersion.Current, 0))

    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@CanTriggerWorkflow", SqlDbType.Bit, 1, _
            ParameterDirection.Input, false, 0, 0, _
            "CanTriggerWorkflow", DataRowVersion.Current, 0))

    ' The procedure's @CustomField_ID lands in the new row, and that is the value returned below
    ' when the row is last.
    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@CustomField_ID", SqlDbType.Int, 16, _
            ParameterDirection.Output, false, 0, 0, _
            "CustomField_ID", DataRowVersion.Current, 0))
    adapter.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


    ' Same sequence as for Cultures. A failure leaves the rows pending and Trans in the caller's
    ' hands.
    If Ds.HasChanges() Then
            Try
                adapter.Update(ds, "Custom_Fields")
                ds.Tables("Custom_Fields").AcceptChanges()
            Catch e As Exception
                 Throw e
            End Try
    End If

        ' Tables returns Nothing for an unknown name, so a DataSet without Custom_Fields fails at
        ' this lookup even when it had no changes.
        if ds.Tables("Custom_Fields").Rows.Count > 0 Then
            intKeyVal = DirectCast(ds.Tables("Custom_Fields").Rows(ds.Tables("Custom_Fields").Rows.Count - 1).Item("CustomField_ID"), Integer)
        Else
            intKeyVal = 0
        End If

        Return intKeyVal

    End Function
    ''' <summary>
    ''' Works like ExecProcSelectCustom_FieldsByID, but for one CFAM_ID. It fills a table named
    ''' Custom_Fields_Activity_Master, the name ApplyDsToCustom_Fields_Activity_Master reads, in a
    ''' DataSet that the caller owns afterwards.
    ''' </summary>
    Public shared Function ExecProcSelectCustom_Fields_Activity_MasterByID(ByVal intCFAM_ID As Integer, ByVal conTemp As SqlConnection, BYVAL TransTemp As SqlTransaction _
                    , byVal workQEnvironment as workQEnvironment) As DataSet

        Dim adapter As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim conTemp2 As New SqlConnection()

        'create the connection object if not passed in
        If conTemp Is Nothing Then
            ' A connection made here is opened and closed within this call; a passed-in one stays
            ' as the caller left it.
            conTemp2 = new SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conTemp2 = conTemp
        End If

        ' Create Instance of Connection and Command Object
        cmd = New SqlCommand("SelectCustom_Fields_Activity_MasterByID", conTemp2, TransTemp)
        adapter = New SqlDataAdapter(cmd)

        Dim Ds As New DataSet("SelectCustom_Fields_Activity_Master")
        ' Mark the Command as a Stored Procedure
        cmd.CommandType = CommandType.StoredProcedure

        ' Add Parameters to SPROC
        Dim param As SqlParameter
        param = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The CFAM_ID goes in as @KeyVal, matching the key parameter name used by the Delete,
        ' Update and Insert procedures.
        param.Value = intCFAM_ID

        Try
            If conTemp Is Nothing Then
                conTemp2.Open()
            End If
            ' Schema comes first, so the primary key and column types are in place both when rows
            ' are filled and when the DataSet is later applied.
            adapter.FillSchema(DS, SchemaType.Source,  "Custom_Fields_Activity_Master")
            adapter.Fill(DS, "Custom_Fields_Activity_Master")
        Catch e As Exception
             Throw e
        Finally
            If conTemp Is Nothing Then
                conTemp2.Close()
            End If
        End Try

        ' The DataSet is returned even when no row matched, holding an empty but fully typed
        ' table.
        Return Ds

    End Function
    ''' <summary>
    ''' Applies the pending changes of the Custom_Fields_Activity_Master table through its three
    ''' procedures, keyed on CFAM_ID. CustomField_ID, AM_ID and IsEditAction are the data columns.
    ''' The last row's CFAM_ID is returned, or 0 when the table is empty.
    ''' </summary>
    Public shared Function ApplyDsToCustom_Fields_Activity_Master(byVal ds as DataSet, byVal strUpdateStatus As String _
                                    , ByVal con As SqlConnection, ByVal Trans As SqlTransaction _
                                    , byVal workQEnvironment as workQEnvironment) As Integer
        Dim intKeyVal as Integer
        Dim adapter As New SqlDataAdapter
        Dim param As SqlParameter

        'Create commands.
        Dim cmdDelete As New SqlCommand("DeleteCustom_Fields_Activity_MasterByID", con)
        Dim cmdUpdate As New SqlCommand("UpdateCustom_Fields_Activity_MasterByID", con)
        Dim cmdInsert As New SqlCommand("InsertCustom_Fields_Activity_MasterByID", con)
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure

        'Add transaction
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        ' add to DataAdapter
        adapter.DeleteCommand = cmdDelete
        adapter.UpdateCommand = cmdUpdate
        adapter.InsertCommand = cmdInsert


        'Parameters.
        param = adapter.DeleteCommand.Parameters.Add( _
            new SqlParameter("@KeyVal", SqlDbType.Int, 16, _
            ParameterDirection.Input, false, 0, 0, _
            "CFAM_ID", DataRowVersion.Current, 0))
        ' Deleted rows expose only Original values, so the delete key is read from that version.
        param.SourceColumn = "CFAM_ID"
        param.SourceVersion = DataRowVersion.Original


        adapter.DeleteCommand.Parameters.Add( _
         new SqlParameter("@CFAM_ID", SqlDbType.Int, 16, _
            ParameterDirection.Output, false, 0, 0, _
            "CFAM_ID", DataRowVersion.Current, 0))
        adapter.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@KeyVal", SqlDbType.Int, 16, _
            ParameterDirection.Input, false, 0, 0, _
            "CFAM_ID", DataRowVersion.Current, 0))

    ' CustomField_ID and AM_ID are ordinary Int inputs here; only CFAM_ID is mapped back through
    ' an output parameter.
    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@CustomField_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "CustomField_ID", DataRowVersion.Current, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@AM_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "AM_ID", DataRowVersion.Current, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@IsEditAction", SqlDbType.Bit, 1, _
            ParameterDirection.Input, false, 0, 0, _
            "IsEditAction", DataRowVersion.Current, 0))

    ' Original values of the key and the three data columns, so the procedure sees each column
    ' before and after the edit.
    adapter.UpdateCommand.Parameters.Add( _
        new SqlParameter("@OKeyVal", SqlDbType.Int, 16, _
            ParameterDirection.Input, false, 0, 0, _
            "CFAM_ID", DataRowVersion.Original, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OCustomField_ID", SqlDbType.Int, 10, _
        ParameterDirection.Input, false, 0, 0, _
        "CustomField_ID", DataRowVersion.Original, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OAM_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "AM_ID", DataRowVersion.Original, 0))

    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@OIsEditAction", SqlDbType.Bit, 1, _
            ParameterDirection.Input, false, 0, 0, _
            "IsEditAction", DataRowVersion.Original, 0))

    ' Output CFAM_ID, copied back into the row once the update runs.
    adapter.UpdateCommand.Parameters.Add( _
            new SqlParameter("@CFAM_ID", SqlDbType.Int, 16, _
            ParameterDirection.Output, false, 0, 0, _
            "CFAM_ID", DataRowVersion.Current, 0))
    adapter.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
    ' Insert sends current values only and receives the key through @CFAM_ID below.
    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
            ParameterDirection.Input, false, 0, 0, _
            "CFAM_ID", DataRowVersion.Current, 0))

    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@CustomField_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "CustomField_ID", DataRowVersion.Current, 0))

    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@AM_ID", SqlDbType.Int, 10, _
            ParameterDirection.Input, false, 0, 0, _
            "AM_ID", DataRowVersion.Current, 0))

    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@IsEditAction", SqlDbType.Bit, 1, _
            ParameterDirection.Input, false, 0, 0, _
            "IsEditAction", DataRowVersion.Current, 0))

    adapter.InsertCommand.Parameters.Add( _
            New SqlParameter("@CFAM_ID", SqlDbType.Int, 16, _
            ParameterDirection.Output, false, 0, 0, _
            "CFAM_ID", DataRowVersion.Current, 0))
    adapter.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


    ' Changes anywhere in the DataSet lead here, but only this table's Added, Modified and Deleted
    ' rows are sent. After a successful update they are all accepted.
    If Ds.HasChanges() Then
            Try
                adapter.Update(ds, "Custom_Fields_Activity_Master")
                ds.Tables("Custom_Fields_Activity_Master").AcceptChanges()
            Catch e As Exception
                 Throw e
            End Try
    End If

        ' Take rows keyed 4 and 6 plus one added row for which the insert procedure returns 11:
        ' the added row is last, so 11 is returned. With no rows at all, 0 is returned.
        if ds.Tables("Custom_Fields_Activity_Master").Rows.Count > 0 Then
            ' DirectCast requires a boxed Integer, so a DBNull CFAM_ID in the last row throws
            ' InvalidCastException.
            intKeyVal = DirectCast(ds.Tables("Custom_Fields_Activity_Master").Rows(ds.Tables("Custom_Fields_Activity_Master").Rows.Count - 1).Item("CFAM_ID"), Integer)
        Else
            intKeyVal = 0
        End If


        Return intKeyVal

    End Function
    End Class
