' Reads and writes a Contact_Methods table keyed on PrefContact_ID through stored procedures. The
' select method fills a DataSet table named Contact_Methods, taking the schema and key from the
' server. The apply method writes back pending edits of a table with that same name, so a DataSet
' returned by the select can be edited and passed straight to the apply method. The select can run
' on the caller's connection or on one of its own; the apply method always uses the caller's
' connection and transaction.
Imports System.Data.SqlClient

Partial Public Class TableHandlers

    ''' <summary>
    ''' Passing Nothing for conTemp makes the method open and close its own connection built from
    ''' GetConnectionString(workQEnvironment). A passed connection is used as it is and never closed
    ''' here, and TransTemp must then be that connection's pending transaction if it has one.
    ''' </summary>
    Public Shared Function ExecProcSelectContact_MethodsByID(ByVal intPrefContact_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As DataSet

        Dim con As New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        Dim cmdSP As New SqlCommand("SelectContact_MethodsByID", con, TransTemp)
        Dim da As New SqlDataAdapter(cmdSP)
        Dim ds As New DataSet("SelectContact_Methods")
        cmdSP.CommandType = CommandType.StoredProcedure
        Dim SqlParamPrefContact_ID As SqlParameter
        SqlParamPrefContact_ID = cmdSP.Parameters.Add("@KeyVal", SqlDbType.Int)
        SqlParamPrefContact_ID.Value = intPrefContact_ID
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' FillSchema first creates the Contact_Methods table with the source's column types,
            ' constraints and primary key. Fill then merges incoming rows by key rather than only
            ' appending them, and the table can carry edits back later.
            da.FillSchema(ds, SchemaType.Source, "Contact_Methods")
            da.Fill(ds, "Contact_Methods")
            If conTemp Is Nothing Then
                con.Close()
            End If
        Catch ex As Exception
            ' Only a connection this method opened is closed before the rethrow, so a caller's
            ' connection keeps its state and transaction.
            If conTemp Is Nothing Then
                con.Close()
            End If
            Throw ex
        End Try

        ' When no row matches the key, the table exists but is empty.
        Return ds

    End Function

    Public Shared Function ApplyDsToContact_Methods(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As CommonObjects.workQEnvironment) As Integer
        ' Returns the key of the last row
        Dim cmdDelete As SqlCommand
        Dim cmdUpdate As SqlCommand
        Dim cmdInsert As SqlCommand
        Dim paramKeyVal As SqlParameter
        Dim SqlDa As New SqlDataAdapter

        cmdDelete = New SqlCommand("DeleteContact_MethodsByID", con)
        cmdUpdate = New SqlCommand("UpdateContact_MethodsByID", con)
        cmdInsert = New SqlCommand("InsertContact_MethodsByID", con)
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdInsert.CommandType = CommandType.StoredProcedure
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans
        SqlDa.DeleteCommand = cmdDelete
        SqlDa.UpdateCommand = cmdUpdate
        SqlDa.InsertCommand = cmdInsert
        ' Add Parameters to SPROC
        '@KeyVal int,  
        paramKeyVal = SqlDa.DeleteCommand.Parameters.Add( _
        New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrefContact_ID", DataRowVersion.Current, 0))
        paramKeyVal.SourceColumn = "PrefContact_ID"
        ' A deleted row has only an Original version, so the delete key must be read from it.
        paramKeyVal.SourceVersion = DataRowVersion.Original
        SqlDa.DeleteCommand.Parameters.Add(New SqlParameter("@PrefContact_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "PrefContact_ID", DataRowVersion.Current, 0))
        SqlDa.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrefContact_ID", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@MethodCode", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MethodCode", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@MethodDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MethodDesc", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrefContact_ID", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OMethodCode", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MethodCode", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@OMethodDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MethodDesc", DataRowVersion.Original, 0))
        SqlDa.UpdateCommand.Parameters.Add(New SqlParameter("@PrefContact_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "PrefContact_ID", DataRowVersion.Current, 0))
        SqlDa.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrefContact_ID", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@MethodCode", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MethodCode", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@MethodDesc", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MethodDesc", DataRowVersion.Current, 0))
        SqlDa.InsertCommand.Parameters.Add(New SqlParameter("@PrefContact_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "PrefContact_ID", DataRowVersion.Current, 0))
        ' The key returned by the insert procedure replaces the new row's PrefContact_ID before
        ' AcceptChanges runs.
        SqlDa.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters
        ' Update DB from Dataset Data. Only Top level dataset tbl changes updated. 
        ' No recursion, therefore only 1 set of changes applied, can return data.
        If ds.HasChanges() Then
            Try
                SqlDa.Update(ds, "Contact_Methods")
                ds.Tables("Contact_Methods").AcceptChanges()
            Catch e As Exception
                Throw e
            End Try
        End If
        If ds.Tables("Contact_Methods").Rows.Count > 0 Then
            ' Returns the PrefContact_ID of the last remaining row. For example, rows keyed 3 and
            ' 8 return 8, whether or not that row changed.
            Return ds.Tables("Contact_Methods").Rows(ds.Tables("Contact_Methods").Rows.Count - 1).Item("PrefContact_ID")
        Else
            ' An empty table, including one emptied by deletes, yields 0.
            Return 0
        End If

    End Function

End Class
