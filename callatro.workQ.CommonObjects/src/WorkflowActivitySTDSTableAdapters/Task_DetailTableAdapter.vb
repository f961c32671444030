' Reads and writes rows of the dbo.Task_Detail table through one SqlDataAdapter, moving data
' between the database and the typed Task_DetailDataTable of WorkflowActivitySTDS. The adapter,
' its connection and the one select command are each built lazily on first access, and they all
' share the single SqlConnection held in _connection, so setting Connection or Transaction
' repoints every command at once. Fill and GetData run the select. The table-based Update
' overloads let the adapter choose insert, update or delete from each row's state. Insert, Delete
' and the column-by-column Update overloads fill command parameters by position and run one
' statement directly. Updates and deletes only touch a row whose every column still holds the
' values it had when read.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Data.Common
Imports System.Data.SqlClient



Namespace WorkflowActivitySTDSTableAdapters

    ''' <summary>
    ''' Component that owns the SQL for Task_Detail and the objects that run it. Nothing is built in
    ''' the constructor beyond the ClearBeforeFill flag; the first touch of Adapter, Connection or
    ''' CommandCollection builds what it needs. The parameter lists built in InitAdapter and the
    ''' index-based assignments in Insert, Delete and Update must stay in the same order, because
    ''' the methods address parameters only by position.
    ''' </summary>
    <ToolboxItem(True),
     DesignerCategory("code"),
     HelpKeyword("vs.data.TableAdapter"),
     Designer("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),
     DataObject(True)>
    Public Class Task_DetailTableAdapter
        Inherits Component

        ''' <summary>
        ''' Holds the insert, update and delete commands plus the table mapping; SelectCommand is
        ''' assigned from CommandCollection(0) on each Fill or GetData call rather than here.
        ''' </summary>
        Private WithEvents _adapter As SqlDataAdapter

        ''' <summary>
        ''' The one connection shared by every command of this instance; stays Nothing until
        ''' Connection is first read or set.
        ''' </summary>
        Private _connection As SqlConnection

        ''' <summary>
        ''' Last transaction pushed onto the commands; Nothing means the commands run outside any
        ''' transaction.
        ''' </summary>
        Private _transaction As SqlTransaction

        ''' <summary>
        ''' One-element array whose only entry is the unfiltered select, built by
        ''' InitCommandCollection.
        ''' </summary>
        Private _commandCollection() As SqlCommand

        ''' <summary>
        ''' When True, Fill empties the target table before loading so the result holds only the
        ''' rows just read.
        ''' </summary>
        Private _clearBeforeFill As Boolean

        ''' <summary>
        ''' Sets ClearBeforeFill to True, so by default Fill replaces the table contents instead of
        ''' merging into them.
        ''' </summary>
        <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        ''' <summary>
        ''' Lazy accessor: the first read runs InitAdapter, which also builds the connection through
        ''' the Connection getter, so this never returns Nothing.
        ''' </summary>
        <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         DebuggerNonUserCode()>
        Protected Friend ReadOnly Property Adapter() As SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        ''' <summary>
        ''' Getter builds a connection from settings on first use; the setter hands the new
        ''' connection to the adapter's three commands and to every select command.
        ''' </summary>
        <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         DebuggerNonUserCode()>
        Friend Property Connection() As SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(value As SqlConnection)
                ' The field must be stored before Adapter is touched below: if the adapter does
                ' not exist yet, InitAdapter reads Connection and would otherwise build a second
                ' connection from settings instead of using this value.
                Me._connection = value
                ' Only the adapter's insert, delete and update commands are updated here;
                ' SelectCommand is not touched because Fill and GetData reassign it from
                ' CommandCollection each time.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Reading CommandCollection builds the select command if it is missing, so after
                ' this loop every command of this instance points at the new connection.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        Me.CommandCollection(i).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        ''' <summary>
        ''' Setting this pushes the same transaction onto every command so that a caller can run
        ''' Fill, Update, Insert and Delete as one unit of work. The commands keep their own
        ''' Connection, so the transaction should belong to that same connection, or SqlClient
        ''' refuses to execute the command.
        ''' </summary>
        <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         DebuggerNonUserCode()>
        Friend Property Transaction() As SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set(value As SqlTransaction)
                ' The loop below reads CommandCollection and the checks after it read Adapter, so
                ' setting a transaction forces both lazy builds first.
                Me._transaction = value
                ' Unlike the Connection setter, entries are not checked for Nothing here;
                ' InitCommandCollection fills the only slot, so the loop does not meet an empty
                ' one.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' SelectCommand is not set here; it gets the transaction indirectly because Fill
                ' assigns CommandCollection(0), which the loop above already updated.
                If ((Not (Me.Adapter) Is Nothing) AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing) AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing) AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property

        ''' <summary>
        ''' Lazily built array of select commands; index 0 is the only entry and is used by both
        ''' Fill and GetData.
        ''' </summary>
        <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         DebuggerNonUserCode()>
        Protected ReadOnly Property CommandCollection() As SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        ''' <summary>
        ''' Read only by Fill; GetData always loads into a new empty table and ignores this flag.
        ''' </summary>
        <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         DebuggerNonUserCode()>
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' Builds the adapter: maps result columns to the Task_Detail table and creates the delete,
        ''' insert and update commands with optimistic-concurrency WHERE clauses. Each command takes
        ''' its connection from the Connection property, so a connection set earlier is reused and
        ''' otherwise one is built from settings.
        ''' </summary>
        <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         DebuggerNonUserCode()>
        Private Sub InitAdapter()
            Me._adapter = New SqlDataAdapter()
            ' SqlDataAdapter names the first result set "Table"; this mapping sends it to the
            ' dataset table "Task_Detail", which is also the name Update(dataSet) passes.
            Dim tableMapping As DataTableMapping = New DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Task_Detail"
            ' Each of the 16 column mappings keeps the same name on both sides; they still have to
            ' exist so that the mapped table lines up with Task_Detail's columns.
            tableMapping.ColumnMappings.Add("TaskDtl_ID", "TaskDtl_ID")
            tableMapping.ColumnMappings.Add("TaskMast_ID", "TaskMast_ID")
            tableMapping.ColumnMappings.Add("Role_ID", "Role_ID")
            tableMapping.ColumnMappings.Add("AssignedTo_ID", "AssignedTo_ID")
            tableMapping.ColumnMappings.Add("AssignedFrom_ID", "AssignedFrom_ID")
            tableMapping.ColumnMappings.Add("ReviewDate", "ReviewDate")
            tableMapping.ColumnMappings.Add("NoReAllocs", "NoReAllocs")
            tableMapping.ColumnMappings.Add("TaskReason_ID", "TaskReason_ID")
            tableMapping.ColumnMappings.Add("MinutesOnTask", "MinutesOnTask")
            tableMapping.ColumnMappings.Add("FollowUpAssigner", "FollowUpAssigner")
            tableMapping.ColumnMappings.Add("FollowUpAssignee", "FollowUpAssignee")
            tableMapping.ColumnMappings.Add("Status", "Status")
            tableMapping.ColumnMappings.Add("CreateDate", "CreateDate")
            tableMapping.ColumnMappings.Add("User_ID", "User_ID")
            tableMapping.ColumnMappings.Add("OM_ID", "OM_ID")
            tableMapping.ColumnMappings.Add("ReviewDateNotified", "ReviewDateNotified")
            ' From here on the parameter order of each command is a contract: Delete, Insert and
            ' Update below set values by index, so inserting or reordering a parameter shifts
            ' every later index.
            Me._adapter.TableMappings.Add(tableMapping)
            ' Delete only removes the row if all 16 columns still equal their originally read
            ' values; if another writer changed any column, zero rows match and Adapter.Update
            ' raises a DBConcurrencyException for that row.
            Me._adapter.DeleteCommand = New SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' The two nullable datetime columns use a flag because NULL = NULL is not true in SQL.
            ' Example: when the original FollowUpAssigner is null, the flag is 1 and the value is
            ' DBNull, so the clause becomes (1 = 1 AND column IS NULL) OR (column = NULL), which
            ' is true only when the column is still null.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[Task_Detail] WHERE (([TaskDtl_ID] = @Original_TaskDtl_ID) AND ([TaskMast_ID] = @Original_TaskMast_ID) AND ([Role_ID] = @Original_Role_ID) AND ([AssignedTo_ID] = @Original_AssignedTo_ID) AND ([AssignedFrom_ID] = @Original_AssignedFrom_ID) AND ([ReviewDate] = @Original_ReviewDate) AND ([NoReAllocs] = @Original_NoReAllocs) AND ([TaskReason_ID] = @Original_TaskReason_ID) AND ([MinutesOnTask] = @Original_MinutesOnTask) AND ((@IsNull_FollowUpAssigner = 1 AND [FollowUpAssigner] IS NULL) OR ([FollowUpAssigner] = @Original_FollowUpAssigner)) AND ((@IsNull_FollowUpAssignee = 1 AND [FollowUpAssignee] IS NULL) OR ([FollowUpAssignee] = @Original_FollowUpAssignee)) AND ([Status] = @Original_Status) AND ([CreateDate] = @Original_CreateDate) AND ([User_ID] = @Original_User_ID) AND ([OM_ID] = @Original_OM_ID) AND ([ReviewDateNotified] = @Original_ReviewDateNotified))"
            Me._adapter.DeleteCommand.CommandType = CommandType.Text
            ' The delete parameters are 18 in all (indices 0 to 17), all bound to the Original
            ' version of the row so that edits made in memory do not affect which database row is
            ' matched.
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_TaskDtl_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "TaskDtl_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_TaskMast_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "TaskMast_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_Role_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "Role_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_AssignedTo_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "AssignedTo_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_AssignedFrom_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "AssignedFrom_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_ReviewDate", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "ReviewDate", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_NoReAllocs", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "NoReAllocs", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_TaskReason_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "TaskReason_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_MinutesOnTask", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "MinutesOnTask", DataRowVersion.Original, False, Nothing, "", "", ""))
            ' The True argument is SourceColumnNullMapping: during Adapter.Update this parameter
            ' becomes 1 when the original FollowUpAssigner is DBNull and 0 otherwise, which feeds
            ' the IS NULL branch of the WHERE clause.
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@IsNull_FollowUpAssigner", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "FollowUpAssigner", DataRowVersion.Original, True, Nothing, "", "", ""))
            ' Paired with the flag above; both read the same source column, one as a null test and
            ' one as the value.
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_FollowUpAssigner", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "FollowUpAssigner", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@IsNull_FollowUpAssignee", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "FollowUpAssignee", DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_FollowUpAssignee", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "FollowUpAssignee", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_Status", SqlDbType.SmallInt, 0, ParameterDirection.Input, 0, 0, "Status", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_CreateDate", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "CreateDate", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_User_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "User_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_OM_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "OM_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_ReviewDateNotified", SqlDbType.Bit, 0, ParameterDirection.Input, 0, 0, "ReviewDateNotified", DataRowVersion.Original, False, Nothing, "", "", ""))
            ' Insert writes every column except TaskDtl_ID, which the database assigns.
            Me._adapter.InsertCommand = New SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' The trailing SELECT reads the new row back by SCOPE_IDENTITY(), so when
            ' Adapter.Update inserts a row, the database-assigned TaskDtl_ID and any other stored
            ' values are copied into the in-memory DataRow. The statements are separated by a
            ' CR/LF pair.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[Task_Detail] ([TaskMast_ID], [Role_ID], [AssignedTo_ID], [AssignedFrom_ID], [ReviewDate], [NoReAllocs], [TaskReason_ID], [MinutesOnTask], [FollowUpAssigner], [FollowUpAssignee], [Status], [CreateDate], [User_ID], [OM_ID], [ReviewDateNotified]) VALUES (@TaskMast_ID, @Role_ID, @AssignedTo_ID, @AssignedFrom_ID, @ReviewDate, @NoReAllocs, @TaskReason_ID, @MinutesOnTask, @FollowUpAssigner, @FollowUpAssignee, @Status, @CreateDate, @User_ID, @OM_ID, @ReviewDateNotified);" & vbCrLf & "SELECT TaskDtl_ID, TaskMast_ID, Role_ID, AssignedTo_ID, AssignedFrom_ID, ReviewDate, NoReAllocs, TaskReason_ID, MinutesOnTask, FollowUpAssigner, FollowUpAssignee, Status, CreateDate, User_ID, OM_ID, ReviewDateNotified FROM Task_Detail WHERE (TaskDtl_ID = SCOPE_IDENTITY())"
            Me._adapter.InsertCommand.CommandType = CommandType.Text
            ' The 15 insert parameters (indices 0 to 14) read the Current row version, in the same
            ' column order as the INSERT list.
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@TaskMast_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "TaskMast_ID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "Role_ID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@AssignedTo_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "AssignedTo_ID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@AssignedFrom_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "AssignedFrom_ID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@ReviewDate", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "ReviewDate", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@NoReAllocs", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "NoReAllocs", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@TaskReason_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "TaskReason_ID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@MinutesOnTask", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "MinutesOnTask", DataRowVersion.Current, False, Nothing, "", "", ""))
            ' FollowUpAssigner and FollowUpAssignee are the two columns that Insert and Update
            ' below may set to DBNull.
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@FollowUpAssigner", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "FollowUpAssigner", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@FollowUpAssignee", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "FollowUpAssignee", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@Status", SqlDbType.SmallInt, 0, ParameterDirection.Input, 0, 0, "Status", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "CreateDate", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "User_ID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@OM_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "OM_ID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@ReviewDateNotified", SqlDbType.Bit, 0, ParameterDirection.Input, 0, 0, "ReviewDateNotified", DataRowVersion.Current, False, Nothing, "", "", ""))
            ' Update writes all 15 non-key columns from the current row values but matches the
            ' target row on all 16 original values, with the same null handling as the delete
            ' command.
            Me._adapter.UpdateCommand = New SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' TaskDtl_ID is in the WHERE clause but not in the SET list, so the key never changes;
            ' the trailing SELECT re-reads the row by @TaskDtl_ID so that any stored changes flow
            ' back into the DataRow after Adapter.Update.
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[Task_Detail] SET [TaskMast_ID] = @TaskMast_ID, [Role_ID] = @Role_ID, [AssignedTo_ID] = @AssignedTo_ID, [AssignedFrom_ID] = @AssignedFrom_ID, [ReviewDate] = @ReviewDate, [NoReAllocs] = @NoReAllocs, [TaskReason_ID] = @TaskReason_ID, [MinutesOnTask] = @MinutesOnTask, [FollowUpAssigner] = @FollowUpAssigner, [FollowUpAssignee] = @FollowUpAssignee, [Status] = @Status, [CreateDate] = @CreateDate, [User_ID] = @User_ID, [OM_ID] = @OM_ID, [ReviewDateNotified] = @ReviewDateNotified WHERE (([TaskDtl_ID] = @Original_TaskDtl_ID) AND ([TaskMast_ID] = @Original_TaskMast_ID) AND ([Role_ID] = @Original_Role_ID) AND ([AssignedTo_ID] = @Original_AssignedTo_ID) AND ([AssignedFrom_ID] = @Original_AssignedFrom_ID) AND ([ReviewDate] = @Original_ReviewDate) AND ([NoReAllocs] = @Original_NoReAllocs) AND ([TaskReason_ID] = @Original_TaskReason_ID) AND ([MinutesOnTask] = @Original_MinutesOnTask) AND ((@IsNull_FollowUpAssigner = 1 AND [FollowUpAssigner] IS NULL) OR ([FollowUpAssigner] = @Original_FollowUpAssigner)) AND ((@IsNull_FollowUpAssignee = 1 AND [FollowUpAssignee] IS NULL) OR ([FollowUpAssignee] = @Original_FollowUpAssignee)) AND ([Status] = @Original_Status) AND ([CreateDate] = @Original_CreateDate) AND ([User_ID] = @Original_User_ID) AND ([OM_ID] = @Original_OM_ID) AND ([ReviewDateNotified] = @Original_ReviewDateNotified));" & vbCrLf & "SELECT TaskDtl_ID, TaskMast_ID, Role_ID, AssignedTo_ID, AssignedFrom_ID, ReviewDate, NoReAllocs, TaskReason_ID, MinutesOnTask, FollowUpAssigner, FollowUpAssignee, Status, CreateDate, User_ID, OM_ID, ReviewDateNotified FROM Task_Detail WHERE (TaskDtl_ID = @TaskDtl_ID)"
            Me._adapter.UpdateCommand.CommandType = CommandType.Text
            ' Indices 0 to 14 take the new values from the Current version, in the SET-list order.
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@TaskMast_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "TaskMast_ID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Role_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "Role_ID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@AssignedTo_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "AssignedTo_ID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@AssignedFrom_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "AssignedFrom_ID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@ReviewDate", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "ReviewDate", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@NoReAllocs", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "NoReAllocs", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@TaskReason_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "TaskReason_ID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@MinutesOnTask", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "MinutesOnTask", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@FollowUpAssigner", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "FollowUpAssigner", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@FollowUpAssignee", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "FollowUpAssignee", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Status", SqlDbType.SmallInt, 0, ParameterDirection.Input, 0, 0, "Status", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@CreateDate", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "CreateDate", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "User_ID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@OM_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "OM_ID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@ReviewDateNotified", SqlDbType.Bit, 0, ParameterDirection.Input, 0, 0, "ReviewDateNotified", DataRowVersion.Current, False, Nothing, "", "", ""))
            ' Indices 15 to 32 take the Original version and mirror the delete command's
            ' parameters in the same order, each shifted by 15.
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_TaskDtl_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "TaskDtl_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_TaskMast_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "TaskMast_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_Role_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "Role_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_AssignedTo_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "AssignedTo_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_AssignedFrom_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "AssignedFrom_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_ReviewDate", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "ReviewDate", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_NoReAllocs", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "NoReAllocs", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_TaskReason_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "TaskReason_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_MinutesOnTask", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "MinutesOnTask", DataRowVersion.Original, False, Nothing, "", "", ""))
            ' Same SourceColumnNullMapping flag as in the delete command, here at index 24; the
            ' FollowUpAssignee flag sits at index 26.
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@IsNull_FollowUpAssigner", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "FollowUpAssigner", DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_FollowUpAssigner", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "FollowUpAssigner", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@IsNull_FollowUpAssignee", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "FollowUpAssignee", DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_FollowUpAssignee", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "FollowUpAssignee", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_Status", SqlDbType.SmallInt, 0, ParameterDirection.Input, 0, 0, "Status", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_CreateDate", SqlDbType.DateTime, 0, ParameterDirection.Input, 0, 0, "CreateDate", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_User_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "User_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_OM_ID", SqlDbType.Int, 0, ParameterDirection.Input, 0, 0, "OM_ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_ReviewDateNotified", SqlDbType.Bit, 0, ParameterDirection.Input, 0, 0, "ReviewDateNotified", DataRowVersion.Original, False, Nothing, "", "", ""))
            ' Index 33, the last parameter, is used only by the trailing SELECT; it reads the
            ' Current TaskDtl_ID, which equals the original because the key is never updated.
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@TaskDtl_ID", SqlDbType.Int, 4, ParameterDirection.Input, 0, 0, "TaskDtl_ID", DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        ''' <summary>
        ''' Creates the connection closed, with its connection string taken from the application
        ''' settings; opening is left to the adapter or to the Insert, Delete and Update methods.
        ''' </summary>
        <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         DebuggerNonUserCode()>
        Private Sub InitConnection()
            Me._connection = New SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.ConnectionString
        End Sub

        ''' <summary>
        ''' Builds the select used by Fill and GetData: one unfiltered query over all 16 columns, so
        ''' every call reads the whole table.
        ''' </summary>
        <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         DebuggerNonUserCode()>
        Private Sub InitCommandCollection()
            ' New SqlCommand(0) {} makes an array with upper bound 0, that is, exactly one slot.
            Me._commandCollection = New SqlCommand(0) {}
            Me._commandCollection(0) = New SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Column order here matches the column mappings, so loaded values land in the right
            ' columns of Task_DetailDataTable.
            Me._commandCollection(0).CommandText = "SELECT TaskDtl_ID, TaskMast_ID, Role_ID, AssignedTo_ID, AssignedFrom_ID, ReviewDate, NoReAllocs, TaskReason_ID, MinutesOnTask, FollowUpAssigner, FollowUpAssignee, Status, CreateDate, User_ID, OM_ID, ReviewDateNotified FROM dbo.Task_Detail"
            Me._commandCollection(0).CommandType = CommandType.Text
        End Sub

        ''' <summary>
        ''' Loads every Task_Detail row into the given table and returns the number of rows added or
        ''' refreshed, as reported by DbDataAdapter.Fill. A Nothing table fails at Clear when
        ''' ClearBeforeFill is True.
        ''' </summary>
        <HelpKeyword("vs.data.TableAdapter"),
         GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         DebuggerNonUserCode(),
         DataObjectMethod(DataObjectMethodType.Fill, True)>
        Public Overridable Function Fill(ByVal dataTable As WorkflowActivitySTDS.Task_DetailDataTable) As Integer
            ' Assigned on every call so the select always carries the current connection and
            ' transaction set on CommandCollection(0).
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With ClearBeforeFill False, rows already in the table are kept; Fill refreshes rows
            ' whose primary key matches, if the table defines one, and appends the rest.
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            ' The adapter opens the connection for the read if it is closed and restores the
            ' closed state afterwards; a connection the caller already opened stays open.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        ''' <summary>
        ''' Like Fill, but returns a new table holding every Task_Detail row, so ClearBeforeFill has
        ''' no effect; on an empty table in the database it returns an empty table rather than
        ''' Nothing.
        ''' </summary>
        <DebuggerNonUserCode(),
         DataObjectMethod(DataObjectMethodType.Select, True),
         HelpKeyword("vs.data.TableAdapter"),
         GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Overridable Function GetData() As WorkflowActivitySTDS.Task_DetailDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' A fresh table each call means repeated GetData calls never share or merge rows.
            Dim dataTable As WorkflowActivitySTDS.Task_DetailDataTable = New WorkflowActivitySTDS.Task_DetailDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Sends every pending change in the table: Added rows go through InsertCommand, Modified
        ''' rows through UpdateCommand and Deleted rows through DeleteCommand. Returns the number of
        ''' rows written; a row matching no database row raises DBConcurrencyException.
        ''' </summary>
        <DebuggerNonUserCode(),
         GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         HelpKeyword("vs.data.TableAdapter")>
        Public Overridable Overloads Function Update(ByVal dataTable As WorkflowActivitySTDS.Task_DetailDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        ''' <summary>
        ''' Same as the table overload, but looks the table up by the name "Task_Detail", which the
        ''' mapping built in InitAdapter ties to the source table.
        ''' </summary>
        <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         DebuggerNonUserCode(),
         HelpKeyword("vs.data.TableAdapter")>
        Public Overridable Overloads Function Update(ByVal dataSet As WorkflowActivitySTDS) As Integer
            ' Unchanged rows are skipped, so a dataset with no pending edits returns 0 without
            ' running any command.
            Return Me.Adapter.Update(dataSet, "Task_Detail")
        End Function

        ''' <summary>
        ''' Sends the pending change of a single row by wrapping it in a one-element array; the
        ''' row's RowState decides which command runs.
        ''' </summary>
        <DebuggerNonUserCode(),
         HelpKeyword("vs.data.TableAdapter"),
         GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Overridable Overloads Function Update(ByVal dataRow As DataRow) As Integer
            Dim rowAdapter As SqlDataAdapter = Me.Adapter
            ' New DataRow(0) {} creates a one-slot array, the shape
            ' DbDataAdapter.Update(DataRow()) expects.
            Dim rows As DataRow() = New DataRow(0) {}
            rows(0) = dataRow
            Return rowAdapter.Update(rows)
        End Function

        ''' <summary>
        ''' Sends the pending changes of the given rows only, in array order, using the same
        ''' commands and concurrency rules as the table overloads.
        ''' </summary>
        <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         HelpKeyword("vs.data.TableAdapter"),
         DebuggerNonUserCode()>
        Public Overridable Overloads Function Update(ByVal dataRows() As DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

        ''' <summary>
        ''' Deletes one row by matching all 16 of its original column values; returns the rows
        ''' affected, so 0 means no row still had exactly those values and nothing is thrown, unlike
        ''' Adapter.Update. The parameter indices line up with the order built in InitAdapter.
        ''' </summary>
        <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         DebuggerNonUserCode(),
         DataObjectMethod(DataObjectMethodType.Delete, True),
         HelpKeyword("vs.data.TableAdapter")>
        Public Overridable Overloads Function Delete(ByVal Original_TaskDtl_ID As Integer, ByVal Original_TaskMast_ID As Integer, ByVal Original_Role_ID As Integer, ByVal Original_AssignedTo_ID As Integer, ByVal Original_AssignedFrom_ID As Integer, ByVal Original_ReviewDate As Date, ByVal Original_NoReAllocs As Integer, ByVal Original_TaskReason_ID As Integer, ByVal Original_MinutesOnTask As Integer, ByVal Original_FollowUpAssigner As Nullable(Of Date), ByVal Original_FollowUpAssignee As Nullable(Of Date), ByVal Original_Status As Short, ByVal Original_CreateDate As Date, ByVal Original_User_ID As Integer, ByVal Original_OM_ID As Integer, ByVal Original_ReviewDateNotified As Boolean) As Integer
            ' Indices 0 to 8 follow the delete parameter order; 9 to 12 are the two flag/value
            ' pairs for the nullable columns.
            Me.Adapter.DeleteCommand.Parameters(0).Value = Original_TaskDtl_ID
            Me.Adapter.DeleteCommand.Parameters(1).Value = Original_TaskMast_ID
            Me.Adapter.DeleteCommand.Parameters(2).Value = Original_Role_ID
            Me.Adapter.DeleteCommand.Parameters(3).Value = Original_AssignedTo_ID
            Me.Adapter.DeleteCommand.Parameters(4).Value = Original_AssignedFrom_ID
            Me.Adapter.DeleteCommand.Parameters(5).Value = Original_ReviewDate
            Me.Adapter.DeleteCommand.Parameters(6).Value = Original_NoReAllocs
            Me.Adapter.DeleteCommand.Parameters(7).Value = Original_TaskReason_ID
            Me.Adapter.DeleteCommand.Parameters(8).Value = Original_MinutesOnTask
            ' The null flags are set by hand here because SourceColumnNullMapping only applies
            ' when values come from a DataRow. Example: a FollowUpAssigner of Nothing gives flag 1
            ' and value DBNull, so only a row whose column is NULL matches.
            If (Original_FollowUpAssigner.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = 0
                Me.Adapter.DeleteCommand.Parameters(10).Value = Original_FollowUpAssigner.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = 1
                Me.Adapter.DeleteCommand.Parameters(10).Value = DBNull.Value
            End If
            If (Original_FollowUpAssignee.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = 0
                Me.Adapter.DeleteCommand.Parameters(12).Value = Original_FollowUpAssignee.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = 1
                Me.Adapter.DeleteCommand.Parameters(12).Value = DBNull.Value
            End If
            ' After the nullable pairs, every later index is one greater than the matching
            ' column's position in the WHERE clause would otherwise suggest; Status lands at 13
            ' and ReviewDateNotified at 17.
            Me.Adapter.DeleteCommand.Parameters(13).Value = Original_Status
            Me.Adapter.DeleteCommand.Parameters(14).Value = Original_CreateDate
            Me.Adapter.DeleteCommand.Parameters(15).Value = Original_User_ID
            Me.Adapter.DeleteCommand.Parameters(16).Value = Original_OM_ID
            Me.Adapter.DeleteCommand.Parameters(17).Value = Original_ReviewDateNotified
            ' The state before opening is recorded so the Finally block can put the connection
            ' back as the caller left it.
            Dim previousConnectionState As ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            ' Bitwise And tests the Open flag, so a connection already open, for example one owned
            ' by a caller's transaction, is not opened again.
            If ((Me.Adapter.DeleteCommand.Connection.State And ConnectionState.Open) <> ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery()
                Return returnValue
            Finally
                ' Only a connection that was Closed on entry is closed again, so a caller-opened
                ' connection stays open even if ExecuteNonQuery throws.
                If (previousConnectionState = ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Inserts one row and returns the rows affected by the INSERT, normally 1. The new
        ''' TaskDtl_ID is not returned: ExecuteNonQuery does not count the trailing SELECT, so
        ''' callers needing the key should add the row to a table and call Update instead.
        ''' </summary>
        <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         DebuggerNonUserCode(),
         HelpKeyword("vs.data.TableAdapter"),
         DataObjectMethod(DataObjectMethodType.Insert, True)>
        Public Overridable Overloads Function Insert(ByVal TaskMast_ID As Integer, ByVal Role_ID As Integer, ByVal AssignedTo_ID As Integer, ByVal AssignedFrom_ID As Integer, ByVal ReviewDate As Date, ByVal NoReAllocs As Integer, ByVal TaskReason_ID As Integer, ByVal MinutesOnTask As Integer, ByVal FollowUpAssigner As Nullable(Of Date), ByVal FollowUpAssignee As Nullable(Of Date), ByVal Status As Short, ByVal CreateDate As Date, ByVal User_ID As Integer, ByVal OM_ID As Integer, ByVal ReviewDateNotified As Boolean) As Integer
            ' Indices 0 to 14 follow the INSERT column order; the two nullable datetime values go
            ' to 8 and 9, and there are no flag parameters in this command.
            Me.Adapter.InsertCommand.Parameters(0).Value = TaskMast_ID
            Me.Adapter.InsertCommand.Parameters(1).Value = Role_ID
            Me.Adapter.InsertCommand.Parameters(2).Value = AssignedTo_ID
            Me.Adapter.InsertCommand.Parameters(3).Value = AssignedFrom_ID
            Me.Adapter.InsertCommand.Parameters(4).Value = ReviewDate
            Me.Adapter.InsertCommand.Parameters(5).Value = NoReAllocs
            Me.Adapter.InsertCommand.Parameters(6).Value = TaskReason_ID
            Me.Adapter.InsertCommand.Parameters(7).Value = MinutesOnTask
            ' A Nothing value is sent as DBNull.Value, which stores NULL in FollowUpAssigner; a
            ' value type could not carry this case, hence the Nullable parameter.
            If (FollowUpAssigner.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = FollowUpAssigner.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = DBNull.Value
            End If
            If (FollowUpAssignee.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = FollowUpAssignee.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(10).Value = Status
            Me.Adapter.InsertCommand.Parameters(11).Value = CreateDate
            Me.Adapter.InsertCommand.Parameters(12).Value = User_ID
            Me.Adapter.InsertCommand.Parameters(13).Value = OM_ID
            Me.Adapter.InsertCommand.Parameters(14).Value = ReviewDateNotified
            ' Same open-if-needed and close-only-if-we-opened pattern as Delete, so the caller's
            ' connection state is preserved on success and on failure.
            Dim previousConnectionState As ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And ConnectionState.Open) <> ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open()
            End If
            Try
                ' Any SQL error, such as a constraint violation, passes up to the caller after the
                ' Finally block has restored the connection state.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery()
                Return returnValue
            Finally
                If (previousConnectionState = ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Updates one row: the first 15 arguments are new values, the next 16 are the values the
        ''' row must still hold for the update to apply, and the last is the key the trailing SELECT
        ''' reads back. Returns the rows affected, so 0 means the row changed or vanished since it
        ''' was read.
        ''' </summary>
        <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         DebuggerNonUserCode(),
         HelpKeyword("vs.data.TableAdapter"),
         DataObjectMethod(DataObjectMethodType.Update, True)>
        Public Overridable Overloads Function Update(ByVal TaskMast_ID As Integer, ByVal Role_ID As Integer, ByVal AssignedTo_ID As Integer, ByVal AssignedFrom_ID As Integer, ByVal ReviewDate As Date, ByVal NoReAllocs As Integer, ByVal TaskReason_ID As Integer, ByVal MinutesOnTask As Integer, ByVal FollowUpAssigner As Nullable(Of Date), ByVal FollowUpAssignee As Nullable(Of Date), ByVal Status As Short, ByVal CreateDate As Date, ByVal User_ID As Integer, ByVal OM_ID As Integer, ByVal ReviewDateNotified As Boolean, ByVal Original_TaskDtl_ID As Integer, ByVal Original_TaskMast_ID As Integer, ByVal Original_Role_ID As Integer, ByVal Original_AssignedTo_ID As Integer, ByVal Original_AssignedFrom_ID As Integer, ByVal Original_ReviewDate As Date, ByVal Original_NoReAllocs As Integer, ByVal Original_TaskReason_ID As Integer, ByVal Original_MinutesOnTask As Integer, ByVal Original_FollowUpAssigner As Nullable(Of Date), ByVal Original_FollowUpAssignee As Nullable(Of Date), ByVal Original_Status As Short, ByVal Original_CreateDate As Date, ByVal Original_User_ID As Integer, ByVal Original_OM_ID As Integer, ByVal Original_ReviewDateNotified As Boolean, ByVal TaskDtl_ID As Integer) As Integer
            ' Indices 0 to 14 are the new values in SET-list order, with Nothing becoming DBNull
            ' for the two nullable columns.
            Me.Adapter.UpdateCommand.Parameters(0).Value = TaskMast_ID
            Me.Adapter.UpdateCommand.Parameters(1).Value = Role_ID
            Me.Adapter.UpdateCommand.Parameters(2).Value = AssignedTo_ID
            Me.Adapter.UpdateCommand.Parameters(3).Value = AssignedFrom_ID
            Me.Adapter.UpdateCommand.Parameters(4).Value = ReviewDate
            Me.Adapter.UpdateCommand.Parameters(5).Value = NoReAllocs
            Me.Adapter.UpdateCommand.Parameters(6).Value = TaskReason_ID
            Me.Adapter.UpdateCommand.Parameters(7).Value = MinutesOnTask
            If (FollowUpAssigner.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = FollowUpAssigner.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = DBNull.Value
            End If
            If (FollowUpAssignee.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = FollowUpAssignee.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(10).Value = Status
            Me.Adapter.UpdateCommand.Parameters(11).Value = CreateDate
            Me.Adapter.UpdateCommand.Parameters(12).Value = User_ID
            Me.Adapter.UpdateCommand.Parameters(13).Value = OM_ID
            Me.Adapter.UpdateCommand.Parameters(14).Value = ReviewDateNotified
            ' Indices 15 to 32 are the original values that form the WHERE clause, laid out
            ' exactly like the delete parameters shifted by 15.
            Me.Adapter.UpdateCommand.Parameters(15).Value = Original_TaskDtl_ID
            Me.Adapter.UpdateCommand.Parameters(16).Value = Original_TaskMast_ID
            Me.Adapter.UpdateCommand.Parameters(17).Value = Original_Role_ID
            Me.Adapter.UpdateCommand.Parameters(18).Value = Original_AssignedTo_ID
            Me.Adapter.UpdateCommand.Parameters(19).Value = Original_AssignedFrom_ID
            Me.Adapter.UpdateCommand.Parameters(20).Value = Original_ReviewDate
            Me.Adapter.UpdateCommand.Parameters(21).Value = Original_NoReAllocs
            Me.Adapter.UpdateCommand.Parameters(22).Value = Original_TaskReason_ID
            Me.Adapter.UpdateCommand.Parameters(23).Value = Original_MinutesOnTask
            ' Flag 0 with a real value matches the equality branch; flag 1 with DBNull matches
            ' only when the stored column is still NULL.
            If (Original_FollowUpAssigner.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = 0
                Me.Adapter.UpdateCommand.Parameters(25).Value = Original_FollowUpAssigner.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = 1
                Me.Adapter.UpdateCommand.Parameters(25).Value = DBNull.Value
            End If
            If (Original_FollowUpAssignee.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = 0
                Me.Adapter.UpdateCommand.Parameters(27).Value = Original_FollowUpAssignee.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = 1
                Me.Adapter.UpdateCommand.Parameters(27).Value = DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(28).Value = Original_Status
            Me.Adapter.UpdateCommand.Parameters(29).Value = Original_CreateDate
            Me.Adapter.UpdateCommand.Parameters(30).Value = Original_User_ID
            Me.Adapter.UpdateCommand.Parameters(31).Value = Original_OM_ID
            Me.Adapter.UpdateCommand.Parameters(32).Value = Original_ReviewDateNotified
            ' Only the trailing SELECT uses this value; since the SET list never includes
            ' TaskDtl_ID, passing any key other than the original only changes which row is read
            ' back.
            Me.Adapter.UpdateCommand.Parameters(33).Value = TaskDtl_ID
            ' Same connection handling as Insert and Delete: open only if not already open, close
            ' only if it was closed on entry.
            Dim previousConnectionState As ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And ConnectionState.Open) <> ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open()
            End If
            Try
                ' Counts only the rows changed by the UPDATE, so the trailing SELECT does not
                ' affect the result.
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery()
                Return returnValue
            Finally
                If (previousConnectionState = ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Shorter form of the full Update for callers who do not pass the key separately; the key
        ''' is never changed, so the original key doubles as the one the trailing SELECT reads back.
        ''' </summary>
        <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         DataObjectMethod(DataObjectMethodType.Update, True),
         DebuggerNonUserCode(),
         HelpKeyword("vs.data.TableAdapter")>
        Public Overridable Overloads Function Update(ByVal TaskMast_ID As Integer, ByVal Role_ID As Integer, ByVal AssignedTo_ID As Integer, ByVal AssignedFrom_ID As Integer, ByVal ReviewDate As Date, ByVal NoReAllocs As Integer, ByVal TaskReason_ID As Integer, ByVal MinutesOnTask As Integer, ByVal FollowUpAssigner As Nullable(Of Date), ByVal FollowUpAssignee As Nullable(Of Date), ByVal Status As Short, ByVal CreateDate As Date, ByVal User_ID As Integer, ByVal OM_ID As Integer, ByVal ReviewDateNotified As Boolean, ByVal Original_TaskDtl_ID As Integer, ByVal Original_TaskMast_ID As Integer, ByVal Original_Role_ID As Integer, ByVal Original_AssignedTo_ID As Integer, ByVal Original_AssignedFrom_ID As Integer, ByVal Original_ReviewDate As Date, ByVal Original_NoReAllocs As Integer, ByVal Original_TaskReason_ID As Integer, ByVal Original_MinutesOnTask As Integer, ByVal Original_FollowUpAssigner As Nullable(Of Date), ByVal Original_FollowUpAssignee As Nullable(Of Date), ByVal Original_Status As Short, ByVal Original_CreateDate As Date, ByVal Original_User_ID As Integer, ByVal Original_OM_ID As Integer, ByVal Original_ReviewDateNotified As Boolean) As Integer
            ' Original_TaskDtl_ID is passed twice: once as the key to match and once as TaskDtl_ID
            ' for the refresh, which is correct because the update never alters the key.
            Return Me.Update(TaskMast_ID, Role_ID, AssignedTo_ID, AssignedFrom_ID, ReviewDate, NoReAllocs, TaskReason_ID, MinutesOnTask, FollowUpAssigner, FollowUpAssignee, Status, CreateDate, User_ID, OM_ID, ReviewDateNotified, Original_TaskDtl_ID, Original_TaskMast_ID, Original_Role_ID, Original_AssignedTo_ID, Original_AssignedFrom_ID, Original_ReviewDate, Original_NoReAllocs, Original_TaskReason_ID, Original_MinutesOnTask, Original_FollowUpAssigner, Original_FollowUpAssignee, Original_Status, Original_CreateDate, Original_User_ID, Original_OM_ID, Original_ReviewDateNotified, Original_TaskDtl_ID)
        End Function
    End Class
End Namespace
