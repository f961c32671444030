Partial Public Class TaskTimeSTDS
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "TaskTimeSTDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/TaskTimeSTDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableBusiness_Master = New Business_MasterDataTable()
        MyBase.Tables.Add(Me.tableBusiness_Master)
        Me.tableProject_Master = New Project_MasterDataTable()
        MyBase.Tables.Add(Me.tableProject_Master)
        Me.tableRole_Project = New Role_ProjectDataTable()
        MyBase.Tables.Add(Me.tableRole_Project)
        Me.tableRole_User = New Role_UserDataTable()
        MyBase.Tables.Add(Me.tableRole_User)
        Me.tableTask_Master = New Task_MasterDataTable()
        MyBase.Tables.Add(Me.tableTask_Master)
        Me.tableTask_Detail = New Task_DetailDataTable()
        MyBase.Tables.Add(Me.tableTask_Detail)
        Me.tableTimeSheet_Record = New TimeSheet_RecordDataTable()
        MyBase.Tables.Add(Me.tableTimeSheet_Record)
        Me.tableRole_Master = New Role_MasterDataTable()
        MyBase.Tables.Add(Me.tableRole_Master)
        Me.tableUser_Master = New User_MasterDataTable()
        MyBase.Tables.Add(Me.tableUser_Master)
        Me.tableAvailableFilterColumns = New AvailableFilterColumnsDataTable()
        MyBase.Tables.Add(Me.tableAvailableFilterColumns)
        Me.relationFK_Project_Master_Business_Master = New Global.System.Data.DataRelation("FK_Project_Master_Business_Master", New Global.System.Data.DataColumn() {Me.tableBusiness_Master.Business_IDColumn}, New Global.System.Data.DataColumn() {Me.tableProject_Master.Business_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Project_Master_Business_Master)
        Me.relationFK_Task_Detail_Task_Master = New Global.System.Data.DataRelation("FK_Task_Detail_Task_Master", New Global.System.Data.DataColumn() {Me.tableTask_Master.TaskMast_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Detail.TaskMast_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Detail_Task_Master)
        Me.relationFK_Task_Time_Record_Task_Master = New Global.System.Data.DataRelation("FK_Task_Time_Record_Task_Master", New Global.System.Data.DataColumn() {Me.tableTask_Master.TaskMast_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTimeSheet_Record.TaskMast_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Time_Record_Task_Master)
        Me.relationFK_Role_Project_Project_Master = New Global.System.Data.DataRelation("FK_Role_Project_Project_Master", New Global.System.Data.DataColumn() {Me.tableProject_Master.PM_IDColumn}, New Global.System.Data.DataColumn() {Me.tableRole_Project.PM_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Role_Project_Project_Master)
        Me.relationFK_Task_Master_Business_Master = New Global.System.Data.DataRelation("FK_Task_Master_Business_Master", New Global.System.Data.DataColumn() {Me.tableBusiness_Master.Business_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Master.Business_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Master_Business_Master)
        Me.relationFK_Task_Master_Project_Master = New Global.System.Data.DataRelation("FK_Task_Master_Project_Master", New Global.System.Data.DataColumn() {Me.tableProject_Master.PM_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Master.PM_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Master_Project_Master)
        Me.relationFK_Business_Master_User_Master = New Global.System.Data.DataRelation("FK_Business_Master_User_Master", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableBusiness_Master.User_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Business_Master_User_Master)
        Me.relationFK_Project_Master_User_Master = New Global.System.Data.DataRelation("FK_Project_Master_User_Master", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableProject_Master.User_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Project_Master_User_Master)
        Me.relationFK_Role_Project_Role_Master = New Global.System.Data.DataRelation("FK_Role_Project_Role_Master", New Global.System.Data.DataColumn() {Me.tableRole_Master.Role_IDColumn}, New Global.System.Data.DataColumn() {Me.tableRole_Project.Role_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Role_Project_Role_Master)
        Me.relationFK_Role_User_Role_Master = New Global.System.Data.DataRelation("FK_Role_User_Role_Master", New Global.System.Data.DataColumn() {Me.tableRole_Master.Role_IDColumn}, New Global.System.Data.DataColumn() {Me.tableRole_User.Role_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Role_User_Role_Master)
        Me.relationFK_Role_User_User_Master = New Global.System.Data.DataRelation("FK_Role_User_User_Master", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableRole_User.User_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Role_User_User_Master)
        Me.relationFK_Task_Master_User_Master = New Global.System.Data.DataRelation("FK_Task_Master_User_Master", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Master.Staff_User_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Master_User_Master)
        Me.relationFK_Task_Detail_Role_Master = New Global.System.Data.DataRelation("FK_Task_Detail_Role_Master", New Global.System.Data.DataColumn() {Me.tableRole_Master.Role_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Detail.Role_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Detail_Role_Master)
        Me.relationFK_Task_Detail_User_Master = New Global.System.Data.DataRelation("FK_Task_Detail_User_Master", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Detail.User_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Detail_User_Master)
        Me.relationFK_Task_Detail_User_Master1 = New Global.System.Data.DataRelation("FK_Task_Detail_User_Master1", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Detail.AssignedFrom_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Detail_User_Master1)
        Me.relationFK_Task_Detail_User_Master2 = New Global.System.Data.DataRelation("FK_Task_Detail_User_Master2", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Detail.AssignedTo_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Detail_User_Master2)
        Me.relationFK_Task_Time_Record_User_Master = New Global.System.Data.DataRelation("FK_Task_Time_Record_User_Master", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTimeSheet_Record.User_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Time_Record_User_Master)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeBusiness_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeProject_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeRole_Project() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeRole_User() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTask_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTask_Detail() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTimeSheet_Record() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeRole_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeUser_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeAvailableFilterColumns() As Boolean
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
        Dim ds As TaskTimeSTDS = New TaskTimeSTDS()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Business_MasterDataTable
        Inherits Global.System.Data.TypedTableBase(Of Business_MasterRow)
        
        Private columnBusiness_ID As Global.System.Data.DataColumn
        
        Private columnBusinessCode As Global.System.Data.DataColumn
        
        Private columnBusinessCat_ID As Global.System.Data.DataColumn
        
        Private columnBusinessName As Global.System.Data.DataColumn
        
        Private columnTradingName As Global.System.Data.DataColumn
        
        Private columnBusinessNumber As Global.System.Data.DataColumn
        
        Private columnCustomFields As Global.System.Data.DataColumn
        
        Private columnGM_ID As Global.System.Data.DataColumn
        
        Private columnUser_ID As Global.System.Data.DataColumn
        
        Private columnCreateDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Business_Master"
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
        Public ReadOnly Property Business_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBusiness_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BusinessCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBusinessCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BusinessCat_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBusinessCat_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BusinessNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBusinessName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TradingNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTradingName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BusinessNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBusinessNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CustomFieldsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomFields
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GM_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGM_ID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Business_MasterRow
            Get
                Return CType(Me.Rows(index),Business_MasterRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Business_MasterRowChanging As Business_MasterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Business_MasterRowChanged As Business_MasterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Business_MasterRowDeleting As Business_MasterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Business_MasterRowDeleted As Business_MasterRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddBusiness_MasterRow(ByVal row As Business_MasterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddBusiness_MasterRow(ByVal BusinessCode As String, ByVal BusinessCat_ID As Integer, ByVal BusinessName As String, ByVal TradingName As String, ByVal BusinessNumber As String, ByVal CustomFields As String, ByVal GM_ID As Integer, ByVal parentUser_MasterRowByFK_Business_Master_User_Master As User_MasterRow, ByVal CreateDate As Date) As Business_MasterRow
            Dim rowBusiness_MasterRow As Business_MasterRow = CType(Me.NewRow,Business_MasterRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, BusinessCode, BusinessCat_ID, BusinessName, TradingName, BusinessNumber, CustomFields, GM_ID, Nothing, CreateDate}
            If (Not (parentUser_MasterRowByFK_Business_Master_User_Master) Is Nothing) Then
                columnValuesArray(8) = parentUser_MasterRowByFK_Business_Master_User_Master(0)
            End If
            rowBusiness_MasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBusiness_MasterRow)
            Return rowBusiness_MasterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByBusiness_ID(ByVal Business_ID As Integer) As Business_MasterRow
            Return CType(Me.Rows.Find(New Object() {Business_ID}),Business_MasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Business_MasterDataTable = CType(MyBase.Clone,Business_MasterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Business_MasterDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBusiness_ID = MyBase.Columns("Business_ID")
            Me.columnBusinessCode = MyBase.Columns("BusinessCode")
            Me.columnBusinessCat_ID = MyBase.Columns("BusinessCat_ID")
            Me.columnBusinessName = MyBase.Columns("BusinessName")
            Me.columnTradingName = MyBase.Columns("TradingName")
            Me.columnBusinessNumber = MyBase.Columns("BusinessNumber")
            Me.columnCustomFields = MyBase.Columns("CustomFields")
            Me.columnGM_ID = MyBase.Columns("GM_ID")
            Me.columnUser_ID = MyBase.Columns("User_ID")
            Me.columnCreateDate = MyBase.Columns("CreateDate")
        End Sub
        
    End Class
    
End Class
