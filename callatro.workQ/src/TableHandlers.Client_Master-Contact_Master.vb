' Moves rows of the Client_Master, Connector_Master and Contact_Master tables between SQL Server
' stored procedures and ADO.NET DataSets, as shared functions on the partial TableHandlers class.
' The ApplyDs functions build one SqlDataAdapter whose delete, update and insert commands are
' stored procedures bound to the caller's connection and transaction. They map row columns to
' procedure parameters, push the DataSet's pending changes and return the key of the last
' remaining row. The ExecProcSelect functions run a by-key select procedure into a new DataSet
' with schema, using the caller's connection and transaction or a connection they open and close
' themselves. A Connector_Master table loaded this way can be edited and handed to
' ApplyDsToConnector_Master, since both use the same table name and key column. Committing or
' rolling back the transaction is always left to the caller.
Imports System.Data.SqlClient

Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers

#Region "C"



    ''-----------------------------------------------------------------------------------
    Public Shared Function ApplyDsToClient_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        ' Create the adapter.
        Dim dad As New SqlDataAdapter

        ' Create the commands.
        Dim DelCmd As New SqlCommand("DeleteClient_MasterByID", con)
        Dim UpdCmd As New SqlCommand("UpdateClient_MasterByID", con)
        Dim InsCmd As New SqlCommand("InsertClient_MasterByID", con)

        ' Set command type.
        DelCmd.CommandType = CommandType.StoredProcedure
        ' StoredProcedure makes SqlClient call each named procedure and pass the parameters below
        ' by name, instead of running the text as a batch.
        UpdCmd.CommandType = CommandType.StoredProcedure
        InsCmd.CommandType = CommandType.StoredProcedure

        ' Put the command in to the transaction
        DelCmd.Transaction = Trans
        ' When con has a pending local transaction, SqlClient refuses to run a command that is not
        ' enlisted in it, so all three commands get Trans, which must belong to con; with Trans
        ' Nothing they run outside any transaction.
        UpdCmd.Transaction = Trans
        InsCmd.Transaction = Trans

        ' Assign commands to the adapter.
        dad.DeleteCommand = DelCmd
        ' During Update the adapter picks the command from each row's state: Deleted rows go to
        ' DeleteCommand, Modified rows to UpdateCommand and Added rows to InsertCommand.
        dad.UpdateCommand = UpdCmd
        dad.InsertCommand = InsCmd

        '/////////////////////////////////////////////
        '// DELETE COMMAND
        '/////////////////////////////////////////////

        'Entry Parameters
        Dim param As SqlParameter = dad.DeleteCommand.Parameters.Add( _
            New SqlParameter("@KeyVal", _
            SqlDbType.Int, 16, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "Client_ID", DataRowVersion.Current, 0))
        ' The constructor set SourceVersion to Current, but a Deleted row has no Current version
        ' and reading it raises DeletedRowInaccessibleException, so the key is taken from the
        ' Original version, the value the row was loaded with.
        param.SourceColumn = "Client_ID"
        param.SourceVersion = DataRowVersion.Original

        'Exit Parameters
        dad.DeleteCommand.Parameters.Add( _
            New SqlParameter("@Client_ID", _
            SqlDbType.Int, 16, _
            ParameterDirection.Output, _
            False, CType(0, Byte), CType(0, Byte), _
            "Client_ID", DataRowVersion.Current, 0))

        'Set Update Type
        dad.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        '/////////////////////////////////////////////
        '// UPDATE COMMAND
        '/////////////////////////////////////////////

        'Entry Parameters
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@KeyVal", _
            SqlDbType.Int, 16, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "Client_ID", DataRowVersion.Current, 0))
        ' Current-version parameters carry the edited values; for example, a row loaded with
        ' ClientCode 'A' and changed to 'B' sends 'B' here and 'A' in @OClientCode further down.
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@ClientCode", _
            SqlDbType.NVarChar, 30, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "ClientCode", DataRowVersion.Current, 0))
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@ClientDesc", _
            SqlDbType.NVarChar, 150, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "ClientDesc", DataRowVersion.Current, 0))
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@CCat_ID", _
            SqlDbType.Int, 10, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "CCat_ID", DataRowVersion.Current, 0))
        ' CustomFields travels as SQL xml, so the column must hold well-formed XML text or DBNull
        ' for the server to accept the call.
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@CustomFields", _
            SqlDbType.Xml, 1073741823, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "CustomFields", DataRowVersion.Current, 0))
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@GM_ID", _
            SqlDbType.Int, 10, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "GM_ID", DataRowVersion.Current, 0))
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@User_ID", _
            SqlDbType.Int, 10, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "User_ID", DataRowVersion.Current, 0))
        ' SqlClient ignores the size argument for fixed-length types such as Int, Bit and
        ' DateTime, so the 16, 10 and 23 given to them do not limit the data; only the NVarChar
        ' sizes cap string length.
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@CreateDate", _
            SqlDbType.DateTime, 23, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "CreateDate", DataRowVersion.Current, 0))

        'Original Key
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@OKeyVal", _
            SqlDbType.Int, 16, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "Client_ID", DataRowVersion.Original, 0))

        'Original Parameters
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@OClientCode", _
            SqlDbType.NVarChar, 30, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "ClientCode", DataRowVersion.Original, 0))
        ' Each @O parameter reads DataRowVersion.Original, the value as of the load or the last
        ' AcceptChanges, so the procedure receives both versions of every column in a single call.
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@OClientDesc", _
            SqlDbType.NVarChar, 150, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "ClientDesc", DataRowVersion.Original, 0))
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@OCCat_ID", _
            SqlDbType.Int, 10, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "CCat_ID", DataRowVersion.Original, 0))
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@OCustomFields", _
            SqlDbType.Xml, 1073741823, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "CustomFields", DataRowVersion.Original, 0))
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@OGM_ID", _
            SqlDbType.Int, 10, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "GM_ID", DataRowVersion.Original, 0))
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@OUser_ID", _
            SqlDbType.Int, 10, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "User_ID", DataRowVersion.Original, 0))
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@OCreateDate", _
            SqlDbType.DateTime, 23, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "CreateDate", DataRowVersion.Original, 0))

        'Exit Parameters
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@Client_ID", _
            SqlDbType.Int, 16, _
            ParameterDirection.Output, _
            False, CType(0, Byte), CType(0, Byte), _
            "Client_ID", DataRowVersion.Current, 0))

        'Set Update Type
        dad.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        '/////////////////////////////////////////////
        '// INSERT COMMAND
        '/////////////////////////////////////////////

        'Entry Parameters
        dad.InsertCommand.Parameters.Add( _
          New SqlParameter("@KeyVal", _
          SqlDbType.Int, 16, _
          ParameterDirection.Input, _
          False, CType(0, Byte), CType(0, Byte), _
          "Client_ID", DataRowVersion.Current, 0))
        ' An Added row has only a Current version, so no insert parameter reads Original; @KeyVal
        ' passes whatever Client_ID the new row holds at the time of the call.
        dad.InsertCommand.Parameters.Add( _
            New SqlParameter("@ClientCode", _
            SqlDbType.NVarChar, 30, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "ClientCode", DataRowVersion.Current, 0))
        dad.InsertCommand.Parameters.Add( _
            New SqlParameter("@ClientDesc", _
            SqlDbType.NVarChar, 150, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "ClientDesc", DataRowVersion.Current, 0))
        dad.InsertCommand.Parameters.Add( _
            New SqlParameter("@CCat_ID", _
            SqlDbType.Int, 10, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "CCat_ID", DataRowVersion.Current, 0))
        dad.InsertCommand.Parameters.Add( _
            New SqlParameter("@CustomFields", _
            SqlDbType.Xml, 1073741823, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "CustomFields", DataRowVersion.Current, 0))
        dad.InsertCommand.Parameters.Add( _
            New SqlParameter("@GM_ID", _
            SqlDbType.Int, 10, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "GM_ID", DataRowVersion.Current, 0))
        dad.InsertCommand.Parameters.Add( _
            New SqlParameter("@User_ID", _
            SqlDbType.Int, 10, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "User_ID", DataRowVersion.Current, 0))
        dad.InsertCommand.Parameters.Add( _
            New SqlParameter("@CreateDate", _
            SqlDbType.DateTime, 23, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "CreateDate", DataRowVersion.Current, 0))

        'Exit Parameters
        dad.InsertCommand.Parameters.Add( _
            New SqlParameter("@Client_ID", _
            SqlDbType.Int, 16, _
            ParameterDirection.Output, _
            False, CType(0, Byte), CType(0, Byte), _
            "Client_ID", DataRowVersion.Current, 0))

        'Set Update Type
        dad.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'Apply the dataset changes to the database through the dad.
        If ds.HasChanges Then
            Try
                ' Update runs one procedure per changed row of this table; a call that reports
                ' zero affected rows raises DBConcurrencyException and stops, leaving the
                ' remaining rows pending. Because UpdatedRowSource is OutputParameters, output
                ' values are copied back into the row, so a key returned in @Client_ID replaces
                ' the row's Client_ID.
                dad.Update(ds, "Client_Master")
                ' Update already accepts each row it applies; this call clears whatever is still
                ' pending and removes Deleted rows, so the lookup below only sees surviving rows.
                ' It runs only when Update did not throw, so after a failure the rows stay in
                ' their changed state.
                ds.Tables("Client_Master").AcceptChanges()
            Catch ex As Exception
                ' The exception reaches the caller, and Trans is neither committed nor rolled back
                ' here; that decision stays with the code that owns the transaction.
                Throw ex
            End Try
        End If

        'Return the key of the last row in the table (0 if the table is empty).
        If ds.Tables("Client_Master").Rows.Count > 0 Then
            ' The last row's key is returned, which for a single inserted row is the value the
            ' insert procedure wrote to @Client_ID; with rows keyed 3 and 7 the result is 7.
            ' DirectCast needs the cell to hold a boxed Integer, so DBNull there raises
            ' InvalidCastException.
            Return DirectCast(ds.Tables("Client_Master").Rows(ds.Tables("Client_Master").Rows.Count - 1)("Client_ID"), Integer)
        Else
            ' An empty table, including one whose only rows were just deleted, yields 0.
            Return 0
        End If

    End Function


#End Region

#Region "D"


#End Region

#Region "E"


#End Region

#Region "F"


#End Region

#Region "G"


#End Region

#Region "H"


#End Region

#Region "I"


#End Region

#Region "J"


#End Region

#Region "K"


#End Region

#Region "L"

    '*******************************************************************************
    '** Selects a single record from Connector_Master based on primary key field(s).
    ''-----------------------------------------------------------------------------------
    Public Shared Function ExecProcSelectConnector_MasterByID _
            (ByVal intConMast_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim conThisNewConnection As New SqlConnection
        ' A connection passed in is used as it is and is never opened or closed here; without one,
        ' a connection is built from GetConnectionString for the given environment and is owned by
        ' this call.
        If conTemp Is Nothing Then
            conThisNewConnection = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conThisNewConnection = conTemp
        End If


        ' TransTemp must belong to conThisNewConnection. When conTemp is Nothing it must be Nothing too,
        ' because a new connection has no transaction.
        Dim cmd As New SqlCommand("SelectConnector_MasterByID", conThisNewConnection, TransTemp)
        ' The adapter uses cmd as its SelectCommand, so FillSchema and Fill both run the same
        ' procedure with the same @KeyVal.
        Dim adp As New SqlDataAdapter(cmd)
        ' The DataSet name is only a label; the table name given to FillSchema and Fill is the one
        ' ApplyDsToConnector_Master updates.
        Dim ds As New DataSet("SelectConnector_Master")

        'Mark the Command as a SPROC
        cmd.CommandType = CommandType.StoredProcedure

        'Add Parameters to SPROC
        Dim parm As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The key goes to the procedure as SQL int; for example, 42 asks for the Connector_Master
        ' row whose key is 42, and an unknown key gives an empty table.
        parm.Value = intConMast_ID

        Try
            ' Only a connection created here is opened explicitly; FillSchema and Fill open and
            ' close a closed caller connection by themselves, but one carrying TransTemp is
            ' already open.
            If conTemp Is Nothing Then
                conThisNewConnection.Open()
            End If
            ' FillSchema runs before Fill so the table gets column types, lengths and its primary
            ' key from the source; with the key set, rows loaded by Fill can be edited and sent
            ' back through the key-based procedures.
            adp.FillSchema(ds, SchemaType.Source, "Connector_Master")
            adp.Fill(ds, "Connector_Master")
        Catch ex As Exception
            ' The Finally block still runs after this rethrow, so an owned connection is closed
            ' even when the select fails.
            Throw ex
        Finally
            If conTemp Is Nothing Then
                ' The owned connection is closed on success and on failure alike, while a caller's
                ' connection keeps whatever state it had.
                conThisNewConnection.Close()
            End If
        End Try

        ' Rows come back in the Unchanged state, so a later ApplyDs call sends only edits made
        ' after this point.
        Return ds

    End Function

#End Region

#Region "M"


#End Region

#Region "N"


#End Region

#Region "O"


#End Region

#Region "P"


#End Region

#Region "Q"


#End Region

#Region "R"

    ''Applies the dataset changes to the Connector_Master Table.
    ''-----------------------------------------------------------------------------------
    Public Shared Function ApplyDsToConnector_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        ' Create the adapter.
        Dim dad As New SqlDataAdapter

        ' Create the commands.
        Dim DelCmd As New SqlCommand("DeleteConnector_MasterByID", con)
        ' The three Connector_Master procedures follow the same pattern as the Client_Master ones
        ' above, keyed on ConMast_ID instead of Client_ID.
        Dim UpdCmd As New SqlCommand("UpdateConnector_MasterByID", con)
        Dim InsCmd As New SqlCommand("InsertConnector_MasterByID", con)

        ' Set command type.
        DelCmd.CommandType = CommandType.StoredProcedure
        UpdCmd.CommandType = CommandType.StoredProcedure
        InsCmd.CommandType = CommandType.StoredProcedure

        ' Put the command in to the transaction
        DelCmd.Transaction = Trans
        UpdCmd.Transaction = Trans
        InsCmd.Transaction = Trans

        ' Assign commands to the adapter.
        dad.DeleteCommand = DelCmd
        dad.UpdateCommand = UpdCmd
        dad.InsertCommand = InsCmd

        '/////////////////////////////////////////////
        '// DELETE COMMAND
        '/////////////////////////////////////////////

        'Entry Parameters
        Dim param As SqlParameter = dad.DeleteCommand.Parameters.Add( _
            New SqlParameter("@KeyVal", _
            SqlDbType.Int, 16, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "ConMast_ID", DataRowVersion.Current, 0))
        ' The key must be read from the Original version, because a Deleted row has no Current
        ' version to read.
        param.SourceColumn = "ConMast_ID"
        param.SourceVersion = DataRowVersion.Original

        'Exit Parameters
        dad.DeleteCommand.Parameters.Add( _
            New SqlParameter("@ConMast_ID", _
            SqlDbType.Int, 16, _
            ParameterDirection.Output, _
            False, CType(0, Byte), CType(0, Byte), _
            "ConMast_ID", DataRowVersion.Current, 0))

        'Set Update Type
        dad.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        '/////////////////////////////////////////////
        '// UPDATE COMMAND
        '/////////////////////////////////////////////

        'Entry Parameters
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@KeyVal", _
            SqlDbType.Int, 16, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "ConMast_ID", DataRowVersion.Current, 0))
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@ConnectorCode", _
            SqlDbType.NVarChar, 50, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "ConnectorCode", DataRowVersion.Current, 0))
        ' Enabled and IsInventoryMaster travel as SQL bit, so the columns should hold Boolean
        ' values or DBNull.
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@Enabled", _
            SqlDbType.Bit, 1, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "Enabled", DataRowVersion.Current, 0))
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@ConnectorAssembly", _
            SqlDbType.NVarChar, 200, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "ConnectorAssembly", DataRowVersion.Current, 0))
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@IsInventoryMaster", _
            SqlDbType.Bit, 1, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "IsInventoryMaster", DataRowVersion.Current, 0))
        ' LastUpdate is passed from the row like any other column; nothing here sets it to the
        ' current time.
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@LastUpdate", _
            SqlDbType.DateTime, 23, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "LastUpdate", DataRowVersion.Current, 0))

        'Original Key
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@OKeyVal", _
            SqlDbType.Int, 16, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "ConMast_ID", DataRowVersion.Original, 0))

        'Original Parameters
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@OConnectorCode", _
            SqlDbType.NVarChar, 50, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "ConnectorCode", DataRowVersion.Original, 0))
        ' Original values of the flags let the procedure see, for example, that Enabled was True
        ' at load time even though the row now says False.
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@OEnabled", _
            SqlDbType.Bit, 1, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "Enabled", DataRowVersion.Original, 0))
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@OConnectorAssembly", _
            SqlDbType.NVarChar, 200, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "ConnectorAssembly", DataRowVersion.Original, 0))
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@OIsInventoryMaster", _
            SqlDbType.Bit, 1, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "IsInventoryMaster", DataRowVersion.Original, 0))
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@OLastUpdate", _
            SqlDbType.DateTime, 23, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "LastUpdate", DataRowVersion.Original, 0))

        'Exit Parameters
        dad.UpdateCommand.Parameters.Add( _
            New SqlParameter("@ConMast_ID", _
            SqlDbType.Int, 16, _
            ParameterDirection.Output, _
            False, CType(0, Byte), CType(0, Byte), _
            "ConMast_ID", DataRowVersion.Current, 0))

        'Set Update Type
        dad.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        '/////////////////////////////////////////////
        '// INSERT COMMAND
        '/////////////////////////////////////////////

        'Entry Parameters
        dad.InsertCommand.Parameters.Add( _
          New SqlParameter("@KeyVal", _
          SqlDbType.Int, 16, _
          ParameterDirection.Input, _
          False, CType(0, Byte), CType(0, Byte), _
          "ConMast_ID", DataRowVersion.Current, 0))
        ' The insert sends only Current values; ConMast_ID in @KeyVal is whatever the new row
        ' holds until the output parameter replaces it.
        dad.InsertCommand.Parameters.Add( _
            New SqlParameter("@ConnectorCode", _
            SqlDbType.NVarChar, 50, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "ConnectorCode", DataRowVersion.Current, 0))
        dad.InsertCommand.Parameters.Add( _
            New SqlParameter("@Enabled", _
            SqlDbType.Bit, 1, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "Enabled", DataRowVersion.Current, 0))
        dad.InsertCommand.Parameters.Add( _
            New SqlParameter("@ConnectorAssembly", _
            SqlDbType.NVarChar, 200, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "ConnectorAssembly", DataRowVersion.Current, 0))
        dad.InsertCommand.Parameters.Add( _
            New SqlParameter("@IsInventoryMaster", _
            SqlDbType.Bit, 1, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "IsInventoryMaster", DataRowVersion.Current, 0))
        dad.InsertCommand.Parameters.Add( _
            New SqlParameter("@LastUpdate", _
            SqlDbType.DateTime, 23, _
            ParameterDirection.Input, _
            False, CType(0, Byte), CType(0, Byte), _
            "LastUpdate", DataRowVersion.Current, 0))

        'Exit Parameters
        dad.InsertCommand.Parameters.Add( _
            New SqlParameter("@ConMast_ID", _
            SqlDbType.Int, 16, _
            ParameterDirection.Output, _
            False, CType(0, Byte), CType(0, Byte), _
            "ConMast_ID", DataRowVersion.Current, 0))

        'Set Update Type
        dad.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'Apply the dataset changes to the database through the dad.
        If ds.HasChanges Then
            Try
                ' Each changed Connector_Master row runs its procedure inside Trans, and each
                ' output @ConMast_ID is written back into its row.
                dad.Update(ds, "Connector_Master")
                ' Accepting changes removes Deleted rows and marks the others Unchanged, so the
                ' key read below comes from a row that still exists.
                ds.Tables("Connector_Master").AcceptChanges()
            Catch ex As Exception
                ' The caller receives the exception with Trans still open and decides whether to
                ' roll back.
                Throw ex
            End Try
        End If

        'Return the key of the last row in the table (0 if the table is empty).
        If ds.Tables("Connector_Master").Rows.Count > 0 Then
            ' The last remaining row's ConMast_ID is returned; the cell must hold an Integer for
            ' DirectCast to succeed.
            Return DirectCast(ds.Tables("Connector_Master").Rows(ds.Tables("Connector_Master").Rows.Count - 1)("ConMast_ID"), Integer)
        Else
            ' No rows left after the update gives 0.
            Return 0
        End If

    End Function

#End Region

#Region "S"

    '*******************************************************************************
    '** Selects a single record from Contact_Master based on primary key field(s).
    ''-----------------------------------------------------------------------------------
    Public Shared Function ExecProcSelectContact_MasterByID _
            (ByVal intContact_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim conThisNewConnection As New SqlConnection
        ' Without a caller connection, one is built for the given environment, opened below and
        ' closed in Finally; with one, its state is not changed here.
        If conTemp Is Nothing Then
            conThisNewConnection = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conThisNewConnection = conTemp
        End If


        ' TransTemp must belong to conThisNewConnection, and must be Nothing when conTemp is Nothing.
        Dim cmd As New SqlCommand("SelectContact_MasterByID", conThisNewConnection, TransTemp)
        ' The adapter wraps cmd as its SelectCommand, so the schema read and the data read both go
        ' through the same procedure call.
        Dim adp As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectContact_Master")

        'Mark the Command as a SPROC
        cmd.CommandType = CommandType.StoredProcedure

        'Add Parameters to SPROC
        Dim parm As SqlParameter = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' intContact_ID fills the single @KeyVal parameter as SQL int; for example, 12 requests
        ' the Contact_Master rows the procedure returns for key 12.
        parm.Value = intContact_ID

        Try
            If conTemp Is Nothing Then
                conThisNewConnection.Open()
            End If
            ' Loading the schema first gives the Contact_Master table its primary key and column
            ' limits before any rows are added.
            adp.FillSchema(ds, SchemaType.Source, "Contact_Master")
            adp.Fill(ds, "Contact_Master")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                ' Only the connection created at the start of this call is closed, whether the
                ' fill succeeded or failed.
                conThisNewConnection.Close()
            End If
        End Try

        ' The DataSet holds one table named Contact_Master, possibly empty, with all rows
        ' Unchanged.
        Return ds

    End Function

#End Region

#Region "T"


#End Region

#Region "U"


#End Region

#Region "V"


#End Region

#Region "W"


#End Region

#Region "X"


#End Region

#Region "Y"


#End Region

#Region "Z"


#End Region


End Class
