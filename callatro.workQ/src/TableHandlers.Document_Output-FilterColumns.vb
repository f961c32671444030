' Reads rows of Document_Queue, DocumentSearch_View and FilterColumns through stored procedures
' into new DataSets, and writes the pending inserts, updates and deletes of Document_Output,
' Document_Queue and FilterColumns back through matching Insert, Update and Delete procedures.
' Each select method names its table exactly as the matching Apply method looks it up, so a set
' can be read, edited and handed back for saving. The Apply methods bind every procedure parameter
' to a column and a row version, let the SqlDataAdapter pick the command from each row's state,
' copy output keys back into the rows, and return the key of the table's last row. Select methods
' open and close a connection of their own only when none is given. Apply methods never open,
' close, commit or roll back anything; they run on the caller's connection and transaction.
Imports System.Data
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers

    '-----------------------------------------------------------------------------------------------------------------------------------
#Region "Document_Output"

    ''' <summary>
    ''' Saves the pending changes of the "Document_Output" table in ds on con inside Trans and
    ''' returns the DO_ID of that table's last row. For each row the adapter runs the Insert
    ''' procedure if the row is Added, Update if Modified and Delete if Deleted; Unchanged rows are
    ''' skipped.
    ''' </summary>
    Public Shared Function ApplyDsToDocument_Output(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        Dim DeleteCommand As SqlCommand
        Dim UpdateCommand As SqlCommand
        Dim InsertCommand As SqlCommand

        Dim parameter As SqlParameter
        ' No SelectCommand is set: only Update is called, and it needs just the three change
        ' commands.
        Dim da As New SqlDataAdapter

        DeleteCommand = New SqlCommand("DeleteDocument_OutputByID", con)
        UpdateCommand = New SqlCommand("UpdateDocument_OutputByID", con)
        InsertCommand = New SqlCommand("InsertDocument_OutputByID", con)

        DeleteCommand.CommandType = CommandType.StoredProcedure
        UpdateCommand.CommandType = CommandType.StoredProcedure
        InsertCommand.CommandType = CommandType.StoredProcedure

        ' SqlClient refuses to run a command on a connection with a pending local transaction
        ' unless the command carries that transaction, so each command gets Trans. A Nothing Trans
        ' works only when con has no transaction open.
        DeleteCommand.Transaction = Trans
        UpdateCommand.Transaction = Trans
        InsertCommand.Transaction = Trans

        da.DeleteCommand = DeleteCommand
        da.UpdateCommand = UpdateCommand
        da.InsertCommand = InsertCommand

        'Delete logic
        parameter = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DO_ID", DataRowVersion.Current, 0))

        ' A Deleted row has no Current version, so reading one would throw; the key is taken from
        ' the Original version instead.
        parameter.SourceColumn = "DO_ID"
        parameter.SourceVersion = DataRowVersion.Original
        da.DeleteCommand.Parameters.Add(New SqlParameter("@DO_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "DO_ID", DataRowVersion.Current, 0))
        ' With OutputParameters, the adapter copies each output parameter's value into its mapped
        ' column of the row after the command runs.
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'Update logic
        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DO_ID", DataRowVersion.Current, 0))
        ' With Size 50, a longer DO_Code string is cut to 50 characters when sent.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@DO_Code", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DO_Code", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@DO_Description", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DO_Description", DataRowVersion.Current, 0))
        ' @OKeyVal reads the Original DO_ID, the row the procedure updates. The @O parameters
        ' below also carry the values as first loaded.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DO_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ODO_Code", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DO_Code", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ODO_Description", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DO_Description", DataRowVersion.Original, 0))
        ' After an update, whatever the procedure puts in @DO_ID is written back into the row's
        ' DO_ID.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@DO_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "DO_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'Insert logic
        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DO_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@DO_Code", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DO_Code", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@DO_Description", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DO_Description", DataRowVersion.Current, 0))
        ' After an insert, the value returned in @DO_ID replaces the DO_ID the new row held
        ' locally. Example: a new row holding -1, with the procedure returning 42, ends with DO_ID
        ' 42.
        da.InsertCommand.Parameters.Add(New SqlParameter("@DO_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "DO_ID", DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges looks at every table in ds, so a change in another table also leads here;
        ' Update then finds nothing to send for this table.
        If ds.HasChanges Then
            Try
                ' Rows are sent one at a time; the first failing row throws, and later rows are
                ' not sent. Rows already sent stay in Trans until the caller commits or rolls
                ' back.
                da.Update(ds, "Document_Output")
                ' Added and Modified rows become Unchanged and Deleted rows leave the table, so
                ' the row count and last row read below reflect the table after the save.
                ds.Tables("Document_Output").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' The last row in table order is chosen whether or not it changed. Example: rows with keys
        ' 5 and 9 plus a new row that the procedure keyed 42 give 42; if the row keyed 42 had been
        ' deleted instead, the result would be 9.
        If ds.Tables("Document_Output").Rows.Count > 0 Then
            ' DirectCast needs the column to hold a boxed Integer; a DBNull key would throw
            ' InvalidCastException.
            Return DirectCast(ds.Tables("Document_Output").Rows(ds.Tables("Document_Output").Rows.Count - 1).Item("DO_ID"), Integer)
        Else
            ' Nothing converted to Integer is 0, so an empty table returns 0.
            Return Nothing
        End If
    End Function

#End Region
    '-----------------------------------------------------------------------------------------------------------------------------------
#Region "Document_Queue"

    Public Shared Function ExecProcSelectDocument_QueueByID(ByVal intDocQueue_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim conMain As New SqlConnection
        Dim cmdMain As SqlCommand
        Dim adpMain As SqlDataAdapter
        Dim dsMain As DataSet

        ' With no conTemp, this method builds its own connection from
        ' GetConnectionString(workQEnvironment) and owns it. A given conTemp is used as is and is
        ' never opened or closed here.
        If conTemp Is Nothing Then
            conMain = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conMain = conTemp
        End If

        ' A transaction belongs to one connection, so a TransTemp that is not Nothing must be
        ' pending on conMain; with a connection built here it has to be Nothing.
        cmdMain = New SqlCommand("SelectDocument_QueueByID", conMain, TransTemp)
        Dim paramKeyVal1 As SqlParameter
        adpMain = New SqlDataAdapter(cmdMain)
        dsMain = New DataSet("SelectDocument_Queue")
        cmdMain.CommandType = CommandType.StoredProcedure
        paramKeyVal1 = cmdMain.Parameters.Add("@KeyVal", SqlDbType.Int)
        paramKeyVal1.Value = intDocQueue_ID

        Try
            If conTemp Is Nothing Then
                ' Only a connection made here is opened. A closed conTemp is still usable, because
                ' FillSchema and Fill open a closed connection themselves and close it again.
                conMain.Open()
            End If
            ' FillSchema runs first so the table gets the source's column types, null rules,
            ' lengths and primary key. With a key present, Fill merges a row into an existing row
            ' with the same key instead of adding a duplicate.
            adpMain.FillSchema(dsMain, SchemaType.Source, "Document_Queue")
            adpMain.Fill(dsMain, "Document_Queue")
            If conTemp Is Nothing Then
                conMain.Close()
            End If
        Catch ex As Exception
            If conTemp Is Nothing Then
                ' A connection made here is closed before the error is rethrown, so a failed read
                ' does not leave it open; a caller's connection is left as it was.
                conMain.Close()
            End If
            Throw ex
        End Try

        Return dsMain
    End Function

    ''' <summary>
    ''' Saves pending changes of the "Document_Queue" table in ds on con inside Trans, the same way
    ''' ApplyDsToDocument_Output does, and returns the DocQueue_ID of the last row, or 0 if the
    ''' table is empty.
    ''' </summary>
    Public Shared Function ApplyDsToDocument_Queue(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer

        Dim DeleteCommand As SqlCommand
        Dim UpdateCommand As SqlCommand
        Dim InsertCommand As SqlCommand

        Dim parameter As SqlParameter
        Dim da As New SqlDataAdapter

        DeleteCommand = New SqlCommand("DeleteDocument_QueueByID", con)
        UpdateCommand = New SqlCommand("UpdateDocument_QueueByID", con)
        InsertCommand = New SqlCommand("InsertDocument_QueueByID", con)

        DeleteCommand.CommandType = CommandType.StoredProcedure
        UpdateCommand.CommandType = CommandType.StoredProcedure
        InsertCommand.CommandType = CommandType.StoredProcedure

        DeleteCommand.Transaction = Trans
        UpdateCommand.Transaction = Trans
        InsertCommand.Transaction = Trans

        da.DeleteCommand = DeleteCommand
        da.UpdateCommand = UpdateCommand
        da.InsertCommand = InsertCommand

        'Delete logic
        parameter = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DocQueue_ID", DataRowVersion.Current, 0))

        ' Deleted rows have no Current version, so the delete key must come from the Original one.
        parameter.SourceColumn = "DocQueue_ID"
        parameter.SourceVersion = DataRowVersion.Original
        da.DeleteCommand.Parameters.Add(New SqlParameter("@DocQueue_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "DocQueue_ID", DataRowVersion.Current, 0))
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'Update logic
        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DocQueue_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@WI_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WI_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Template_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Template_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ActivityUniqueID", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityUniqueID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Priority", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Priority", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Status", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", DataRowVersion.Current, 0))
        ' Image parameters carry byte arrays; a size of 2147483647, the largest Int32, lets the
        ' whole DocQueueObject value be sent.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@DocQueueObject", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DocQueueObject", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "User_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@DateLastModified", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateLastModified", DataRowVersion.Current, 0))
        ' Unlike @KeyVal, this reads the Original DocQueue_ID, the row the procedure updates.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DocQueue_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OWI_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WI_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OTemplate_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Template_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OActivityUniqueID", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityUniqueID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OPriority", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Priority", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OStatus", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", DataRowVersion.Original, 0))
        ' Because both versions are bound, each updated row sends the DocQueueObject bytes twice,
        ' once as current and once as original.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ODocQueueObject", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DocQueueObject", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "User_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OCreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ODateLastModified", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateLastModified", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@DocQueue_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "DocQueue_ID", DataRowVersion.Current, 0))
        ' After each update the adapter writes the returned @DocQueue_ID into the row's
        ' DocQueue_ID.
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'Insert logic
        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DocQueue_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@WI_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WI_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Template_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Template_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@ActivityUniqueID", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ActivityUniqueID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Priority", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Priority", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Status", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@DocQueueObject", SqlDbType.Image, 2147483647, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DocQueueObject", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "User_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@DateLastModified", SqlDbType.DateTime, 23, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateLastModified", DataRowVersion.Current, 0))
        ' The key the Insert procedure returns replaces the new row's local DocQueue_ID, so the
        ' value returned below is the key the procedure gave the row.
        da.InsertCommand.Parameters.Add(New SqlParameter("@DocQueue_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "DocQueue_ID", DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' A change in any table of ds leads here, even if Document_Queue itself has no pending
        ' rows.
        If ds.HasChanges Then
            Try
                da.Update(ds, "Document_Queue")
                ' Accepting the changes removes Deleted rows, so a deleted last row is never the
                ' one read below.
                ds.Tables("Document_Queue").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' The key comes from the last row in table order, changed or not; an empty table makes
        ' Nothing, which converts to 0.
        If ds.Tables("Document_Queue").Rows.Count > 0 Then
            Return DirectCast(ds.Tables("Document_Queue").Rows(ds.Tables("Document_Queue").Rows.Count - 1).Item("DocQueue_ID"), Integer)
        Else
            Return Nothing
        End If
    End Function

#End Region
    '-----------------------------------------------------------------------------------------------------------------------------------
#Region "DocumentSearch_View"

    ''' <summary>
    ''' Reads one DocumentSearch_View row set for intID into a new DataSet, with connection handling
    ''' like the Document_Queue select. No Apply method here writes this table back.
    ''' </summary>
    Public Shared Function ExecProcSelectDocumentSearch_ViewByID(ByVal intID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim conMain As New SqlConnection
        Dim cmdMain As SqlCommand
        Dim adpMain As SqlDataAdapter
        Dim dsMain As DataSet

        ' A connection built here is opened and closed by this method; a caller's conTemp is never
        ' opened or closed here.
        If conTemp Is Nothing Then
            conMain = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conMain = conTemp
        End If

        ' TransTemp, if not Nothing, has to be pending on conMain for the command to run.
        cmdMain = New SqlCommand("SelectDocumentSearch_ViewByID", conMain, TransTemp)
        Dim paramKeyVal1 As SqlParameter
        adpMain = New SqlDataAdapter(cmdMain)
        dsMain = New DataSet("SelectDocumentSearch_View")
        cmdMain.CommandType = CommandType.StoredProcedure
        paramKeyVal1 = cmdMain.Parameters.Add("@KeyVal", SqlDbType.Int)
        paramKeyVal1.Value = intID

        Try
            If conTemp Is Nothing Then
                conMain.Open()
            End If
            ' Loading the schema first gives the table its column types and primary key before the
            ' rows arrive.
            adpMain.FillSchema(dsMain, SchemaType.Source, "DocumentSearch_View")
            adpMain.Fill(dsMain, "DocumentSearch_View")
            If conTemp Is Nothing Then
                conMain.Close()
            End If
        Catch ex As Exception
            ' Closing here only touches a connection this method opened.
            If conTemp Is Nothing Then
                conMain.Close()
            End If
            Throw ex
        End Try

        Return dsMain
    End Function

    ''' <summary>
    ''' Like the ByID read, but the IDs go to SelectDocumentSearch_ViewByIDList as one string. How
    ''' that string is split is up to the stored procedure. The DataSet and table names match the
    ''' ByID read, so callers see the same shape either way.
    ''' </summary>
    Public Shared Function ExecProcSelectDocumentSearch_ViewByIDList(ByVal strIDList As String, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim conMain As New SqlConnection
        Dim cmdMain As SqlCommand
        Dim adpMain As SqlDataAdapter
        Dim dsMain As DataSet

        If conTemp Is Nothing Then
            conMain = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conMain = conTemp
        End If

        cmdMain = New SqlCommand("SelectDocumentSearch_ViewByIDList", conMain, TransTemp)
        Dim paramKeyVal1 As SqlParameter
        adpMain = New SqlDataAdapter(cmdMain)
        dsMain = New DataSet("SelectDocumentSearch_View")
        cmdMain.CommandType = CommandType.StoredProcedure
        ' No size is given, so SqlClient sizes the NVarChar parameter from the length of the
        ' string it is given.
        paramKeyVal1 = cmdMain.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        paramKeyVal1.Value = strIDList

        Try
            If conTemp Is Nothing Then
                conMain.Open()
            End If
            ' FillSchema before Fill means rows sharing a primary key are merged rather than
            ' duplicated.
            adpMain.FillSchema(dsMain, SchemaType.Source, "DocumentSearch_View")
            adpMain.Fill(dsMain, "DocumentSearch_View")
            If conTemp Is Nothing Then
                conMain.Close()
            End If
        Catch ex As Exception
            ' A failed read closes only a connection made here before rethrowing.
            If conTemp Is Nothing Then
                conMain.Close()
            End If
            Throw ex
        End Try

        Return dsMain
    End Function

#End Region
    '-----------------------------------------------------------------------------------------------------------------------------------
#Region "FilterColumns"

    ''' <summary>
    ''' Fills a new DataSet named "SelectFilterColumns" with a "FilterColumns" table for
    ''' intFilterColumn_ID from SelectFilterColumnsByID. ApplyDsToFilterColumns reads the same table
    ''' name, so the result can be edited and saved through it.
    ''' </summary>
    Public Shared Function ExecProcSelectFilterColumnsByID(ByVal intFilterColumn_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim conMain As New SqlConnection
        Dim cmdMain As SqlCommand
        Dim adpMain As SqlDataAdapter
        Dim dsMain As DataSet

        ' With no conTemp, a connection from GetConnectionString(workQEnvironment) is made, opened
        ' and closed here. Otherwise the caller's connection is used and not closed.
        If conTemp Is Nothing Then
            conMain = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conMain = conTemp
        End If

        cmdMain = New SqlCommand("SelectFilterColumnsByID", conMain, TransTemp)
        Dim paramKeyVal1 As SqlParameter
        adpMain = New SqlDataAdapter(cmdMain)
        dsMain = New DataSet("SelectFilterColumns")
        cmdMain.CommandType = CommandType.StoredProcedure
        paramKeyVal1 = cmdMain.Parameters.Add("@KeyVal", SqlDbType.Int)
        paramKeyVal1.Value = intFilterColumn_ID

        Try
            If conTemp Is Nothing Then
                conMain.Open()
            End If
            ' The schema load gives the table its primary key, so a later Fill merges rows by key
            ' instead of appending copies.
            adpMain.FillSchema(dsMain, SchemaType.Source, "FilterColumns")
            adpMain.Fill(dsMain, "FilterColumns")
            If conTemp Is Nothing Then
                conMain.Close()
            End If
        Catch ex As Exception
            ' On failure only a connection made here is closed, then the error is rethrown.
            If conTemp Is Nothing Then
                conMain.Close()
            End If
            Throw ex
        End Try

        Return dsMain
    End Function

    ''' <summary>
    ''' Saves pending changes of the "FilterColumns" table in ds through the Insert, Update and
    ''' Delete FilterColumns procedures on con within Trans. It returns the FilterColumn_ID of the
    ''' last row, or 0 when no rows remain.
    ''' </summary>
    Public Shared Function ApplyDsToFilterColumns(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal con As SqlConnection, ByVal Trans As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As Integer
        Dim DeleteCommand As SqlCommand
        Dim UpdateCommand As SqlCommand
        Dim InsertCommand As SqlCommand

        Dim parameter As SqlParameter
        Dim da As New SqlDataAdapter

        DeleteCommand = New SqlCommand("DeleteFilterColumnsByID", con)
        UpdateCommand = New SqlCommand("UpdateFilterColumnsByID", con)
        InsertCommand = New SqlCommand("InsertFilterColumnsByID", con)

        DeleteCommand.CommandType = CommandType.StoredProcedure
        UpdateCommand.CommandType = CommandType.StoredProcedure
        InsertCommand.CommandType = CommandType.StoredProcedure

        ' Commands run on a connection with an open local transaction must carry it, so each
        ' command gets Trans.
        DeleteCommand.Transaction = Trans
        UpdateCommand.Transaction = Trans
        InsertCommand.Transaction = Trans

        da.DeleteCommand = DeleteCommand
        da.UpdateCommand = UpdateCommand
        da.InsertCommand = InsertCommand

        'Delete logic
        parameter = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FilterColumn_ID", DataRowVersion.Current, 0))

        ' A Deleted row only keeps its Original values, so the delete key is read from that
        ' version.
        parameter.SourceColumn = "FilterColumn_ID"
        parameter.SourceVersion = DataRowVersion.Original
        da.DeleteCommand.Parameters.Add(New SqlParameter("@FilterColumn_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "FilterColumn_ID", DataRowVersion.Current, 0))
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'Update logic
        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FilterColumn_ID", DataRowVersion.Current, 0))
        ' ColName, ColDesc and DisplayMember strings longer than 256 characters are cut to that
        ' length when sent.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ColName", SqlDbType.NVarChar, 256, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ColName", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ColDesc", SqlDbType.NVarChar, 256, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ColDesc", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@DisplayMember", SqlDbType.NVarChar, 256, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DisplayMember", DataRowVersion.Current, 0))
        ' Unlike @KeyVal, this sends the Original key, like the column values below.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FilterColumn_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OColName", SqlDbType.NVarChar, 256, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ColName", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OColDesc", SqlDbType.NVarChar, 256, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ColDesc", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ODisplayMember", SqlDbType.NVarChar, 256, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DisplayMember", DataRowVersion.Original, 0))
        ' The @FilterColumn_ID value the Update procedure returns is copied back into the row
        ' after each update.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@FilterColumn_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "FilterColumn_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        'Insert logic
        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FilterColumn_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@ColName", SqlDbType.NVarChar, 256, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ColName", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@ColDesc", SqlDbType.NVarChar, 256, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ColDesc", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@DisplayMember", SqlDbType.NVarChar, 256, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DisplayMember", DataRowVersion.Current, 0))
        ' After an insert, the returned key replaces the row's local FilterColumn_ID. Example: a
        ' new row holding -1 that the procedure keys 17 ends with 17.
        da.InsertCommand.Parameters.Add(New SqlParameter("@FilterColumn_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "FilterColumn_ID", DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges covers every table in ds, not only FilterColumns.
        If ds.HasChanges Then
            Try
                ' A failing row stops the save at that row; earlier rows stay sent within Trans
                ' until the caller ends the transaction.
                da.Update(ds, "FilterColumns")
                ds.Tables("FilterColumns").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' The last row in table order supplies the result, after deleted rows have been removed; a
        ' DBNull key there would make the cast throw.
        If ds.Tables("FilterColumns").Rows.Count > 0 Then
            Return DirectCast(ds.Tables("FilterColumns").Rows(ds.Tables("FilterColumns").Rows.Count - 1).Item("FilterColumn_ID"), Integer)
        Else
            ' Nothing becomes 0 in an Integer function, so an empty table yields 0.
            Return Nothing
        End If
    End Function
#End Region

End Class
