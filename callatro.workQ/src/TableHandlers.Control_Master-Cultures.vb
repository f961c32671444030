' Reads rows of three tables through stored procedures into DataSets, and writes edited
' Control_Master and Country tables back through insert, update and delete procedures. Each reader
' fills a table whose name the matching apply method later looks up by that name, so a DataSet
' from ExecProcSelectControl_MasterByID or ExecProcSelectCountryByID can be edited and passed
' straight to ApplyDsToControl_Master or ApplyDsToCountry. A reader either borrows the caller's
' connection and transaction or opens and closes its own. An apply method runs on the connection
' and transaction it is given and returns the key of the last row once the database has written
' its output keys back into the rows.
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers

	''' <summary>
	''' Returns a DataSet named SelectControl_Master holding a table Control_Master with the rows
	''' SelectControl_MasterByID returns for the key; a key that matches nothing leaves the table
	''' empty but still shaped by its schema.
	''' </summary>
	Public Shared Function ExecProcSelectControl_MasterByID( _
	ByVal intControl_ID As Integer, _
	ByVal conTemp As SqlConnection, _
	ByVal TransTemp As SqlTransaction, _
	ByVal workQEnvironment As workQEnvironment) _
	 As DataSet


		Dim SCmd As SqlCommand
		Dim SDA As SqlDataAdapter
		Dim conThisNewConnection As New SqlConnection
		' With no connection given, the method builds one from the environment's connection string
		' and owns it: it opens it below and closes it in Finally. A passed connection is used as
		' it is and never closed here, which lets the read join the caller's transaction.
		If conTemp Is Nothing Then
			conThisNewConnection = _
			New SqlConnection(GetConnectionString(workQEnvironment))
		Else
			conThisNewConnection = conTemp
		End If
		' When the connection has a pending local transaction, TransTemp must be that transaction,
		' because a command on such a connection cannot run with Nothing as its transaction.
		SCmd = New SqlCommand("SelectControl_MasterByID" _
		, conThisNewConnection, TransTemp)
		SDA = New SqlDataAdapter(SCmd)
		Dim dsThis As New DataSet("SelectControl_Master")
		SCmd.CommandType = CommandType.StoredProcedure
		' The procedure receives the key as @KeyVal, the same parameter name the apply methods use
		' for the row key.
		Dim paramKey As SqlParameter = SCmd.Parameters.Add("@KeyVal" _
		, SqlDbType.Int)
		paramKey.Value = intControl_ID


		Try
			If conTemp Is Nothing Then conThisNewConnection.Open()
			' FillSchema runs first so the table gets its columns, types, lengths and primary key
			' from the source even when no row comes back; Fill then loads rows into that table.
			' The table name must stay Control_Master because ApplyDsToControl_Master finds the
			' table by that name.
			SDA.FillSchema(dsThis, SchemaType.Source, "Control_Master")
			SDA.Fill(dsThis, "Control_Master")


		Catch ex As Exception
			Throw ex
		Finally
			' Runs on success and on failure, but closes only a connection created here, so a
			' borrowed connection and its transaction stay usable for the caller.
			If conTemp Is Nothing Then conThisNewConnection.Close()
		End Try
		Return dsThis
	End Function


	''' <summary>
	''' Sends each added, modified and deleted row of the Control_Master table to the database
	''' through three stored procedures on the caller's connection and transaction, then returns the
	''' Control_ID of the last row left in the table. Rows with no pending change are not sent.
	''' </summary>
	Public Shared Function ApplyDsToControl_Master( _
	ByVal ds As DataSet _
	, ByVal strUpdateStatus As String _
	, ByVal con As SqlConnection _
	, ByVal Trans As SqlTransaction _
	, ByVal workQEnvironment As workQEnvironment) _
	As Integer

		Dim scmd_delete As SqlCommand
		Dim scmd_insert As SqlCommand
		Dim scmd_update As SqlCommand
		Dim paramGen As SqlParameter

		' One adapter carries all three commands; Update picks the command for each row from its
		' RowState.
		Dim da As New SqlDataAdapter
		scmd_delete = New SqlCommand("DeleteControl_MasterByID", con)
		scmd_update = New SqlCommand("UpdateControl_MasterByID", con)
		scmd_insert = New SqlCommand("InsertControl_MasterByID", con)

		scmd_delete.CommandType = CommandType.StoredProcedure
		scmd_update.CommandType = CommandType.StoredProcedure
		scmd_insert.CommandType = CommandType.StoredProcedure

		scmd_delete.Transaction = Trans
		scmd_update.Transaction = Trans
		scmd_insert.Transaction = Trans

		da.DeleteCommand = scmd_delete
		da.UpdateCommand = scmd_update
		da.InsertCommand = scmd_insert

		' Each parameter is bound to a DataTable column through SourceColumn, so the adapter
		' copies that column's value out of each row as it is sent instead of the code setting
		' values.
		paramGen = da.DeleteCommand.Parameters.Add( _
			New SqlParameter("@KeyVal" _
			, SqlDbType.Int _
			, 16 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Control_ID" _
			, DataRowVersion.Current _
			, 0))
		' The delete key is switched to the Original version because a deleted row has no Current
		' values; reading Current from it would fail, so this override is what lets deletes run.
		paramGen.SourceColumn = "Control_ID"
		paramGen.SourceVersion = DataRowVersion.Original

		paramGen = da.DeleteCommand.Parameters.Add( _
			New SqlParameter("@Control_ID" _
			, SqlDbType.Int _
			, 16 _
			, ParameterDirection.Output _
			, False, 0, 0 _
			, "Control_ID" _
			, DataRowVersion.Current _
			, 0))
		' With OutputParameters, after each command the adapter writes every output parameter back
		' into its SourceColumn in the row just sent.
		da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

		' Update sends the row's Current values followed by the O-prefixed parameters carrying the
		' values as loaded, so the procedure can locate the row by its original key and compare
		' old values; if Control_ID was edited, @KeyVal is the new key and @OKeyVal the old one.
		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@KeyVal" _
			, SqlDbType.Int _
			, 16 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Control_ID" _
			, DataRowVersion.Current _
			, 0))

		' VarChar with size 100 means a longer string is cut to 100 characters when sent.
		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@ControlName" _
			, SqlDbType.VarChar _
			, 100 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ControlName" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@ControlDesc" _
			, SqlDbType.VarChar _
			, 100 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ControlDesc" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@DisplaySequence" _
			, SqlDbType.Int _
			, 10 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "DisplaySequence" _
			, DataRowVersion.Current _
			, 0))

		' Original values are those the row held after its last AcceptChanges, which for freshly
		' read rows are the values loaded by the reader.
		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OKeyVal" _
			, SqlDbType.Int _
			, 16 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Control_ID" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OControlName" _
			, SqlDbType.VarChar _
			, 100 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ControlName" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OControlDesc" _
			, SqlDbType.VarChar _
			, 100 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ControlDesc" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@ODisplaySequence" _
			, SqlDbType.Int _
			, 10 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "DisplaySequence" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@Control_ID" _
			, SqlDbType.Int _
			, 16 _
			, ParameterDirection.Output _
			, False, 0, 0 _
			, "Control_ID" _
			, DataRowVersion.Current _
			, 0))
		' After an update, the procedure's @Control_ID output overwrites Control_ID in the row, so
		' the row ends with whatever key the database reports.
		da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

		' For an added row, @KeyVal carries whatever Control_ID the row holds locally, including
		' DBNull if none was set.
		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@KeyVal" _
			, SqlDbType.Int _
			, 16 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Control_ID" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@ControlName" _
			, SqlDbType.VarChar _
			, 100 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ControlName" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@ControlDesc" _
			, SqlDbType.VarChar _
			, 100 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ControlDesc" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@DisplaySequence" _
			, SqlDbType.Int _
			, 10 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "DisplaySequence" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@Control_ID" _
			, SqlDbType.Int _
			, 16 _
			, ParameterDirection.Output _
			, False, 0, 0 _
			, "Control_ID" _
			, DataRowVersion.Current _
			, 0))
		' The @Control_ID output replaces the new row's local key with the database's: a row added
		' with Control_ID -1 and stored under 57 reads 57 after Update, and 57 is what the method
		' returns if that row is last in the table.
		da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

		' HasChanges checks the whole DataSet, so a change in any other table also lets this block
		' run; Update still sends only Control_Master rows.
		If ds.HasChanges Then
			' If Update throws partway, rows already sent stay accepted and the rest keep their
			' pending state; the exception reaches the caller, who owns the transaction.
			Try
				da.Update(ds, "Control_Master")
				' AcceptChanges drops deleted rows and makes every row's Original equal its
				' Current, so the row read below is a live row and a later call does not send the
				' same changes again.
				ds.Tables("Control_Master").AcceptChanges()
			Catch ex As Exception
				Throw ex
			End Try
		End If

		' The result is the Control_ID of the last row by position, not the largest key: rows
		' keyed 3, 8 and a newly inserted 12 at the end give 12, while rows 12 then 5 give 5. The
		' value is converted to Integer, so a DBNull there raises an exception, and an empty table
		' returns Nothing, which becomes 0.
		If ds.Tables("Control_Master").Rows.Count > 0 Then
			Return ds.Tables("Control_Master").Rows( _
			ds.Tables("Control_Master").Rows.Count - 1) _
			.Item("Control_ID")
		Else
			Return Nothing
		End If

	End Function


	''' <summary>
	''' Same pattern as the Control_Master reader, filling a table named Country from
	''' SelectCountryByID; ApplyDsToCountry reads and writes the table by that name.
	''' </summary>
	Public Shared Function ExecProcSelectCountryByID( _
	ByVal intCountry_ID As Integer, _
	ByVal conTemp As SqlConnection, _
	ByVal TransTemp As SqlTransaction, _
	ByVal workQEnvironment As workQEnvironment) _
	 As DataSet


		Dim SCmd As SqlCommand
		Dim SDA As SqlDataAdapter
		Dim conThisNewConnection As New SqlConnection
		' As above, only a connection created here is opened and closed here; a passed connection
		' and TransTemp are used unchanged.
		If conTemp Is Nothing Then
			conThisNewConnection = _
			New SqlConnection(GetConnectionString(workQEnvironment))
		Else
			conThisNewConnection = conTemp
		End If
		SCmd = New SqlCommand("SelectCountryByID" _
		, conThisNewConnection, TransTemp)
		SDA = New SqlDataAdapter(SCmd)
		Dim dsThis As New DataSet("SelectCountry")
		SCmd.CommandType = CommandType.StoredProcedure
		Dim paramKey As SqlParameter = SCmd.Parameters.Add("@KeyVal" _
		, SqlDbType.Int)
		paramKey.Value = intCountry_ID


		Try
			If conTemp Is Nothing Then conThisNewConnection.Open()
			' Schema comes first so the Country table has its primary key and column limits even
			' if the key matches no row.
			SDA.FillSchema(dsThis, SchemaType.Source, "Country")
			SDA.Fill(dsThis, "Country")


		Catch ex As Exception
			Throw ex
		Finally
			' The borrowed connection is left open for the caller's remaining work in its
			' transaction.
			If conTemp Is Nothing Then conThisNewConnection.Close()
		End Try
		Return dsThis
	End Function


	Public Shared Function ApplyDsToCountry( _
	ByVal ds As DataSet _
	, ByVal strUpdateStatus As String _
	, ByVal con As SqlConnection _
	, ByVal Trans As SqlTransaction _
	, ByVal workQEnvironment As workQEnvironment) _
	As Integer

		Dim scmd_delete As SqlCommand
		Dim scmd_insert As SqlCommand
		Dim scmd_update As SqlCommand
		Dim paramGen As SqlParameter

		Dim da As New SqlDataAdapter
		scmd_delete = New SqlCommand("DeleteCountryByID", con)
		scmd_update = New SqlCommand("UpdateCountryByID", con)
		scmd_insert = New SqlCommand("InsertCountryByID", con)

		scmd_delete.CommandType = CommandType.StoredProcedure
		scmd_update.CommandType = CommandType.StoredProcedure
		scmd_insert.CommandType = CommandType.StoredProcedure

		scmd_delete.Transaction = Trans
		scmd_update.Transaction = Trans
		scmd_insert.Transaction = Trans

		da.DeleteCommand = scmd_delete
		da.UpdateCommand = scmd_update
		da.InsertCommand = scmd_insert

		paramGen = da.DeleteCommand.Parameters.Add( _
			New SqlParameter("@KeyVal" _
			, SqlDbType.Int _
			, 16 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Country_ID" _
			, DataRowVersion.Current _
			, 0))
		' Deletes bind the key to the Original version, since a deleted row only has Original
		' values.
		paramGen.SourceColumn = "Country_ID"
		paramGen.SourceVersion = DataRowVersion.Original

		paramGen = da.DeleteCommand.Parameters.Add( _
			New SqlParameter("@Country_ID" _
			, SqlDbType.Int _
			, 16 _
			, ParameterDirection.Output _
			, False, 0, 0 _
			, "Country_ID" _
			, DataRowVersion.Current _
			, 0))
		da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

		' The current block and the O block list the same fifteen columns in the same order;
		' adding a column means adding it to both blocks and to the insert block, or the
		' procedures receive mismatched parameter lists.
		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@KeyVal" _
			, SqlDbType.Int _
			, 16 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Country_ID" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@SortOrder" _
			, SqlDbType.Int _
			, 10 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "SortOrder" _
			, DataRowVersion.Current _
			, 0))

		' NVarChar sizes count characters, so CommonName is sent as at most 50 characters, while
		' the VarChar code columns below carry non-Unicode text cut to their own sizes.
		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@CommonName" _
			, SqlDbType.NVarChar _
			, 50 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "CommonName" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@FormalName" _
			, SqlDbType.NVarChar _
			, 100 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "FormalName" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@Type" _
			, SqlDbType.NVarChar _
			, 50 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Type" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@SubType" _
			, SqlDbType.NVarChar _
			, 50 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "SubType" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@Sovereignty" _
			, SqlDbType.NVarChar _
			, 50 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Sovereignty" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@Capital" _
			, SqlDbType.NVarChar _
			, 100 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Capital" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@ISO4217" _
			, SqlDbType.VarChar _
			, 30 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ISO4217" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@ISO4217Currency" _
			, SqlDbType.VarChar _
			, 50 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ISO4217Currency" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@ITUTelephoneCode" _
			, SqlDbType.Int _
			, 10 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ITUTelephoneCode" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@ISO3166Code" _
			, SqlDbType.VarChar _
			, 30 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ISO3166Code" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@ISO3166Code3" _
			, SqlDbType.VarChar _
			, 30 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ISO3166Code3" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@ISO3166Number" _
			, SqlDbType.Int _
			, 10 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ISO3166Number" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@IANACode" _
			, SqlDbType.VarChar _
			, 10 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "IANACode" _
			, DataRowVersion.Current _
			, 0))

		' This block repeats every column with DataRowVersion.Original, giving the procedure the
		' values as they stood when loaded or last accepted.
		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OKeyVal" _
			, SqlDbType.Int _
			, 16 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Country_ID" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OSortOrder" _
			, SqlDbType.Int _
			, 10 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "SortOrder" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OCommonName" _
			, SqlDbType.NVarChar _
			, 50 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "CommonName" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OFormalName" _
			, SqlDbType.NVarChar _
			, 100 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "FormalName" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OType" _
			, SqlDbType.NVarChar _
			, 50 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Type" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OSubType" _
			, SqlDbType.NVarChar _
			, 50 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "SubType" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OSovereignty" _
			, SqlDbType.NVarChar _
			, 50 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Sovereignty" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OCapital" _
			, SqlDbType.NVarChar _
			, 100 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Capital" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OISO4217" _
			, SqlDbType.VarChar _
			, 30 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ISO4217" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OISO4217Currency" _
			, SqlDbType.VarChar _
			, 50 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ISO4217Currency" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OITUTelephoneCode" _
			, SqlDbType.Int _
			, 10 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ITUTelephoneCode" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OISO3166Code" _
			, SqlDbType.VarChar _
			, 30 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ISO3166Code" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OISO3166Code3" _
			, SqlDbType.VarChar _
			, 30 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ISO3166Code3" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OISO3166Number" _
			, SqlDbType.Int _
			, 10 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ISO3166Number" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@OIANACode" _
			, SqlDbType.VarChar _
			, 10 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "IANACode" _
			, DataRowVersion.Original _
			, 0))

		paramGen = da.UpdateCommand.Parameters.Add( _
			New SqlParameter("@Country_ID" _
			, SqlDbType.Int _
			, 16 _
			, ParameterDirection.Output _
			, False, 0, 0 _
			, "Country_ID" _
			, DataRowVersion.Current _
			, 0))
		' The update's @Country_ID output is copied back into the row's Country_ID.
		da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

		' Inserts send the row's local Country_ID as @KeyVal and take the stored key back through
		' @Country_ID at the end of this block.
		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@KeyVal" _
			, SqlDbType.Int _
			, 16 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Country_ID" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@SortOrder" _
			, SqlDbType.Int _
			, 10 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "SortOrder" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@CommonName" _
			, SqlDbType.NVarChar _
			, 50 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "CommonName" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@FormalName" _
			, SqlDbType.NVarChar _
			, 100 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "FormalName" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@Type" _
			, SqlDbType.NVarChar _
			, 50 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Type" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@SubType" _
			, SqlDbType.NVarChar _
			, 50 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "SubType" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@Sovereignty" _
			, SqlDbType.NVarChar _
			, 50 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Sovereignty" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@Capital" _
			, SqlDbType.NVarChar _
			, 100 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "Capital" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@ISO4217" _
			, SqlDbType.VarChar _
			, 30 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ISO4217" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@ISO4217Currency" _
			, SqlDbType.VarChar _
			, 50 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ISO4217Currency" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@ITUTelephoneCode" _
			, SqlDbType.Int _
			, 10 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ITUTelephoneCode" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@ISO3166Code" _
			, SqlDbType.VarChar _
			, 30 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ISO3166Code" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@ISO3166Code3" _
			, SqlDbType.VarChar _
			, 30 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ISO3166Code3" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@ISO3166Number" _
			, SqlDbType.Int _
			, 10 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "ISO3166Number" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@IANACode" _
			, SqlDbType.VarChar _
			, 10 _
			, ParameterDirection.Input _
			, False, 0, 0 _
			, "IANACode" _
			, DataRowVersion.Current _
			, 0))

		paramGen = da.InsertCommand.Parameters.Add( _
			New SqlParameter("@Country_ID" _
			, SqlDbType.Int _
			, 16 _
			, ParameterDirection.Output _
			, False, 0, 0 _
			, "Country_ID" _
			, DataRowVersion.Current _
			, 0))
		da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

		' Any change anywhere in the DataSet enters this block, but only rows of the Country table
		' are sent; an exception from Update leaves rows not yet sent in their pending state for
		' the caller to roll back or retry.
		If ds.HasChanges Then
			Try
				da.Update(ds, "Country")
				ds.Tables("Country").AcceptChanges()
			Catch ex As Exception
				Throw ex
			End Try
		End If

		' After inserting one row appended to a loaded table, that row is last and its newly
		' returned Country_ID is the result; a DBNull key in the last row fails the Integer
		' conversion.
		If ds.Tables("Country").Rows.Count > 0 Then
			Return ds.Tables("Country").Rows( _
			ds.Tables("Country").Rows.Count - 1) _
			.Item("Country_ID")
		Else
			Return Nothing
		End If

	End Function


	''' <summary>
	''' Reads the Cultures rows for the key into a table named Cultures in a DataSet named
	''' SelectCultures, with the same connection ownership as the other readers.
	''' </summary>
	Public Shared Function ExecProcSelectCulturesByID( _
	ByVal intCul_ID As Integer, _
	ByVal conTemp As SqlConnection, _
	ByVal TransTemp As SqlTransaction, _
	ByVal workQEnvironment As workQEnvironment) _
	 As DataSet


		Dim SCmd As SqlCommand
		Dim SDA As SqlDataAdapter
		Dim conThisNewConnection As New SqlConnection
		If conTemp Is Nothing Then
			conThisNewConnection = _
			New SqlConnection(GetConnectionString(workQEnvironment))
		Else
			conThisNewConnection = conTemp
		End If
		SCmd = New SqlCommand("SelectCulturesByID" _
		, conThisNewConnection, TransTemp)
		SDA = New SqlDataAdapter(SCmd)
		Dim dsThis As New DataSet("SelectCultures")
		SCmd.CommandType = CommandType.StoredProcedure
		Dim paramKey As SqlParameter = SCmd.Parameters.Add("@KeyVal" _
		, SqlDbType.Int)
		paramKey.Value = intCul_ID


		Try
			If conTemp Is Nothing Then conThisNewConnection.Open()
			' FillSchema gives the table its source columns and key before Fill, so callers get a
			' typed, keyed table even when no row matches.
			SDA.FillSchema(dsThis, SchemaType.Source, "Cultures")
			SDA.Fill(dsThis, "Cultures")


		Catch ex As Exception
			Throw ex
		Finally
			' Only the connection opened here is closed here; a borrowed one stays open.
			If conTemp Is Nothing Then conThisNewConnection.Close()
		End Try
		Return dsThis
	End Function

End Class
