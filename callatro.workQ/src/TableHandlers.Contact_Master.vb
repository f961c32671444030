' Pushes the pending edits of a DataSet's Contact_Master table to SQL Server through three stored
' procedures, then reports a key. Each call builds one SqlDataAdapter with a delete, an update and
' an insert command. All three commands are bound to the caller's connection and transaction, and
' every parameter is tied to a DataTable column and row version. The adapter sends one procedure
' call per changed row and copies the procedure's @Contact_ID output back into inserted and
' updated rows. The method then returns the Contact_ID of whichever row ends up last in the table.
Imports System.Data.SqlClient

Partial Public Class TableHandlers

    ''' <summary>
    ''' The ds argument must hold a table named Contact_Master with every source column used below,
    ''' or the method throws. When con already has a pending transaction, Trans must be that
    ''' transaction, because SqlCommand will not run on such a connection without it. Committing or
    ''' rolling back stays with the caller.
    ''' </summary>
    Public Shared Function ApplyDsToContact_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As Integer
        ' Returns the key of the last row
        Dim cmdDelete As SqlCommand
        Dim cmdUpdate As SqlCommand
        Dim cmdInsert As SqlCommand
        Dim paramKeyVal As SqlParameter
        ' This adapter starts empty and only receives the three write commands below. With no
        ' SelectCommand set, it can only send changes, never read rows.
        Dim SqlDa As New SqlDataAdapter

        ' The server resolves procedure names only when they run, so a wrong name shows up as a
        ' SqlException once Update reaches a row of that kind.
        cmdDelete = New SqlCommand("DeleteContact_MasterByID", con)
        cmdUpdate = New SqlCommand("UpdateContact_MasterByID", con)
        cmdInsert = New SqlCommand("InsertContact_MasterByID", con)
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure
        ' All three commands share Trans, so every row change from one Update call lands in the
        ' caller's transaction and can be rolled back together.
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans
        ' The adapter picks a command by each row's RowState: Deleted rows go to cmdDelete,
        ' Modified rows to cmdUpdate and Added rows to cmdInsert. Unchanged rows send nothing.
        SqlDa.DeleteCommand = cmdDelete
        SqlDa.UpdateCommand = cmdUpdate
        SqlDa.InsertCommand = cmdInsert
        ' Add Parameters to SPROC
        '@KeyVal int,  
        paramKeyVal = SqlDa.DeleteCommand.Parameters.Add( _
        New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Contact_ID", DataRowVersion.Current, 0))
        paramKeyVal.SourceColumn = "Contact_ID"
        ' The constructor above chose Current, but a deleted row keeps only its Original version
        ' and reading Current from it throws, so the delete key must be read from Original.
        paramKeyVal.SourceVersion = DataRowVersion.Original
        ' The delete procedure also gets an @Contact_ID output parameter mapped to the same column
        ' as its key.
        SqlDa.DeleteCommand.Parameters.Add(New SqlParameter("@Contact_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Contact_ID", DataRowVersion.Current, 0))
        SqlDa.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' On the update command, @KeyVal and the plain-named parameters carry each column's
        ' Current value, that is, the edited value.
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Contact_ID", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@Client_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@Business_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Business_ID", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OwnerUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OwnerUser_ID", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@Title_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Title_ID", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@Gender_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Gender_ID", DataRowVersion.Current, 0))
        ' SqlParameter truncates an input string longer than Size, here 50 characters, instead of
        ' raising an error.
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@FirstName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FirstName", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@LastName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastName", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@MiddleName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MiddleName", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@PreferredName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PreferredName", DataRowVersion.Current, 0))
        ' Image and Xml parameters get very large sizes so that photos and XML custom fields are
        ' not cut short on the way in.
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@Photo", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Photo", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@DOB", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DOB", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@IsMainContact", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsMainContact", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@CustomFields", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CustomFields", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@IsActive", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsActive", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@PrefContact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrefContact_ID", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@Source_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Source_ID", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@SourceOwner_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SourceOwner_ID", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@GM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GM_ID", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@ManagerUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ManagerUser_ID", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "User_ID", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", DataRowVersion.Current, 0))
        ' From here on, the O-prefixed parameters repeat every column with
        ' DataRowVersion.Original, the values as last loaded or accepted, so the procedure
        ' receives both old and new values. For example, a row read with FirstName 'Ann' and
        ' edited to 'Anna' sends @OFirstName 'Ann' and @FirstName 'Anna'.
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Contact_ID", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OClient_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OBusiness_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Business_ID", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OOwnerUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OwnerUser_ID", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OTitle_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Title_ID", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@ORole_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OGender_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Gender_ID", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OFirstName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FirstName", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OLastName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastName", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OMiddleName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MiddleName", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OPreferredName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PreferredName", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OPhoto", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Photo", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@ODOB", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DOB", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OIsMainContact", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsMainContact", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OCustomFields", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CustomFields", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OIsActive", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsActive", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OPrefContact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrefContact_ID", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OSource_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Source_ID", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OSourceOwner_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SourceOwner_ID", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OGM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GM_ID", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OManagerUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ManagerUser_ID", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "User_ID", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OCreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", DataRowVersion.Original, 0))
        ' After each call, the adapter copies this output value into the row's Contact_ID column
        ' because of the setting on the next line.
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@Contact_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Contact_ID", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' The insert command passes only Current values, since an added row has no Original
        ' version. @KeyVal still carries whatever Contact_ID the new row holds now.
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Contact_ID", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@Client_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@Business_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Business_ID", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@OwnerUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OwnerUser_ID", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@Title_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Title_ID", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Role_ID", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@Gender_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Gender_ID", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@FirstName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FirstName", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@LastName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastName", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@MiddleName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MiddleName", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@PreferredName", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PreferredName", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@Photo", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Photo", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@DOB", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DOB", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@IsMainContact", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsMainContact", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@CustomFields", SqlDbType.Xml, 1073741823, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CustomFields", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@IsActive", SqlDbType.Bit, 1, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsActive", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@PrefContact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrefContact_ID", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@Source_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Source_ID", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@SourceOwner_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SourceOwner_ID", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@GM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GM_ID", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@ManagerUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ManagerUser_ID", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "User_ID", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@Contact_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Contact_ID", DataRowVersion.Current, 0))
        ' With OutputParameters set, the key the insert procedure returns in @Contact_ID replaces
        ' the row's Contact_ID. For example, an added row holding Contact_ID 0 whose procedure
        ' sets @Contact_ID to 512 ends with Contact_ID 512 once Update returns.
        SqlDa.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' Update DB from Dataset Data. Only Top level dataset tbl changes updated. 
        ' No recursion, therefore only 1 set of changes applied, can return data.
        If ds.HasChanges() Then
            Try
                ' Rows are sent one procedure call each, in the table's row order, and the adapter
                ' opens con itself if it is closed. If a call fails, rows already sent keep their
                ' accepted state, while the failing row and those after it stay pending.
                SqlDa.Update(ds, "Contact_Master")
                ' After a successful Update, deleted rows leave the table and every remaining row
                ' becomes Unchanged, with Original equal to Current. A second call with the same
                ' ds therefore sends nothing.
                ds.Tables("Contact_Master").AcceptChanges()
            Catch e As Exception
                ' Any failure ends the method here, before AcceptChanges runs and before any key
                ' is returned.
                Throw e
            End Try
        End If
        ' This check runs even when nothing changed, so the method also reports the last key of an
        ' untouched table.
        If ds.Tables("Contact_Master").Rows.Count > 0 Then
            ' Returns the Contact_ID of the last row as it stands after the write, converted from
            ' the row's Object to Integer. With rows keyed 7 and 9 plus a just-inserted row that
            ' received 15, the result is 15. The last row need not be the one that changed.
            Return ds.Tables("Contact_Master").Rows(ds.Tables("Contact_Master").Rows.Count - 1).Item("Contact_ID")
        Else
            ' An empty table, including one emptied by deleting all its rows, yields 0.
            Return 0
        End If

    End Function

End Class
