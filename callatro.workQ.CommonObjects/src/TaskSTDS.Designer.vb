'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("TaskSTDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class TaskSTDS
    Inherits Global.System.Data.DataSet
    
    Private tableClient_Master As Client_MasterDataTable
    
    Private tableOutcome_Master As Outcome_MasterDataTable
    
    Private tableTask_Reasons As Task_ReasonsDataTable
    
    Private tableGlobal_Bindings As Global_BindingsDataTable
    
    Private tablePriority As PriorityDataTable
    
    Private tableWorkflow_Instance As Workflow_InstanceDataTable
    
    Private tableActivity_Binding As Activity_BindingDataTable
    
    Private tableTask_Detail As Task_DetailDataTable
    
    Private tableBusiness_Master As Business_MasterDataTable
    
    Private tableProject_Master As Project_MasterDataTable
    
    Private tableUser_Master As User_MasterDataTable
    
    Private tableActivity_Master As Activity_MasterDataTable
    
    Private tableContact_Master As Contact_MasterDataTable
    
    Private tableTask_Master As Task_MasterDataTable
    
    Private relationFK_Activity_Binding_Global_Bindings As Global.System.Data.DataRelation
    
    Private relationFK_Task_Detail_Outcome_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Detail_Task_Reasons As Global.System.Data.DataRelation
    
    Private relationFK_Project_Master_Business_Master As Global.System.Data.DataRelation
    
    Private relationFK_Client_Master_User_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Detail_User_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Detail_User_Master1 As Global.System.Data.DataRelation
    
    Private relationFK_Task_Detail_User_Master2 As Global.System.Data.DataRelation
    
    Private relationFK_Project_Master_User_Master As Global.System.Data.DataRelation
    
    Private relationFK_Activity_Master_Activity_Binding As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_Business_Master As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_Client_Master As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_User_Master As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_User_Master1 As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_User_Master2 As Global.System.Data.DataRelation
    
    Private relationFK_Task_Detail_Task_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Master_Activity_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Master_Business_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Master_Client_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Master_Contact_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Master_Global_Bindings As Global.System.Data.DataRelation
    
    Private relationFK_Task_Master_Priority As Global.System.Data.DataRelation
    
    Private relationFK_Task_Master_Project_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Master_User_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Master_User_Master1 As Global.System.Data.DataRelation
    
    Private relationFK_Task_Master_Workflow_Instance As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Client_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Client_MasterDataTable(ds.Tables("Client_Master")))
            End If
            If (Not (ds.Tables("Outcome_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Outcome_MasterDataTable(ds.Tables("Outcome_Master")))
            End If
            If (Not (ds.Tables("Task_Reasons")) Is Nothing) Then
                MyBase.Tables.Add(New Task_ReasonsDataTable(ds.Tables("Task_Reasons")))
            End If
            If (Not (ds.Tables("Global_Bindings")) Is Nothing) Then
                MyBase.Tables.Add(New Global_BindingsDataTable(ds.Tables("Global_Bindings")))
            End If
            If (Not (ds.Tables("Priority")) Is Nothing) Then
                MyBase.Tables.Add(New PriorityDataTable(ds.Tables("Priority")))
            End If
            If (Not (ds.Tables("Workflow_Instance")) Is Nothing) Then
                MyBase.Tables.Add(New Workflow_InstanceDataTable(ds.Tables("Workflow_Instance")))
            End If
            If (Not (ds.Tables("Activity_Binding")) Is Nothing) Then
                MyBase.Tables.Add(New Activity_BindingDataTable(ds.Tables("Activity_Binding")))
            End If
            If (Not (ds.Tables("Task_Detail")) Is Nothing) Then
                MyBase.Tables.Add(New Task_DetailDataTable(ds.Tables("Task_Detail")))
            End If
            If (Not (ds.Tables("Business_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Business_MasterDataTable(ds.Tables("Business_Master")))
            End If
            If (Not (ds.Tables("Project_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Project_MasterDataTable(ds.Tables("Project_Master")))
            End If
            If (Not (ds.Tables("User_Master")) Is Nothing) Then
                MyBase.Tables.Add(New User_MasterDataTable(ds.Tables("User_Master")))
            End If
            If (Not (ds.Tables("Activity_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Activity_MasterDataTable(ds.Tables("Activity_Master")))
            End If
            If (Not (ds.Tables("Contact_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Contact_MasterDataTable(ds.Tables("Contact_Master")))
            End If
            If (Not (ds.Tables("Task_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Task_MasterDataTable(ds.Tables("Task_Master")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Client_Master() As Client_MasterDataTable
        Get
            Return Me.tableClient_Master
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Outcome_Master() As Outcome_MasterDataTable
        Get
            Return Me.tableOutcome_Master
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Task_Reasons() As Task_ReasonsDataTable
        Get
            Return Me.tableTask_Reasons
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Global_Bindings() As Global_BindingsDataTable
        Get
            Return Me.tableGlobal_Bindings
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Priority() As PriorityDataTable
        Get
            Return Me.tablePriority
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Workflow_Instance() As Workflow_InstanceDataTable
        Get
            Return Me.tableWorkflow_Instance
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Activity_Binding() As Activity_BindingDataTable
        Get
            Return Me.tableActivity_Binding
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Task_Detail() As Task_DetailDataTable
        Get
            Return Me.tableTask_Detail
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Business_Master() As Business_MasterDataTable
        Get
            Return Me.tableBusiness_Master
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Project_Master() As Project_MasterDataTable
        Get
            Return Me.tableProject_Master
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property User_Master() As User_MasterDataTable
        Get
            Return Me.tableUser_Master
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Activity_Master() As Activity_MasterDataTable
        Get
            Return Me.tableActivity_Master
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Contact_Master() As Contact_MasterDataTable
        Get
            Return Me.tableContact_Master
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Task_Master() As Task_MasterDataTable
        Get
            Return Me.tableTask_Master
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As TaskSTDS = CType(MyBase.Clone,TaskSTDS)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Client_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Client_MasterDataTable(ds.Tables("Client_Master")))
            End If
            If (Not (ds.Tables("Outcome_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Outcome_MasterDataTable(ds.Tables("Outcome_Master")))
            End If
            If (Not (ds.Tables("Task_Reasons")) Is Nothing) Then
                MyBase.Tables.Add(New Task_ReasonsDataTable(ds.Tables("Task_Reasons")))
            End If
            If (Not (ds.Tables("Global_Bindings")) Is Nothing) Then
                MyBase.Tables.Add(New Global_BindingsDataTable(ds.Tables("Global_Bindings")))
            End If
            If (Not (ds.Tables("Priority")) Is Nothing) Then
                MyBase.Tables.Add(New PriorityDataTable(ds.Tables("Priority")))
            End If
            If (Not (ds.Tables("Workflow_Instance")) Is Nothing) Then
                MyBase.Tables.Add(New Workflow_InstanceDataTable(ds.Tables("Workflow_Instance")))
            End If
            If (Not (ds.Tables("Activity_Binding")) Is Nothing) Then
                MyBase.Tables.Add(New Activity_BindingDataTable(ds.Tables("Activity_Binding")))
            End If
            If (Not (ds.Tables("Task_Detail")) Is Nothing) Then
                MyBase.Tables.Add(New Task_DetailDataTable(ds.Tables("Task_Detail")))
            End If
            If (Not (ds.Tables("Business_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Business_MasterDataTable(ds.Tables("Business_Master")))
            End If
            If (Not (ds.Tables("Project_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Project_MasterDataTable(ds.Tables("Project_Master")))
            End If
            If (Not (ds.Tables("User_Master")) Is Nothing) Then
                MyBase.Tables.Add(New User_MasterDataTable(ds.Tables("User_Master")))
            End If
            If (Not (ds.Tables("Activity_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Activity_MasterDataTable(ds.Tables("Activity_Master")))
            End If
            If (Not (ds.Tables("Contact_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Contact_MasterDataTable(ds.Tables("Contact_Master")))
            End If
            If (Not (ds.Tables("Task_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Task_MasterDataTable(ds.Tables("Task_Master")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableClient_Master = CType(MyBase.Tables("Client_Master"),Client_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClient_Master) Is Nothing) Then
                Me.tableClient_Master.InitVars
            End If
        End If
        Me.tableOutcome_Master = CType(MyBase.Tables("Outcome_Master"),Outcome_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOutcome_Master) Is Nothing) Then
                Me.tableOutcome_Master.InitVars
            End If
        End If
        Me.tableTask_Reasons = CType(MyBase.Tables("Task_Reasons"),Task_ReasonsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTask_Reasons) Is Nothing) Then
                Me.tableTask_Reasons.InitVars
            End If
        End If
        Me.tableGlobal_Bindings = CType(MyBase.Tables("Global_Bindings"),Global_BindingsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGlobal_Bindings) Is Nothing) Then
                Me.tableGlobal_Bindings.InitVars
            End If
        End If
        Me.tablePriority = CType(MyBase.Tables("Priority"),PriorityDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePriority) Is Nothing) Then
                Me.tablePriority.InitVars
            End If
        End If
        Me.tableWorkflow_Instance = CType(MyBase.Tables("Workflow_Instance"),Workflow_InstanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWorkflow_Instance) Is Nothing) Then
                Me.tableWorkflow_Instance.InitVars
            End If
        End If
        Me.tableActivity_Binding = CType(MyBase.Tables("Activity_Binding"),Activity_BindingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableActivity_Binding) Is Nothing) Then
                Me.tableActivity_Binding.InitVars
            End If
        End If
        Me.tableTask_Detail = CType(MyBase.Tables("Task_Detail"),Task_DetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTask_Detail) Is Nothing) Then
                Me.tableTask_Detail.InitVars
            End If
        End If
        Me.tableBusiness_Master = CType(MyBase.Tables("Business_Master"),Business_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBusiness_Master) Is Nothing) Then
                Me.tableBusiness_Master.InitVars
            End If
        End If
        Me.tableProject_Master = CType(MyBase.Tables("Project_Master"),Project_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProject_Master) Is Nothing) Then
                Me.tableProject_Master.InitVars
            End If
        End If
        Me.tableUser_Master = CType(MyBase.Tables("User_Master"),User_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUser_Master) Is Nothing) Then
                Me.tableUser_Master.InitVars
            End If
        End If
        Me.tableActivity_Master = CType(MyBase.Tables("Activity_Master"),Activity_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableActivity_Master) Is Nothing) Then
                Me.tableActivity_Master.InitVars
            End If
        End If
        Me.tableContact_Master = CType(MyBase.Tables("Contact_Master"),Contact_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableContact_Master) Is Nothing) Then
                Me.tableContact_Master.InitVars
            End If
        End If
        Me.tableTask_Master = CType(MyBase.Tables("Task_Master"),Task_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTask_Master) Is Nothing) Then
                Me.tableTask_Master.InitVars
            End If
        End If
        Me.relationFK_Activity_Binding_Global_Bindings = Me.Relations("FK_Activity_Binding_Global_Bindings")
        Me.relationFK_Task_Detail_Outcome_Master = Me.Relations("FK_Task_Detail_Outcome_Master")
        Me.relationFK_Task_Detail_Task_Reasons = Me.Relations("FK_Task_Detail_Task_Reasons")
        Me.relationFK_Project_Master_Business_Master = Me.Relations("FK_Project_Master_Business_Master")
        Me.relationFK_Client_Master_User_Master = Me.Relations("FK_Client_Master_User_Master")
        Me.relationFK_Task_Detail_User_Master = Me.Relations("FK_Task_Detail_User_Master")
        Me.relationFK_Task_Detail_User_Master1 = Me.Relations("FK_Task_Detail_User_Master1")
        Me.relationFK_Task_Detail_User_Master2 = Me.Relations("FK_Task_Detail_User_Master2")
        Me.relationFK_Project_Master_User_Master = Me.Relations("FK_Project_Master_User_Master")
        Me.relationFK_Activity_Master_Activity_Binding = Me.Relations("FK_Activity_Master_Activity_Binding")
        Me.relationFK_Contact_Master_Business_Master = Me.Relations("FK_Contact_Master_Business_Master")
        Me.relationFK_Contact_Master_Client_Master = Me.Relations("FK_Contact_Master_Client_Master")
        Me.relationFK_Contact_Master_User_Master = Me.Relations("FK_Contact_Master_User_Master")
        Me.relationFK_Contact_Master_User_Master1 = Me.Relations("FK_Contact_Master_User_Master1")
        Me.relationFK_Contact_Master_User_Master2 = Me.Relations("FK_Contact_Master_User_Master2")
        Me.relationFK_Task_Detail_Task_Master = Me.Relations("FK_Task_Detail_Task_Master")
        Me.relationFK_Task_Master_Activity_Master = Me.Relations("FK_Task_Master_Activity_Master")
        Me.relationFK_Task_Master_Business_Master = Me.Relations("FK_Task_Master_Business_Master")
        Me.relationFK_Task_Master_Client_Master = Me.Relations("FK_Task_Master_Client_Master")
        Me.relationFK_Task_Master_Contact_Master = Me.Relations("FK_Task_Master_Contact_Master")
        Me.relationFK_Task_Master_Global_Bindings = Me.Relations("FK_Task_Master_Global_Bindings")
        Me.relationFK_Task_Master_Priority = Me.Relations("FK_Task_Master_Priority")
        Me.relationFK_Task_Master_Project_Master = Me.Relations("FK_Task_Master_Project_Master")
        Me.relationFK_Task_Master_User_Master = Me.Relations("FK_Task_Master_User_Master")
        Me.relationFK_Task_Master_User_Master1 = Me.Relations("FK_Task_Master_User_Master1")
        Me.relationFK_Task_Master_Workflow_Instance = Me.Relations("FK_Task_Master_Workflow_Instance")
    End Sub
    
End Class
