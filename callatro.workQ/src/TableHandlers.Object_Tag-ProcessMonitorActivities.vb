' Provides shared read and write routines on the TableHandlers partial class for several tables,
' each backed by stored procedures. The ExecProcSelect*ByID functions run a select procedure with
' one integer key and return a new DataSet whose table carries the source schema. Rows in that
' table can be edited and then passed to the ApplyDsTo* function that reads the same table name.
' The ApplyDsTo* functions attach delete, update and insert procedures to a SqlDataAdapter on the
' caller's connection and transaction, send every pending row change, and return the key of the
' table's last row. The select routines can open and close a connection of their own, but the
' apply routines always use the one passed in, so reads and writes share a transaction only when
' the caller passes the same connection and transaction to both.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports callatro.workQ.CommonObjects


Partial Public Class TableHandlers

    ''' <summary>
    ''' Writes the pending changes of ds's "Object_Tag" table through three stored procedures and
    ''' returns the OT_ID of that table's last row, or 0 when the table is empty. The table must
    ''' exist in ds, or the lookups after the update fail. Every command is bound to con and Trans,
    ''' so the row changes join the caller's transaction and roll back with it. With Trans set to
    ''' Nothing, each procedure call commits on its own.
    ''' </summary>
    Public Shared Function ApplyDsToObject_Tag(ByVal ds As DataSet, _
 ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        ' update the Object_Tag table based on input dataset
        Dim adapter As New SqlDataAdapter
        With adapter
            Dim prmKey_R As SqlParameter

            'Section responsible for updating Object_Tag table
            .DeleteCommand = New SqlCommand("DeleteObject_TagByID", con)
            .UpdateCommand = New SqlCommand("UpdateObject_TagByID", con)
            .InsertCommand = New SqlCommand("InsertObject_TagByID", con)

            .DeleteCommand.CommandType = CommandType.StoredProcedure
            .UpdateCommand.CommandType = CommandType.StoredProcedure
            .InsertCommand.CommandType = CommandType.StoredProcedure

            .DeleteCommand.Transaction = Trans
            .UpdateCommand.Transaction = Trans
            .InsertCommand.Transaction = Trans


            '_______________________________________________Delete
            prmKey_R = .DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OT_ID", DataRowVersion.Current, 0))
            ' The constructor bound @KeyVal to the Current version, but a row marked Deleted has
            ' no Current version and reading it throws. The key is therefore re-pointed at the
            ' Original value, which is the one the database still holds.
            prmKey_R.SourceColumn = "OT_ID"
            prmKey_R.SourceVersion = DataRowVersion.Original

            .DeleteCommand.Parameters.Add(New SqlParameter("@OT_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "OT_ID", DataRowVersion.Current, 0))
            .DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

            '_______________________________________________Update
            .UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OT_ID", DataRowVersion.Current, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@GBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GBinding_ID", DataRowVersion.Current, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@OwnerObject_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OwnerObject_ID", DataRowVersion.Current, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@Tag_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tag_ID", DataRowVersion.Current, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OT_ID", DataRowVersion.Original, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@OGBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GBinding_ID", DataRowVersion.Original, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@OOwnerObject_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OwnerObject_ID", DataRowVersion.Original, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@OTag_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tag_ID", DataRowVersion.Original, 0))

            ' With UpdatedRowSource set to OutputParameters, whatever the procedure puts in @OT_ID
            ' is copied back into the row's OT_ID after each call. No returned record is read.
            .UpdateCommand.Parameters.Add(New SqlParameter("@OT_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "OT_ID", DataRowVersion.Current, 0))
            .UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


            '_______________________________________________Insert
            .InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OT_ID", DataRowVersion.Current, 0))
            .InsertCommand.Parameters.Add(New SqlParameter("@GBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GBinding_ID", DataRowVersion.Current, 0))
            .InsertCommand.Parameters.Add(New SqlParameter("@OwnerObject_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OwnerObject_ID", DataRowVersion.Current, 0))
            .InsertCommand.Parameters.Add(New SqlParameter("@Tag_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tag_ID", DataRowVersion.Current, 0))
            ' The key returned in @OT_ID replaces the row's OT_ID. For example, a new row holding
            ' 0 that the procedure returns as 57 ends up holding 57, and the function returns 57
            ' if that row is last.
            .InsertCommand.Parameters.Add(New SqlParameter("@OT_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "OT_ID", DataRowVersion.Current, 0))
            .InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        End With
        ' now apply the update
        If ds.HasChanges Then
            Try
                adapter.Update(ds, "Object_Tag")
                ' Marks the remaining rows Unchanged and removes the deleted ones, so a second
                ' call with the same ds sends nothing again. If a procedure call fails, Update
                ' throws before this line is reached, and rows not yet sent keep their pending
                ' state.
                ds.Tables("Object_Tag").AcceptChanges()

            Catch ex As Exception
                Throw ex
            End Try
        End If
        ' The result is the key of the last row by position, whether or not that row changed. For
        ' rows with OT_ID 3, 8 and 57 the result is 57. The Object value is converted to Integer
        ' on return, so a DBNull key there makes the conversion throw.
        If ds.Tables("Object_Tag").Rows.Count > 0 Then
            Return ds.Tables("Object_Tag").Rows(ds.Tables("Object_Tag").Rows.Count - 1)("OT_ID")
        Else
            ' An empty table gives 0. That includes a table whose only rows were deleted and then
            ' removed by AcceptChanges above.
            Return 0
        End If
    End Function
    Public Shared Function ExecProcSelectOutcome_MasterByID(ByVal intOM_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim adapter As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim conLocal As New SqlConnection
        ' if a connection is not passed from calling proc. then create one
        If conTemp Is Nothing Then
            conLocal = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conLocal = conTemp
        End If
        ' TransTemp is attached even when a fresh connection was made. A transaction that belongs
        ' to a different connection makes the command fail when it runs, so callers passing
        ' Nothing for conTemp need Nothing for TransTemp as well.
        cmd = New SqlCommand("SelectOutcome_MasterByID", conLocal, TransTemp)
        adapter = New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectOutcome_Master")
        cmd.CommandType = CommandType.StoredProcedure
        Dim prmKey As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        prmKey.Value = intOM_ID

        Try
            ' Only a connection this function created is opened here. A conTemp that is still
            ' closed is opened by the adapter for FillSchema and Fill, then closed again
            ' afterwards.
            If conTemp Is Nothing Then
                conLocal.Open()
            End If
            ' FillSchema first builds the columns, primary key and constraints from the source, so
            ' the table knows its key and column types before rows arrive. Fill alone would add
            ' columns without a primary key.
            adapter.FillSchema(ds, SchemaType.Source, "Outcome_Master")
            adapter.Fill(ds, "Outcome_Master")
        Catch ex As Exception
            Throw ex
        Finally
            ' Closing in Finally releases the private connection whether the fill succeeded or
            ' threw. A connection supplied by the caller is left as it was.
            If conTemp Is Nothing Then
                conLocal.Close()
            End If
        End Try

        ' When the procedure returns no rows, the DataSet still holds the empty schema-built
        ' table, and passing it to ApplyDsToOutcome_Master yields 0.
        Return ds
    End Function

    ''' <summary>
    ''' Applies the ApplyDsToObject_Tag write path to the "Outcome_Master" table, with OM_ID as key
    ''' and OutcomeCode and OutcomeDescription as data columns. It returns the last row's OM_ID, or
    ''' 0 for an empty table. The DataSet from ExecProcSelectOutcome_MasterByID already has the
    ''' table name and primary key this function expects.
    ''' </summary>
    Public Shared Function ApplyDsToOutcome_Master(ByVal ds As DataSet, _
 ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        ' update the Outcome_Master table based on input dataset
        Dim adapter As New SqlDataAdapter
        With adapter
            Dim prmKey_R As SqlParameter

            'Section responsible for updating Outcome_Master table
            .DeleteCommand = New SqlCommand("DeleteOutcome_MasterByID", con)
            .UpdateCommand = New SqlCommand("UpdateOutcome_MasterByID", con)
            .InsertCommand = New SqlCommand("InsertOutcome_MasterByID", con)

            .DeleteCommand.CommandType = CommandType.StoredProcedure
            .UpdateCommand.CommandType = CommandType.StoredProcedure
            .InsertCommand.CommandType = CommandType.StoredProcedure

            .DeleteCommand.Transaction = Trans
            .UpdateCommand.Transaction = Trans
            .InsertCommand.Transaction = Trans


            '_______________________________________________Delete
            prmKey_R = .DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OM_ID", DataRowVersion.Current, 0))
            prmKey_R.SourceColumn = "OM_ID"
            ' Deleted rows expose only their Original version, so the key sent to
            ' DeleteOutcome_MasterByID is the OM_ID as it was read from the database.
            prmKey_R.SourceVersion = DataRowVersion.Original

            .DeleteCommand.Parameters.Add(New SqlParameter("@OM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "OM_ID", DataRowVersion.Current, 0))
            .DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

            '_______________________________________________Update
            .UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OM_ID", DataRowVersion.Current, 0))
            ' VarChar parameters with a Size of 20 and 100 cut longer strings to that length when
            ' sent. A 25-character OutcomeCode reaches the procedure as its first 20 characters.
            .UpdateCommand.Parameters.Add(New SqlParameter("@OutcomeCode", SqlDbType.VarChar, 20, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OutcomeCode", DataRowVersion.Current, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@OutcomeDescription", SqlDbType.VarChar, 100, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OutcomeDescription", DataRowVersion.Current, 0))
            ' The O-prefixed parameters carry the values as loaded, so the procedure gets the
            ' row's earlier state alongside its new state.
            .UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OM_ID", DataRowVersion.Original, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@OOutcomeCode", SqlDbType.VarChar, 20, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OutcomeCode", DataRowVersion.Original, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@OOutcomeDescription", SqlDbType.VarChar, 100, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OutcomeDescription", DataRowVersion.Original, 0))

            ' The procedure's @OM_ID output is written back into the row's OM_ID once the call
            ' finishes.
            .UpdateCommand.Parameters.Add(New SqlParameter("@OM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "OM_ID", DataRowVersion.Current, 0))
            .UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


            '_______________________________________________Insert
            .InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OM_ID", DataRowVersion.Current, 0))
            .InsertCommand.Parameters.Add(New SqlParameter("@OutcomeCode", SqlDbType.VarChar, 20, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OutcomeCode", DataRowVersion.Current, 0))
            .InsertCommand.Parameters.Add(New SqlParameter("@OutcomeDescription", SqlDbType.VarChar, 100, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OutcomeDescription", DataRowVersion.Current, 0))
            .InsertCommand.Parameters.Add(New SqlParameter("@OM_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "OM_ID", DataRowVersion.Current, 0))
            .InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        End With
        ' now apply the update
        If ds.HasChanges Then
            Try
                adapter.Update(ds, "Outcome_Master")
                ds.Tables("Outcome_Master").AcceptChanges()

            Catch ex As Exception
                Throw ex
            End Try
        End If
        If ds.Tables("Outcome_Master").Rows.Count > 0 Then
            ' Example: a table held OM_IDs 4 and 9, and one new row was inserted that the
            ' procedure numbered 12. The last row now holds 12, so 12 is returned.
            Return ds.Tables("Outcome_Master").Rows(ds.Tables("Outcome_Master").Rows.Count - 1)("OM_ID")
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Loads the rows for intPL_ID through SelectPermission_LevelByID into a table named
    ''' "Permission_Level" inside a DataSet named "SelectPermission_Level".
    ''' ApplyDsToPermission_Level looks up the table name, not the DataSet name.
    ''' </summary>
    Public Shared Function ExecProcSelectPermission_LevelByID(ByVal intPL_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim adapter As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim conLocal As New SqlConnection
        ' if a connection is not passed from calling proc. then create one
        If conTemp Is Nothing Then
            ' GetConnectionString is called only when no connection was handed in, and it takes
            ' its string from workQEnvironment.
            conLocal = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conLocal = conTemp
        End If
        cmd = New SqlCommand("SelectPermission_LevelByID", conLocal, TransTemp)
        adapter = New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectPermission_Level")
        cmd.CommandType = CommandType.StoredProcedure
        Dim prmKey As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        prmKey.Value = intPL_ID

        Try
            If conTemp Is Nothing Then
                conLocal.Open()
            End If
            adapter.FillSchema(ds, SchemaType.Source, "Permission_Level")
            ' Fill adds rows to the table FillSchema created. Because that table has a primary
            ' key, a row whose key is already present would be merged rather than added. Here the
            ' table is new, so every returned row is added.
            adapter.Fill(ds, "Permission_Level")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                conLocal.Close()
            End If
        End Try

        Return ds
    End Function

    ''' <summary>
    ''' Writes pending changes in ds's "Permission_Level" table, with PL_ID as key and PermCode and
    ''' PermDesc as data, through the delete, update and insert procedures on con and Trans. It
    ''' returns the last row's PL_ID, or 0 when the table is empty.
    ''' </summary>
    Public Shared Function ApplyDsToPermission_Level(ByVal ds As DataSet, _
 ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        ' update the Permission_Level table based on input dataset
        Dim adapter As New SqlDataAdapter
        With adapter
            Dim prmKey_R As SqlParameter

            'Section responsible for updating Permission_Level table
            .DeleteCommand = New SqlCommand("DeletePermission_LevelByID", con)
            .UpdateCommand = New SqlCommand("UpdatePermission_LevelByID", con)
            .InsertCommand = New SqlCommand("InsertPermission_LevelByID", con)

            .DeleteCommand.CommandType = CommandType.StoredProcedure
            .UpdateCommand.CommandType = CommandType.StoredProcedure
            .InsertCommand.CommandType = CommandType.StoredProcedure

            .DeleteCommand.Transaction = Trans
            .UpdateCommand.Transaction = Trans
            .InsertCommand.Transaction = Trans


            '_______________________________________________Delete
            prmKey_R = .DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PL_ID", DataRowVersion.Current, 0))
            prmKey_R.SourceColumn = "PL_ID"
            ' Switches the delete key to the Original PL_ID, because reading the Current version
            ' of a Deleted row throws.
            prmKey_R.SourceVersion = DataRowVersion.Original

            .DeleteCommand.Parameters.Add(New SqlParameter("@PL_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "PL_ID", DataRowVersion.Current, 0))
            .DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

            '_______________________________________________Update
            .UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PL_ID", DataRowVersion.Current, 0))
            ' PermCode is sent as SmallInt, so a value outside -32768 to 32767 cannot be sent, and
            ' the call for that row fails.
            .UpdateCommand.Parameters.Add(New SqlParameter("@PermCode", SqlDbType.SmallInt, 5, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PermCode", DataRowVersion.Current, 0))
            ' PermDesc is NVarChar with Size 50, so text longer than 50 characters is cut to 50
            ' before it is sent.
            .UpdateCommand.Parameters.Add(New SqlParameter("@PermDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PermDesc", DataRowVersion.Current, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PL_ID", DataRowVersion.Original, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@OPermCode", SqlDbType.SmallInt, 5, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PermCode", DataRowVersion.Original, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@OPermDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PermDesc", DataRowVersion.Original, 0))

            ' Copies the procedure's @PL_ID output back into the updated row.
            .UpdateCommand.Parameters.Add(New SqlParameter("@PL_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "PL_ID", DataRowVersion.Current, 0))
            .UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


            '_______________________________________________Insert
            .InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PL_ID", DataRowVersion.Current, 0))
            .InsertCommand.Parameters.Add(New SqlParameter("@PermCode", SqlDbType.SmallInt, 5, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PermCode", DataRowVersion.Current, 0))
            .InsertCommand.Parameters.Add(New SqlParameter("@PermDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PermDesc", DataRowVersion.Current, 0))
            ' The new PL_ID from the insert procedure lands in the row, so the return value below
            ' can report it.
            .InsertCommand.Parameters.Add(New SqlParameter("@PL_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "PL_ID", DataRowVersion.Current, 0))
            .InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        End With
        ' now apply the update
        If ds.HasChanges Then
            Try
                adapter.Update(ds, "Permission_Level")
                ' Settles row states after a successful Update so that pending edits are not sent
                ' twice on a later call.
                ds.Tables("Permission_Level").AcceptChanges()

            Catch ex As Exception
                Throw ex
            End Try
        End If
        If ds.Tables("Permission_Level").Rows.Count > 0 Then
            ' Returns the last row's PL_ID after the write. A DBNull key here makes the Integer
            ' conversion throw.
            Return ds.Tables("Permission_Level").Rows(ds.Tables("Permission_Level").Rows.Count - 1)("PL_ID")
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Follows the same read path as the other select functions, using SelectPriorityByID and
    ''' filling a "Priority" table that ApplyDsToPriority reads.
    ''' </summary>
    Public Shared Function ExecProcSelectPriorityByID(ByVal intPriority_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim adapter As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim conLocal As New SqlConnection
        ' if a connection is not passed from calling proc. then create one
        If conTemp Is Nothing Then
            conLocal = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conLocal = conTemp
        End If
        ' TransTemp may be Nothing, and the command then runs outside any transaction. That is
        ' allowed only while the connection has no pending local transaction; otherwise executing
        ' the command throws.
        cmd = New SqlCommand("SelectPriorityByID", conLocal, TransTemp)
        adapter = New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectPriority")
        cmd.CommandType = CommandType.StoredProcedure
        Dim prmKey As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        prmKey.Value = intPriority_ID

        Try
            If conTemp Is Nothing Then
                conLocal.Open()
            End If
            adapter.FillSchema(ds, SchemaType.Source, "Priority")
            adapter.Fill(ds, "Priority")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                conLocal.Close()
            End If
        End Try

        Return ds
    End Function

    ''' <summary>
    ''' Writes pending changes in ds's "Priority" table, keyed by Priority_ID with PriorityCode and
    ''' PriorityDesc as data, and returns the last row's Priority_ID or 0.
    ''' </summary>
    Public Shared Function ApplyDsToPriority(ByVal ds As DataSet, _
 ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        ' update the Priority table based on input dataset
        Dim adapter As New SqlDataAdapter
        With adapter
            Dim prmKey_R As SqlParameter

            'Section responsible for updating Priority table
            .DeleteCommand = New SqlCommand("DeletePriorityByID", con)
            .UpdateCommand = New SqlCommand("UpdatePriorityByID", con)
            .InsertCommand = New SqlCommand("InsertPriorityByID", con)

            .DeleteCommand.CommandType = CommandType.StoredProcedure
            .UpdateCommand.CommandType = CommandType.StoredProcedure
            .InsertCommand.CommandType = CommandType.StoredProcedure

            .DeleteCommand.Transaction = Trans
            .UpdateCommand.Transaction = Trans
            .InsertCommand.Transaction = Trans


            '_______________________________________________Delete
            prmKey_R = .DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Priority_ID", DataRowVersion.Current, 0))
            prmKey_R.SourceColumn = "Priority_ID"
            ' A Deleted row has no Current version, so the delete key reads the Original
            ' Priority_ID.
            prmKey_R.SourceVersion = DataRowVersion.Original

            .DeleteCommand.Parameters.Add(New SqlParameter("@Priority_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Priority_ID", DataRowVersion.Current, 0))
            .DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

            '_______________________________________________Update
            .UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Priority_ID", DataRowVersion.Current, 0))
            ' PriorityCode and PriorityDesc are NVarChar with Size 30 and 50. A 40-character
            ' PriorityCode is sent as its first 30 characters.
            .UpdateCommand.Parameters.Add(New SqlParameter("@PriorityCode", SqlDbType.NVarChar, 30, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PriorityCode", DataRowVersion.Current, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@PriorityDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PriorityDesc", DataRowVersion.Current, 0))
            ' Original values travel beside the Current ones, so the update procedure sees both
            ' the loaded and the edited data.
            .UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Priority_ID", DataRowVersion.Original, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@OPriorityCode", SqlDbType.NVarChar, 30, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PriorityCode", DataRowVersion.Original, 0))
            .UpdateCommand.Parameters.Add(New SqlParameter("@OPriorityDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PriorityDesc", DataRowVersion.Original, 0))

            .UpdateCommand.Parameters.Add(New SqlParameter("@Priority_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Priority_ID", DataRowVersion.Current, 0))
            .UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


            '_______________________________________________Insert
            .InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Priority_ID", DataRowVersion.Current, 0))
            .InsertCommand.Parameters.Add(New SqlParameter("@PriorityCode", SqlDbType.NVarChar, 30, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PriorityCode", DataRowVersion.Current, 0))
            .InsertCommand.Parameters.Add(New SqlParameter("@PriorityDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PriorityDesc", DataRowVersion.Current, 0))
            ' The procedure's @Priority_ID output replaces the key of each newly inserted row.
            .InsertCommand.Parameters.Add(New SqlParameter("@Priority_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Priority_ID", DataRowVersion.Current, 0))
            .InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        End With
        ' now apply the update
        If ds.HasChanges Then
            Try
                adapter.Update(ds, "Priority")
                ' Runs only after every Priority row was sent without error.
                ds.Tables("Priority").AcceptChanges()

            Catch ex As Exception
                Throw ex
            End Try
        End If
        If ds.Tables("Priority").Rows.Count > 0 Then
            ' Reports the key of the table's final row, which after an insert can be a key just
            ' assigned by the database.
            Return ds.Tables("Priority").Rows(ds.Tables("Priority").Rows.Count - 1)("Priority_ID")
        Else
            Return 0
        End If
    End Function
    Public Shared Function ExecProcSelectProcessMonitorActivitiesByID(ByVal intAM_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim adapter As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim conLocal As New SqlConnection
        ' if a connection is not passed from calling proc. then create one
        If conTemp Is Nothing Then
            conLocal = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conLocal = conTemp
        End If
        cmd = New SqlCommand("SelectProcessMonitorActivitiesByID", conLocal, TransTemp)
        adapter = New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectProcessMonitorActivities")
        cmd.CommandType = CommandType.StoredProcedure
        Dim prmKey As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        prmKey.Value = intAM_ID

        Try
            If conTemp Is Nothing Then
                conLocal.Open()
            End If
            ' The schema is loaded first so the table has its primary key and column types before
            ' Fill adds the rows.
            adapter.FillSchema(ds, SchemaType.Source, "ProcessMonitorActivities")
            adapter.Fill(ds, "ProcessMonitorActivities")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                ' Only a connection created above is closed. A caller's connection stays under the
                ' caller's control.
                conLocal.Close()
            End If
        End Try

        ' The DataSet stays usable after the private connection closes, because it keeps its rows
        ' in memory, disconnected from the database.
        Return ds
    End Function

End Class
