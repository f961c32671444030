Option Strict Off
Option Explicit On

Namespace TaskSTDSTableAdapters
'''<summary>
'''Represents the connection and commands used to retrieve and save data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.ComponentModel.DataObjectAttribute(true),  _
 Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
    ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
Public Class Task_DetailTableAdapter
    Inherits Global.System.ComponentModel.Component
    
    Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
    
    Private _connection As Global.System.Data.SqlClient.SqlConnection
    
    Private _transaction As Global.System.Data.SqlClient.SqlTransaction
    
    Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
    
    Private _clearBeforeFill As Boolean
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.ClearBeforeFill = true
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
        Get
            If (Me._adapter Is Nothing) Then
                Me.InitAdapter
            End If
            Return Me._adapter
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
        Get
            If (Me._connection Is Nothing) Then
                Me.InitConnection
            End If
            Return Me._connection
        End Get
        Set
            Me._connection = value
            If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                Me.Adapter.InsertCommand.Connection = value
            End If
            If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                Me.Adapter.DeleteCommand.Connection = value
            End If
            If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                Me.Adapter.UpdateCommand.Connection = value
            End If
            Dim i As Integer = 0
            Do While (i < Me.CommandCollection.Length)
                If (Not (Me.CommandCollection(i)) Is Nothing) Then
                    CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                End If
                i = (i + 1)
            Loop
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
        Get
            Return Me._transaction
        End Get
        Set
            Me._transaction = value
            Dim i As Integer = 0
            Do While (i < Me.CommandCollection.Length)
                Me.CommandCollection(i).Transaction = Me._transaction
                i = (i + 1)
            Loop
            If ((Not (Me.Adapter) Is Nothing)  _
                        AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                Me.Adapter.DeleteCommand.Transaction = Me._transaction
            End If
            If ((Not (Me.Adapter) Is Nothing)  _
                        AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                Me.Adapter.InsertCommand.Transaction = Me._transaction
            End If
            If ((Not (Me.Adapter) Is Nothing)  _
                        AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                Me.Adapter.UpdateCommand.Transaction = Me._transaction
            End If
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
        Get
            If (Me._commandCollection Is Nothing) Then
                Me.InitCommandCollection
            End If
            Return Me._commandCollection
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property ClearBeforeFill() As Boolean
        Get
            Return Me._clearBeforeFill
        End Get
        Set
            Me._clearBeforeFill = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitAdapter()
        Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
        Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
        tableMapping.SourceTable = "Table"
        tableMapping.DataSetTable = "Task_Detail"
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
        Me._adapter.TableMappings.Add(tableMapping)
        Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
        Me._adapter.DeleteCommand.Connection = Me.Connection
        Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[Task_Detail] WHERE (([TaskDtl_ID] = @Original_TaskDtl_ID) AND"& _ 
            " ([TaskMast_ID] = @Original_TaskMast_ID) AND ([Role_ID] = @Original_Role_ID) AND "& _ 
            "([AssignedTo_ID] = @Original_AssignedTo_ID) AND ([AssignedFrom_ID] = @Original_A"& _ 
            "ssignedFrom_ID) AND ([ReviewDate] = @Original_ReviewDate) AND ([NoReAllocs] = @O"& _ 
            "riginal_NoReAllocs) AND ([TaskReason_ID] = @Original_TaskReason_ID) AND ([Minute"& _ 
            "sOnTask] = @Original_MinutesOnTask) AND ((@IsNull_FollowUpAssigner = 1 AND [Follo"& _ 
            "wUpAssigner] IS NULL) OR ([FollowUpAssigner] = @Original_FollowUpAssigner)) AND "& _ 
            "((@IsNull_FollowUpAssignee = 1 AND [FollowUpAssignee] IS NULL) OR ([FollowUpAssi"& _ 
            "gnee] = @Original_FollowUpAssignee)) AND ([Status] = @Original_Status) AND ([Cre"& _ 
            "ateDate] = @Original_CreateDate) AND ([User_ID] = @Original_User_ID) AND ([OM_ID"& _ 
            "] = @Original_OM_ID))"
        Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TaskDtl_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TaskDtl_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TaskMast_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TaskMast_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Role_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Role_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AssignedTo_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AssignedTo_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AssignedFrom_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AssignedFrom_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ReviewDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ReviewDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NoReAllocs", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NoReAllocs", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TaskReason_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TaskReason_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_MinutesOnTask", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MinutesOnTask", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_FollowUpAssigner", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FollowUpAssigner", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_FollowUpAssigner", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FollowUpAssigner", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_FollowUpAssignee", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FollowUpAssignee", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_FollowUpAssignee", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FollowUpAssignee", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Status", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Status", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CreateDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_User_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "User_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_OM_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OM_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
        Me._adapter.InsertCommand.Connection = Me.Connection
        Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[Task_Detail] ([TaskMast_ID], [Role_ID], [AssignedTo_ID], [Assi"& _ 
            "gnedFrom_ID], [ReviewDate], [NoReAllocs], [TaskReason_ID], [MinutesOnTask], [Fol"& _ 
            "lowUpAssigner], [FollowUpAssignee], [Status], [CreateDate], [User_ID], [OM_ID]) "& _ 
            "VALUES (@TaskMast_ID, @Role_ID, @AssignedTo_ID, @AssignedFrom_ID, @ReviewDate, @"& _ 
            "NoReAllocs, @TaskReason_ID, @MinutesOnTask, @FollowUpAssigner, @FollowUpAssignee"& _ 
            ", @Status, @CreateDate, @User_ID, @OM_ID);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT TaskDtl_ID,"& _ 
            " TaskMast_ID, Role_ID, AssignedTo_ID, AssignedFrom_ID, ReviewDate, NoReAllocs, T"& _ 
            "askReason_ID, MinutesOnTask, FollowUpAssigner, FollowUpAssignee, Status, CreateDa"& _ 
            "te, User_ID, OM_ID FROM Task_Detail WHERE (TaskDtl_ID = SCOPE_IDENTITY())"
        Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TaskMast_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TaskMast_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Role_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Role_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AssignedTo_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AssignedTo_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AssignedFrom_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AssignedFrom_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ReviewDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ReviewDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NoReAllocs", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NoReAllocs", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TaskReason_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TaskReason_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MinutesOnTask", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MinutesOnTask", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FollowUpAssigner", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FollowUpAssigner", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FollowUpAssignee", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FollowUpAssignee", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Status", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Status", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreateDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@User_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "User_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OM_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OM_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
        Me._adapter.UpdateCommand.Connection = Me.Connection
        Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[Task_Detail] SET [TaskMast_ID] = @TaskMast_ID, [Role_ID] = @Role_I"& _ 
            "D, [AssignedTo_ID] = @AssignedTo_ID, [AssignedFrom_ID] = @AssignedFrom_ID, [Revi"& _ 
            "ewDate] = @ReviewDate, [NoReAllocs] = @NoReAllocs, [TaskReason_ID] = @TaskReason"& _ 
            "_ID, [MinutesOnTask] = @MinutesOnTask, [FollowUpAssigner] = @FollowUpAssigner, ["& _ 
            "FollowUpAssignee] = @FollowUpAssignee, [Status] = @Status, [CreateDate] = @Creat"& _ 
            "eDate, [User_ID] = @User_ID, [OM_ID] = @OM_ID WHERE (([TaskDtl_ID] = @Original_T"& _ 
            "askDtl_ID) AND ([TaskMast_ID] = @Original_TaskMast_ID) AND ([Role_ID] = @Origina"& _ 
            "l_Role_ID) AND ([AssignedTo_ID] = @Original_AssignedTo_ID) AND ([AssignedFrom_ID"& _ 
            "] = @Original_AssignedFrom_ID) AND ([ReviewDate] = @Original_ReviewDate) AND ([N"& _ 
            "oReAllocs] = @Original_NoReAllocs) AND ([TaskReason_ID] = @Original_TaskReason_I"& _ 
            "D) AND ([MinutesOnTask] = @Original_MinutesOnTask) AND ((@IsNull_FollowUpAssigner"& _ 
            " = 1 AND [FollowUpAssigner] IS NULL) OR ([FollowUpAssigner] = @Original_FollowUp"& _ 
            "Assigner)) AND ((@IsNull_FollowUpAssignee = 1 AND [FollowUpAssignee] IS NULL) OR"& _ 
            " ([FollowUpAssignee] = @Original_FollowUpAssignee)) AND ([Status] = @Original_Sta"& _ 
            "tus) AND ([CreateDate] = @Original_CreateDate) AND ([User_ID] = @Original_User_I"& _ 
            "D) AND ([OM_ID] = @Original_OM_ID));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT TaskDtl_ID, TaskMast_ID, "& _ 
            "Role_ID, AssignedTo_ID, AssignedFrom_ID, ReviewDate, NoReAllocs, TaskReason_ID, "& _ 
            "MinutesOnTask, FollowUpAssigner, FollowUpAssignee, Status, CreateDate, User_ID, "& _ 
            "OM_ID FROM Task_Detail WHERE (TaskDtl_ID = @TaskDtl_ID)"
        Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TaskMast_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TaskMast_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Role_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Role_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AssignedTo_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AssignedTo_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AssignedFrom_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AssignedFrom_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ReviewDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ReviewDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NoReAllocs", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NoReAllocs", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TaskReason_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TaskReason_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MinutesOnTask", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MinutesOnTask", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FollowUpAssigner", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FollowUpAssigner", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FollowUpAssignee", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FollowUpAssignee", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Status", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Status", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreateDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@User_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "User_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OM_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OM_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TaskDtl_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TaskDtl_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TaskMast_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TaskMast_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Role_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Role_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AssignedTo_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AssignedTo_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AssignedFrom_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AssignedFrom_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ReviewDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ReviewDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NoReAllocs", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NoReAllocs", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TaskReason_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TaskReason_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_MinutesOnTask", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MinutesOnTask", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_FollowUpAssigner", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FollowUpAssigner", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_FollowUpAssigner", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FollowUpAssigner", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_FollowUpAssignee", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FollowUpAssignee", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_FollowUpAssignee", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FollowUpAssignee", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Status", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Status", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CreateDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_User_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "User_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_OM_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OM_ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TaskDtl_ID", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "TaskDtl_ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitConnection()
        Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        Me._connection.ConnectionString = My.MySettings.Default.workQDevelConnectionString
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitCommandCollection()
        Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
        Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
        Me._commandCollection(0).Connection = Me.Connection
        Me._commandCollection(0).CommandText = "SELECT TaskDtl_ID, TaskMast_ID, Role_ID, AssignedTo_ID, AssignedFrom_ID, ReviewD"& _ 
            "ate, NoReAllocs, TaskReason_ID, MinutesOnTask, FollowUpAssigner, FollowUpAssigne"& _ 
            "e, Status, CreateDate, User_ID, OM_ID FROM dbo.Task_Detail"
        Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
    Public Overloads Overridable Function Fill(ByVal dataTable As TaskSTDS.Task_DetailDataTable) As Integer
        Me.Adapter.SelectCommand = Me.CommandCollection(0)
        If (Me.ClearBeforeFill = true) Then
            dataTable.Clear
        End If
        Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
        Return returnValue
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
    Public Overloads Overridable Function GetData() As TaskSTDS.Task_DetailDataTable
        Me.Adapter.SelectCommand = Me.CommandCollection(0)
        Dim dataTable As TaskSTDS.Task_DetailDataTable = New TaskSTDS.Task_DetailDataTable()
        Me.Adapter.Fill(dataTable)
        Return dataTable
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Overridable Function Update(ByVal dataTable As TaskSTDS.Task_DetailDataTable) As Integer
        Return Me.Adapter.Update(dataTable)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Overridable Function Update(ByVal dataSet As TaskSTDS) As Integer
        Return Me.Adapter.Update(dataSet, "Task_Detail")
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
        Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
        Return Me.Adapter.Update(dataRows)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
    Public Overloads Overridable Function Delete( _
                ByVal Original_TaskDtl_ID As Integer,  _
                ByVal Original_TaskMast_ID As Integer,  _
                ByVal Original_Role_ID As Integer,  _
                ByVal Original_AssignedTo_ID As Integer,  _
                ByVal Original_AssignedFrom_ID As Integer,  _
                ByVal Original_ReviewDate As Date,  _
                ByVal Original_NoReAllocs As Integer,  _
                ByVal Original_TaskReason_ID As Integer,  _
                ByVal Original_MinutesOnTask As Integer,  _
                ByVal Original_FollowUpAssigner As Global.System.Nullable(Of Date),  _
                ByVal Original_FollowUpAssignee As Global.System.Nullable(Of Date),  _
                ByVal Original_Status As Short,  _
                ByVal Original_CreateDate As Date,  _
                ByVal Original_User_ID As Integer,  _
                ByVal Original_OM_ID As Integer) As Integer
        Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_TaskDtl_ID,Integer)
        Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_TaskMast_ID,Integer)
        Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_Role_ID,Integer)
        Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_AssignedTo_ID,Integer)
        Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_AssignedFrom_ID,Integer)
        Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_ReviewDate,Date)
        Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_NoReAllocs,Integer)
        Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_TaskReason_ID,Integer)
        Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_MinutesOnTask,Integer)
        If (Original_FollowUpAssigner.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_FollowUpAssigner.Value,Date)
        Else
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
        End If
        If (Original_FollowUpAssignee.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_FollowUpAssignee.Value,Date)
        Else
            Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
        End If
        Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_Status,Short)
        Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_CreateDate,Date)
        Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_User_ID,Integer)
        Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_OM_ID,Integer)
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
        If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.DeleteCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.DeleteCommand.Connection.Close
            End If
        End Try
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
    Public Overloads Overridable Function Insert( _
                ByVal TaskMast_ID As Integer,  _
                ByVal Role_ID As Integer,  _
                ByVal AssignedTo_ID As Integer,  _
                ByVal AssignedFrom_ID As Integer,  _
                ByVal ReviewDate As Date,  _
                ByVal NoReAllocs As Integer,  _
                ByVal TaskReason_ID As Integer,  _
                ByVal MinutesOnTask As Integer,  _
                ByVal FollowUpAssigner As Global.System.Nullable(Of Date),  _
                ByVal FollowUpAssignee As Global.System.Nullable(Of Date),  _
                ByVal Status As Short,  _
                ByVal CreateDate As Date,  _
                ByVal User_ID As Integer,  _
                ByVal OM_ID As Integer) As Integer
        Me.Adapter.InsertCommand.Parameters(0).Value = CType(TaskMast_ID,Integer)
        Me.Adapter.InsertCommand.Parameters(1).Value = CType(Role_ID,Integer)
        Me.Adapter.InsertCommand.Parameters(2).Value = CType(AssignedTo_ID,Integer)
        Me.Adapter.InsertCommand.Parameters(3).Value = CType(AssignedFrom_ID,Integer)
        Me.Adapter.InsertCommand.Parameters(4).Value = CType(ReviewDate,Date)
        Me.Adapter.InsertCommand.Parameters(5).Value = CType(NoReAllocs,Integer)
        Me.Adapter.InsertCommand.Parameters(6).Value = CType(TaskReason_ID,Integer)
        Me.Adapter.InsertCommand.Parameters(7).Value = CType(MinutesOnTask,Integer)
        If (FollowUpAssigner.HasValue = true) Then
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(FollowUpAssigner.Value,Date)
        Else
            Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
        End If
        If (FollowUpAssignee.HasValue = true) Then
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(FollowUpAssignee.Value,Date)
        Else
            Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
        End If
        Me.Adapter.InsertCommand.Parameters(10).Value = CType(Status,Short)
        Me.Adapter.InsertCommand.Parameters(11).Value = CType(CreateDate,Date)
        Me.Adapter.InsertCommand.Parameters(12).Value = CType(User_ID,Integer)
        Me.Adapter.InsertCommand.Parameters(13).Value = CType(OM_ID,Integer)
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
        If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.InsertCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.InsertCommand.Connection.Close
            End If
        End Try
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
    Public Overloads Overridable Function Update( _
                ByVal TaskMast_ID As Integer,  _
                ByVal Role_ID As Integer,  _
                ByVal AssignedTo_ID As Integer,  _
                ByVal AssignedFrom_ID As Integer,  _
                ByVal ReviewDate As Date,  _
                ByVal NoReAllocs As Integer,  _
                ByVal TaskReason_ID As Integer,  _
                ByVal MinutesOnTask As Integer,  _
                ByVal FollowUpAssigner As Global.System.Nullable(Of Date),  _
                ByVal FollowUpAssignee As Global.System.Nullable(Of Date),  _
                ByVal Status As Short,  _
                ByVal CreateDate As Date,  _
                ByVal User_ID As Integer,  _
                ByVal OM_ID As Integer,  _
                ByVal Original_TaskDtl_ID As Integer,  _
                ByVal Original_TaskMast_ID As Integer,  _
                ByVal Original_Role_ID As Integer,  _
                ByVal Original_AssignedTo_ID As Integer,  _
                ByVal Original_AssignedFrom_ID As Integer,  _
                ByVal Original_ReviewDate As Date,  _
                ByVal Original_NoReAllocs As Integer,  _
                ByVal Original_TaskReason_ID As Integer,  _
                ByVal Original_MinutesOnTask As Integer,  _
                ByVal Original_FollowUpAssigner As Global.System.Nullable(Of Date),  _
                ByVal Original_FollowUpAssignee As Global.System.Nullable(Of Date),  _
                ByVal Original_Status As Short,  _
                ByVal Original_CreateDate As Date,  _
                ByVal Original_User_ID As Integer,  _
                ByVal Original_OM_ID As Integer,  _
                ByVal TaskDtl_ID As Integer) As Integer
        Me.Adapter.UpdateCommand.Parameters(0).Value = CType(TaskMast_ID,Integer)
        Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Role_ID,Integer)
        Me.Adapter.UpdateCommand.Parameters(2).Value = CType(AssignedTo_ID,Integer)
        Me.Adapter.UpdateCommand.Parameters(3).Value = CType(AssignedFrom_ID,Integer)
        Me.Adapter.UpdateCommand.Parameters(4).Value = CType(ReviewDate,Date)
        Me.Adapter.UpdateCommand.Parameters(5).Value = CType(NoReAllocs,Integer)
        Me.Adapter.UpdateCommand.Parameters(6).Value = CType(TaskReason_ID,Integer)
        Me.Adapter.UpdateCommand.Parameters(7).Value = CType(MinutesOnTask,Integer)
        If (FollowUpAssigner.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(FollowUpAssigner.Value,Date)
        Else
            Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
        End If
        If (FollowUpAssignee.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(FollowUpAssignee.Value,Date)
        Else
            Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
        End If
        Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Status,Short)
        Me.Adapter.UpdateCommand.Parameters(11).Value = CType(CreateDate,Date)
        Me.Adapter.UpdateCommand.Parameters(12).Value = CType(User_ID,Integer)
        Me.Adapter.UpdateCommand.Parameters(13).Value = CType(OM_ID,Integer)
        Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_TaskDtl_ID,Integer)
        Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_TaskMast_ID,Integer)
        Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_Role_ID,Integer)
        Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_AssignedTo_ID,Integer)
        Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_AssignedFrom_ID,Integer)
        Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_ReviewDate,Date)
        Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_NoReAllocs,Integer)
        Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_TaskReason_ID,Integer)
        Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_MinutesOnTask,Integer)
        If (Original_FollowUpAssigner.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_FollowUpAssigner.Value,Date)
        Else
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
        End If
        If (Original_FollowUpAssignee.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Original_FollowUpAssignee.Value,Date)
        Else
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
        End If
        Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_Status,Short)
        Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Original_CreateDate,Date)
        Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_User_ID,Integer)
        Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Original_OM_ID,Integer)
        Me.Adapter.UpdateCommand.Parameters(31).Value = CType(TaskDtl_ID,Integer)
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
        If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.UpdateCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.UpdateCommand.Connection.Close
            End If
        End Try
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
    Public Overloads Overridable Function Update( _
                ByVal TaskMast_ID As Integer,  _
                ByVal Role_ID As Integer,  _
                ByVal AssignedTo_ID As Integer,  _
                ByVal AssignedFrom_ID As Integer,  _
                ByVal ReviewDate As Date,  _
                ByVal NoReAllocs As Integer,  _
                ByVal TaskReason_ID As Integer,  _
                ByVal MinutesOnTask As Integer,  _
                ByVal FollowUpAssigner As Global.System.Nullable(Of Date),  _
                ByVal FollowUpAssignee As Global.System.Nullable(Of Date),  _
                ByVal Status As Short,  _
                ByVal CreateDate As Date,  _
                ByVal User_ID As Integer,  _
                ByVal OM_ID As Integer,  _
                ByVal Original_TaskDtl_ID As Integer,  _
                ByVal Original_TaskMast_ID As Integer,  _
                ByVal Original_Role_ID As Integer,  _
                ByVal Original_AssignedTo_ID As Integer,  _
                ByVal Original_AssignedFrom_ID As Integer,  _
                ByVal Original_ReviewDate As Date,  _
                ByVal Original_NoReAllocs As Integer,  _
                ByVal Original_TaskReason_ID As Integer,  _
                ByVal Original_MinutesOnTask As Integer,  _
                ByVal Original_FollowUpAssigner As Global.System.Nullable(Of Date),  _
                ByVal Original_FollowUpAssignee As Global.System.Nullable(Of Date),  _
                ByVal Original_Status As Short,  _
                ByVal Original_CreateDate As Date,  _
                ByVal Original_User_ID As Integer,  _
                ByVal Original_OM_ID As Integer) As Integer
        Return Me.Update(TaskMast_ID, Role_ID, AssignedTo_ID, AssignedFrom_ID, ReviewDate, NoReAllocs, TaskReason_ID, MinutesOnTask, FollowUpAssigner, FollowUpAssignee, Status, CreateDate, User_ID, OM_ID, Original_TaskDtl_ID, Original_TaskMast_ID, Original_Role_ID, Original_AssignedTo_ID, Original_AssignedFrom_ID, Original_ReviewDate, Original_NoReAllocs, Original_TaskReason_ID, Original_MinutesOnTask, Original_FollowUpAssigner, Original_FollowUpAssignee, Original_Status, Original_CreateDate, Original_User_ID, Original_OM_ID, Original_TaskDtl_ID)
    End Function
End Class

End Namespace
