Option Strict Off
Option Explicit On

Partial Public Class TaskSTDS
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "TaskSTDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/TaskSTDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableClient_Master = New Client_MasterDataTable()
        MyBase.Tables.Add(Me.tableClient_Master)
        Me.tableOutcome_Master = New Outcome_MasterDataTable()
        MyBase.Tables.Add(Me.tableOutcome_Master)
        Me.tableTask_Reasons = New Task_ReasonsDataTable()
        MyBase.Tables.Add(Me.tableTask_Reasons)
        Me.tableGlobal_Bindings = New Global_BindingsDataTable()
        MyBase.Tables.Add(Me.tableGlobal_Bindings)
        Me.tablePriority = New PriorityDataTable()
        MyBase.Tables.Add(Me.tablePriority)
        Me.tableWorkflow_Instance = New Workflow_InstanceDataTable()
        MyBase.Tables.Add(Me.tableWorkflow_Instance)
        Me.tableActivity_Binding = New Activity_BindingDataTable()
        MyBase.Tables.Add(Me.tableActivity_Binding)
        Me.tableTask_Detail = New Task_DetailDataTable()
        MyBase.Tables.Add(Me.tableTask_Detail)
        Me.tableBusiness_Master = New Business_MasterDataTable()
        MyBase.Tables.Add(Me.tableBusiness_Master)
        Me.tableProject_Master = New Project_MasterDataTable()
        MyBase.Tables.Add(Me.tableProject_Master)
        Me.tableUser_Master = New User_MasterDataTable()
        MyBase.Tables.Add(Me.tableUser_Master)
        Me.tableActivity_Master = New Activity_MasterDataTable()
        MyBase.Tables.Add(Me.tableActivity_Master)
        Me.tableContact_Master = New Contact_MasterDataTable()
        MyBase.Tables.Add(Me.tableContact_Master)
        Me.tableTask_Master = New Task_MasterDataTable()
        MyBase.Tables.Add(Me.tableTask_Master)
        Me.relationFK_Activity_Binding_Global_Bindings = New Global.System.Data.DataRelation("FK_Activity_Binding_Global_Bindings", New Global.System.Data.DataColumn() {Me.tableGlobal_Bindings.GBinding_IDColumn}, New Global.System.Data.DataColumn() {Me.tableActivity_Binding.GBinding_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Activity_Binding_Global_Bindings)
        Me.relationFK_Task_Detail_Outcome_Master = New Global.System.Data.DataRelation("FK_Task_Detail_Outcome_Master", New Global.System.Data.DataColumn() {Me.tableOutcome_Master.OM_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Detail.OM_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Detail_Outcome_Master)
        Me.relationFK_Task_Detail_Task_Reasons = New Global.System.Data.DataRelation("FK_Task_Detail_Task_Reasons", New Global.System.Data.DataColumn() {Me.tableTask_Reasons.TaskReason_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Detail.TaskReason_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Detail_Task_Reasons)
        Me.relationFK_Project_Master_Business_Master = New Global.System.Data.DataRelation("FK_Project_Master_Business_Master", New Global.System.Data.DataColumn() {Me.tableBusiness_Master.Business_IDColumn}, New Global.System.Data.DataColumn() {Me.tableProject_Master.Business_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Project_Master_Business_Master)
        Me.relationFK_Client_Master_User_Master = New Global.System.Data.DataRelation("FK_Client_Master_User_Master", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableClient_Master.User_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Client_Master_User_Master)
        Me.relationFK_Task_Detail_User_Master = New Global.System.Data.DataRelation("FK_Task_Detail_User_Master", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Detail.User_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Detail_User_Master)
        Me.relationFK_Task_Detail_User_Master1 = New Global.System.Data.DataRelation("FK_Task_Detail_User_Master1", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Detail.AssignedFrom_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Detail_User_Master1)
        Me.relationFK_Task_Detail_User_Master2 = New Global.System.Data.DataRelation("FK_Task_Detail_User_Master2", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Detail.AssignedTo_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Detail_User_Master2)
        Me.relationFK_Project_Master_User_Master = New Global.System.Data.DataRelation("FK_Project_Master_User_Master", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableProject_Master.User_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Project_Master_User_Master)
        Me.relationFK_Activity_Master_Activity_Binding = New Global.System.Data.DataRelation("FK_Activity_Master_Activity_Binding", New Global.System.Data.DataColumn() {Me.tableActivity_Master.AM_IDColumn}, New Global.System.Data.DataColumn() {Me.tableActivity_Binding.AM_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Activity_Master_Activity_Binding)
        Me.relationFK_Contact_Master_Business_Master = New Global.System.Data.DataRelation("FK_Contact_Master_Business_Master", New Global.System.Data.DataColumn() {Me.tableBusiness_Master.Business_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.Business_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_Business_Master)
        Me.relationFK_Contact_Master_Client_Master = New Global.System.Data.DataRelation("FK_Contact_Master_Client_Master", New Global.System.Data.DataColumn() {Me.tableClient_Master.Client_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.Client_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_Client_Master)
        Me.relationFK_Contact_Master_User_Master = New Global.System.Data.DataRelation("FK_Contact_Master_User_Master", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.ManagerUser_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_User_Master)
        Me.relationFK_Contact_Master_User_Master1 = New Global.System.Data.DataRelation("FK_Contact_Master_User_Master1", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.OwnerUser_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_User_Master1)
        Me.relationFK_Contact_Master_User_Master2 = New Global.System.Data.DataRelation("FK_Contact_Master_User_Master2", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableContact_Master.User_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Contact_Master_User_Master2)
        Me.relationFK_Task_Detail_Task_Master = New Global.System.Data.DataRelation("FK_Task_Detail_Task_Master", New Global.System.Data.DataColumn() {Me.tableTask_Master.TaskMast_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Detail.TaskMast_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Detail_Task_Master)
        Me.relationFK_Task_Master_Activity_Master = New Global.System.Data.DataRelation("FK_Task_Master_Activity_Master", New Global.System.Data.DataColumn() {Me.tableActivity_Master.AM_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Master.AM_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Master_Activity_Master)
        Me.relationFK_Task_Master_Business_Master = New Global.System.Data.DataRelation("FK_Task_Master_Business_Master", New Global.System.Data.DataColumn() {Me.tableBusiness_Master.Business_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Master.Business_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Master_Business_Master)
        Me.relationFK_Task_Master_Client_Master = New Global.System.Data.DataRelation("FK_Task_Master_Client_Master", New Global.System.Data.DataColumn() {Me.tableClient_Master.Client_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Master.Client_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Master_Client_Master)
        Me.relationFK_Task_Master_Contact_Master = New Global.System.Data.DataRelation("FK_Task_Master_Contact_Master", New Global.System.Data.DataColumn() {Me.tableContact_Master.Contact_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Master.Contact_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Master_Contact_Master)
        Me.relationFK_Task_Master_Global_Bindings = New Global.System.Data.DataRelation("FK_Task_Master_Global_Bindings", New Global.System.Data.DataColumn() {Me.tableGlobal_Bindings.GBinding_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Master.GBinding_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Master_Global_Bindings)
        Me.relationFK_Task_Master_Priority = New Global.System.Data.DataRelation("FK_Task_Master_Priority", New Global.System.Data.DataColumn() {Me.tablePriority.Priority_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Master.Priority_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Master_Priority)
        Me.relationFK_Task_Master_Project_Master = New Global.System.Data.DataRelation("FK_Task_Master_Project_Master", New Global.System.Data.DataColumn() {Me.tableProject_Master.PM_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Master.PM_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Master_Project_Master)
        Me.relationFK_Task_Master_User_Master = New Global.System.Data.DataRelation("FK_Task_Master_User_Master", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Master.Staff_User_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Master_User_Master)
        Me.relationFK_Task_Master_User_Master1 = New Global.System.Data.DataRelation("FK_Task_Master_User_Master1", New Global.System.Data.DataColumn() {Me.tableUser_Master.User_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Master.LastNotifiedAssignedTo_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Master_User_Master1)
        Me.relationFK_Task_Master_Workflow_Instance = New Global.System.Data.DataRelation("FK_Task_Master_Workflow_Instance", New Global.System.Data.DataColumn() {Me.tableWorkflow_Instance.WI_IDColumn}, New Global.System.Data.DataColumn() {Me.tableTask_Master.WI_IDColumn}, false)
        Me.Relations.Add(Me.relationFK_Task_Master_Workflow_Instance)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeClient_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeOutcome_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTask_Reasons() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeGlobal_Bindings() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePriority() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeWorkflow_Instance() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeActivity_Binding() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTask_Detail() As Boolean
        Return false
    End Function
    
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
    Private Function ShouldSerializeUser_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeActivity_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeContact_Master() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTask_Master() As Boolean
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
        Dim ds As TaskSTDS = New TaskSTDS()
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As Client_MasterRow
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
        Public Overloads Function AddClient_MasterRow(ByVal ClientCode As String, ByVal ClientDesc As String, ByVal CCat_ID As Integer, ByVal parentUser_MasterRowByFK_Client_Master_User_Master As User_MasterRow, ByVal CreateDate As Date) As Client_MasterRow
            Dim rowClient_MasterRow As Client_MasterRow = CType(Me.NewRow,Client_MasterRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ClientCode, ClientDesc, CCat_ID, Nothing, CreateDate}
            If (Not (parentUser_MasterRowByFK_Client_Master_User_Master) Is Nothing) Then
                columnValuesArray(4) = parentUser_MasterRowByFK_Client_Master_User_Master(0)
            End If
            rowClient_MasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowClient_MasterRow)
            Return rowClient_MasterRow
        End Function
        
    End Class
    
End Class
