' Reads one row or a list of rows from the Gender table and from several *_View sources through
' stored procedures, and writes Gender changes back through insert, update and delete procedures.
' Each select method either borrows the caller's connection and transaction or builds its own
' connection from the environment's connection string, opens it and closes it again. Each then
' fills a new DataSet whose table is named after the source, so callers can find the table by that
' name. ApplyDsToGender expects a DataSet shaped like the one ExecProcSelectGenderByID returns: a
' table named Gender with Gender_ID and GenderDesc columns. It sends each added, changed or
' deleted row to the matching procedure. To run reads and writes in one unit of work, a caller
' passes the same open connection and transaction to every call.
Imports System.Data.SqlClient
Imports System.Math
Imports callatro.workQ.CommonObjects

''' <summary>
''' TableHandlers is a class for handling database requests via
''' Stored procedures.
''' 
''' </summary>
''' <classification>Public Class</classification>
''' <projectName>Data Methods : callatro.workQ.TableHandlers</projectName>
Partial Public Class TableHandlers


    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGenderByID</Name>
    '''    <Param Name="intGender_ID">Integer</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting Gender by Gender_ID</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGenderByID( _
      ByVal intGender_ID As Integer, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        ' A Nothing conTemp means this call owns the connection: it builds one from the connection
        ' string for workQEnvironment and opens and closes it itself. Otherwise the caller's
        ' connection is used as it stands and is never opened or closed here, so the caller keeps
        ' control of its state.
        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' TransTemp may be Nothing. When conTemp has a pending transaction, that same transaction
        ' must be passed, because SqlClient refuses to run a command on such a connection unless
        ' the command is enlisted in it.
        Dim cmd As New SqlCommand("SelectGenderByID", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGender")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        ' The ID reaches the procedure as the int parameter @KeyVal. The name must match the
        ' procedure's declared parameter, since stored procedure parameters are bound by name.
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        prmKeyVal.Value = intGender_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' FillSchema runs first so the Gender table gets the source's column types, key and
            ' constraints before any row arrives. With a primary key in place, Fill merges rows
            ' that share a key instead of appending duplicates. ApplyDsToGender later relies on
            ' the Gender_ID and GenderDesc columns created here.
            da.FillSchema(ds, SchemaType.Source, "Gender")
            ' The table name Gender is the one ApplyDsToGender looks up, so a DataSet from here
            ' can be edited and passed straight back. An ID with no match leaves the table empty
            ' but still present.
            da.Fill(ds, "Gender")
        Catch ex As Exception
            ' The exception goes on to the caller, but the Finally block below runs before it
            ' leaves this method.
            Throw ex
        Finally
            ' Only a connection created in this call is closed, so a borrowed connection stays
            ' open for the caller's further work, whether the fill succeeded or failed.
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        ' The DataSet is returned disconnected: editing its rows changes nothing in the database
        ' until they are sent back, for example through ApplyDsToGender.
        Return ds

    End Function

    '''<Method Type="Public Shared Function">
    '''    <Name>ApplyDsToGender</Name>
    '''    <Param Name="ds">DataSet</Param>
    '''    <Param Name="strUpdateStatus">String</Param>
    '''    <Param Name="con">SqlConnection</Param>
    '''    <Param Name="Trans">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for updating the database with data from Gender dataset</Desc>
    '''    <Return>Integer</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ApplyDsToGender( _
        ByVal ds As DataSet, _
        ByVal strUpdateStatus As String, _
        ByVal con As SqlConnection, _
        ByVal Trans As SqlTransaction, _
        ByVal workQEnvironment As workQEnvironment) As Integer

        '--- Create two parameters, each one is a structure initialized
        '  with the values passed to the Parameter constructor. See the 
        '  .NET Framework help system for details
        '       Name, DataType, Size, Direction, IsNullable 
        '       Source Column, Row version, default value

        '--- Create a SqlDataAdapter and a SqlCommand to use for the 
        '       Delete, Update and Insert operations
        Dim da As New SqlDataAdapter()
        ' All three commands run on con as given. When Trans is not Nothing, it has to be a
        ' transaction on this same connection.
        Dim cmdDelete As New SqlCommand("DeleteGenderByID", con)
        Dim cmdUpdate As New SqlCommand("UpdateGenderByID", con)
        Dim cmdInsert As New SqlCommand("InsertGenderByID", con)

        '--- Declare command type as stored procedure
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure

        '--- Assign the existing SqlTransaction object to the SqlCommand object
        '    created by this process
        cmdDelete.Transaction = Trans
        ' Enlisting all three commands in Trans lets the caller commit or roll back, as one unit,
        ' every insert, update and delete sent by the single Update call below.
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        '--- Assign command objects to the data adapter
        da.DeleteCommand = cmdDelete
        da.UpdateCommand = cmdUpdate
        da.InsertCommand = cmdInsert

        '--- Add parameters and specify parameter values that point back
        ' to the dataset so the SqlDataAdapter is aware of its origin
        Dim prm As SqlParameter
        ' The constructor sets the source version to Current, but the next two lines point the
        ' delete key at the Original version. A row marked Deleted has no Current version, so
        ' reading Current would throw when the adapter fills in the command.
        prm = da.DeleteCommand.Parameters.Add(New SqlParameter( _
        "@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, _
            False, 0, 0, "Gender_ID", DataRowVersion.Current, 0))
        prm.SourceColumn = "Gender_ID"
        prm.SourceVersion = DataRowVersion.Original


        ' This is an output parameter. Together with UpdatedRowSource below, it means any value
        ' the procedure writes to @Gender_ID is copied into the row's Gender_ID column after the
        ' delete.
        da.DeleteCommand.Parameters.Add(New SqlParameter( _
         "@Gender_ID", SqlDbType.Int, 16, ParameterDirection.Output, _
                      False, 0, 0, "Gender_ID", DataRowVersion.Current, 0))

        ' OutputParameters makes the adapter copy output parameter values back into the row after
        ' each command, and it ignores any result rows the procedure returns.
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' @KeyVal carries the row's current Gender_ID. This can differ from the original value if
        ' the key was edited in the DataSet.
        da.UpdateCommand.Parameters.Add(New SqlParameter( _
         "@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, _
           False, 0, 0, "Gender_ID", DataRowVersion.Current, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter( _
       "@GenderDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, _
          False, 0, 0, "GenderDesc", DataRowVersion.Current, 0))
        ' The O-prefixed parameters send the values as they were when the row was loaded, so the
        ' procedure can locate the stored row and compare it with what was read. How it uses them
        ' is up to the procedure.
        da.UpdateCommand.Parameters.Add(New SqlParameter( _
         "@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, _
           False, 0, 0, "Gender_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter( _
       "@OGenderDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, _
          False, 0, 0, "GenderDesc", DataRowVersion.Original, 0))


        ' As with delete, the value the update procedure writes to @Gender_ID is written back into
        ' the updated row's Gender_ID.
        da.UpdateCommand.Parameters.Add(New SqlParameter( _
         "@Gender_ID", SqlDbType.Int, 16, ParameterDirection.Output, _
                      False, 0, 0, "Gender_ID", DataRowVersion.Current, 0))

        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        ' For an added row, the current Gender_ID is whatever the DataSet holds, such as a value
        ' the caller set or a column default. The insert procedure decides whether to use it.
        da.InsertCommand.Parameters.Add(New SqlParameter( _
         "@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, _
           False, 0, 0, "Gender_ID", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter( _
       "@GenderDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, _
          False, 0, 0, "GenderDesc", DataRowVersion.Current, 0))


        ' This output is how a key produced by the database reaches the new row: with
        ' OutputParameters set below, its value replaces the row's Gender_ID once the insert runs.
        da.InsertCommand.Parameters.Add(New SqlParameter( _
         "@Gender_ID", SqlDbType.Int, 16, ParameterDirection.Output, _
                      False, 0, 0, "Gender_ID", DataRowVersion.Current, 0))

        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        '--- Insert, update and delete events, and write data to database
        If ds.HasChanges Then
            ' HasChanges checks every table in ds. If only other tables have changes, execution
            ' still reaches this point, and Update then finds nothing in Gender to send.
            Try
                ' Update sends each row by its state: Added rows go to the insert procedure,
                ' Modified rows to update and Deleted rows to delete. If an update or delete
                ' reports zero rows affected, the adapter throws DBConcurrencyException and stops,
                ' leaving later rows pending. Rows already sent stay in the database unless the
                ' caller rolls back Trans.
                da.Update(ds, "Gender")
                ' Accepting the table's changes marks every remaining row Unchanged and removes
                ' deleted rows. A second call with the same DataSet therefore sends nothing.
                ds.Tables("Gender").AcceptChanges()
            Catch ex As Exception
                ' Any failure goes to the caller, which owns Trans and decides whether to roll
                ' back.
                Throw ex
            End Try
        End If

        ' The Gender table must exist even when nothing changed, because it is read here in every
        ' case. Otherwise the last row's Gender_ID is returned, converted to Integer. Example: a
        ' table holds IDs 3 and 7, one row is added, and the insert procedure returns 12 in
        ' @Gender_ID; the rows end as 3, 7, 12 and the method returns 12. With no inserts, it
        ' returns whatever ID the last row holds.
        If ds.Tables("Gender").Rows.Count > 0 Then
            '--- Get the latest version of the inserted record from the ds to return
            Return ds.Tables("Gender").Rows(ds.Tables("Gender").Rows.Count - 1)("Gender_ID")
        Else
            ' Zero comes back when the table has no rows, for example after its only row was
            ' deleted. Callers cannot tell this apart from a last row whose Gender_ID is 0.
            Return 0
        End If
    End Function

    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetAddresss_ViewByID</Name>
    '''    <Param Name="intAddress_ID">Integer</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetAddresss_View by Address_ID</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetAddresss_ViewByID( _
      ByVal intAddress_ID As Integer, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        ' The same ownership rule applies here: with no conTemp, the connection comes from
        ' GetConnectionString for the given environment and lives only for this call.
        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' Because the procedure runs inside the caller's transaction, it can see rows that
        ' transaction has written but not yet committed.
        Dim cmd As New SqlCommand("SelectGetAddresss_ViewByID", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGetAddresss_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The ID is sent as an int exactly as given. An ID with no match, such as 0, simply yields
        ' an empty table.
        prmKeyVal.Value = intAddress_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' FillSchema creates the GetAddresss_View table with the source's columns before Fill
            ' loads rows. Callers read the result under that table name.
            da.FillSchema(ds, SchemaType.Source, "GetAddresss_View")
            da.Fill(ds, "GetAddresss_View")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds

    End Function
    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetAddresss_ViewByIDList</Name>
    '''    <Param Name="strAddress_IDList">String</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetAddresss_View by Address_IDList</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetAddresss_ViewByIDList( _
      ByVal strAddress_IDList As String, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' The list variant calls a separate procedure that takes all IDs in one string, so several
        ' rows come back in one round trip instead of one call per ID.
        Dim cmd As New SqlCommand("SelectGetAddresss_ViewByIDList", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        ' The DataSet and table names match the single-ID variant, so code that reads either
        ' result works on both.
        Dim ds As New DataSet("SelectGetAddresss_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        ' @KeyVal is NVarChar with no size given, so SqlClient sizes it from the string. The
        ' format of the list is whatever the procedure parses; the string is passed through
        ' unchanged.
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        prmKeyVal.Value = strAddress_IDList

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' When the source reports a primary key, a list naming the same ID twice still yields
            ' one row for it, because Fill merges rows that share a key.
            da.FillSchema(ds, SchemaType.Source, "GetAddresss_View")
            da.Fill(ds, "GetAddresss_View")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                ' The connection is closed only because it was opened above. A borrowed connection
                ' is left in the state the caller gave it.
                con.Close()
            End If
        End Try
        Return ds

    End Function
    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetAttachments_ViewByID</Name>
    '''    <Param Name="intATM_ID">Integer</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetAttachments_View by ATM_ID</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetAttachments_ViewByID( _
      ByVal intATM_ID As Integer, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        ' With no connection supplied, this call creates its own from the environment's connection
        ' string.
        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' CommandType StoredProcedure below makes the command text a procedure name rather than
        ' SQL, with parameters bound by name.
        Dim cmd As New SqlCommand("SelectGetAttachments_ViewByID", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGetAttachments_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The attachment ID goes to the procedure as an int @KeyVal, the same parameter name every
        ' select in this class uses.
        prmKeyVal.Value = intATM_ID

        Try
            If conTemp Is Nothing Then
                ' Open sits inside the Try, so the Finally still runs if it fails. Closing a
                ' connection that never opened raises no error.
                con.Open()
            End If
            da.FillSchema(ds, SchemaType.Source, "GetAttachments_View")
            da.Fill(ds, "GetAttachments_View")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                ' Close returns the physical connection to the SqlClient pool, so a later call
                ' without conTemp usually reuses it instead of logging in again.
                con.Close()
            End If
        End Try
        Return ds

    End Function
    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetAttachments_ViewByIDList</Name>
    '''    <Param Name="strATM_IDList">String</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetAttachments_View by ATM_IDList</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetAttachments_ViewByIDList( _
      ByVal strATM_IDList As String, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' One call returns every attachment named in the list, under the same table name as the
        ' single-ID variant.
        Dim cmd As New SqlCommand("SelectGetAttachments_ViewByIDList", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGetAttachments_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        ' A Nothing list leaves the parameter without a value, which SqlClient treats as not
        ' supplied; the procedure then fails unless it declares a default. An empty string is sent
        ' as is, and what it matches is up to the procedure.
        prmKeyVal.Value = strATM_IDList

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' If a caller passes a connection that is closed, FillSchema and Fill each open and
            ' close it themselves, so it ends closed again.
            da.FillSchema(ds, SchemaType.Source, "GetAttachments_View")
            da.Fill(ds, "GetAttachments_View")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds

    End Function
    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetBusinesss_ViewByID</Name>
    '''    <Param Name="intBusiness_ID">Integer</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetBusinesss_View by Business_ID</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetBusinesss_ViewByID( _
      ByVal intBusiness_ID As Integer, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' The command carries TransTemp, which must match any transaction pending on the
        ' connection in use.
        Dim cmd As New SqlCommand("SelectGetBusinesss_ViewByID", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGetBusinesss_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The business ID is sent as given, with no range check. An unknown ID returns the DataSet
        ' with an empty GetBusinesss_View table.
        prmKeyVal.Value = intBusiness_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' The schema step gives the table its column types before the rows arrive, so values
            ' keep the source's types rather than types guessed from the data.
            da.FillSchema(ds, SchemaType.Source, "GetBusinesss_View")
            da.Fill(ds, "GetBusinesss_View")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds

    End Function
    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetBusinesss_ViewByIDList</Name>
    '''    <Param Name="strBusiness_IDList">String</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetBusinesss_View by Business_IDList</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetBusinesss_ViewByIDList( _
      ByVal strBusiness_IDList As String, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' Like the other list selects, this passes the whole ID string to one procedure rather
        ' than looping over IDs.
        Dim cmd As New SqlCommand("SelectGetBusinesss_ViewByIDList", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGetBusinesss_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        ' The list string is passed through without parsing or validation here; separators and
        ' spacing must follow whatever the procedure expects.
        prmKeyVal.Value = strBusiness_IDList

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            da.FillSchema(ds, SchemaType.Source, "GetBusinesss_View")
            da.Fill(ds, "GetBusinesss_View")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                ' Closing only the connection opened here keeps a caller's connection and
                ' transaction usable after this returns.
                con.Close()
            End If
        End Try
        Return ds

    End Function
    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetClients_ViewByID</Name>
    '''    <Param Name="intClient_ID">Integer</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetClients_View by Client_ID</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetClients_ViewByID( _
      ByVal intClient_ID As Integer, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        If conTemp Is Nothing Then
            ' The environment argument matters only on this branch; with a borrowed connection it
            ' is not used.
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        Dim cmd As New SqlCommand("SelectGetClients_ViewByID", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGetClients_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The client ID is sent as an int; the procedure alone decides which rows match it.
        prmKeyVal.Value = intClient_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' The result table is named GetClients_View; callers that index the DataSet by that
            ' name depend on this exact spelling.
            da.FillSchema(ds, SchemaType.Source, "GetClients_View")
            da.Fill(ds, "GetClients_View")
        Catch ex As Exception
            ' Any failure, including one from Open, reaches the caller after the Finally block has
            ' closed a connection opened here.
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds

    End Function
    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetClients_ViewByIDList</Name>
    '''    <Param Name="strClient_IDList">String</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetClients_View by Client_IDList</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetClients_ViewByIDList( _
      ByVal strClient_IDList As String, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' This procedure receives the full list at once, so all matching clients arrive in one
        ' table under the same name as the single-ID result.
        Dim cmd As New SqlCommand("SelectGetClients_ViewByIDList", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGetClients_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        ' The list string goes out as NVarChar, so Unicode text passes unchanged to the procedure.
        prmKeyVal.Value = strClient_IDList

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            da.FillSchema(ds, SchemaType.Source, "GetClients_View")
            da.Fill(ds, "GetClients_View")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds

    End Function
    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetContacts_ViewByID</Name>
    '''    <Param Name="intContact_ID">Integer</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetContacts_View by Contact_ID</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetContacts_ViewByID( _
      ByVal intContact_ID As Integer, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' Both the connection and the optional transaction are taken from the caller when given,
        ' so this read can join a unit of work already in progress.
        Dim cmd As New SqlCommand("SelectGetContacts_ViewByID", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGetContacts_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The contact ID is passed unchanged; zero or negative values are sent like any other.
        prmKeyVal.Value = intContact_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' FillSchema followed by Fill leaves a typed GetContacts_View table even when no row
            ' matches.
            da.FillSchema(ds, SchemaType.Source, "GetContacts_View")
            da.Fill(ds, "GetContacts_View")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds

    End Function
    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetContacts_ViewByIDList</Name>
    '''    <Param Name="strContact_IDList">String</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetContacts_View by Contact_IDList</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetContacts_ViewByIDList( _
      ByVal strContact_IDList As String, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' The list procedure returns every matching contact in one result, keeping round trips to
        ' one per call.
        Dim cmd As New SqlCommand("SelectGetContacts_ViewByIDList", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGetContacts_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        ' A Nothing list means the parameter is treated as not supplied, which makes the procedure
        ' call fail unless it declares a default.
        prmKeyVal.Value = strContact_IDList

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            da.FillSchema(ds, SchemaType.Source, "GetContacts_View")
            da.Fill(ds, "GetContacts_View")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds

    End Function
    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetDocuments_ViewByID</Name>
    '''    <Param Name="intDocument_ID">Integer</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetDocuments_View by Document_ID</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetDocuments_ViewByID( _
      ByVal intDocument_ID As Integer, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' The command text is the procedure name; the DataSet created next is named after the
        ' source.
        Dim cmd As New SqlCommand("SelectGetDocuments_ViewByID", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGetDocuments_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The document ID goes out as an int @KeyVal.
        prmKeyVal.Value = intDocument_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' The table named GetDocuments_View is created by FillSchema and then filled, so
            ' callers always find it, even when it is empty.
            da.FillSchema(ds, SchemaType.Source, "GetDocuments_View")
            da.Fill(ds, "GetDocuments_View")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds

    End Function
    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetDocuments_ViewByIDList</Name>
    '''    <Param Name="strDocument_IDList">String</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetDocuments_View by Document_IDList</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetDocuments_ViewByIDList( _
      ByVal strDocument_IDList As String, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' With no transaction passed, the command runs outside any explicit transaction; a
        ' borrowed connection must then have none pending.
        Dim cmd As New SqlCommand("SelectGetDocuments_ViewByIDList", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGetDocuments_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        ' The string is forwarded as given; how it is split into IDs is decided by the procedure.
        prmKeyVal.Value = strDocument_IDList

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            da.FillSchema(ds, SchemaType.Source, "GetDocuments_View")
            da.Fill(ds, "GetDocuments_View")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                ' Only a connection created in this call is closed here.
                con.Close()
            End If
        End Try
        Return ds

    End Function
    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetGroups_ViewByID</Name>
    '''    <Param Name="intGM_ID">Integer</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetGroups_View by GM_ID</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetGroups_ViewByID( _
      ByVal intGM_ID As Integer, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' The single-ID group select uses the same connection, transaction and fill steps as the
        ' other selects in this class.
        Dim cmd As New SqlCommand("SelectGetGroups_ViewByID", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGetGroups_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The ID is sent as given; any match rule belongs to the procedure.
        prmKeyVal.Value = intGM_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' The result table is GetGroups_View, named to match the list variant below.
            da.FillSchema(ds, SchemaType.Source, "GetGroups_View")
            da.Fill(ds, "GetGroups_View")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds

    End Function
    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetGroups_ViewByIDList</Name>
    '''    <Param Name="strGM_IDList">String</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetGroups_View by GM_IDList</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetGroups_ViewByIDList( _
      ByVal strGM_IDList As String, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' One call fetches every group in the list, under the same table name as the single-ID
        ' result.
        Dim cmd As New SqlCommand("SelectGetGroups_ViewByIDList", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGetGroups_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        ' An empty or Nothing list is not checked here; its handling falls to SqlClient and the
        ' procedure.
        prmKeyVal.Value = strGM_IDList

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            da.FillSchema(ds, SchemaType.Source, "GetGroups_View")
            da.Fill(ds, "GetGroups_View")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds

    End Function
    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetNotes_ViewByID</Name>
    '''    <Param Name="intNM_ID">Integer</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetNotes_View by NM_ID</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetNotes_ViewByID( _
      ByVal intNM_ID As Integer, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' If conTemp has a pending transaction, TransTemp must be that transaction, or SqlClient
        ' rejects the command when it runs.
        Dim cmd As New SqlCommand("SelectGetNotes_ViewByID", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGetNotes_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        ' The note ID reaches the procedure as an int @KeyVal.
        prmKeyVal.Value = intNM_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' The schema is loaded before the rows, so the table exists with typed columns even if
            ' the ID matches nothing.
            da.FillSchema(ds, SchemaType.Source, "GetNotes_View")
            da.Fill(ds, "GetNotes_View")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        Return ds

    End Function
    '''<Method Type="Public Shared Function">
    '''    <Name>ExecProcSelectGetNotes_ViewByIDList</Name>
    '''    <Param Name="strNM_IDList">String</Param>
    '''    <Param Name="conTemp">SqlConnection</Param>
    '''    <Param Name="TransTemp">SqlTransaction</Param>
    '''    <Param Name="workQEnvironment">workQEnvironment</Param>
    '''    <Desc>Method for selecting GetNotes_View by NM_IDList</Desc>
    '''    <Return>DataSet</Return>
    '''    <Implementation></Implementation>
    ''' </Method>
    Public Shared Function ExecProcSelectGetNotes_ViewByIDList( _
      ByVal strNM_IDList As String, _
  ByVal conTemp As SqlConnection, _
  ByVal TransTemp As SqlTransaction, _
  ByVal workQEnvironment As workQEnvironment) As DataSet


        Dim con As New SqlConnection

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' This is the list variant for notes: one procedure call returns all requested rows.
        Dim cmd As New SqlCommand("SelectGetNotes_ViewByIDList", con, TransTemp)
        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet("SelectGetNotes_View")

        cmd.CommandType = CommandType.StoredProcedure

        Dim prmKeyVal As SqlParameter
        prmKeyVal = cmd.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        ' The list is sent unchanged as NVarChar. A Nothing value leaves the parameter unsupplied,
        ' and an empty string is passed on as is.
        prmKeyVal.Value = strNM_IDList

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' When the source reports a key, a repeated ID in the list produces one row, because
            ' Fill merges rows with the same key.
            da.FillSchema(ds, SchemaType.Source, "GetNotes_View")
            da.Fill(ds, "GetNotes_View")
        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try
        ' The returned DataSet holds only the GetNotes_View table and has no link back to the
        ' connection.
        Return ds

    End Function


End Class
