' Reads rows of three tables through stored procedures into DataSets, and writes edited DataSets
' back through matching delete, update and insert procedures. Each table has a pair of functions.
' The select function fills a DataSet table named after the database table, including its source
' schema. The apply function expects a DataSet holding a table of that exact name, pushes its
' pending row changes and returns the key of the table's last row. Both take a caller's connection
' and transaction so that several reads and writes can share one transaction. The three regions
' follow one pattern and differ only in table, procedure and column names.
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers

#Region "Table Handlers for Address_Type"

    ''' <summary>
    ''' Returns a new DataSet whose "Address_Type" table holds what SelectAddress_TypeByID yields
    ''' for the given key. When conTemp is Nothing, the function builds, opens and closes its own
    ''' connection, and TransTemp should then be Nothing too. When conTemp is given, the function
    ''' leaves that connection open and runs inside TransTemp, so the read sees uncommitted work of
    ''' the same transaction.
    ''' </summary>
    Public Shared Function ExecProcSelectAddress_TypeByID(ByVal intAddType_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            ' The connection string comes from the environment passed in, so one call path can
            ' read different databases.
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        ' Passing TransTemp here is required when the caller's connection has an open transaction,
        ' because SqlClient rejects commands on that connection that are not enlisted in it.
        Dim com As New SqlCommand("SelectAddress_TypeByID", con, TransTemp)
        Dim da As New SqlDataAdapter(com)
        ' The table name "Address_Type" used below is the contract with ApplyDsToAddress_Type,
        ' which looks the table up by that exact name.
        Dim ds As New DataSet("SelectAddress_Type")
        com.CommandType = CommandType.StoredProcedure
        Dim p1 As SqlParameter = com.Parameters.Add("@KeyVal", SqlDbType.Int)
        p1.Value = intAddType_ID

        Try
            ' A caller-supplied connection is not opened here, so it must already be open, which
            ' it is whenever it carries a live transaction.
            If conTemp Is Nothing Then con.Open()
            ' FillSchema runs first so the table gets its columns, types and primary key from the
            ' source. The table therefore exists with full schema even when the procedure returns
            ' no rows. The key also lets later Fill calls match rows instead of appending
            ' duplicates.
            da.FillSchema(ds, SchemaType.Source, "Address_Type")
            da.Fill(ds, "Address_Type")

        Catch ex As Exception
            Throw ex
        Finally
            ' The connection is closed only if this function opened it. A caller's connection
            ' stays open for the rest of its transaction.
            If conTemp Is Nothing Then con.Close()
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Pushes every pending insert, update and delete in the DataSet's "Address_Type" table to the
    ''' database through three stored procedures, using the caller's connection and transaction. The
    ''' function never commits or rolls back, so the caller decides whether the changes persist. The
    ''' DataSet must contain a table named "Address_Type", as built by
    ''' ExecProcSelectAddress_TypeByID. Otherwise the table lookups below return Nothing and fail.
    ''' </summary>
    Public Shared Function ApplyDsToAddress_Type(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        Dim da As New SqlDataAdapter

        Dim commanddel As New SqlCommand("DeleteAddress_TypeByID", con)
        Dim commandupd As New SqlCommand("UpdateAddress_TypeByID", con)
        Dim commandins As New SqlCommand("InsertAddress_TypeByID", con)

        commanddel.CommandType = CommandType.StoredProcedure
        commandupd.CommandType = CommandType.StoredProcedure
        commandins.CommandType = CommandType.StoredProcedure
        ' Every command is enlisted in the same transaction, so all row changes made by one Update
        ' call commit or roll back together under the caller's control.
        commanddel.Transaction = Trans
        commandupd.Transaction = Trans
        commandins.Transaction = Trans

        da.DeleteCommand = commanddel
        da.UpdateCommand = commandupd
        da.InsertCommand = commandins

        Dim p As SqlParameter

        ' The constructor sets the Current version, but it is overridden below to Original. A row
        ' marked Deleted has no Current version, and reading one would throw during Update.
        p = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AddType_ID", DataRowVersion.Current, 0))
        p.SourceColumn = "AddType_ID"
        p.SourceVersion = DataRowVersion.Original
        ' The output parameter is mapped back to AddType_ID. Together with OutputParameters,
        ' whatever the procedure writes into it is copied into the row after the procedure runs.
        da.DeleteCommand.Parameters.Add(New SqlParameter("@AddType_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AddType_ID", DataRowVersion.Current, 0))

        da.DeleteCommand.UpdatedRowSource = System.Data.UpdateRowSource.OutputParameters

        ' Update parameters carry the row's new values first and then, under the @O names, the
        ' values as originally read. The procedure therefore receives both the old and the new
        ' state of the row.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AddType_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@AddTypeCode", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AddTypeCode", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@AddTypeDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AddTypeDesc", DataRowVersion.Current, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AddType_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OAddTypeCode", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AddTypeCode", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OAddTypeDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AddTypeDesc", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@AddType_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AddType_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = System.Data.UpdateRowSource.OutputParameters

        ' For a new row, @KeyVal sends whatever AddType_ID the row currently holds. The key the
        ' row keeps afterwards is the one returned in @AddType_ID.
        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AddType_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@AddTypeCode", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AddTypeCode", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@AddTypeDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AddTypeDesc", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@AddType_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AddType_ID", DataRowVersion.Current, 0))
        ' Write-back from the output parameter is what makes a server-assigned key visible in the
        ' DataSet, and so in this function's return value.
        da.InsertCommand.UpdatedRowSource = System.Data.UpdateRowSource.OutputParameters
        ' HasChanges looks at the whole DataSet, but only the "Address_Type" table is sent to the
        ' database. Pending changes in any other table stay pending.
        If ds.HasChanges Then
            Try
                da.Update(ds, "Address_Type")
                ' This line is reached only if Update succeeded. AcceptChanges then marks all rows
                ' unchanged and removes deleted rows. After a failure, rows keep their pending
                ' states and can be resent once the caller rolls back.
                ds.Tables("Address_Type").AcceptChanges()

            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' Returns the key of the last row left in the table. For example, rows with keys 3 and 7
        ' plus a newly inserted row whose procedure returned 12 give 12. With no rows left, for
        ' example after deleting the only row, the result is 0. A DBNull key in the last row
        ' cannot convert to Integer and throws.
        If ds.Tables("Address_Type").Rows.Count > 0 Then
            Return ds.Tables("Address_Type").Rows(ds.Tables("Address_Type").Rows.Count - 1).Item("AddType_ID")
        Else
            Return 0
        End If
    End Function

#End Region

#Region "Table Handlers for Application"

    ''' <summary>
    ''' Returns a new DataSet whose "Application" table holds what SelectApplicationByID yields for
    ''' the given key. It manages the connection the same way as the other select functions. The
    ''' function opens and closes a connection only when conTemp is Nothing; otherwise it reuses the
    ''' caller's open connection and TransTemp.
    ''' </summary>
    Public Shared Function ExecProcSelectApplicationByID(ByVal intApp_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim com As New SqlCommand("SelectApplicationByID", con, TransTemp)
        Dim da As New SqlDataAdapter(com)
        Dim ds As New DataSet("SelectApplication")
        com.CommandType = CommandType.StoredProcedure
        Dim p1 As SqlParameter = com.Parameters.Add("@KeyVal", SqlDbType.Int)
        p1.Value = intApp_ID

        Try
            If conTemp Is Nothing Then con.Open()
            ' Loading the schema first means the table has its primary key and column types even
            ' when the key matches no row. The table is then empty but usable.
            da.FillSchema(ds, SchemaType.Source, "Application")
            da.Fill(ds, "Application")

        Catch ex As Exception
            Throw ex
        Finally
            ' Only a connection opened by this function is closed. The caller's connection stays
            ' open.
            If conTemp Is Nothing Then con.Close()
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Sends pending changes in the DataSet's "Application" table through the delete, update and
    ''' insert procedures on the caller's connection and transaction, then returns the last row's
    ''' App_ID. The function does not commit. The table must exist under the name "Application".
    ''' </summary>
    Public Shared Function ApplyDsToApplication(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        Dim da As New SqlDataAdapter

        Dim commanddel As New SqlCommand("DeleteApplicationByID", con)
        Dim commandupd As New SqlCommand("UpdateApplicationByID", con)
        Dim commandins As New SqlCommand("InsertApplicationByID", con)

        commanddel.CommandType = CommandType.StoredProcedure
        commandupd.CommandType = CommandType.StoredProcedure
        commandins.CommandType = CommandType.StoredProcedure
        commanddel.Transaction = Trans
        commandupd.Transaction = Trans
        commandins.Transaction = Trans

        da.DeleteCommand = commanddel
        da.UpdateCommand = commandupd
        da.InsertCommand = commandins

        Dim p As SqlParameter

        p = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "App_ID", DataRowVersion.Current, 0))
        p.SourceColumn = "App_ID"
        ' Deleted rows expose only their Original version, so the key for a delete must be read
        ' from it.
        p.SourceVersion = DataRowVersion.Original
        da.DeleteCommand.Parameters.Add(New SqlParameter("@App_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "App_ID", DataRowVersion.Current, 0))

        da.DeleteCommand.UpdatedRowSource = System.Data.UpdateRowSource.OutputParameters

        ' Current values of all columns are followed by their Original values under @O names.
        ' Every update therefore sends PackageData twice, once as it is now and once as it was
        ' read, up to the full size of the image type each.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "App_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@AppName", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppName", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@AppDesc", SqlDbType.NVarChar, 500, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppDesc", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Status", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Ismokom", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ismokom", DataRowVersion.Current, 0))
        ' The size 2147483647 is the largest a SqlParameter allows, so the package bytes are never
        ' truncated on the way in.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@PackageData", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PackageData", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@PackageDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PackageDate", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@WebServiceURL", SqlDbType.NVarChar, 1000, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WebServiceURL", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@CallbackURL", SqlDbType.NVarChar, 1000, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CallbackURL", DataRowVersion.Current, 0))
        ' SecurityToken is sent as a uniqueidentifier, so the column must hold a Guid or DBNull,
        ' not a string.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@SecurityToken", SqlDbType.UniqueIdentifier, 36, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SecurityToken", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", DataRowVersion.Current, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "App_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OAppName", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppName", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OAppDesc", SqlDbType.NVarChar, 500, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppDesc", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OStatus", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OIsmokom", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ismokom", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OPackageData", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PackageData", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OPackageDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PackageDate", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OWebServiceURL", SqlDbType.NVarChar, 1000, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WebServiceURL", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OCallbackURL", SqlDbType.NVarChar, 1000, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CallbackURL", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OSecurityToken", SqlDbType.UniqueIdentifier, 36, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SecurityToken", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OCreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", DataRowVersion.Original, 0))

        ' With OutputParameters set below, the value the procedure puts in @App_ID replaces the
        ' row's App_ID after each update.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@App_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "App_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = System.Data.UpdateRowSource.OutputParameters

        ' Inserts send only Current values. There is no original state to compare for a row that
        ' did not exist before.
        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "App_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@AppName", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppName", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@AppDesc", SqlDbType.NVarChar, 500, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppDesc", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Status", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Ismokom", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ismokom", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@PackageData", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PackageData", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@PackageDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PackageDate", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@WebServiceURL", SqlDbType.NVarChar, 1000, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WebServiceURL", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@CallbackURL", SqlDbType.NVarChar, 1000, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CallbackURL", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@SecurityToken", SqlDbType.UniqueIdentifier, 36, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SecurityToken", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@App_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "App_ID", DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = System.Data.UpdateRowSource.OutputParameters
        ' Changes to other tables in the DataSet also make this true, but Update below touches
        ' only "Application".
        If ds.HasChanges Then
            Try
                da.Update(ds, "Application")
                ' AcceptChanges runs only after a successful Update, so a thrown error leaves
                ' every row's pending state intact.
                ds.Tables("Application").AcceptChanges()

            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' The return value is the App_ID of the last row, which after an insert holds the key
        ' written back from @App_ID. An empty table yields 0.
        If ds.Tables("Application").Rows.Count > 0 Then
            Return ds.Tables("Application").Rows(ds.Tables("Application").Rows.Count - 1).Item("App_ID")
        Else
            Return 0
        End If
    End Function

#End Region

#Region "Table Handlers for Application_Setting"

    ''' <summary>
    ''' Returns a new DataSet whose "Application_Setting" table holds the result of
    ''' SelectApplication_SettingByID for the given key. The connection handling is the same as for
    ''' the other select functions: a connection is created and closed only when conTemp is Nothing.
    ''' </summary>
    Public Shared Function ExecProcSelectApplication_SettingByID(ByVal intAppSetting_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        Dim com As New SqlCommand("SelectApplication_SettingByID", con, TransTemp)
        Dim da As New SqlDataAdapter(com)
        Dim ds As New DataSet("SelectApplication_Setting")
        com.CommandType = CommandType.StoredProcedure
        Dim p1 As SqlParameter = com.Parameters.Add("@KeyVal", SqlDbType.Int)
        p1.Value = intAppSetting_ID

        Try
            If conTemp Is Nothing Then con.Open()
            ' The schema is loaded before the data, so the table and its key exist even if no
            ' setting matches.
            da.FillSchema(ds, SchemaType.Source, "Application_Setting")
            da.Fill(ds, "Application_Setting")

        Catch ex As Exception
            Throw ex
        Finally
            If conTemp Is Nothing Then con.Close()
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Sends pending changes in the DataSet's "Application_Setting" table through the matching
    ''' delete, update and insert procedures inside the caller's transaction, and returns the last
    ''' row's AppSetting_ID, or 0 when no rows remain. The DataSet must contain a table of exactly
    ''' that name.
    ''' </summary>
    Public Shared Function ApplyDsToApplication_Setting(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        Dim da As New SqlDataAdapter

        Dim commanddel As New SqlCommand("DeleteApplication_SettingByID", con)
        Dim commandupd As New SqlCommand("UpdateApplication_SettingByID", con)
        Dim commandins As New SqlCommand("InsertApplication_SettingByID", con)

        commanddel.CommandType = CommandType.StoredProcedure
        commandupd.CommandType = CommandType.StoredProcedure
        commandins.CommandType = CommandType.StoredProcedure
        commanddel.Transaction = Trans
        commandupd.Transaction = Trans
        commandins.Transaction = Trans

        da.DeleteCommand = commanddel
        da.UpdateCommand = commandupd
        da.InsertCommand = commandins

        Dim p As SqlParameter

        p = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppSetting_ID", DataRowVersion.Current, 0))
        p.SourceColumn = "AppSetting_ID"
        ' The delete key comes from the Original version, the only one a deleted row still has.
        p.SourceVersion = DataRowVersion.Original
        da.DeleteCommand.Parameters.Add(New SqlParameter("@AppSetting_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AppSetting_ID", DataRowVersion.Current, 0))

        da.DeleteCommand.UpdatedRowSource = System.Data.UpdateRowSource.OutputParameters

        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppSetting_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@AppSettingCode", SqlDbType.NVarChar, 32, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppSettingCode", DataRowVersion.Current, 0))
        ' AppSettingValue is sent as ntext with the largest length that type allows, so long
        ' setting values pass whole.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@AppSettingValue", SqlDbType.NText, 1073741823, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppSettingValue", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@AppSettingDesc", SqlDbType.NVarChar, 256, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppSettingDesc", DataRowVersion.Current, 0))

        ' Original values follow the current ones, giving the update procedure the row as it was
        ' read alongside the row as edited.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppSetting_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OAppSettingCode", SqlDbType.NVarChar, 32, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppSettingCode", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OAppSettingValue", SqlDbType.NText, 1073741823, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppSettingValue", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OAppSettingDesc", SqlDbType.NVarChar, 256, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppSettingDesc", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@AppSetting_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AppSetting_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = System.Data.UpdateRowSource.OutputParameters

        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppSetting_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@AppSettingCode", SqlDbType.NVarChar, 32, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppSettingCode", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@AppSettingValue", SqlDbType.NText, 1073741823, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppSettingValue", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@AppSettingDesc", SqlDbType.NVarChar, 256, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AppSettingDesc", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@AppSetting_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "AppSetting_ID", DataRowVersion.Current, 0))
        ' The output parameter write-back lets a key assigned by the insert procedure reach the
        ' row, and so the return value below.
        da.InsertCommand.UpdatedRowSource = System.Data.UpdateRowSource.OutputParameters
        If ds.HasChanges Then
            Try
                da.Update(ds, "Application_Setting")
                ' This runs only when Update did not throw. It then clears row states and drops
                ' deleted rows from the table.
                ds.Tables("Application_Setting").AcceptChanges()

            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' For example, after one setting is inserted into an otherwise empty table and its
        ' procedure returns 5 in @AppSetting_ID, the function returns 5.
        If ds.Tables("Application_Setting").Rows.Count > 0 Then
            Return ds.Tables("Application_Setting").Rows(ds.Tables("Application_Setting").Rows.Count - 1).Item("AppSetting_ID")
        Else
            Return 0
        End If
    End Function

#End Region

End Class
