'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ContactSTDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ContactSTDS
    Inherits Global.System.Data.DataSet
    
    Private tableClient_Master As Client_MasterDataTable
    
    Private tableBusiness_Category As Business_CategoryDataTable
    
    Private tableClient_Category As Client_CategoryDataTable
    
    Private tableUser_Master As User_MasterDataTable
    
    Private tableContact_Methods As Contact_MethodsDataTable
    
    Private tableGender As GenderDataTable
    
    Private tableTitle As TitleDataTable
    
    Private tableSource As SourceDataTable
    
    Private tableObject_Tag As Object_TagDataTable
    
    Private tableBusiness_Master As Business_MasterDataTable
    
    Private tableGroup_Master As Group_MasterDataTable
    
    Private tableContact_Master As Contact_MasterDataTable
    
    Private tableRole_Master As Role_MasterDataTable
    
    Private relationFK_Client_Master_Client_Category As Global.System.Data.DataRelation
    
    Private relationFK_Client_Master_User_Master As Global.System.Data.DataRelation
    
    Private relationFK_Business_Master_Business_Category As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_Business_Master As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_Client_Master As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_Contact_Methods As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_Gender As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_Group_Master As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_Source As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_Title As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_User_Master As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_User_Master1 As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_User_Master2 As Global.System.Data.DataRelation
    
    Private relationFK_Contact_Master_Role_Master As Global.System.Data.DataRelation
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Client_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Client_MasterDataTable(ds.Tables("Client_Master")))
            End If
            If (Not (ds.Tables("Business_Category")) Is Nothing) Then
                MyBase.Tables.Add(New Business_CategoryDataTable(ds.Tables("Business_Category")))
            End If
            If (Not (ds.Tables("Client_Category")) Is Nothing) Then
                MyBase.Tables.Add(New Client_CategoryDataTable(ds.Tables("Client_Category")))
            End If
            If (Not (ds.Tables("User_Master")) Is Nothing) Then
                MyBase.Tables.Add(New User_MasterDataTable(ds.Tables("User_Master")))
            End If
            If (Not (ds.Tables("Contact_Methods")) Is Nothing) Then
                MyBase.Tables.Add(New Contact_MethodsDataTable(ds.Tables("Contact_Methods")))
            End If
            If (Not (ds.Tables("Gender")) Is Nothing) Then
                MyBase.Tables.Add(New GenderDataTable(ds.Tables("Gender")))
            End If
            If (Not (ds.Tables("Title")) Is Nothing) Then
                MyBase.Tables.Add(New TitleDataTable(ds.Tables("Title")))
            End If
            If (Not (ds.Tables("Source")) Is Nothing) Then
                MyBase.Tables.Add(New SourceDataTable(ds.Tables("Source")))
            End If
            If (Not (ds.Tables("Object_Tag")) Is Nothing) Then
                MyBase.Tables.Add(New Object_TagDataTable(ds.Tables("Object_Tag")))
            End If
            If (Not (ds.Tables("Business_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Business_MasterDataTable(ds.Tables("Business_Master")))
            End If
            If (Not (ds.Tables("Group_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Group_MasterDataTable(ds.Tables("Group_Master")))
            End If
            If (Not (ds.Tables("Contact_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Contact_MasterDataTable(ds.Tables("Contact_Master")))
            End If
            If (Not (ds.Tables("Role_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Role_MasterDataTable(ds.Tables("Role_Master")))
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
    Public ReadOnly Property Business_Category() As Business_CategoryDataTable
        Get
            Return Me.tableBusiness_Category
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Client_Category() As Client_CategoryDataTable
        Get
            Return Me.tableClient_Category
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
    Public ReadOnly Property Contact_Methods() As Contact_MethodsDataTable
        Get
            Return Me.tableContact_Methods
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Gender() As GenderDataTable
        Get
            Return Me.tableGender
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Title() As TitleDataTable
        Get
            Return Me.tableTitle
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Source() As SourceDataTable
        Get
            Return Me.tableSource
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Object_Tag() As Object_TagDataTable
        Get
            Return Me.tableObject_Tag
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
    Public ReadOnly Property Group_Master() As Group_MasterDataTable
        Get
            Return Me.tableGroup_Master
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
    Public ReadOnly Property Role_Master() As Role_MasterDataTable
        Get
            Return Me.tableRole_Master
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
        Dim cln As ContactSTDS = CType(MyBase.Clone,ContactSTDS)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("Client_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Client_MasterDataTable(ds.Tables("Client_Master")))
            End If
            If (Not (ds.Tables("Business_Category")) Is Nothing) Then
                MyBase.Tables.Add(New Business_CategoryDataTable(ds.Tables("Business_Category")))
            End If
            If (Not (ds.Tables("Client_Category")) Is Nothing) Then
                MyBase.Tables.Add(New Client_CategoryDataTable(ds.Tables("Client_Category")))
            End If
            If (Not (ds.Tables("User_Master")) Is Nothing) Then
                MyBase.Tables.Add(New User_MasterDataTable(ds.Tables("User_Master")))
            End If
            If (Not (ds.Tables("Contact_Methods")) Is Nothing) Then
                MyBase.Tables.Add(New Contact_MethodsDataTable(ds.Tables("Contact_Methods")))
            End If
            If (Not (ds.Tables("Gender")) Is Nothing) Then
                MyBase.Tables.Add(New GenderDataTable(ds.Tables("Gender")))
            End If
            If (Not (ds.Tables("Title")) Is Nothing) Then
                MyBase.Tables.Add(New TitleDataTable(ds.Tables("Title")))
            End If
            If (Not (ds.Tables("Source")) Is Nothing) Then
                MyBase.Tables.Add(New SourceDataTable(ds.Tables("Source")))
            End If
            If (Not (ds.Tables("Object_Tag")) Is Nothing) Then
                MyBase.Tables.Add(New Object_TagDataTable(ds.Tables("Object_Tag")))
            End If
            If (Not (ds.Tables("Business_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Business_MasterDataTable(ds.Tables("Business_Master")))
            End If
            If (Not (ds.Tables("Group_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Group_MasterDataTable(ds.Tables("Group_Master")))
            End If
            If (Not (ds.Tables("Contact_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Contact_MasterDataTable(ds.Tables("Contact_Master")))
            End If
            If (Not (ds.Tables("Role_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Role_MasterDataTable(ds.Tables("Role_Master")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tableBusiness_Category = CType(MyBase.Tables("Business_Category"),Business_CategoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBusiness_Category) Is Nothing) Then
                Me.tableBusiness_Category.InitVars
            End If
        End If
        Me.tableClient_Category = CType(MyBase.Tables("Client_Category"),Client_CategoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClient_Category) Is Nothing) Then
                Me.tableClient_Category.InitVars
            End If
        End If
        Me.tableUser_Master = CType(MyBase.Tables("User_Master"),User_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUser_Master) Is Nothing) Then
                Me.tableUser_Master.InitVars
            End If
        End If
        Me.tableContact_Methods = CType(MyBase.Tables("Contact_Methods"),Contact_MethodsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableContact_Methods) Is Nothing) Then
                Me.tableContact_Methods.InitVars
            End If
        End If
        Me.tableGender = CType(MyBase.Tables("Gender"),GenderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGender) Is Nothing) Then
                Me.tableGender.InitVars
            End If
        End If
        Me.tableTitle = CType(MyBase.Tables("Title"),TitleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTitle) Is Nothing) Then
                Me.tableTitle.InitVars
            End If
        End If
        Me.tableSource = CType(MyBase.Tables("Source"),SourceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSource) Is Nothing) Then
                Me.tableSource.InitVars
            End If
        End If
        Me.tableObject_Tag = CType(MyBase.Tables("Object_Tag"),Object_TagDataTable)
        If (initTable = true) Then
            If (Not (Me.tableObject_Tag) Is Nothing) Then
                Me.tableObject_Tag.InitVars
            End If
        End If
        Me.tableBusiness_Master = CType(MyBase.Tables("Business_Master"),Business_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBusiness_Master) Is Nothing) Then
                Me.tableBusiness_Master.InitVars
            End If
        End If
        Me.tableGroup_Master = CType(MyBase.Tables("Group_Master"),Group_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGroup_Master) Is Nothing) Then
                Me.tableGroup_Master.InitVars
            End If
        End If
        Me.tableContact_Master = CType(MyBase.Tables("Contact_Master"),Contact_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableContact_Master) Is Nothing) Then
                Me.tableContact_Master.InitVars
            End If
        End If
        Me.tableRole_Master = CType(MyBase.Tables("Role_Master"),Role_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRole_Master) Is Nothing) Then
                Me.tableRole_Master.InitVars
            End If
        End If
        Me.relationFK_Client_Master_Client_Category = Me.Relations("FK_Client_Master_Client_Category")
        Me.relationFK_Client_Master_User_Master = Me.Relations("FK_Client_Master_User_Master")
        Me.relationFK_Business_Master_Business_Category = Me.Relations("FK_Business_Master_Business_Category")
        Me.relationFK_Contact_Master_Business_Master = Me.Relations("FK_Contact_Master_Business_Master")
        Me.relationFK_Contact_Master_Client_Master = Me.Relations("FK_Contact_Master_Client_Master")
        Me.relationFK_Contact_Master_Contact_Methods = Me.Relations("FK_Contact_Master_Contact_Methods")
        Me.relationFK_Contact_Master_Gender = Me.Relations("FK_Contact_Master_Gender")
        Me.relationFK_Contact_Master_Group_Master = Me.Relations("FK_Contact_Master_Group_Master")
        Me.relationFK_Contact_Master_Source = Me.Relations("FK_Contact_Master_Source")
        Me.relationFK_Contact_Master_Title = Me.Relations("FK_Contact_Master_Title")
        Me.relationFK_Contact_Master_User_Master = Me.Relations("FK_Contact_Master_User_Master")
        Me.relationFK_Contact_Master_User_Master1 = Me.Relations("FK_Contact_Master_User_Master1")
        Me.relationFK_Contact_Master_User_Master2 = Me.Relations("FK_Contact_Master_User_Master2")
        Me.relationFK_Contact_Master_Role_Master = Me.Relations("FK_Contact_Master_Role_Master")
    End Sub
    
End Class
