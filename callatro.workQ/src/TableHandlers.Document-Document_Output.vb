' Moves rows between SQL Server stored procedures and ADO.NET DataSets for the Document,
' Document_Editors, Document_Groups and Document_Output tables. Each ExecProcSelect...ByID
' function builds a one-table DataSet from a Select...ByID procedure keyed by @KeyVal. It uses the
' caller's connection and transaction when one is passed, and a private short-lived connection
' otherwise. Each ApplyDsTo... function takes such a DataSet after the caller has edited it. It
' pushes the inserted, modified and deleted rows back through Insert, Update and Delete procedures
' inside the caller's transaction. The table name used when filling must match the name the apply
' function looks up, so a DataSet from ExecProcSelectDocumentByID is meant to be edited and then
' handed to ApplyDsToDocument, and likewise for the editor and group tables.
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers


    Public Shared Function ExecProcSelectDocumentByID(ByVal intDocument_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As SqlConnection = New SqlConnection
        ' Ownership rule: only a connection built here from GetConnectionString is opened and
        ' closed by this function, and a passed-in connection is not closed by the Finally block,
        ' so callers can keep using it.
        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        ' TransTemp must be passed when conTemp has a pending transaction, because SqlClient
        ' refuses to run a command on such a connection without it.
        Dim Cmd As SqlCommand = New SqlCommand("SelectDocumentByID", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(Cmd)
        Dim ds As DataSet = New DataSet("SelectDocument")
        Cmd.CommandType = CommandType.StoredProcedure
        ' @KeyVal is the only parameter; the procedure decides which rows match, so the returned
        ' table may hold zero, one or several rows.
        Dim param As SqlParameter = Cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intDocument_ID
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' FillSchema first copies column types, lengths and the primary key from the source
            ' into the Document table, so Fill then loads rows into a keyed table. Rows whose key
            ' is already present are refreshed rather than duplicated, and ApplyDsToDocument
            ' relies on these column names as its SourceColumn mappings.
            da.FillSchema(ds, SchemaType.Source, "Document")
            da.Fill(ds, "Document")
        Catch e As Exception
            Throw e
        Finally
            ' Closing only the private connection keeps a shared connection and its transaction
            ' usable after the read, and this runs even when FillSchema or Fill threw.
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try

        ' When the key matches nothing, the DataSet still holds an empty Document table with its
        ' schema, so callers can add new rows and send them through ApplyDsToDocument.
        Return ds
    End Function

    ''' <summary>
    ''' Applies updates to Table
    ''' </summary>
    ''' <param name="ds">Data changes </param>
    ''' <param name="strUpdateStatus">Events triggering that status</param>
    ''' <param name="con">SQL Server connection to use</param>
    ''' <param name="Trans">Transaction to put updates into</param>
    ''' <param name="workQEnvironment">Authentication info </param>
    ''' <returns>Key value of last record updated</returns>
    ''' <remarks></remarks>
    Public Shared Function ApplyDsToDocument(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        Dim da As New SqlDataAdapter
        ' The adapter picks a command per row from its RowState: Added rows go to
        ' InsertDocumentByID, Modified rows to UpdateDocumentByID and Deleted rows to
        ' DeleteDocumentByID, while Unchanged rows are not sent.
        Dim DeleteCmd As SqlCommand = New SqlCommand("DeleteDocumentByID", con)
        Dim UpdateCmd As SqlCommand = New SqlCommand("UpdateDocumentByID", con)
        Dim InsertCmd As SqlCommand = New SqlCommand("InsertDocumentByID", con)

        DeleteCmd.CommandType = CommandType.StoredProcedure
        UpdateCmd.CommandType = CommandType.StoredProcedure
        InsertCmd.CommandType = CommandType.StoredProcedure

        ' Every command joins Trans, so all row changes from this call commit or roll back
        ' together with the caller's other work; con has to be the connection Trans was started
        ' on.
        DeleteCmd.Transaction = Trans
        UpdateCmd.Transaction = Trans
        InsertCmd.Transaction = Trans

        da.DeleteCommand = DeleteCmd
        da.UpdateCommand = UpdateCmd
        da.InsertCommand = InsertCmd
        Dim param As SqlParameter

        ' The delete key is read from the Original row version because a deleted DataRow has no
        ' Current version, and for that reason the With block overrides the constructor's Current
        ' setting.
        param = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, Nothing, Nothing, "Document_ID", DataRowVersion.Current, 0))
        With param
            .SourceColumn = "Document_ID"
            .SourceVersion = DataRowVersion.Original
        End With
        ' The output parameter plus UpdatedRowSource set to OutputParameters is how a value the
        ' procedure returns is copied back into the row; the update and insert commands below use
        ' the same pattern.
        da.DeleteCommand.Parameters.Add(New SqlParameter("@Document_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, Nothing, Nothing, "Document_ID", DataRowVersion.Current, 0))
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' The update sends each column twice. The plain parameters carry the Current (edited)
        ' values, and from @OKeyVal on the O parameters carry the Original values as loaded, so
        ' the procedure receives both the new row and the row it replaces. Example: a row loaded
        ' with Filename a.doc and edited to b.doc sends @Filename b.doc and @OFilename a.doc.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, Nothing, Nothing, "Document_ID", DataRowVersion.Current, 0))
        ' Sizes give the text lengths sent for each column, such as 500 for Filename. For Int, Bit
        ' and DateTime the size argument has no effect because those types are fixed length.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Filename", SqlDbType.NVarChar, 500, ParameterDirection.Input, False, Nothing, Nothing, "Filename", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Description", SqlDbType.NVarChar, 300, ParameterDirection.Input, False, Nothing, Nothing, "Description", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@URI", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, Nothing, Nothing, "URI", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@GM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, Nothing, Nothing, "GM_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@IsLocked", SqlDbType.Bit, 1, ParameterDirection.Input, False, Nothing, Nothing, "IsLocked", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@LockUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, Nothing, Nothing, "LockUser_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@LockDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, Nothing, Nothing, "LockDate", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, Nothing, Nothing, "User_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, Nothing, Nothing, "CreateDate", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@DateLastModified", SqlDbType.DateTime, 23, ParameterDirection.Input, False, Nothing, Nothing, "DateLastModified", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, Nothing, Nothing, "Document_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OFilename", SqlDbType.NVarChar, 500, ParameterDirection.Input, False, Nothing, Nothing, "Filename", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ODescription", SqlDbType.NVarChar, 300, ParameterDirection.Input, False, Nothing, Nothing, "Description", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OURI", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, Nothing, Nothing, "URI", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OGM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, Nothing, Nothing, "GM_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OIsLocked", SqlDbType.Bit, 1, ParameterDirection.Input, False, Nothing, Nothing, "IsLocked", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OLockUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, Nothing, Nothing, "LockUser_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OLockDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, Nothing, Nothing, "LockDate", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, Nothing, Nothing, "User_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OCreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, Nothing, Nothing, "CreateDate", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ODateLastModified", SqlDbType.DateTime, 23, ParameterDirection.Input, False, Nothing, Nothing, "DateLastModified", DataRowVersion.Original, 0))
        ' After each update, the @Document_ID output is written into the row's Document_ID,
        ' keeping the DataSet's key in step with what the procedure reports.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Document_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, Nothing, Nothing, "Document_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' For a new row, @KeyVal sends whatever Document_ID the caller placed in it; the key the
        ' procedure returns in @Document_ID then replaces that value in the row.
        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, Nothing, Nothing, "Document_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Filename", SqlDbType.NVarChar, 500, ParameterDirection.Input, False, Nothing, Nothing, "Filename", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Description", SqlDbType.NVarChar, 300, ParameterDirection.Input, False, Nothing, Nothing, "Description", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@URI", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, Nothing, Nothing, "URI", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@GM_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, Nothing, Nothing, "GM_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@IsLocked", SqlDbType.Bit, 1, ParameterDirection.Input, False, Nothing, Nothing, "IsLocked", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@LockUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, Nothing, Nothing, "LockUser_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@LockDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, Nothing, Nothing, "LockDate", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, Nothing, Nothing, "User_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, Nothing, Nothing, "CreateDate", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@DateLastModified", SqlDbType.DateTime, 23, ParameterDirection.Input, False, Nothing, Nothing, "DateLastModified", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Document_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, Nothing, Nothing, "Document_ID", DataRowVersion.Current, 0))
        ' Writing the output key back before AcceptChanges matters because the return value is
        ' read from the row afterwards, so a newly inserted last row yields the key the procedure
        ' returned, not its placeholder.
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges looks at every table in ds, so a pending change in another table also runs
        ' the adapter here, which then finds nothing to send for Document. When nothing is pending
        ' anywhere, the procedures are skipped but the last key is still returned.
        If ds.HasChanges Then
            Try
                ' Requires a table named Document in ds, as built by ExecProcSelectDocumentByID.
                ' The adapter stops at the first row whose procedure fails and the exception
                ' propagates, leaving Trans for the caller to handle.
                da.Update(ds, "Document")
                ' AcceptChanges turns Added and Modified rows into Unchanged and removes Deleted
                ' rows, so a second call with the same DataSet sends nothing again. Only this
                ' table is accepted; other tables in ds keep their pending changes.
                ds.Tables("Document").AcceptChanges()
            Catch e As Exception
                Throw e
            End Try
        End If
        ' The result is the Document_ID of the last row in row order after deleted rows are gone,
        ' not the largest key, or 0 when none remain. Example: rows keyed 5 and 9 plus a newly
        ' inserted row the procedure gave 12 return 12; if the only row was deleted, the table is
        ' empty and 0 is returned.
        If ds.Tables("Document").Rows.Count > 0 Then
            Return ds.Tables("Document").Rows(ds.Tables("Document").Rows.Count - 1)("Document_ID")
        Else
            Return 0
        End If
    End Function


    Public Shared Function ExecProcSelectDocument_EditorsByID(ByVal intDocEdit_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As SqlConnection = New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        Dim Cmd As SqlCommand = New SqlCommand("SelectDocument_EditorsByID", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(Cmd)
        Dim ds As DataSet = New DataSet("SelectDocument_Editors")
        Cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlParameter = Cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intDocEdit_ID
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' The schema is loaded first so the DocEdit_ID key and the EditorDesc and EditorCode
            ' lengths are known before the rows arrive.
            da.FillSchema(ds, SchemaType.Source, "Document_Editors")
            da.Fill(ds, "Document_Editors")
        Catch e As Exception
            Throw e
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try

        Return ds
    End Function

    ''' <summary>
    ''' Applies updates to Table
    ''' </summary>
    ''' <param name="ds">Data changes </param>
    ''' <param name="strUpdateStatus">Events triggering that status</param>
    ''' <param name="con">SQL Server connection to use</param>
    ''' <param name="Trans">Transaction to put updates into</param>
    ''' <param name="workQEnvironment">Authentication info </param>
    ''' <returns>Key value of last record updated</returns>
    ''' <remarks></remarks>
    Public Shared Function ApplyDsToDocument_Editors(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        Dim da As New SqlDataAdapter
        ' Mirrors ApplyDsToDocument for Document_Editors, keyed on DocEdit_ID with EditorDesc and
        ' EditorCode as data columns; all three procedures run on con inside Trans.
        Dim DeleteCmd As SqlCommand = New SqlCommand("DeleteDocument_EditorsByID", con)
        Dim UpdateCmd As SqlCommand = New SqlCommand("UpdateDocument_EditorsByID", con)
        Dim InsertCmd As SqlCommand = New SqlCommand("InsertDocument_EditorsByID", con)

        DeleteCmd.CommandType = CommandType.StoredProcedure
        UpdateCmd.CommandType = CommandType.StoredProcedure
        InsertCmd.CommandType = CommandType.StoredProcedure

        DeleteCmd.Transaction = Trans
        UpdateCmd.Transaction = Trans
        InsertCmd.Transaction = Trans

        da.DeleteCommand = DeleteCmd
        da.UpdateCommand = UpdateCmd
        da.InsertCommand = InsertCmd
        Dim param As SqlParameter

        ' Deleted rows keep only their Original version, so the delete key has to come from
        ' DataRowVersion.Original, which the With block sets.
        param = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, Nothing, Nothing, "DocEdit_ID", DataRowVersion.Current, 0))
        With param
            .SourceColumn = "DocEdit_ID"
            .SourceVersion = DataRowVersion.Original
        End With
        da.DeleteCommand.Parameters.Add(New SqlParameter("@DocEdit_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, Nothing, Nothing, "DocEdit_ID", DataRowVersion.Current, 0))
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, Nothing, Nothing, "DocEdit_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@EditorDesc", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, Nothing, Nothing, "EditorDesc", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@EditorCode", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, Nothing, Nothing, "EditorCode", DataRowVersion.Current, 0))
        ' From here the O parameters pass the values as loaded, alongside the edited values above.
        ' For example, EditorCode changed from A1 to B2 sends @EditorCode B2 and @OEditorCode A1.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, Nothing, Nothing, "DocEdit_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OEditorDesc", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, Nothing, Nothing, "EditorDesc", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OEditorCode", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, Nothing, Nothing, "EditorCode", DataRowVersion.Original, 0))
        ' The procedure's DocEdit_ID output is copied back into the row, which is where the return
        ' value below is read from.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@DocEdit_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, Nothing, Nothing, "DocEdit_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, Nothing, Nothing, "DocEdit_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@EditorDesc", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, Nothing, Nothing, "EditorDesc", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@EditorCode", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, Nothing, Nothing, "EditorCode", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@DocEdit_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, Nothing, Nothing, "DocEdit_ID", DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges spans all tables in ds; with nothing pending, no procedure runs and the
        ' function still returns the last row's key.
        If ds.HasChanges Then
            Try
                da.Update(ds, "Document_Editors")
                ds.Tables("Document_Editors").AcceptChanges()
            Catch e As Exception
                Throw e
            End Try
        End If
        ' Returns DocEdit_ID of the last remaining row in row order, or 0 for an empty table, for
        ' example after every row was deleted and accepted.
        If ds.Tables("Document_Editors").Rows.Count > 0 Then
            Return ds.Tables("Document_Editors").Rows(ds.Tables("Document_Editors").Rows.Count - 1)("DocEdit_ID")
        Else
            Return 0
        End If
    End Function


    ''' <summary>
    ''' Same read pattern for Document_Groups, keyed by intDocGroup_ID; the table name
    ''' Document_Groups must match the one ApplyDsToDocument_Groups updates.
    ''' </summary>
    Public Shared Function ExecProcSelectDocument_GroupsByID(ByVal intDocGroup_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As SqlConnection = New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        Dim Cmd As SqlCommand = New SqlCommand("SelectDocument_GroupsByID", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(Cmd)
        Dim ds As DataSet = New DataSet("SelectDocument_Groups")
        Cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlParameter = Cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intDocGroup_ID
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            da.FillSchema(ds, SchemaType.Source, "Document_Groups")
            da.Fill(ds, "Document_Groups")
        Catch e As Exception
            Throw e
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try

        Return ds
    End Function

    ''' <summary>
    ''' Applies updates to Table
    ''' </summary>
    ''' <param name="ds">Data changes </param>
    ''' <param name="strUpdateStatus">Events triggering that status</param>
    ''' <param name="con">SQL Server connection to use</param>
    ''' <param name="Trans">Transaction to put updates into</param>
    ''' <param name="workQEnvironment">Authentication info </param>
    ''' <returns>Key value of last record updated</returns>
    ''' <remarks></remarks>
    Public Shared Function ApplyDsToDocument_Groups(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        Dim da As New SqlDataAdapter
        ' Mirrors the other apply functions for Document_Groups, keyed on DocGroup_ID. GroupDesc
        ' and GroupType are VarChar rather than NVarChar, so their text is sent as non-Unicode,
        ' and GroupType is sized to one character.
        Dim DeleteCmd As SqlCommand = New SqlCommand("DeleteDocument_GroupsByID", con)
        Dim UpdateCmd As SqlCommand = New SqlCommand("UpdateDocument_GroupsByID", con)
        Dim InsertCmd As SqlCommand = New SqlCommand("InsertDocument_GroupsByID", con)

        DeleteCmd.CommandType = CommandType.StoredProcedure
        UpdateCmd.CommandType = CommandType.StoredProcedure
        InsertCmd.CommandType = CommandType.StoredProcedure

        DeleteCmd.Transaction = Trans
        UpdateCmd.Transaction = Trans
        InsertCmd.Transaction = Trans

        da.DeleteCommand = DeleteCmd
        da.UpdateCommand = UpdateCmd
        da.InsertCommand = InsertCmd
        Dim param As SqlParameter

        ' As for the other tables, the delete key comes from the Original version because a
        ' deleted row has no Current values.
        param = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, Nothing, Nothing, "DocGroup_ID", DataRowVersion.Current, 0))
        With param
            .SourceColumn = "DocGroup_ID"
            .SourceVersion = DataRowVersion.Original
        End With
        da.DeleteCommand.Parameters.Add(New SqlParameter("@DocGroup_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, Nothing, Nothing, "DocGroup_ID", DataRowVersion.Current, 0))
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, Nothing, Nothing, "DocGroup_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@GroupDesc", SqlDbType.VarChar, 200, ParameterDirection.Input, False, Nothing, Nothing, "GroupDesc", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@GroupType", SqlDbType.VarChar, 1, ParameterDirection.Input, False, Nothing, Nothing, "GroupType", DataRowVersion.Current, 0))
        ' The O parameters carry the loaded values. For example, GroupDesc edited from Sales to
        ' Support sends @GroupDesc Support and @OGroupDesc Sales.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, Nothing, Nothing, "DocGroup_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OGroupDesc", SqlDbType.VarChar, 200, ParameterDirection.Input, False, Nothing, Nothing, "GroupDesc", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OGroupType", SqlDbType.VarChar, 1, ParameterDirection.Input, False, Nothing, Nothing, "GroupType", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@DocGroup_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, Nothing, Nothing, "DocGroup_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, Nothing, Nothing, "DocGroup_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@GroupDesc", SqlDbType.VarChar, 200, ParameterDirection.Input, False, Nothing, Nothing, "GroupDesc", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@GroupType", SqlDbType.VarChar, 1, ParameterDirection.Input, False, Nothing, Nothing, "GroupType", DataRowVersion.Current, 0))
        ' The DocGroup_ID output lets a newly inserted group row pick up the key the procedure
        ' returns before the function reads its result.
        da.InsertCommand.Parameters.Add(New SqlParameter("@DocGroup_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, Nothing, Nothing, "DocGroup_ID", DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' A change in any table of ds runs the adapter here; rows of Document_Groups that are
        ' Unchanged are not sent.
        If ds.HasChanges Then
            Try
                da.Update(ds, "Document_Groups")
                ds.Tables("Document_Groups").AcceptChanges()
            Catch e As Exception
                Throw e
            End Try
        End If
        ' Returns DocGroup_ID of the last row left after AcceptChanges, or 0 when the table is
        ' empty.
        If ds.Tables("Document_Groups").Rows.Count > 0 Then
            Return ds.Tables("Document_Groups").Rows(ds.Tables("Document_Groups").Rows.Count - 1)("DocGroup_ID")
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Reads Document_Output rows for intDO_ID into a DataSet named SelectDocument_Output. It
    ''' follows the same connection rule as the other select functions: only a connection it creates
    ''' itself is opened and closed here.
    ''' </summary>
    Public Shared Function ExecProcSelectDocument_OutputByID(ByVal intDO_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim con As SqlConnection = New SqlConnection
        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If

        Dim Cmd As SqlCommand = New SqlCommand("SelectDocument_OutputByID", con, TransTemp)
        Dim da As SqlDataAdapter = New SqlDataAdapter(Cmd)
        Dim ds As DataSet = New DataSet("SelectDocument_Output")
        Cmd.CommandType = CommandType.StoredProcedure
        Dim param As SqlParameter = Cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intDO_ID
        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' FillSchema brings the source primary key and column types, so the returned table
            ' supports lookups by key, such as Rows.Find, and refreshes rows by key if filled
            ' again.
            da.FillSchema(ds, SchemaType.Source, "Document_Output")
            da.Fill(ds, "Document_Output")
        Catch e As Exception
            Throw e
        Finally
            If conTemp Is Nothing Then
                con.Close()
            End If
        End Try

        Return ds
    End Function

End Class
