' Adds shared data-access functions to TableHandlers for the RightClickManager_Master,
' Role_Contact, Role_Master and Role_Project tables, each built on stored procedures. Each
' ExecProcSelect function runs a select procedure with one integer @KeyVal and returns a
' disconnected DataSet holding both the table's schema and its matching rows. Each ApplyDs
' function wires a SqlDataAdapter to that table's delete, update and insert procedures on the
' caller's connection and transaction, pushes the DataSet's pending row changes, and returns the
' key of the table's last row. The usual order is to select into a DataSet, edit its rows, then
' pass the same DataSet back to the matching ApplyDs inside the caller's transaction.
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports callatro.workQ.IncidentStatus
Imports callatro.workQ.CommonObjects


Partial Public Class TableHandlers


    '### ------------ Manager and Role Code Gen Here ------------
    '### Manager Code Gen 
    '### SP's Selectby key
    '### sp's Remove, Insert, Update for list
    Public Shared Function ExecProcSelectRightClickManager_MasterByID _
          (ByVal intRightClickManager_ID As Integer,
           ByVal conTemp As SqlConnection,
           ByVal TransTemp As SqlTransaction,
           ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim conLocal As New System.Data.SqlClient.SqlConnection
        ' With no connection passed in, a new one is built from GetConnectionString for the
        ' environment, and this function opens and closes it. A passed-in connection is used as
        ' is, so the caller must have it open already, and TransTemp, if given, must belong to it.
        If conTemp Is Nothing Then
            conLocal = New System.Data.SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conLocal = conTemp
        End If
        ' TransTemp may be Nothing, in which case the procedure runs outside any transaction.
        Dim cmdSelCmd As New SqlCommand("SelectRightClickManager_MasterByID", conLocal, TransTemp)
        Dim adpLocal As New SqlDataAdapter(cmdSelCmd)
        ' The DataSet name differs from the table name filled below.
        ' ApplyDsToRightClickManager_Master looks the table up as "RightClickManager_Master", so
        ' that table name must stay unchanged.
        Dim dsLocal As New DataSet("SelectRightClickManager_Master")
        cmdSelCmd.CommandType = CommandType.StoredProcedure
        ' The key goes to the procedure as @KeyVal. A key with no match yields an empty table that
        ' still carries its columns.
        Dim parKeyVal As SqlParameter = cmdSelCmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        parKeyVal.Value = intRightClickManager_ID

        Try
            If conTemp Is Nothing Then conLocal.Open()
            ' FillSchema runs before Fill so the table gets column types, constraints and the
            ' primary key from the result metadata. With the key in place, edited rows can be
            ' written back by the ApplyDs function, and a repeated Fill merges rows by key instead
            ' of adding duplicates.
            adpLocal.FillSchema(dsLocal, SchemaType.Source, "RightClickManager_Master")
            adpLocal.Fill(dsLocal, "RightClickManager_Master")

        Catch excError As Exception
            Throw excError
        Finally
            ' Finally runs on success and on failure, so a connection this function opened is
            ' always closed before any exception reaches the caller. A caller's connection is left
            ' open for its further work.
            If conTemp Is Nothing Then conLocal.Close()
        End Try

        Return dsLocal
    End Function

    ''' <summary>
    ''' Writes the added, changed and deleted rows of the "RightClickManager_Master" table back
    ''' through three stored procedures. All three commands share con and Trans, so the writes
    ''' commit or roll back with the caller's other work. The return value is the key of the table's
    ''' last row after the write, or 0 if the table has no rows.
    ''' </summary>
    Public Shared Function ApplyDsToRightClickManager_Master _
          (ByVal ds As DataSet,
           ByVal strUpdateStatus As String,
           ByVal con As SqlConnection,
           ByVal Trans As SqlTransaction,
           ByVal workQEnvironment As workQEnvironment) As Integer

        Dim adpLocal As New SqlDataAdapter
        Dim cmdDelete As New SqlCommand("DeleteRightClickManager_MasterByID", con)
        Dim cmdUpdate As New SqlCommand("UpdateRightClickManager_MasterByID", con)
        Dim cmdInsert As New SqlCommand("InsertRightClickManager_MasterByID", con)
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans
        adpLocal.DeleteCommand = cmdDelete
        adpLocal.UpdateCommand = cmdUpdate
        adpLocal.InsertCommand = cmdInsert

        Dim parRightClickManager_ID As SqlParameter

        ' The delete key is built with Current and then switched to the Original version on the
        ' next two lines. A deleted row has no Current version, so reading it would throw during
        ' the update.
        parRightClickManager_ID = adpLocal.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RightClickManager_ID", DataRowVersion.Current, 0))
        parRightClickManager_ID.SourceColumn = "RightClickManager_ID"
        parRightClickManager_ID.SourceVersion = DataRowVersion.Original
        ' The output parameter, together with UpdatedRowSource set to OutputParameters, copies
        ' whatever the procedure returns back into the row's key column.
        adpLocal.DeleteCommand.Parameters.Add(New SqlParameter("@RightClickManager_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "RightClickManager_ID", DataRowVersion.Current, 0))
        adpLocal.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' The update procedure receives each column twice: the new values and, in the @O-prefixed
        ' parameters, the values as loaded. For example, changing DisplayOrder from 3 to 5 sends
        ' @DisplayOrder=5 and @ODisplayOrder=3.
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RightClickManager_ID", DataRowVersion.Current, 0))
        ' The sizes set the most data sent for each text column: 200 characters for ControlName,
        ' PopupItems and TargetObject.
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@ControlName", SqlDbType.VarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ControlName", DataRowVersion.Current, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@DisplayOrder", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DisplayOrder", DataRowVersion.Current, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@PopupItems", SqlDbType.VarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PopupItems", DataRowVersion.Current, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@TargetObject", SqlDbType.VarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TargetObject", DataRowVersion.Current, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RightClickManager_ID", DataRowVersion.Original, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@OControlName", SqlDbType.VarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ControlName", DataRowVersion.Original, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@ODisplayOrder", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DisplayOrder", DataRowVersion.Original, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@OPopupItems", SqlDbType.VarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PopupItems", DataRowVersion.Original, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@OTargetObject", SqlDbType.VarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TargetObject", DataRowVersion.Original, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@RightClickManager_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "RightClickManager_ID", DataRowVersion.Current, 0))
        adpLocal.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' Inserts send the row's current key as @KeyVal. The value the procedure puts in
        ' @RightClickManager_ID then replaces the row's key, so the row afterwards holds the
        ' stored key.
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RightClickManager_ID", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@ControlName", SqlDbType.VarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ControlName", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@DisplayOrder", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DisplayOrder", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@PopupItems", SqlDbType.VarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PopupItems", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@TargetObject", SqlDbType.VarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TargetObject", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@RightClickManager_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "RightClickManager_ID", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' With no pending changes, no procedure runs, but the last row's key is still returned
        ' below.
        If ds.HasChanges Then
            Try
                ' Update sends a delete, update or insert for each Deleted, Modified or Added row
                ' in the named table. The table must exist in ds under exactly this name. A
                ' failing row raises an exception, and the caller is left to roll back Trans.
                adpLocal.Update(ds, "RightClickManager_Master")
                ' Marks every row unchanged and drops deleted rows, so calling this again on the
                ' same DataSet sends nothing.
                ds.Tables("RightClickManager_Master").AcceptChanges()
            Catch excError As Exception
                Throw excError
            End Try
        End If
        ' The result is the key of the last row in table order. For a table with keys 4, 7 and 9,
        ' it returns 9. If the only row was just deleted, the table is empty and the result is 0.
        ' A DBNull key makes DirectCast throw.
        If ds.Tables("RightClickManager_Master").Rows.Count > 0 Then
            Return DirectCast(ds.Tables("RightClickManager_Master").Rows(ds.Tables("RightClickManager_Master").Rows.Count - 1).Item("RightClickManager_ID"), Integer)
        Else
            Return 0
        End If
    End Function

    '### Role Contact Code Gen 
    '### SP's Selectby key
    '### sp's Remove, Insert, Update for list
    Public Shared Function ExecProcSelectRole_ContactByID _
             (ByVal intRoleContact_ID As Integer,
              ByVal conTemp As SqlConnection,
              ByVal TransTemp As SqlTransaction,
              ByVal workQEnvironment As workQEnvironment) As DataSet

        ' As with the RightClickManager select, a missing connection means this function creates,
        ' opens and closes its own. A supplied one must already be open and match TransTemp.
        Dim conLocal As New System.Data.SqlClient.SqlConnection
        If conTemp Is Nothing Then
            conLocal = New System.Data.SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conLocal = conTemp
        End If
        Dim cmdSelCmd As New SqlCommand("SelectRole_ContactByID", conLocal, TransTemp)
        Dim adpLocal As New SqlDataAdapter(cmdSelCmd)
        ' The table is filled as "Role_Contact", the name ApplyDsToRole_Contact expects, while the
        ' DataSet itself gets a different name.
        Dim dsLocal As New DataSet("SelectRole_Contact")
        cmdSelCmd.CommandType = CommandType.StoredProcedure
        Dim parKeyVal As SqlParameter = cmdSelCmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The key goes to SelectRole_ContactByID as @KeyVal. An unknown key gives an empty table
        ' that still has its schema.
        parKeyVal.Value = intRoleContact_ID

        Try
            If conTemp Is Nothing Then conLocal.Open()
            ' Loading the schema first gives the table its primary key and column types before
            ' rows arrive, which the later write-back and repeated fills rely on.
            adpLocal.FillSchema(dsLocal, SchemaType.Source, "Role_Contact")
            adpLocal.Fill(dsLocal, "Role_Contact")

        Catch excError As Exception
            Throw excError
        Finally
            ' The Finally block closes only a connection created here, on both the success path
            ' and the exception path.
            If conTemp Is Nothing Then conLocal.Close()
        End Try

        Return dsLocal
    End Function

    ''' <summary>
    ''' Pushes pending Role_Contact row changes through the delete, update and insert procedures on
    ''' the caller's connection and transaction. It returns the RoleContact_ID of the last remaining
    ''' row, or 0 if none remain.
    ''' </summary>
    Public Shared Function ApplyDsToRole_Contact _
          (ByVal ds As DataSet,
           ByVal strUpdateStatus As String,
           ByVal con As SqlConnection,
           ByVal Trans As SqlTransaction,
           ByVal workQEnvironment As workQEnvironment) As Integer

        Dim adpLocal As New SqlDataAdapter
        Dim cmdDelete As New SqlCommand("DeleteRole_ContactByID", con)
        Dim cmdUpdate As New SqlCommand("UpdateRole_ContactByID", con)
        Dim cmdInsert As New SqlCommand("InsertRole_ContactByID", con)
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans
        adpLocal.DeleteCommand = cmdDelete
        adpLocal.UpdateCommand = cmdUpdate
        adpLocal.InsertCommand = cmdInsert

        Dim parRoleContact_ID As SqlParameter

        ' Deletes must read the key's Original version, which the next two lines set, because a
        ' deleted row exposes no Current values.
        parRoleContact_ID = adpLocal.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RoleContact_ID", DataRowVersion.Current, 0))
        parRoleContact_ID.SourceColumn = "RoleContact_ID"
        parRoleContact_ID.SourceVersion = DataRowVersion.Original
        adpLocal.DeleteCommand.Parameters.Add(New SqlParameter("@RoleContact_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "RoleContact_ID", DataRowVersion.Current, 0))
        adpLocal.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' The update procedure gets the new Role_ID and Contact_ID and, in the @O-prefixed
        ' parameters, the values as they were loaded. For example, moving a link from Contact_ID
        ' 12 to 15 sends @Contact_ID=15 and @OContact_ID=12.
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RoleContact_ID", DataRowVersion.Current, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Current, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@Contact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Contact_ID", DataRowVersion.Current, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RoleContact_ID", DataRowVersion.Original, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@ORole_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Original, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@OContact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Contact_ID", DataRowVersion.Original, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@RoleContact_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "RoleContact_ID", DataRowVersion.Current, 0))
        adpLocal.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' After an insert, the value the procedure returns in @RoleContact_ID is written into the
        ' row's key through the output-parameter mapping.
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RoleContact_ID", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@Contact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Contact_ID", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@RoleContact_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "RoleContact_ID", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' No procedure runs when ds has no pending changes.
        If ds.HasChanges Then
            Try
                ' A missing "Role_Contact" table or a failing procedure call raises an exception
                ' to the caller, who owns Trans and decides whether to roll it back.
                adpLocal.Update(ds, "Role_Contact")
                ds.Tables("Role_Contact").AcceptChanges()
            Catch excError As Exception
                Throw excError
            End Try
        End If
        ' Returns the key of the last row in table order. After deletes are accepted, only
        ' surviving rows count, so deleting every row returns 0.
        If ds.Tables("Role_Contact").Rows.Count > 0 Then
            Return DirectCast(ds.Tables("Role_Contact").Rows(ds.Tables("Role_Contact").Rows.Count - 1).Item("RoleContact_ID"), Integer)
        Else
            Return 0
        End If
    End Function

    '### Role Code Gen 
    '### SP's Selectby key
    '### sp's Remove, Insert, Update for list
    Public Shared Function ExecProcSelectRole_MasterByID _
          (ByVal intRole_ID As Integer,
           ByVal conTemp As SqlConnection,
           ByVal TransTemp As SqlTransaction,
           ByVal workQEnvironment As workQEnvironment) As DataSet

        ' A connection is created and owned here only when conTemp is Nothing. Otherwise the
        ' caller's open connection and transaction are used and left open.
        Dim conLocal As New System.Data.SqlClient.SqlConnection
        If conTemp Is Nothing Then
            conLocal = New System.Data.SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conLocal = conTemp
        End If
        Dim cmdSelCmd As New SqlCommand("SelectRole_MasterByID", conLocal, TransTemp)
        Dim adpLocal As New SqlDataAdapter(cmdSelCmd)
        ' The table name "Role_Master" below is what ApplyDsToRole_Master looks up, so it must be
        ' kept.
        Dim dsLocal As New DataSet("SelectRole_Master")
        cmdSelCmd.CommandType = CommandType.StoredProcedure
        Dim parKeyVal As SqlParameter = cmdSelCmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The role key goes to SelectRole_MasterByID as the only parameter. No match leaves the
        ' table empty but typed.
        parKeyVal.Value = intRole_ID

        Try
            If conTemp Is Nothing Then conLocal.Open()
            ' The schema load supplies the primary key and column types, including the decimal and
            ' bit columns, before Fill adds the rows.
            adpLocal.FillSchema(dsLocal, SchemaType.Source, "Role_Master")
            adpLocal.Fill(dsLocal, "Role_Master")

        Catch excError As Exception
            Throw excError
        Finally
            ' The connection is closed here only when this function opened it, whether or not the
            ' fill succeeded.
            If conTemp Is Nothing Then conLocal.Close()
        End Try

        Return dsLocal
    End Function

    ''' <summary>
    ''' Writes pending Role_Master changes back through three stored procedures sharing con and
    ''' Trans. It returns the Role_ID of the table's last row, or 0 when the table is empty.
    ''' </summary>
    Public Shared Function ApplyDsToRole_Master _
          (ByVal ds As DataSet,
           ByVal strUpdateStatus As String,
           ByVal con As SqlConnection,
           ByVal Trans As SqlTransaction,
           ByVal workQEnvironment As workQEnvironment) As Integer

        Dim adpLocal As New SqlDataAdapter
        Dim cmdDelete As New SqlCommand("DeleteRole_MasterByID", con)
        Dim cmdUpdate As New SqlCommand("UpdateRole_MasterByID", con)
        Dim cmdInsert As New SqlCommand("InsertRole_MasterByID", con)
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans
        adpLocal.DeleteCommand = cmdDelete
        adpLocal.UpdateCommand = cmdUpdate
        adpLocal.InsertCommand = cmdInsert

        Dim parRole_ID As SqlParameter

        ' The delete key is switched to the Original version on the next two lines, since a
        ' deleted row's Current values cannot be read.
        parRole_ID = adpLocal.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Current, 0))
        parRole_ID.SourceColumn = "Role_ID"
        parRole_ID.SourceVersion = DataRowVersion.Original
        adpLocal.DeleteCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Current, 0))
        adpLocal.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' RoleCode and RoleDesc go as Unicode text capped at 30 and 100 characters. IsSecurityRole
        ' and IsActive go as bits.
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Current, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@RoleCode", SqlDbType.NVarChar, 30, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RoleCode", DataRowVersion.Current, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@RoleDesc", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RoleDesc", DataRowVersion.Current, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@IsSecurityRole", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsSecurityRole", DataRowVersion.Current, 0))
        ' DefaultChargeoutRate is sent as a decimal with precision 14 and scale 2, which leaves
        ' room for 12 digits before the decimal point and 2 after.
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@DefaultChargeoutRate", SqlDbType.Decimal, 14, ParameterDirection.Input, False, CType(14, Byte), CType(2, Byte), "DefaultChargeoutRate", DataRowVersion.Current, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@IsActive", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsActive", DataRowVersion.Current, 0))
        ' The @O-prefixed parameters carry the values as loaded. For example, deactivating a role
        ' sends @IsActive=0 and @OIsActive=1.
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Original, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@ORoleCode", SqlDbType.NVarChar, 30, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RoleCode", DataRowVersion.Original, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@ORoleDesc", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RoleDesc", DataRowVersion.Original, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@OIsSecurityRole", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsSecurityRole", DataRowVersion.Original, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@ODefaultChargeoutRate", SqlDbType.Decimal, 14, ParameterDirection.Input, False, CType(14, Byte), CType(2, Byte), "DefaultChargeoutRate", DataRowVersion.Original, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@OIsActive", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsActive", DataRowVersion.Original, 0))
        adpLocal.UpdateCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Current, 0))
        adpLocal.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' Inserts send the row's current values. The procedure's @Role_ID output is then copied
        ' into the row's key column.
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@RoleCode", SqlDbType.NVarChar, 30, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RoleCode", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@RoleDesc", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RoleDesc", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@IsSecurityRole", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsSecurityRole", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@DefaultChargeoutRate", SqlDbType.Decimal, 14, ParameterDirection.Input, False, CType(14, Byte), CType(2, Byte), "DefaultChargeoutRate", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@IsActive", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsActive", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Current, 0))
        adpLocal.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' Without pending changes, no command runs and only the last row's key is read.
        If ds.HasChanges Then
            Try
                ' Any failing row raises an exception out of this function. Rolling back Trans is
                ' left to the caller.
                adpLocal.Update(ds, "Role_Master")
                ' Accepting changes clears the row states, so a repeated call on this DataSet
                ' sends nothing to the database.
                ds.Tables("Role_Master").AcceptChanges()
            Catch excError As Exception
                Throw excError
            End Try
        End If
        ' Returns the last row's Role_ID. For a single-row DataSet, that is the row just inserted
        ' or updated.
        If ds.Tables("Role_Master").Rows.Count > 0 Then
            Return DirectCast(ds.Tables("Role_Master").Rows(ds.Tables("Role_Master").Rows.Count - 1).Item("Role_ID"), Integer)
        Else
            Return 0
        End If
    End Function

    '### Role_Project Gen 
    '### SP's Selectby key
    '### sp's Remove, Insert, Update for list
    Public Shared Function ExecProcSelectRole_ProjectByID _
             (ByVal intRP_ID As Integer,
              ByVal conTemp As SqlConnection,
              ByVal TransTemp As SqlTransaction,
              ByVal workQEnvironment As workQEnvironment) As DataSet

        ' With conTemp Nothing, a new connection comes from GetConnectionString and is opened and
        ' closed here. Otherwise the caller's open connection and transaction are used.
        Dim conLocal As New System.Data.SqlClient.SqlConnection
        If conTemp Is Nothing Then
            conLocal = New System.Data.SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conLocal = conTemp
        End If
        Dim cmdSelCmd As New SqlCommand("SelectRole_ProjectByID", conLocal, TransTemp)
        Dim adpLocal As New SqlDataAdapter(cmdSelCmd)
        ' The rows go into a table named "Role_Project" inside a DataSet with a different name.
        ' Callers must look the table up by "Role_Project".
        Dim dsLocal As New DataSet("SelectRole_Project")
        cmdSelCmd.CommandType = CommandType.StoredProcedure
        Dim parKeyVal As SqlParameter = cmdSelCmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The key goes to SelectRole_ProjectByID as @KeyVal. An unknown key gives an empty table
        ' that keeps its columns.
        parKeyVal.Value = intRP_ID

        Try
            If conTemp Is Nothing Then conLocal.Open()
            ' Loading the schema before the rows gives the table its primary key, so a later Fill
            ' into the same table merges rows by key instead of adding duplicates.
            adpLocal.FillSchema(dsLocal, SchemaType.Source, "Role_Project")
            adpLocal.Fill(dsLocal, "Role_Project")

        Catch excError As Exception
            Throw excError
        Finally
            ' The connection is closed only if this function opened it, and the close happens even
            ' when the fill throws.
            If conTemp Is Nothing Then conLocal.Close()
        End Try

        Return dsLocal
    End Function
End Class
