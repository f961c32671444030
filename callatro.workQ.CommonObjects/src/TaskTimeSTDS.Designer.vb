Option Strict Off
Option Explicit On

<System.Serializable(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.ComponentModel.ToolboxItem(true),  _
 System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 System.Xml.Serialization.XmlRootAttribute("TaskTimeSTDS"),  _
 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class TaskTimeSTDS
    Inherits Global.System.Data.DataSet
    
    Private tableBusiness_Master As Business_MasterDataTable
    
    Private tableProject_Master As Project_MasterDataTable
    
    Private tableRole_Project As Role_ProjectDataTable
    
    Private tableRole_User As Role_UserDataTable
    
    Private tableTask_Master As Task_MasterDataTable
    
    Private tableTask_Detail As Task_DetailDataTable
    
    Private tableTimeSheet_Record As TimeSheet_RecordDataTable
    
    Private tableRole_Master As Role_MasterDataTable
    
    Private tableUser_Master As User_MasterDataTable
    
    Private tableAvailableFilterColumns As AvailableFilterColumnsDataTable
    
    Private relationFK_Project_Master_Business_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Detail_Task_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Time_Record_Task_Master As Global.System.Data.DataRelation
    
    Private relationFK_Role_Project_Project_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Master_Business_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Master_Project_Master As Global.System.Data.DataRelation
    
    Private relationFK_Business_Master_User_Master As Global.System.Data.DataRelation
    
    Private relationFK_Project_Master_User_Master As Global.System.Data.DataRelation
    
    Private relationFK_Role_Project_Role_Master As Global.System.Data.DataRelation
    
    Private relationFK_Role_User_Role_Master As Global.System.Data.DataRelation
    
    Private relationFK_Role_User_User_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Master_User_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Detail_Role_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Detail_User_Master As Global.System.Data.DataRelation
    
    Private relationFK_Task_Detail_User_Master1 As Global.System.Data.DataRelation
    
    Private relationFK_Task_Detail_User_Master2 As Global.System.Data.DataRelation
    
    Private relationFK_Task_Time_Record_User_Master As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("Business_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Business_MasterDataTable(ds.Tables("Business_Master")))
            End If
            If (Not (ds.Tables("Project_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Project_MasterDataTable(ds.Tables("Project_Master")))
            End If
            If (Not (ds.Tables("Role_Project")) Is Nothing) Then
                MyBase.Tables.Add(New Role_ProjectDataTable(ds.Tables("Role_Project")))
            End If
            If (Not (ds.Tables("Role_User")) Is Nothing) Then
                MyBase.Tables.Add(New Role_UserDataTable(ds.Tables("Role_User")))
            End If
            If (Not (ds.Tables("Task_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Task_MasterDataTable(ds.Tables("Task_Master")))
            End If
            If (Not (ds.Tables("Task_Detail")) Is Nothing) Then
                MyBase.Tables.Add(New Task_DetailDataTable(ds.Tables("Task_Detail")))
            End If
            If (Not (ds.Tables("TimeSheet_Record")) Is Nothing) Then
                MyBase.Tables.Add(New TimeSheet_RecordDataTable(ds.Tables("TimeSheet_Record")))
            End If
            If (Not (ds.Tables("Role_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Role_MasterDataTable(ds.Tables("Role_Master")))
            End If
            If (Not (ds.Tables("User_Master")) Is Nothing) Then
                MyBase.Tables.Add(New User_MasterDataTable(ds.Tables("User_Master")))
            End If
            If (Not (ds.Tables("AvailableFilterColumns")) Is Nothing) Then
                MyBase.Tables.Add(New AvailableFilterColumnsDataTable(ds.Tables("AvailableFilterColumns")))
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
    Public ReadOnly Property Role_Project() As Role_ProjectDataTable
        Get
            Return Me.tableRole_Project
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Role_User() As Role_UserDataTable
        Get
            Return Me.tableRole_User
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
    Public ReadOnly Property TimeSheet_Record() As TimeSheet_RecordDataTable
        Get
            Return Me.tableTimeSheet_Record
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Role_Master() As Role_MasterDataTable
        Get
            Return Me.tableRole_Master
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
    Public ReadOnly Property AvailableFilterColumns() As AvailableFilterColumnsDataTable
        Get
            Return Me.tableAvailableFilterColumns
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
        Dim cln As TaskTimeSTDS = CType(MyBase.Clone,TaskTimeSTDS)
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
            If (Not (ds.Tables("Business_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Business_MasterDataTable(ds.Tables("Business_Master")))
            End If
            If (Not (ds.Tables("Project_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Project_MasterDataTable(ds.Tables("Project_Master")))
            End If
            If (Not (ds.Tables("Role_Project")) Is Nothing) Then
                MyBase.Tables.Add(New Role_ProjectDataTable(ds.Tables("Role_Project")))
            End If
            If (Not (ds.Tables("Role_User")) Is Nothing) Then
                MyBase.Tables.Add(New Role_UserDataTable(ds.Tables("Role_User")))
            End If
            If (Not (ds.Tables("Task_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Task_MasterDataTable(ds.Tables("Task_Master")))
            End If
            If (Not (ds.Tables("Task_Detail")) Is Nothing) Then
                MyBase.Tables.Add(New Task_DetailDataTable(ds.Tables("Task_Detail")))
            End If
            If (Not (ds.Tables("TimeSheet_Record")) Is Nothing) Then
                MyBase.Tables.Add(New TimeSheet_RecordDataTable(ds.Tables("TimeSheet_Record")))
            End If
            If (Not (ds.Tables("Role_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Role_MasterDataTable(ds.Tables("Role_Master")))
            End If
            If (Not (ds.Tables("User_Master")) Is Nothing) Then
                MyBase.Tables.Add(New User_MasterDataTable(ds.Tables("User_Master")))
            End If
            If (Not (ds.Tables("AvailableFilterColumns")) Is Nothing) Then
                MyBase.Tables.Add(New AvailableFilterColumnsDataTable(ds.Tables("AvailableFilterColumns")))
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
        Me.tableRole_Project = CType(MyBase.Tables("Role_Project"),Role_ProjectDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRole_Project) Is Nothing) Then
                Me.tableRole_Project.InitVars
            End If
        End If
        Me.tableRole_User = CType(MyBase.Tables("Role_User"),Role_UserDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRole_User) Is Nothing) Then
                Me.tableRole_User.InitVars
            End If
        End If
        Me.tableTask_Master = CType(MyBase.Tables("Task_Master"),Task_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTask_Master) Is Nothing) Then
                Me.tableTask_Master.InitVars
            End If
        End If
        Me.tableTask_Detail = CType(MyBase.Tables("Task_Detail"),Task_DetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTask_Detail) Is Nothing) Then
                Me.tableTask_Detail.InitVars
            End If
        End If
        Me.tableTimeSheet_Record = CType(MyBase.Tables("TimeSheet_Record"),TimeSheet_RecordDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTimeSheet_Record) Is Nothing) Then
                Me.tableTimeSheet_Record.InitVars
            End If
        End If
        Me.tableRole_Master = CType(MyBase.Tables("Role_Master"),Role_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRole_Master) Is Nothing) Then
                Me.tableRole_Master.InitVars
            End If
        End If
        Me.tableUser_Master = CType(MyBase.Tables("User_Master"),User_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUser_Master) Is Nothing) Then
                Me.tableUser_Master.InitVars
            End If
        End If
        Me.tableAvailableFilterColumns = CType(MyBase.Tables("AvailableFilterColumns"),AvailableFilterColumnsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAvailableFilterColumns) Is Nothing) Then
                Me.tableAvailableFilterColumns.InitVars
            End If
        End If
        Me.relationFK_Project_Master_Business_Master = Me.Relations("FK_Project_Master_Business_Master")
        Me.relationFK_Task_Detail_Task_Master = Me.Relations("FK_Task_Detail_Task_Master")
        Me.relationFK_Task_Time_Record_Task_Master = Me.Relations("FK_Task_Time_Record_Task_Master")
        Me.relationFK_Role_Project_Project_Master = Me.Relations("FK_Role_Project_Project_Master")
        Me.relationFK_Task_Master_Business_Master = Me.Relations("FK_Task_Master_Business_Master")
        Me.relationFK_Task_Master_Project_Master = Me.Relations("FK_Task_Master_Project_Master")
        Me.relationFK_Business_Master_User_Master = Me.Relations("FK_Business_Master_User_Master")
        Me.relationFK_Project_Master_User_Master = Me.Relations("FK_Project_Master_User_Master")
        Me.relationFK_Role_Project_Role_Master = Me.Relations("FK_Role_Project_Role_Master")
        Me.relationFK_Role_User_Role_Master = Me.Relations("FK_Role_User_Role_Master")
        Me.relationFK_Role_User_User_Master = Me.Relations("FK_Role_User_User_Master")
        Me.relationFK_Task_Master_User_Master = Me.Relations("FK_Task_Master_User_Master")
        Me.relationFK_Task_Detail_Role_Master = Me.Relations("FK_Task_Detail_Role_Master")
        Me.relationFK_Task_Detail_User_Master = Me.Relations("FK_Task_Detail_User_Master")
        Me.relationFK_Task_Detail_User_Master1 = Me.Relations("FK_Task_Detail_User_Master1")
        Me.relationFK_Task_Detail_User_Master2 = Me.Relations("FK_Task_Detail_User_Master2")
        Me.relationFK_Task_Time_Record_User_Master = Me.Relations("FK_Task_Time_Record_User_Master")
    End Sub
    
End Class
