Option Strict Off
Option Explicit On

Partial Public Class ContactSTDS
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "ContactSTDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ContactSTDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableClient_Master = New Client_MasterDataTable()
        MyBase.Tables.Add(Me.tableClient_Master)
        Me.tableBusiness_Category = New Business_CategoryDataTable()
        MyBase.Tables.Add(Me.tableBusiness_Category)
        Me.tableClient_Category = New Client_CategoryDataTable()
        MyBase.Tables.Add(Me.tableClient_Category)
        Me.tableUser_Master = New User_MasterDataTable()
        MyBase.Tables.Add(Me.tableUser_Master)
        Me.tableContact_Methods = New Contact_MethodsDataTable()
        MyBase.Tables.Add(Me.tableContact_Methods)
        Me.tableGender = New GenderDataTable()
        MyBase.Tables.Add(Me.tableGender)
        Me.tableTitle = New TitleDataTable()
        MyBase.Tables.Add(Me.tableTitle)
        Me.tableSource = New SourceDataTable()
        MyBase.Tables.Add(Me.tableSource)
        Me.tableObject_Tag = New Object_TagDataTable()
        MyBase.Tables.Add(Me.tableObject_Tag)
        Me.tableBusiness_Master = New Business_MasterDataTable()
        MyBase.Tables.Add(Me.tableBusiness_Master)
        Me.tableGroup_Master = New Group_MasterDataTable()
        MyBase.Tables.Add(Me.tableGroup_Master)
        Me.tableContact_Master = New Contact_MasterDataTable()
        MyBase.Tables.Add(Me.tableContact_Master)
        Me.tableRole_Master = New Role_MasterDataTable()
        MyBase.Tables.Add(Me.tableRole_Master)
        Me.relationFK_Client_Master_Client_Category = New Global.System.Data.DataRelation("FK_Client_Master_Client_Category", New Global.System.Data.DataColumn() {Me.tableClient_Category.CCat_IDColumn}, New Global.System.Data.DataColumn() {Me.tableClient_Master.CCat_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Client_Master_Client_Category)
        Me.relationFK_Client_Master_User_Master = New Global.System.Data.DataRelation("FK_Client_Master_User_Master", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableClient_Master.User_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Client_Master_User_Master)
        Me.relationFK_Business_Master_Business_Category = New Global.System.Data.DataRelation("FK_Business_Master_Business_Category", New Global.System.Data.DataColumn() {Me.tableBusiness_Category.BusinessCat_IDColumn}, New Global.System.Data.DataColumn() {Me.tableBusiness_Master.BusinessCat_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Business_Master_Business_Category)
        Me.relationFK_Contact_Master_Business_Master = New Global.System.Data.DataRelation("FK_Contact_Master_Business_Master", New Global.System.Data.DataColumn() {Me.tableBusiness_Master.Business_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.Business_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_Business_Master)
        Me.relationFK_Contact_Master_Client_Master = New Global.System.Data.DataRelation("FK_Contact_Master_Client_Master", New Global.System.Data.DataColumn() {Me.tableClient_Master.Client_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.Client_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_Client_Master)
        Me.relationFK_Contact_Master_Contact_Methods = New Global.System.Data.DataRelation("FK_Contact_Master_Contact_Methods", New Global.System.Data.DataColumn() {Me.tableContact_Methods.PrefContact_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.PrefContact_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_Contact_Methods)
        Me.relationFK_Contact_Master_Gender = New Global.System.Data.DataRelation("FK_Contact_Master_Gender", New Global.System.Data.DataColumn() {Me.tableGender.Gender_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.Gender_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_Gender)
        Me.relationFK_Contact_Master_Group_Master = New Global.System.Data.DataRelation("FK_Contact_Master_Group_Master", New Global.System.Data.DataColumn() {Me.tableGroup_Master.GM_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.GM_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_Group_Master)
        Me.relationFK_Contact_Master_Source = New Global.System.Data.DataRelation("FK_Contact_Master_Source", New Global.System.Data.DataColumn() {Me.tableSource.Source_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.Source_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_Source)
        Me.relationFK_Contact_Master_Title = New Global.System.Data.DataRelation("FK_Contact_Master_Title", New Global.System.Data.DataColumn() {Me.tableTitle.Title_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.Title_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_Title)
        Me.relationFK_Contact_Master_User_Master = New Global.System.Data.DataRelation("FK_Contact_Master_User_Master", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.ManagerUser_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_User_Master)
        Me.relationFK_Contact_Master_User_Master1 = New Global.System.Data.DataRelation("FK_Contact_Master_User_Master1", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.OwnerUser_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_User_Master1)
        Me.relationFK_Contact_Master_User_Master2 = New Global.System.Data.DataRelation("FK_Contact_Master_User_Master2", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.User_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_User_Master2)
        Me.relationFK_Contact_Master_Role_Master = New Global.System.Data.DataRelation("FK_Contact_Master_Role_Master", New Global.System.Data.DataColumn() {Me.tableRole_Master.Role_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.Role_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_Role_Master)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeClient_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeBusiness_Category() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeClient_Category() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeUser_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeContact_Methods() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeGender() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTitle() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSource() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeObject_Tag() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeBusiness_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeGroup_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeContact_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeRole_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As ContactSTDS = New ContactSTDS()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Client_MasterDataTable
        Inherits Global.System.Data.TypedTableBase(Of Client_MasterRow)
        
        Private columnClient_ID As Global.System.Data.DataColumn
        
        Private columnClientCode As Global.System.Data.DataColumn
        
        Private columnClientDesc As Global.System.Data.DataColumn
        
        Private columnCCat_ID As Global.System.Data.DataColumn
        
        Private columnUser_ID As Global.System.Data.DataColumn
        
        Private columnCreateDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Client_Master"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Client_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClient_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClientCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClientDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientDesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCat_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCat_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property User_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CreateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Client_MasterRow
            Get
                Return CType(Me.Rows(index),Client_MasterRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Client_MasterRowChanging As Client_MasterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Client_MasterRowChanged As Client_MasterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Client_MasterRowDeleting As Client_MasterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Client_MasterRowDeleted As Client_MasterRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddClient_MasterRow(ByVal row As Client_MasterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddClient_MasterRow(ByVal ClientCode As String, ByVal ClientDesc As String, ByVal parentClient_CategoryRowByFK_Client_Master_Client_Category As Client_CategoryRow, ByVal parentUser_MasterRowByFK_Client_Master_User_Master As User_MasterRow, ByVal CreateDate As Date) As Client_MasterRow
            Dim rowClient_MasterRow As Client_MasterRow = CType(Me.NewRow,Client_MasterRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ClientCode, ClientDesc, Nothing, Nothing, CreateDate}
            If (Not (parentClient_CategoryRowByFK_Client_Master_Client_Category) Is Nothing) Then
                columnValuesArray(3) = parentClient_CategoryRowByFK_Client_Master_Client_Category(0)
            End If
            If (Not (parentUser_MasterRowByFK_Client_Master_User_Master) Is Nothing) Then
                columnValuesArray(4) = parentUser_MasterRowByFK_Client_Master_User_Master(0)
            End If
            rowClient_MasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowClient_MasterRow)
            Return rowClient_MasterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByClient_ID(ByVal Client_ID As Integer) As Client_MasterRow
            Return CType(Me.Rows.Find(New Object() {Client_ID}),Client_MasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Client_MasterDataTable = CType(MyBase.Clone,Client_MasterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Client_MasterDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnClient_ID = MyBase.Columns("Client_ID")
            Me.columnClientCode = MyBase.Columns("ClientCode")
            Me.columnClientDesc = MyBase.Columns("ClientDesc")
            Me.columnCCat_ID = MyBase.Columns("CCat_ID")
            Me.columnUser_ID = MyBase.Columns("User_ID")
            Me.columnCreateDate = MyBase.Columns("CreateDate")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnClient_ID = New Global.System.Data.DataColumn("Client_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClient_ID)
            Me.columnClientCode = New Global.System.Data.DataColumn("ClientCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCode)
            Me.columnClientDesc = New Global.System.Data.DataColumn("ClientDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientDesc)
            Me.columnCCat_ID = New Global.System.Data.DataColumn("CCat_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCat_ID)
            Me.columnUser_ID = New Global.System.Data.DataColumn("User_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_ID)
            Me.columnCreateDate = New Global.System.Data.DataColumn("CreateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnClient_ID}, true))
            Me.columnClient_ID.AutoIncrement = true
            Me.columnClient_ID.AutoIncrementSeed = -1
            Me.columnClient_ID.AutoIncrementStep = -1
            Me.columnClient_ID.AllowDBNull = false
            Me.columnClient_ID.ReadOnly = true
            Me.columnClient_ID.Unique = true
            Me.columnClientCode.AllowDBNull = false
            Me.columnClientCode.MaxLength = 30
            Me.columnClientDesc.MaxLength = 150
            Me.columnCCat_ID.AllowDBNull = false
            Me.columnUser_ID.AllowDBNull = false
            Me.columnCreateDate.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewClient_MasterRow() As Client_MasterRow
            Return CType(Me.NewRow,Client_MasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Client_MasterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Client_MasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Client_MasterRowChanged(Me, New Client_MasterRowChangeEvent(CType(e.Row,Client_MasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Client_MasterRowChanging(Me, New Client_MasterRowChangeEvent(CType(e.Row,Client_MasterRow), e.Action))
        End Sub
        
    End Class
    
End Class
