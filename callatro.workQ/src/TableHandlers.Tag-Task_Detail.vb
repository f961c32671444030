' Loads and saves rows of three tables through stored procedures, using ADO.NET adapters. The two
' Apply methods build a SqlDataAdapter whose delete, update and insert commands run on the
' caller's connection and transaction. They push the DataSet's pending changes for one table,
' accept them, and return the key of that table's last row. The two select methods run a
' key-filtered procedure into a new DataSet. They open and close their own connection only when
' the caller passes none; otherwise they use the caller's connection and leave it as they found
' it.
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers

#Region "*** Table-handlers for 'Tag' table"
    ''' <summary>
    ''' Saves the pending changes of the "Tag" table in ds and returns the Tag_ID of its last row,
    ''' or 0 when the table is empty. All writes go through con and Trans, so committing or rolling
    ''' back is left to the caller.
    ''' </summary>
    Public Shared Function ApplyDsToTag(ByVal ds As DataSet, _
                                    ByVal strUpdateStatus As String, _
                                    ByVal con As SqlConnection, _
                                    ByVal Trans As SqlTransaction, _
                                    ByVal workQEnvironment As workQEnvironment) As Integer

        Dim dpColumnMapping As SqlParameter
        Dim daTable As New SqlDataAdapter
        Dim cmdDeleteTagByID As SqlCommand
        Dim cmdInsertTagByID As SqlCommand
        Dim cmdUpdateTagByID As SqlCommand

        ' Each of the three commands is bound to the caller's connection, so the adapter never
        ' creates a connection of its own here.
        cmdDeleteTagByID = New SqlCommand("DeleteTagByID", con)
        cmdUpdateTagByID = New SqlCommand("UpdateTagByID", con)
        cmdInsertTagByID = New SqlCommand("InsertTagByID", con)

        cmdDeleteTagByID.CommandType = CommandType.StoredProcedure
        cmdUpdateTagByID.CommandType = CommandType.StoredProcedure
        cmdInsertTagByID.CommandType = CommandType.StoredProcedure

        ' A SqlCommand on a connection with an open transaction must carry that transaction or it
        ' fails to execute. Setting it on all three also makes every row write part of the
        ' caller's unit of work.
        cmdDeleteTagByID.Transaction = Trans
        cmdUpdateTagByID.Transaction = Trans
        cmdInsertTagByID.Transaction = Trans

        daTable.DeleteCommand = cmdDeleteTagByID
        daTable.UpdateCommand = cmdUpdateTagByID
        daTable.InsertCommand = cmdInsertTagByID


        ' The constructor maps the key to the Current version, and the next two lines rebind it to
        ' Original. A deleted row has no Current version, so reading it for the delete would
        ' throw.
        dpColumnMapping = daTable.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tag_ID", DataRowVersion.Current, 0))
        dpColumnMapping.SourceColumn = "Tag_ID"
        dpColumnMapping.SourceVersion = DataRowVersion.Original

        ' With UpdatedRowSource set to OutputParameters, the adapter copies @Tag_ID back into the
        ' row's Tag_ID after the command runs.
        daTable.DeleteCommand.Parameters.Add(New SqlParameter("@Tag_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Tag_ID", DataRowVersion.Current, 0))
        daTable.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        ' The update passes the current values and, under @O names, the values as originally
        ' loaded. This gives the procedure both the new and the old state of the row.
        daTable.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tag_ID", DataRowVersion.Current, 0))
        daTable.UpdateCommand.Parameters.Add(New SqlParameter("@TagText", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TagText", DataRowVersion.Current, 0))

        daTable.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tag_ID", DataRowVersion.Original, 0))
        daTable.UpdateCommand.Parameters.Add(New SqlParameter("@OTagText", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TagText", DataRowVersion.Original, 0))

        ' After each update, the adapter writes the returned key back into the row.
        daTable.UpdateCommand.Parameters.Add(New SqlParameter("@Tag_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Tag_ID", DataRowVersion.Current, 0))
        daTable.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        ' New rows send their client-side Tag_ID as @KeyVal. The @Tag_ID output then replaces it
        ' in the row, so later reads see the key the procedure returned.
        daTable.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tag_ID", DataRowVersion.Current, 0))
        daTable.InsertCommand.Parameters.Add(New SqlParameter("@TagText", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TagText", DataRowVersion.Current, 0))

        daTable.InsertCommand.Parameters.Add(New SqlParameter("@Tag_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "Tag_ID", DataRowVersion.Current, 0))
        daTable.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges looks at the whole DataSet, not only "Tag". When only other tables changed,
        ' Update finds no Tag rows to send, and only Tag's changes are accepted below.
        If ds.HasChanges Then
            Try
                daTable.Update(ds, "Tag")
                ' Accepting changes resets row states to Unchanged and drops deleted rows. A
                ' second call with the same ds therefore sends nothing again.
                ds.Tables("Tag").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' The result is the key of the last row in table order, not the highest key. For example,
        ' rows with keys 12 then 7 give 7. DirectCast throws if that row's Tag_ID is DBNull.
        If ds.Tables("Tag").Rows.Count > 0 Then
            Return DirectCast(ds.Tables("Tag").Rows(ds.Tables("Tag").Rows.Count - 1)("Tag_ID"), Integer)
        Else
            Return 0
        End If


    End Function

#End Region

#Region "*** Table-handlers for 'Tag_Weight' table"

    ''' <summary>
    ''' Returns a new DataSet named "SelectTag_Weight" holding table "Tag_Weight", filled by
    ''' SelectTag_WeightByID for intTW_ID. conTemp and TransTemp may be Nothing.
    ''' </summary>
    Public Shared Function ExecProcSelectTag_WeightByID(ByVal intTW_ID As Integer, _
                                                ByVal conTemp As SqlConnection, _
                                                ByVal TransTemp As SqlTransaction, _
                                                ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim cmdSelectTag_WeightByID As SqlCommand
        Dim daTag_Weight As SqlDataAdapter
        ' The connection created here is replaced on both branches below.
        Dim conPlaceBinding As SqlConnection = New SqlConnection()

        ' With no caller connection, a private one is built from the environment's connection
        ' string; this method then owns it and must open and close it.
        If conTemp Is Nothing Then
            conPlaceBinding = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conPlaceBinding = conTemp
        End If


        ' Passing TransTemp lets the read take part in the caller's transaction and see its
        ' uncommitted writes; Nothing means no transaction.
        cmdSelectTag_WeightByID = New SqlCommand("SelectTag_WeightByID", conPlaceBinding, TransTemp)
        daTag_Weight = New SqlDataAdapter(cmdSelectTag_WeightByID)

        Dim dsPlaceBinding As New System.Data.DataSet("SelectTag_Weight")

        cmdSelectTag_WeightByID.CommandType = CommandType.StoredProcedure
        Dim parmAdd As SqlParameter
        parmAdd = cmdSelectTag_WeightByID.Parameters.Add("@KeyVal", SqlDbType.Int)
        parmAdd.Value = intTW_ID

        Try
            ' Only a private connection is opened here; a borrowed one is used in whatever state
            ' the caller left it.
            If conTemp Is Nothing Then
                conPlaceBinding.Open()
            End If

            ' FillSchema runs first so the table gets its columns, types and primary key from the
            ' source. Fill then adds the rows. An ID with no match leaves a table with columns but
            ' zero rows.
            daTag_Weight.FillSchema(dsPlaceBinding, SchemaType.Source, "Tag_Weight")
            daTag_Weight.Fill(dsPlaceBinding, "Tag_Weight")

        Catch ex As Exception
            Throw ex
        Finally
            ' The Finally block closes only a private connection, even when Fill throws, so a
            ' caller's connection and transaction survive the call.
            If conTemp Is Nothing Then
                conPlaceBinding.Close()
            End If
        End Try

        Return dsPlaceBinding

    End Function


    ''' <summary>
    ''' Same save pattern as ApplyDsToTag, for the "Tag_Weight" table keyed by TW_ID, with
    ''' GBinding_ID, Tag_ID and Weight as data columns. Returns the last row's TW_ID, or 0 when the
    ''' table is empty.
    ''' </summary>
    Public Shared Function ApplyDsToTag_Weight(ByVal ds As DataSet, _
                                        ByVal strUpdateStatus As String, _
                                        ByVal con As SqlConnection, _
                                        ByVal Trans As SqlTransaction, _
                                        ByVal workQEnvironment As workQEnvironment) As Integer

        Dim dpColumnMapping As SqlParameter
        Dim daTable As New SqlDataAdapter
        Dim cmdDeleteTag_WeightByID As SqlCommand
        Dim cmdInsertTag_WeightByID As SqlCommand
        Dim cmdUpdateTag_WeightByID As SqlCommand

        cmdDeleteTag_WeightByID = New SqlCommand("DeleteTag_WeightByID", con)
        cmdUpdateTag_WeightByID = New SqlCommand("UpdateTag_WeightByID", con)
        cmdInsertTag_WeightByID = New SqlCommand("InsertTag_WeightByID", con)

        cmdDeleteTag_WeightByID.CommandType = CommandType.StoredProcedure
        cmdUpdateTag_WeightByID.CommandType = CommandType.StoredProcedure
        cmdInsertTag_WeightByID.CommandType = CommandType.StoredProcedure

        cmdDeleteTag_WeightByID.Transaction = Trans
        cmdUpdateTag_WeightByID.Transaction = Trans
        cmdInsertTag_WeightByID.Transaction = Trans

        daTable.DeleteCommand = cmdDeleteTag_WeightByID
        daTable.UpdateCommand = cmdUpdateTag_WeightByID
        daTable.InsertCommand = cmdInsertTag_WeightByID


        ' As with Tag, the delete key must come from the Original version, because deleted rows
        ' have no Current values.
        dpColumnMapping = daTable.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TW_ID", DataRowVersion.Current, 0))
        dpColumnMapping.SourceColumn = "TW_ID"
        dpColumnMapping.SourceVersion = DataRowVersion.Original

        ' The delete output is mapped back to TW_ID as well, so all three commands share the same
        ' write-back behaviour.
        daTable.DeleteCommand.Parameters.Add(New SqlParameter("@TW_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "TW_ID", DataRowVersion.Current, 0))
        daTable.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        ' The update sends the current key and all three data columns. The @O parameters that
        ' follow repeat them at their loaded values.
        daTable.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TW_ID", DataRowVersion.Current, 0))
        daTable.UpdateCommand.Parameters.Add(New SqlParameter("@GBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GBinding_ID", DataRowVersion.Current, 0))
        daTable.UpdateCommand.Parameters.Add(New SqlParameter("@Tag_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tag_ID", DataRowVersion.Current, 0))
        daTable.UpdateCommand.Parameters.Add(New SqlParameter("@Weight", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Weight", DataRowVersion.Current, 0))


        daTable.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TW_ID", DataRowVersion.Original, 0))
        daTable.UpdateCommand.Parameters.Add(New SqlParameter("@OGBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GBinding_ID", DataRowVersion.Original, 0))
        daTable.UpdateCommand.Parameters.Add(New SqlParameter("@OTag_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tag_ID", DataRowVersion.Original, 0))
        daTable.UpdateCommand.Parameters.Add(New SqlParameter("@OWeight", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Weight", DataRowVersion.Original, 0))

        daTable.UpdateCommand.Parameters.Add(New SqlParameter("@TW_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "TW_ID", DataRowVersion.Current, 0))
        daTable.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters


        ' The insert sends the client-side TW_ID as @KeyVal. The @TW_ID output below replaces it
        ' with the key the procedure returns.
        daTable.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TW_ID", DataRowVersion.Current, 0))
        daTable.InsertCommand.Parameters.Add(New SqlParameter("@GBinding_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GBinding_ID", DataRowVersion.Current, 0))
        daTable.InsertCommand.Parameters.Add(New SqlParameter("@Tag_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tag_ID", DataRowVersion.Current, 0))
        daTable.InsertCommand.Parameters.Add(New SqlParameter("@Weight", SqlDbType.Int, 10, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Weight", DataRowVersion.Current, 0))

        daTable.InsertCommand.Parameters.Add(New SqlParameter("@TW_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "TW_ID", DataRowVersion.Current, 0))
        daTable.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' As above, HasChanges covers the whole DataSet, while only "Tag_Weight" is sent and
        ' accepted. Other tables keep their pending changes for their own Apply calls.
        If ds.HasChanges Then
            Try
                daTable.Update(ds, "Tag_Weight")
                ds.Tables("Tag_Weight").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' For example, rows whose TW_IDs end in 3, 8, 5 return 5, because the last row wins
        ' whatever its value. An empty table returns 0.
        If ds.Tables("Tag_Weight").Rows.Count > 0 Then
            Return DirectCast(ds.Tables("Tag_Weight").Rows(ds.Tables("Tag_Weight").Rows.Count - 1)("TW_ID"), Integer)
        Else
            Return 0
        End If

    End Function

#End Region

#Region "*** Table-handlers for 'Task_Detail' table"

    ''' <summary>
    ''' Returns a new DataSet named "SelectTask_Detail" with table "Task_Detail", filled by
    ''' SelectTask_DetailByID for intTaskDtl_ID. Connections are handled the same way as in the
    ''' Tag_Weight select.
    ''' </summary>
    Public Shared Function ExecProcSelectTask_DetailByID(ByVal intTaskDtl_ID As Integer, _
                                                    ByVal conTemp As SqlConnection, _
                                                    ByVal TransTemp As SqlTransaction, _
                                                    ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim cmdSelectTask_DetailByID As SqlCommand
        Dim daTask_Detail As SqlDataAdapter
        Dim conPlaceBinding As SqlConnection = New SqlConnection()

        If conTemp Is Nothing Then
            conPlaceBinding = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conPlaceBinding = conTemp
        End If


        ' The command joins TransTemp when one is given, so the read sees the caller's uncommitted
        ' changes.
        cmdSelectTask_DetailByID = New SqlCommand("SelectTask_DetailByID", conPlaceBinding, TransTemp)
        daTask_Detail = New SqlDataAdapter(cmdSelectTask_DetailByID)

        Dim dsPlaceBinding As New System.Data.DataSet("SelectTask_Detail")

        cmdSelectTask_DetailByID.CommandType = CommandType.StoredProcedure
        Dim parmAdd As SqlParameter
        parmAdd = cmdSelectTask_DetailByID.Parameters.Add("@KeyVal", SqlDbType.Int)
        parmAdd.Value = intTaskDtl_ID

        Try
            ' Only a connection built in this method is opened here.
            If conTemp Is Nothing Then
                conPlaceBinding.Open()
            End If

            ' Loading the schema before the rows gives the table its primary key. Without it, the
            ' table would hold only the columns that Fill infers.
            daTask_Detail.FillSchema(dsPlaceBinding, SchemaType.Source, "Task_Detail")
            daTask_Detail.Fill(dsPlaceBinding, "Task_Detail")

        Catch ex As Exception
            Throw ex
        Finally
            ' Closing only the private connection keeps a borrowed connection open for the
            ' caller's further work.
            If conTemp Is Nothing Then
                conPlaceBinding.Close()
            End If
        End Try

        Return dsPlaceBinding

    End Function


#End Region

End Class
