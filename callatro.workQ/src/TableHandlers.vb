' Loads and saves rows of single database tables through stored procedures, with one region per
' table. Each ExecProcSelect function runs a select procedure with one integer key and returns a
' DataSet holding one table, with schema and rows taken from the database. It uses either the
' caller's connection and transaction, or a private connection built from the environment's
' connection string. Each ApplyDs function takes that DataSet after the caller has edited it,
' pushes its added, modified and deleted rows back through insert, update and delete procedures on
' the caller's connection and transaction, and returns the key of the table's last row. The apply
' functions look the table up by the same name the matching select gives it, so a selected DataSet
' can be edited and passed straight back.
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers

    ''' <summary>
    ''' Every function here that opens its own connection gets the connection string from this
    ''' method, which returns the environment's DatabaseConnection unchanged.
    ''' </summary>
    Public Shared Function GetConnectionString(ByVal Environment As workQEnvironment) As String
        Return Environment.DatabaseConnection
    End Function

#Region "Generated code must not be changed manually "
#Region "       Table [Account_Type]"
    '-----------------------------------------------------------------------------
    ' Procedure: SelectAccount_TypeByID
    Public Shared Function ExecProcSelectAccount_TypeByID(ByVal intAccountType_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment) As DataSet
        Dim drvTemp As SqlDataAdapter
        Dim comTemp As SqlCommand
        ' The connection created on this line is always replaced just below, either by a fresh one
        ' built from the environment or by the caller's connection.
        Dim conTempProc As New SqlConnection


        ' A Nothing connection means this function owns the connection: it builds it, opens it and
        ' closes it in Finally. Otherwise the caller's connection is used as it is, so it must
        ' already be open, because it is neither opened nor closed here.
        If conTemp Is Nothing Then
            conTempProc = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conTempProc = conTemp
        End If

        ' The transaction is attached as passed. With the caller's connection it has to be the
        ' transaction running on that connection, or Nothing. A freshly built private connection
        ' has no transaction, so only Nothing fits there.
        comTemp = New SqlCommand("SelectAccount_TypeByID", conTempProc, TransTemp)
        drvTemp = New SqlDataAdapter(comTemp)

        ' The DataSet name differs from the table name. ApplyDsToAccount_Type finds the rows by
        ' the table name Account_Type, not by the DataSet name.
        Dim ds As New DataSet("SelectAccount_Type")
        comTemp.CommandType = CommandType.StoredProcedure

        Dim CWParam As SqlParameter

        ' The procedure receives the key as @KeyVal. Whatever rows it returns, none or many, are
        ' loaded, so an unknown key gives an empty table rather than an error.
        CWParam = comTemp.Parameters.Add("@KeyVal", SqlDbType.Int)
        CWParam.Value = intAccountType_ID
        Try
            If conTemp Is Nothing Then
                conTempProc.Open()
            End If
            ' FillSchema runs before Fill so the table gets column types, lengths and the primary
            ' key from the source before any rows arrive. Edits made later on the returned table
            ' are then checked against those constraints in memory.
            drvTemp.FillSchema(ds, SchemaType.Source, "Account_Type")
            drvTemp.Fill(ds, "Account_Type")
        Catch Ex As Exception
            Throw Ex
        Finally
            ' Runs on success and on failure, and closes only a connection this function opened
            ' itself. A caller's connection stays open for further work in its transaction.
            If conTemp Is Nothing Then
                conTempProc.Close()
            End If
        End Try


        ' An empty DataSet with its table and schema is still returned when the key matched
        ' nothing.
        Return ds
    End Function

    ''' <summary>
    ''' Saves the changed rows of the Account_Type table in ds and returns the AccountType_ID of its
    ''' last row, or 0 when the table has no rows. ds must hold a table named exactly Account_Type,
    ''' as ExecProcSelectAccount_TypeByID produces. All three commands run on con inside Trans, so
    ''' both come from the caller, and con must be open when Trans is used.
    ''' </summary>
    Public Shared Function ApplyDsToAccount_Type(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment) As Integer
        Dim drvTemp As New SqlDataAdapter

        'Get the delete, update and insert commands
        Dim cmdDelete As SqlCommand
        Dim cmdInsert As SqlCommand
        Dim cmdUpdate As SqlCommand
        Dim myCWParam As SqlParameter

        'Get the stored procedures.
        cmdDelete = New SqlCommand("DeleteAccount_TypeByID", con)
        ' The adapter sends each row by its state: Deleted rows go to the delete procedure,
        ' Modified rows to the update procedure and Added rows to the insert procedure, while
        ' Unchanged rows are skipped.
        cmdUpdate = New SqlCommand("UpdateAccount_TypeByID", con)
        cmdInsert = New SqlCommand("InsertAccount_TypeByID", con)

        'Set to stored Procedure
        cmdDelete.CommandType = System.Data.CommandType.StoredProcedure
        cmdUpdate.CommandType = System.Data.CommandType.StoredProcedure
        cmdInsert.CommandType = System.Data.CommandType.StoredProcedure

        'Set the trans property
        cmdDelete.Transaction = Trans
        ' Every command joins the caller's transaction, so the saved rows commit or roll back
        ' together with everything else the caller does in Trans.
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        'Assign commands to the adapter.
        drvTemp.DeleteCommand = cmdDelete
        drvTemp.UpdateCommand = cmdUpdate
        drvTemp.InsertCommand = cmdInsert

        'Set up the parameters for the Delete command
        myCWParam = drvTemp.DeleteCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AccountType_ID", System.Data.DataRowVersion.Current, 0))
        ' The constructor bound @KeyVal to the Current version. This line switches it to Original
        ' because a deleted row keeps only its original values, and reading Current from it would
        ' fail.
        myCWParam.SourceColumn = "AccountType_ID"
        myCWParam.SourceVersion = DataRowVersion.Original

        ' With OutputParameters, whatever key value the delete procedure puts in @AccountType_ID
        ' is written back into the row by the adapter.
        drvTemp.DeleteCommand.Parameters.Add(New SqlClient.SqlParameter("@AccountType_ID", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AccountType_ID", System.Data.DataRowVersion.Current, 0))
        drvTemp.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'Set up the parameters for the Update command
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AccountType_ID", System.Data.DataRowVersion.Current, 0))
        ' The update command sends each column twice, first the new Current values and then, as
        ' the @O parameters, the values held when the row was loaded. For example, TypeCode edited
        ' from A to B arrives as @TypeCode B and @OTypeCode A.
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@TypeCode", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TypeCode", System.Data.DataRowVersion.Current, 0))
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@AccountType", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AccountType", System.Data.DataRowVersion.Current, 0))
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@IsBankAccount", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsBankAccount", System.Data.DataRowVersion.Current, 0))
        ' The original key goes as @OKeyVal, so a row whose key was edited in memory still reaches
        ' its stored row: key 5 changed to 6 arrives as @KeyVal 6 and @OKeyVal 5.
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OKeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AccountType_ID", System.Data.DataRowVersion.Original, 0))
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OTypeCode", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TypeCode", System.Data.DataRowVersion.Original, 0))
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OAccountType", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AccountType", System.Data.DataRowVersion.Original, 0))
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OIsBankAccount", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsBankAccount", System.Data.DataRowVersion.Original, 0))
        ' After each row's update, the value the procedure leaves in this output parameter is
        ' copied into the row's AccountType_ID column.
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@AccountType_ID", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AccountType_ID", System.Data.DataRowVersion.Current, 0))
        drvTemp.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'Set up the parameters for the Insert command
        drvTemp.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AccountType_ID", System.Data.DataRowVersion.Current, 0))
        ' Insert sends only Current values. @KeyVal carries whatever key the new row was given in
        ' memory.
        drvTemp.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@TypeCode", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TypeCode", System.Data.DataRowVersion.Current, 0))
        drvTemp.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@AccountType", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AccountType", System.Data.DataRowVersion.Current, 0))
        drvTemp.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@IsBankAccount", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsBankAccount", System.Data.DataRowVersion.Current, 0))
        ' The key the procedure returns through @AccountType_ID replaces the in-memory key. A row
        ' added with key 0 therefore holds the database's value once Update returns.
        drvTemp.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@AccountType_ID", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AccountType_ID", System.Data.DataRowVersion.Current, 0))
        drvTemp.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges looks at every table in ds, but only Account_Type is saved. When nothing
        ' changed, no procedure runs and the function goes straight to computing its result.
        If ds.HasChanges Then
            Try
                ' Update runs the procedures row by row in the caller's transaction. The first
                ' failing row stops it, and the exception reaches the caller, which decides what
                ' happens to Trans.
                drvTemp.Update(ds, "Account_Type")
                ' Runs only after Update succeeded. It marks the saved rows Unchanged and removes
                ' deleted rows from the table, so the row count below counts only rows still
                ' present.
                ds.Tables("Account_Type").AcceptChanges()
            Catch Ex As Exception
                Throw Ex
            End Try
        End If
        ' The result is the key of the last row by position. After one appended insert, that is
        ' the new row's returned key: rows keyed 3 and 8 plus a new row returned as 12 give 12. An
        ' empty table, or one whose rows were all deleted and accepted, gives 0.
        If ds.Tables("Account_Type").Rows.Count > 0 Then
            Return CType(ds.Tables("Account_Type").Rows(ds.Tables("Account_Type").Rows.Count - 1).Item("AccountType_ID"), Integer)
        Else
            Return 0
        End If
    End Function
#End Region
#Region "       Table [Activity_Binding]"
    '-----------------------------------------------------------------------------
    ' Procedure: SelectActivity_BindingByID
    Public Shared Function ExecProcSelectActivity_BindingByID(ByVal intActivityBind_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment) As DataSet
        Dim drvTemp As SqlDataAdapter
        Dim comTemp As SqlCommand
        Dim conTempProc As New SqlConnection


        ' Same ownership rule as the Account_Type select: a Nothing connection is created, opened
        ' and closed here, and a caller's connection is used open as it stands.
        If conTemp Is Nothing Then
            conTempProc = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conTempProc = conTemp
        End If

        comTemp = New SqlCommand("SelectActivity_BindingByID", conTempProc, TransTemp)
        drvTemp = New SqlDataAdapter(comTemp)

        ' Rows land in a table named Activity_Binding inside a DataSet named
        ' SelectActivity_Binding. ApplyDsToActivity_Binding reads them by the table name.
        Dim ds As New DataSet("SelectActivity_Binding")
        comTemp.CommandType = CommandType.StoredProcedure

        Dim CWParam As SqlParameter

        CWParam = comTemp.Parameters.Add("@KeyVal", SqlDbType.Int)
        CWParam.Value = intActivityBind_ID
        Try
            If conTemp Is Nothing Then
                conTempProc.Open()
            End If
            ' Loading the schema first means the returned table already enforces the source's
            ' primary key. Adding a row whose key is already present fails in memory, before any
            ' save is tried.
            drvTemp.FillSchema(ds, SchemaType.Source, "Activity_Binding")
            drvTemp.Fill(ds, "Activity_Binding")
        Catch Ex As Exception
            Throw Ex
        Finally
            ' Closes only the private connection. A connection passed in by the caller is left
            ' open.
            If conTemp Is Nothing Then
                conTempProc.Close()
            End If
        End Try


        Return ds
    End Function

    ''' <summary>
    ''' Writes back the added, changed and deleted rows of Activity_Binding, whose columns are the
    ''' key plus AM_ID and GBinding_ID. It returns the ActivityBind_ID of the table's last row, or 0
    ''' when the table is empty. ds must contain that table, and con and Trans come from the caller.
    ''' </summary>
    Public Shared Function ApplyDsToActivity_Binding(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment) As Integer
        Dim drvTemp As New SqlDataAdapter

        'Get the delete, update and insert commands
        Dim cmdDelete As SqlCommand
        Dim cmdInsert As SqlCommand
        Dim cmdUpdate As SqlCommand
        Dim myCWParam As SqlParameter

        'Get the stored procedures.
        cmdDelete = New SqlCommand("DeleteActivity_BindingByID", con)
        cmdUpdate = New SqlCommand("UpdateActivity_BindingByID", con)
        cmdInsert = New SqlCommand("InsertActivity_BindingByID", con)

        'Set to stored Procedure
        cmdDelete.CommandType = System.Data.CommandType.StoredProcedure
        cmdUpdate.CommandType = System.Data.CommandType.StoredProcedure
        cmdInsert.CommandType = System.Data.CommandType.StoredProcedure

        'Set the trans property
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        ' All three commands share the caller's transaction, so a partly saved table can be rolled
        ' back with the rest of the caller's work.
        cmdInsert.Transaction = Trans

        'Assign commands to the adapter.
        drvTemp.DeleteCommand = cmdDelete
        drvTemp.UpdateCommand = cmdUpdate
        drvTemp.InsertCommand = cmdInsert

        'Set up the parameters for the Delete command
        myCWParam = drvTemp.DeleteCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityBind_ID", System.Data.DataRowVersion.Current, 0))
        myCWParam.SourceColumn = "ActivityBind_ID"
        ' Deleted rows have no Current version, so the key given to the delete procedure is read
        ' from the row's Original version.
        myCWParam.SourceVersion = DataRowVersion.Original

        drvTemp.DeleteCommand.Parameters.Add(New SqlClient.SqlParameter("@ActivityBind_ID", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "ActivityBind_ID", System.Data.DataRowVersion.Current, 0))
        ' Any value the delete procedure returns in @ActivityBind_ID is written back into the row
        ' before the row is removed by AcceptChanges.
        drvTemp.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'Set up the parameters for the Update command
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityBind_ID", System.Data.DataRowVersion.Current, 0))
        ' AM_ID and GBinding_ID are sent as integers in both new and original form. A binding
        ' moved from AM_ID 4 to 7 arrives as @AM_ID 7 and @OAM_ID 4.
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@AM_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AM_ID", System.Data.DataRowVersion.Current, 0))
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@GBinding_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GBinding_ID", System.Data.DataRowVersion.Current, 0))
        ' The original key lets the procedure locate the stored row even when ActivityBind_ID
        ' itself was changed in memory.
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OKeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityBind_ID", System.Data.DataRowVersion.Original, 0))
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OAM_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AM_ID", System.Data.DataRowVersion.Original, 0))
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OGBinding_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GBinding_ID", System.Data.DataRowVersion.Original, 0))
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@ActivityBind_ID", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "ActivityBind_ID", System.Data.DataRowVersion.Current, 0))
        drvTemp.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'Set up the parameters for the Insert command
        drvTemp.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityBind_ID", System.Data.DataRowVersion.Current, 0))
        drvTemp.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@AM_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AM_ID", System.Data.DataRowVersion.Current, 0))
        drvTemp.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@GBinding_ID", System.Data.SqlDbType.Int, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GBinding_ID", System.Data.DataRowVersion.Current, 0))
        ' The key the insert procedure returns here overwrites the row's in-memory
        ' ActivityBind_ID, so the value returned below is the stored key.
        drvTemp.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@ActivityBind_ID", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "ActivityBind_ID", System.Data.DataRowVersion.Current, 0))
        drvTemp.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        If ds.HasChanges Then
            Try
                ' Only the Activity_Binding table of ds is sent, even if other tables in ds also
                ' hold changes.
                drvTemp.Update(ds, "Activity_Binding")
                ds.Tables("Activity_Binding").AcceptChanges()
            Catch Ex As Exception
                Throw Ex
            End Try
        End If
        If ds.Tables("Activity_Binding").Rows.Count > 0 Then
            ' The last row's ActivityBind_ID is the result. After appending one new row, that is
            ' the key the insert procedure returned; with no rows left, the result is 0.
            Return CType(ds.Tables("Activity_Binding").Rows(ds.Tables("Activity_Binding").Rows.Count - 1).Item("ActivityBind_ID"), Integer)
        Else
            Return 0
        End If
    End Function
#End Region
#Region "       Table [Activity_Category]"
    '-----------------------------------------------------------------------------
    ' Procedure: SelectActivity_CategoryByID
    Public Shared Function ExecProcSelectActivity_CategoryByID(ByVal intAC_Category_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment) As DataSet
        Dim drvTemp As SqlDataAdapter
        Dim comTemp As SqlCommand
        Dim conTempProc As New SqlConnection


        ' With no caller connection, a private one is built from the environment. It is opened and
        ' closed inside this call only.
        If conTemp Is Nothing Then
            conTempProc = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conTempProc = conTemp
        End If

        comTemp = New SqlCommand("SelectActivity_CategoryByID", conTempProc, TransTemp)
        drvTemp = New SqlDataAdapter(comTemp)

        ' The table inside the returned DataSet is named Activity_Category, and
        ' ApplyDsToActivity_Category expects that exact name.
        Dim ds As New DataSet("SelectActivity_Category")
        comTemp.CommandType = CommandType.StoredProcedure

        Dim CWParam As SqlParameter

        CWParam = comTemp.Parameters.Add("@KeyVal", SqlDbType.Int)
        CWParam.Value = intAC_Category_ID
        Try
            If conTemp Is Nothing Then
                conTempProc.Open()
            End If
            ' Schema is loaded before data, so the Properties column and the primary key already
            ' carry the source's definitions when rows arrive.
            drvTemp.FillSchema(ds, SchemaType.Source, "Activity_Category")
            drvTemp.Fill(ds, "Activity_Category")
        Catch Ex As Exception
            Throw Ex
        Finally
            If conTemp Is Nothing Then
                conTempProc.Close()
            End If
        End Try


        Return ds
    End Function

    ''' <summary>
    ''' Saves added, modified and deleted Activity_Category rows through the three category
    ''' procedures in the caller's transaction. It returns the AC_Category_ID of the last remaining
    ''' row, or 0 for an empty table.
    ''' </summary>
    Public Shared Function ApplyDsToActivity_Category(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment) As Integer
        Dim drvTemp As New SqlDataAdapter

        'Get the delete, update and insert commands
        Dim cmdDelete As SqlCommand
        Dim cmdInsert As SqlCommand
        Dim cmdUpdate As SqlCommand
        Dim myCWParam As SqlParameter

        'Get the stored procedures.
        cmdDelete = New SqlCommand("DeleteActivity_CategoryByID", con)
        cmdUpdate = New SqlCommand("UpdateActivity_CategoryByID", con)
        cmdInsert = New SqlCommand("InsertActivity_CategoryByID", con)

        'Set to stored Procedure
        cmdDelete.CommandType = System.Data.CommandType.StoredProcedure
        cmdUpdate.CommandType = System.Data.CommandType.StoredProcedure
        cmdInsert.CommandType = System.Data.CommandType.StoredProcedure

        'Set the trans property
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        'Assign commands to the adapter.
        drvTemp.DeleteCommand = cmdDelete
        drvTemp.UpdateCommand = cmdUpdate
        drvTemp.InsertCommand = cmdInsert

        'Set up the parameters for the Delete command
        myCWParam = drvTemp.DeleteCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AC_Category_ID", System.Data.DataRowVersion.Current, 0))
        myCWParam.SourceColumn = "AC_Category_ID"
        ' The delete key comes from the Original version because a deleted row's Current values
        ' can no longer be read.
        myCWParam.SourceVersion = DataRowVersion.Original

        drvTemp.DeleteCommand.Parameters.Add(New SqlClient.SqlParameter("@AC_Category_ID", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AC_Category_ID", System.Data.DataRowVersion.Current, 0))
        drvTemp.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'Set up the parameters for the Update command
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AC_Category_ID", System.Data.DataRowVersion.Current, 0))
        ' CategoryCode is sent as VarChar of 30 while CategoryDesc is NVarChar of 150, matching
        ' the sizes and types the procedures are given for these columns.
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@CategoryCode", System.Data.SqlDbType.VarChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryCode", System.Data.DataRowVersion.Current, 0))
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@CategoryDesc", System.Data.SqlDbType.NVarChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryDesc", System.Data.DataRowVersion.Current, 0))
        ' Properties travels as an Xml parameter of maximum size, so the row's whole document goes
        ' as the new value and again as @OProperties with the loaded value.
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@Properties", System.Data.SqlDbType.Xml, 1073741823, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Properties", System.Data.DataRowVersion.Current, 0))
        ' Each @O parameter carries the value the row held when loaded, so a change of
        ' CategoryDesc arrives as both its new and its old text.
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OKeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AC_Category_ID", System.Data.DataRowVersion.Original, 0))
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OCategoryCode", System.Data.SqlDbType.VarChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryCode", System.Data.DataRowVersion.Original, 0))
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OCategoryDesc", System.Data.SqlDbType.NVarChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryDesc", System.Data.DataRowVersion.Original, 0))
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@OProperties", System.Data.SqlDbType.Xml, 1073741823, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Properties", System.Data.DataRowVersion.Original, 0))
        drvTemp.UpdateCommand.Parameters.Add(New SqlClient.SqlParameter("@AC_Category_ID", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AC_Category_ID", System.Data.DataRowVersion.Current, 0))
        drvTemp.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'Set up the parameters for the Insert command
        drvTemp.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@KeyVal", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AC_Category_ID", System.Data.DataRowVersion.Current, 0))
        drvTemp.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@CategoryCode", System.Data.SqlDbType.VarChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryCode", System.Data.DataRowVersion.Current, 0))
        drvTemp.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@CategoryDesc", System.Data.SqlDbType.NVarChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryDesc", System.Data.DataRowVersion.Current, 0))
        drvTemp.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@Properties", System.Data.SqlDbType.Xml, 1073741823, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Properties", System.Data.DataRowVersion.Current, 0))
        drvTemp.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@AC_Category_ID", System.Data.SqlDbType.Int, 16, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AC_Category_ID", System.Data.DataRowVersion.Current, 0))
        ' The insert procedure's output key is copied back into the new row, replacing whatever
        ' AC_Category_ID it had in memory.
        drvTemp.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        If ds.HasChanges Then
            Try
                ' Update sends each changed row to its procedure inside Trans. A failure leaves
                ' the rows not yet reached unsent and passes the exception on.
                drvTemp.Update(ds, "Activity_Category")
                ' Reached only when every row was saved; afterwards the table holds no pending
                ' changes and no deleted rows.
                ds.Tables("Activity_Category").AcceptChanges()
            Catch Ex As Exception
                Throw Ex
            End Try
        End If
        If ds.Tables("Activity_Category").Rows.Count > 0 Then
            ' The value returned is the key of the final row by position, which is the newly
            ' inserted row's key when exactly one row was appended.
            Return CType(ds.Tables("Activity_Category").Rows(ds.Tables("Activity_Category").Rows.Count - 1).Item("AC_Category_ID"), Integer)
        Else
            Return 0
        End If
    End Function
#End Region
#Region "       Table [Activity_Master]"
    '-----------------------------------------------------------------------------
    ' Procedure: SelectActivity_MasterByID
    Public Shared Function ExecProcSelectActivity_MasterByID(ByVal intAM_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment) As DataSet
        Dim drvTemp As SqlDataAdapter
        Dim comTemp As SqlCommand
        Dim conTempProc As New SqlConnection


        ' The same connection ownership applies here: an owned connection is opened and closed
        ' inside the call, and a caller's connection is reused as it is.
        If conTemp Is Nothing Then
            conTempProc = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conTempProc = conTemp
        End If

        comTemp = New SqlCommand("SelectActivity_MasterByID", conTempProc, TransTemp)
        drvTemp = New SqlDataAdapter(comTemp)

        ' The result is a DataSet named SelectActivity_Master with one table named
        ' Activity_Master.
        Dim ds As New DataSet("SelectActivity_Master")
        comTemp.CommandType = CommandType.StoredProcedure

        Dim CWParam As SqlParameter

        ' The single key is passed as @KeyVal, the same parameter name every select procedure in
        ' this class receives.
        CWParam = comTemp.Parameters.Add("@KeyVal", SqlDbType.Int)
        CWParam.Value = intAM_ID
        Try
            If conTemp Is Nothing Then
                conTempProc.Open()
            End If
            ' Schema then data, as in the other selects, so the table carries the source's key and
            ' column definitions even when no row matches.
            drvTemp.FillSchema(ds, SchemaType.Source, "Activity_Master")
            drvTemp.Fill(ds, "Activity_Master")
        Catch Ex As Exception
            Throw Ex
        Finally
            If conTemp Is Nothing Then
                ' Closes the connection only when this call opened it.
                conTempProc.Close()
            End If
        End Try


        Return ds
    End Function

#End Region
#End Region
End Class
