' Moves rows between SQL Server tables and ADO.NET DataSets, always through stored procedures.
' Each ExecProcSelect function runs a select procedure with one @KeyVal argument. It returns a new
' DataSet that holds one named table, and for Group_Master and Group_User that name is the one the
' matching ApplyDsTo function reads, so a caller can load rows, edit them and hand the same
' DataSet back. Each ApplyDsTo function wires delete, update and insert procedures into a
' SqlDataAdapter and maps every parameter to a column of its table. It then sends the pending row
' changes on the caller's connection and transaction and returns the key of the last row left in
' the table. The functions share no state beyond the connection and transaction passed in, so
' commit and rollback stay with the caller.
Imports System.Data.SqlClient

Imports callatro.workQ.CommonObjects

Partial Public Class TableHandlers

    ''' <summary>
    ''' Writes the pending inserts, updates and deletes of the DataSet's Global_Bindings table
    ''' through three stored procedures and returns the GBinding_ID of the last remaining row, or 0
    ''' when the table is empty. All calls run on con inside Trans, so nothing is committed here. If
    ''' con is closed, which is only possible when Trans is Nothing, the adapter opens it for the
    ''' update and closes it again.
    ''' </summary>
    Public Shared Function ApplyDsToGlobal_Bindings(ByVal ds As DataSet, _
                                     ByVal strUpdateStatus As String, _
                                     ByVal con As SqlConnection, _
                                     ByVal Trans As SqlTransaction, _
                                     ByVal workQEnvironment As workQEnvironment) As Integer

        Dim cmdDel As SqlCommand
        Dim cmdUpd As SqlCommand
        Dim cmdIns As SqlCommand
        Dim Param As SqlParameter
        Dim adp As New SqlDataAdapter
        ' The command texts are procedure names rather than SQL, which is why CommandType is set
        ' to StoredProcedure below. The adapter picks a command per row by its RowState: Added
        ' rows go to the insert, Modified rows to the update and Deleted rows to the delete.
        cmdDel = New SqlCommand("DeleteGlobal_BindingsByID", con)
        cmdUpd = New SqlCommand("UpdateGlobal_BindingsByID", con)
        cmdIns = New SqlCommand("InsertGlobal_BindingsByID", con)

        cmdDel.CommandType = CommandType.StoredProcedure
        cmdUpd.CommandType = CommandType.StoredProcedure
        cmdIns.CommandType = CommandType.StoredProcedure

        ' Each command has to carry the transaction that con has open, because SqlClient refuses
        ' to run a command on a connection with a pending local transaction unless the command is
        ' enlisted in it.
        cmdDel.Transaction = Trans
        cmdUpd.Transaction = Trans
        cmdIns.Transaction = Trans

        adp.DeleteCommand = cmdDel
        adp.UpdateCommand = cmdUpd
        adp.InsertCommand = cmdIns

        ' The constructor arguments are name, type, size, direction, nullable flag, precision,
        ' scale, source column, source version and a start value. For each row it sends, the
        ' adapter replaces the start value of 0 of an input parameter with the mapped column
        ' value.
        Param = adp.DeleteCommand.Parameters.Add( _
                     New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                                      ParameterDirection.Input, False, _
                                      CType(0, Byte), CType(0, Byte), _
                                      "GBinding_ID", DataRowVersion.Current, 0))
        ' Switching the key to the Original version is needed for deletes. A row marked Deleted
        ' has no Current version, so reading Current would throw, while Original still holds the
        ' key the row was loaded with.
        Param.SourceColumn = "GBinding_ID"
        Param.SourceVersion = DataRowVersion.Original
        ' The procedure has to declare every parameter added to its command under the same name,
        ' so adding or dropping a parameter here needs the matching change in the procedure.
        adp.DeleteCommand.Parameters.Add( _
                 New SqlParameter("@GBinding_ID", SqlDbType.Int, 16, _
                                  ParameterDirection.Output, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GBinding_ID", DataRowVersion.Current, 0))
        ' With OutputParameters, the value the procedure returns in @GBinding_ID is copied back
        ' into the row's GBinding_ID after the call.
        adp.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' The update sends each column twice. This block carries the edited Current values, and
        ' the O-prefixed block after it carries the values as loaded. The size caps text: at most
        ' 30 characters of BindingDescription and 100 of each path are sent. The 16 and 10 given
        ' for Int and the 1 for Bit have no effect on these fixed-length types.
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GBinding_ID", DataRowVersion.Current, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@BindingDescription", SqlDbType.NVarChar, 30, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "BindingDescription", DataRowVersion.Current, 0))
        ' BindingProperty is VarChar, not NVarChar, so it goes to the server as non-Unicode text,
        ' unlike the other text columns of this table.
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@BindingProperty", SqlDbType.VarChar, 30, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "BindingProperty", DataRowVersion.Current, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@BindingDependancy_ID", SqlDbType.Int, 10, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "BindingDependancy_ID", DataRowVersion.Current, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@LocalPropertyPath", SqlDbType.NVarChar, 100, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "LocalPropertyPath", DataRowVersion.Current, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@LinkedPropertyPath", SqlDbType.NVarChar, 100, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "LinkedPropertyPath", DataRowVersion.Current, 0))
        ' A Boolean IsExternal is sent as a Bit: True as 1 and False as 0.
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@IsExternal", SqlDbType.Bit, 1, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "IsExternal", DataRowVersion.Current, 0))
        ' @OKeyVal reads the Original key, like the other O parameters. If the key of a row was
        ' edited, the procedure still updates the row it was read from.
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@OKeyVal", SqlDbType.Int, 16, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GBinding_ID", DataRowVersion.Original, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@OBindingDescription", SqlDbType.NVarChar, 30, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "BindingDescription", DataRowVersion.Original, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@OBindingProperty", SqlDbType.VarChar, 30, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "BindingProperty", DataRowVersion.Original, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@OBindingDependancy_ID", SqlDbType.Int, 10, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "BindingDependancy_ID", DataRowVersion.Original, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@OLocalPropertyPath", SqlDbType.NVarChar, 100, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "LocalPropertyPath", DataRowVersion.Original, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@OLinkedPropertyPath", SqlDbType.NVarChar, 100, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "LinkedPropertyPath", DataRowVersion.Original, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@OIsExternal", SqlDbType.Bit, 1, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "IsExternal", DataRowVersion.Original, 0))
        ' The returned @GBinding_ID overwrites the row's key once the update call finishes, so the
        ' DataSet follows whatever key the procedure reports.
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@GBinding_ID", SqlDbType.Int, 16, _
                                  ParameterDirection.Output, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GBinding_ID", DataRowVersion.Current, 0))
        ' A Modified row always has both versions, so the Current and Original mappings above can
        ' always be read when this command runs.
        adp.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' An Added row has no Original version, so the insert sends Current values only. @KeyVal
        ' carries whatever key the new row holds before the call.
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GBinding_ID", DataRowVersion.Current, 0))
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@BindingDescription", SqlDbType.NVarChar, 30, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "BindingDescription", DataRowVersion.Current, 0))
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@BindingProperty", SqlDbType.VarChar, 30, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "BindingProperty", DataRowVersion.Current, 0))
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@BindingDependancy_ID", SqlDbType.Int, 10, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "BindingDependancy_ID", DataRowVersion.Current, 0))
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@LocalPropertyPath", SqlDbType.NVarChar, 100, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "LocalPropertyPath", DataRowVersion.Current, 0))
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@LinkedPropertyPath", SqlDbType.NVarChar, 100, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "LinkedPropertyPath", DataRowVersion.Current, 0))
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@IsExternal", SqlDbType.Bit, 1, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "IsExternal", DataRowVersion.Current, 0))
        ' The key the procedure returns here replaces the new row's GBinding_ID. The final read
        ' below picks up that returned key.
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@GBinding_ID", SqlDbType.Int, 16, _
                                  ParameterDirection.Output, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GBinding_ID", DataRowVersion.Current, 0))
        ' The output key is written into the row before the adapter accepts that row, so the
        ' last-row value read below already reflects keys that came back from inserts.
        adp.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' ********************************************************************************
        ' ONLY UPDATE WHEN CHANGES HAVE BEEN MADE
        ' ********************************************************************************

        If ds.HasChanges Then
            Try
                ' HasChanges looks at every table in the DataSet, so a change in another table
                ' still lets this run; it then finds nothing to send for Global_Bindings. Rows are
                ' sent one at a time in table order. If a delete or update reports zero affected
                ' rows, the adapter raises DBConcurrencyException, and the first failure stops the
                ' loop with earlier calls already made inside Trans.
                adp.Update(ds, "Global_Bindings")
                ' Rows the adapter sent without error are already accepted during Update. This
                ' call settles the whole table: deleted rows leave the Rows collection and the
                ' rest become Unchanged, so calling again with the same DataSet sends nothing for
                ' this table.
                ds.Tables("Global_Bindings").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' ********************************************************************************
        ' Pass the ID of the last row back to calling routine
        ' ********************************************************************************
        If ds.Tables("Global_Bindings").Rows.Count > 0 Then
            ' Only rows still in the table count here. Example: if the rows hold keys 5, 17 and 9
            ' in that order after the update, 9 is returned, because this is the last row by
            ' position, not the largest key. A DBNull key in that row makes CInt throw
            ' InvalidCastException.
            ApplyDsToGlobal_Bindings = CInt(ds.Tables("Global_Bindings").Rows(ds.Tables("Global_Bindings").Rows.Count - 1)("GBinding_ID"))
        Else
            ' 0 is returned both for a table that was empty and for one whose rows were all
            ' deleted by this call.
            ApplyDsToGlobal_Bindings = 0
        End If

    End Function

    Public Shared Function ExecProcSelectGroup_MasterByID(ByVal intGM_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim con As New SqlConnection
        Dim cmd As SqlCommand
        Dim param As SqlParameter
        Dim adp As SqlDataAdapter
        Dim ds As DataSet

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        ' TransTemp has to belong to the connection used. When the method builds its own
        ' connection, the call therefore only works with TransTemp set to Nothing.
        cmd = New SqlCommand("SelectGroup_MasterByID", con, TransTemp)
        adp = New SqlDataAdapter(cmd)
        ds = New DataSet("SelectGroup_Master")

        cmd.CommandType = CommandType.StoredProcedure

        ' @KeyVal is the only argument; which rows come back for it is up to the procedure.
        param = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intGM_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' Populate the dataset that is returned.
            adp.FillSchema(ds, SchemaType.Source, "Group_Master")
            ' FillSchema runs first, executing the procedure once for schema only, so Group_Master
            ' gets the source's columns, types, key, MaxLength and AllowDBNull settings before any
            ' rows arrive. Fill then executes the procedure again and adds the rows into that
            ' table. Edits that break those settings fail in the DataTable before any write
            ' procedure is called.
            adp.Fill(ds, "Group_Master")

            If conTemp Is Nothing Then
                con.Close()
            End If
        Catch ex As Exception
            ' Closing here covers failures in Open, FillSchema or Fill. A caller's connection is
            ' never closed, since its lifetime belongs to the caller.
            If conTemp Is Nothing Then
                con.Close()
            End If
            Throw ex
        End Try

        Return ds

    End Function

    ''' <summary>
    ''' Follows the same steps as ApplyDsToGlobal_Bindings for Group_Master, keyed by GM_ID, with
    ''' GroupDesc and IsActive as the data columns. It returns the GM_ID of the last remaining row,
    ''' or 0 for an empty table. A DataSet from ExecProcSelectGroup_MasterByID can be passed
    ''' straight in, because both use the table name Group_Master.
    ''' </summary>
    Public Shared Function ApplyDsToGroup_Master(ByVal ds As DataSet, _
                                     ByVal strUpdateStatus As String, _
                                     ByVal con As SqlConnection, _
                                     ByVal Trans As SqlTransaction, _
                                     ByVal workQEnvironment As workQEnvironment) As Integer

        Dim cmdDel As SqlCommand
        Dim cmdUpd As SqlCommand
        Dim cmdIns As SqlCommand
        Dim Param As SqlParameter
        Dim adp As New SqlDataAdapter
        cmdDel = New SqlCommand("DeleteGroup_MasterByID", con)
        cmdUpd = New SqlCommand("UpdateGroup_MasterByID", con)
        cmdIns = New SqlCommand("InsertGroup_MasterByID", con)

        cmdDel.CommandType = CommandType.StoredProcedure
        cmdUpd.CommandType = CommandType.StoredProcedure
        cmdIns.CommandType = CommandType.StoredProcedure

        cmdDel.Transaction = Trans
        cmdUpd.Transaction = Trans
        cmdIns.Transaction = Trans

        adp.DeleteCommand = cmdDel
        adp.UpdateCommand = cmdUpd
        adp.InsertCommand = cmdIns

        Param = adp.DeleteCommand.Parameters.Add( _
                     New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                                      ParameterDirection.Input, False, _
                                      CType(0, Byte), CType(0, Byte), _
                                      "GM_ID", DataRowVersion.Current, 0))
        ' A Deleted row has no Current values, so the delete key has to be read from the Original
        ' GM_ID.
        Param.SourceColumn = "GM_ID"
        Param.SourceVersion = DataRowVersion.Original
        adp.DeleteCommand.Parameters.Add( _
                 New SqlParameter("@GM_ID", SqlDbType.Int, 16, _
                                  ParameterDirection.Output, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GM_ID", DataRowVersion.Current, 0))
        adp.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GM_ID", DataRowVersion.Current, 0))
        ' At most 100 characters of GroupDesc are sent. IsActive goes as a Bit: 1 for True and 0
        ' for False.
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@GroupDesc", SqlDbType.NVarChar, 100, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GroupDesc", DataRowVersion.Current, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@IsActive", SqlDbType.Bit, 1, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "IsActive", DataRowVersion.Current, 0))
        ' @OKeyVal reads the Original GM_ID, like the other O parameters.
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@OKeyVal", SqlDbType.Int, 16, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GM_ID", DataRowVersion.Original, 0))
        ' The Original values give the procedure GroupDesc and IsActive as loaded, next to the
        ' edited ones.
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@OGroupDesc", SqlDbType.NVarChar, 100, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GroupDesc", DataRowVersion.Original, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@OIsActive", SqlDbType.Bit, 1, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "IsActive", DataRowVersion.Original, 0))
        ' The GM_ID the procedure returns is written back into the row after each update call.
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@GM_ID", SqlDbType.Int, 16, _
                                  ParameterDirection.Output, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GM_ID", DataRowVersion.Current, 0))
        adp.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' Inserts send Current values only. The GM_ID returned through @GM_ID replaces the new
        ' row's GM_ID, which the final row read then picks up.
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GM_ID", DataRowVersion.Current, 0))
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@GroupDesc", SqlDbType.NVarChar, 100, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GroupDesc", DataRowVersion.Current, 0))
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@IsActive", SqlDbType.Bit, 1, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "IsActive", DataRowVersion.Current, 0))
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@GM_ID", SqlDbType.Int, 16, _
                                  ParameterDirection.Output, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GM_ID", DataRowVersion.Current, 0))
        adp.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' ********************************************************************************
        ' ONLY UPDATE WHEN CHANGES HAVE BEEN MADE
        ' ********************************************************************************

        If ds.HasChanges Then
            Try
                ' Rows that were sent before a failure are already accepted in the DataSet. If the
                ' caller then rolls back Trans, the DataSet no longer marks those changes as
                ' pending, and the AcceptChanges below is never reached.
                adp.Update(ds, "Group_Master")
                ds.Tables("Group_Master").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' ********************************************************************************
        ' Pass the ID of the last row back to calling routine
        ' ********************************************************************************
        If ds.Tables("Group_Master").Rows.Count > 0 Then
            ' Example: if the table ends with a row whose inserted key came back as 17, 17 is
            ' returned. Rows removed by deletes are no longer in Rows and do not count.
            ApplyDsToGroup_Master = CInt(ds.Tables("Group_Master").Rows(ds.Tables("Group_Master").Rows.Count - 1)("GM_ID"))
        Else
            ApplyDsToGroup_Master = 0
        End If

    End Function

    ''' <summary>
    ''' Works like ExecProcSelectGroup_MasterByID, but runs SelectGroup_UserByID with intGU_ID and
    ''' fills table Group_User. That is the table name ApplyDsToGroup_User expects.
    ''' </summary>
    Public Shared Function ExecProcSelectGroup_UserByID(ByVal intGU_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim con As New SqlConnection
        Dim cmd As SqlCommand
        Dim param As SqlParameter
        Dim adp As SqlDataAdapter
        Dim ds As DataSet

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        ' As in the other select helpers, a non-Nothing TransTemp only works together with the
        ' conTemp it belongs to.
        cmd = New SqlCommand("SelectGroup_UserByID", con, TransTemp)
        adp = New SqlDataAdapter(cmd)
        ds = New DataSet("SelectGroup_User")

        cmd.CommandType = CommandType.StoredProcedure

        param = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intGU_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' Populate the dataset that is returned.
            adp.FillSchema(ds, SchemaType.Source, "Group_User")
            ' The schema pass gives Percentage the source's decimal type before the rows are
            ' filled, so the edited values keep the column's type when they are written back.
            adp.Fill(ds, "Group_User")

            If conTemp Is Nothing Then
                con.Close()
            End If
        Catch ex As Exception
            ' Only a connection built by this method is closed before the exception is rethrown.
            If conTemp Is Nothing Then
                con.Close()
            End If
            Throw ex
        End Try

        ' The returned DataSet always contains the Group_User table, even when the procedure
        ' returns no rows. Passing such an unedited set to ApplyDsToGroup_User returns 0.
        Return ds

    End Function

    ''' <summary>
    ''' Follows the same steps as ApplyDsToGlobal_Bindings for Group_User, keyed by GU_ID, with
    ''' GM_ID, Staff_User_ID, PL_ID and Percentage as the data columns. It returns the GU_ID of the
    ''' last remaining row, or 0 when the table is empty.
    ''' </summary>
    Public Shared Function ApplyDsToGroup_User(ByVal ds As DataSet, _
                                     ByVal strUpdateStatus As String, _
                                     ByVal con As SqlConnection, _
                                     ByVal Trans As SqlTransaction, _
                                     ByVal workQEnvironment As workQEnvironment) As Integer

        Dim cmdDel As SqlCommand
        Dim cmdUpd As SqlCommand
        Dim cmdIns As SqlCommand
        Dim Param As SqlParameter
        Dim adp As New SqlDataAdapter
        cmdDel = New SqlCommand("DeleteGroup_UserByID", con)
        cmdUpd = New SqlCommand("UpdateGroup_UserByID", con)
        cmdIns = New SqlCommand("InsertGroup_UserByID", con)

        cmdDel.CommandType = CommandType.StoredProcedure
        cmdUpd.CommandType = CommandType.StoredProcedure
        cmdIns.CommandType = CommandType.StoredProcedure

        cmdDel.Transaction = Trans
        cmdUpd.Transaction = Trans
        cmdIns.Transaction = Trans

        adp.DeleteCommand = cmdDel
        adp.UpdateCommand = cmdUpd
        adp.InsertCommand = cmdIns

        Param = adp.DeleteCommand.Parameters.Add( _
                     New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                                      ParameterDirection.Input, False, _
                                      CType(0, Byte), CType(0, Byte), _
                                      "GU_ID", DataRowVersion.Current, 0))
        ' The delete key comes from the Original GU_ID, because a Deleted row has no Current
        ' version.
        Param.SourceColumn = "GU_ID"
        Param.SourceVersion = DataRowVersion.Original
        adp.DeleteCommand.Parameters.Add( _
                 New SqlParameter("@GU_ID", SqlDbType.Int, 16, _
                                  ParameterDirection.Output, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GU_ID", DataRowVersion.Current, 0))
        adp.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GU_ID", DataRowVersion.Current, 0))
        ' In this table, GM_ID is an ordinary data column sent as stored in the row. Nothing here
        ' checks it against Group_Master.
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@GM_ID", SqlDbType.Int, 10, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GM_ID", DataRowVersion.Current, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@Staff_User_ID", SqlDbType.Int, 10, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "Staff_User_ID", DataRowVersion.Current, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@PL_ID", SqlDbType.Int, 10, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "PL_ID", DataRowVersion.Current, 0))
        ' Precision 6 with scale 2 allows four digits before the point and two after. 99.5 and
        ' 9999.99 fit, but 10000 does not, and sending it fails.
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@Percentage", SqlDbType.Decimal, 6, _
                                  ParameterDirection.Input, False, _
                                  CType(6, Byte), CType(2, Byte), _
                                  "Percentage", DataRowVersion.Current, 0))
        ' @OKeyVal reads the Original GU_ID, like the other O parameters.
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@OKeyVal", SqlDbType.Int, 16, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GU_ID", DataRowVersion.Original, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@OGM_ID", SqlDbType.Int, 10, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GM_ID", DataRowVersion.Original, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@OStaff_User_ID", SqlDbType.Int, 10, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "Staff_User_ID", DataRowVersion.Original, 0))
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@OPL_ID", SqlDbType.Int, 10, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "PL_ID", DataRowVersion.Original, 0))
        ' OPercentage uses the same precision and scale as @Percentage, so the loaded and edited
        ' values reach the procedure in the same form.
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@OPercentage", SqlDbType.Decimal, 6, _
                                  ParameterDirection.Input, False, _
                                  CType(6, Byte), CType(2, Byte), _
                                  "Percentage", DataRowVersion.Original, 0))
        ' The returned GU_ID is copied back into the row after each update call, because
        ' UpdatedRowSource is OutputParameters.
        adp.UpdateCommand.Parameters.Add( _
                 New SqlParameter("@GU_ID", SqlDbType.Int, 16, _
                                  ParameterDirection.Output, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GU_ID", DataRowVersion.Current, 0))
        adp.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' An Added row has no Original version, so the insert sends Current values only. @KeyVal
        ' carries whatever GU_ID the new row holds before the call.
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@KeyVal", SqlDbType.Int, 16, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GU_ID", DataRowVersion.Current, 0))
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@GM_ID", SqlDbType.Int, 10, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GM_ID", DataRowVersion.Current, 0))
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@Staff_User_ID", SqlDbType.Int, 10, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "Staff_User_ID", DataRowVersion.Current, 0))
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@PL_ID", SqlDbType.Int, 10, _
                                  ParameterDirection.Input, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "PL_ID", DataRowVersion.Current, 0))
        ' Insert uses the same Decimal(6,2) limits for Percentage as the update.
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@Percentage", SqlDbType.Decimal, 6, _
                                  ParameterDirection.Input, False, _
                                  CType(6, Byte), CType(2, Byte), _
                                  "Percentage", DataRowVersion.Current, 0))
        adp.InsertCommand.Parameters.Add( _
                 New SqlParameter("@GU_ID", SqlDbType.Int, 16, _
                                  ParameterDirection.Output, False, _
                                  CType(0, Byte), CType(0, Byte), _
                                  "GU_ID", DataRowVersion.Current, 0))
        adp.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' ********************************************************************************
        ' ONLY UPDATE WHEN CHANGES HAVE BEEN MADE
        ' ********************************************************************************

        If ds.HasChanges Then
            Try
                ' HasChanges is true for changes in any table of the DataSet; if only other tables
                ' changed, this call sends nothing. Rows go one at a time inside Trans.
                adp.Update(ds, "Group_User")
                ' Deleted rows leave the table here, so they do not affect the returned key.
                ds.Tables("Group_User").AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

        ' ********************************************************************************
        ' Pass the ID of the last row back to calling routine
        ' ********************************************************************************
        If ds.Tables("Group_User").Rows.Count > 0 Then
            ' The last row by position wins. Example: with rows keyed 8 then 3, 3 is returned.
            ApplyDsToGroup_User = CInt(ds.Tables("Group_User").Rows(ds.Tables("Group_User").Rows.Count - 1)("GU_ID"))
        Else
            ApplyDsToGroup_User = 0
        End If

    End Function

    Public Shared Function ExecProcSelectLogByID(ByVal intLog_ID As Integer, ByVal conTemp As SqlConnection, ByVal TransTemp As SqlTransaction, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim con As New SqlConnection
        Dim cmd As SqlCommand
        Dim param As SqlParameter
        Dim adp As SqlDataAdapter
        Dim ds As DataSet

        If conTemp Is Nothing Then
            con = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            con = conTemp
        End If
        ' A non-Nothing TransTemp has to belong to conTemp; a connection built here has no
        ' transaction.
        cmd = New SqlCommand("SelectLogByID", con, TransTemp)
        adp = New SqlDataAdapter(cmd)
        ds = New DataSet("SelectLog")

        cmd.CommandType = CommandType.StoredProcedure

        param = cmd.Parameters.Add("@KeyVal", SqlDbType.Int)
        param.Value = intLog_ID

        Try
            If conTemp Is Nothing Then
                con.Open()
            End If
            ' Populate the dataset that is returned.
            adp.FillSchema(ds, SchemaType.Source, "Log")
            ' FillSchema runs the procedure once for schema, then Fill runs it again for the rows
            ' of table Log.
            adp.Fill(ds, "Log")

            If conTemp Is Nothing Then
                con.Close()
            End If
        Catch ex As Exception
            ' Only the connection this method opened is closed on failure; the exception is then
            ' rethrown.
            If conTemp Is Nothing Then
                con.Close()
            End If
            Throw ex
        End Try

        ' Table Log exists in the returned DataSet even when no row matched, so
        ' Tables("Log").Rows.Count is 0 rather than the table being missing.
        Return ds

    End Function

End Class
