Option Strict Off
Option Explicit On

Partial Public Class TaskSTDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Task_MasterDataTable
        Inherits Global.System.Data.TypedTableBase(Of Task_MasterRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddTask_MasterRow(ByVal TaskCode As String, ByVal TaskSubject As String, ByVal parentGlobal_BindingsRowByFK_Task_Master_Global_Bindings As Global_BindingsRow, ByVal parentActivity_MasterRowByFK_Task_Master_Activity_Master As Activity_MasterRow, ByVal parentBusiness_MasterRowByFK_Task_Master_Business_Master As Business_MasterRow, ByVal parentContact_MasterRowByFK_Task_Master_Contact_Master As Contact_MasterRow, ByVal parentClient_MasterRowByFK_Task_Master_Client_Master As Client_MasterRow, ByVal parentUser_MasterRowByFK_Task_Master_User_Master As User_MasterRow, ByVal NotifyReAlloc As Boolean, ByVal parentPriorityRowByFK_Task_Master_Priority As PriorityRow, ByVal NotifyComplete As Boolean, ByVal NotifyDueDate As Boolean, ByVal NotifyFollowUp As Boolean, ByVal NotifyDueDateChange As Boolean, ByVal NotifyRejected As Boolean, ByVal CompletionDate As Date, ByVal Status As Short, ByVal Locked As Boolean, ByVal Appt_ID As Integer, ByVal AssignToIDList As String, ByVal AssignToRole As Boolean, ByVal ATM_ID As Integer, ByVal parentWorkflow_InstanceRowByFK_Task_Master_Workflow_Instance As Workflow_InstanceRow, ByVal BaselineEstimateMins As Integer, ByVal UserEstimateMins As Integer, ByVal parentProject_MasterRowByFK_Task_Master_Project_Master As Project_MasterRow, ByVal parentUser_MasterRowByFK_Task_Master_User_Master1 As User_MasterRow, ByVal IsPerpetual As Boolean, ByVal IsDecisionOnly As Boolean, ByVal ExpiryDate As Date, ByVal ObjectInstanceIDList As String, ByVal MetaData As String, ByVal WM_ID As Integer, ByVal AcceptOnDocDownload As Boolean) As Task_MasterRow
            Dim rowTask_MasterRow As Task_MasterRow = CType(Me.NewRow,Task_MasterRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, TaskCode, TaskSubject, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, NotifyReAlloc, Nothing, NotifyComplete, NotifyDueDate, NotifyFollowUp, NotifyDueDateChange, NotifyRejected, CompletionDate, Status, Locked, Appt_ID, AssignToIDList, AssignToRole, ATM_ID, Nothing, BaselineEstimateMins, UserEstimateMins, Nothing, Nothing, IsPerpetual, IsDecisionOnly, ExpiryDate, ObjectInstanceIDList, MetaData, WM_ID, AcceptOnDocDownload}
            If (Not (parentGlobal_BindingsRowByFK_Task_Master_Global_Bindings) Is Nothing) Then
                columnValuesArray(3) = parentGlobal_BindingsRowByFK_Task_Master_Global_Bindings(0)
            End If
            If (Not (parentActivity_MasterRowByFK_Task_Master_Activity_Master) Is Nothing) Then
                columnValuesArray(4) = parentActivity_MasterRowByFK_Task_Master_Activity_Master(0)
            End If
            If (Not (parentBusiness_MasterRowByFK_Task_Master_Business_Master) Is Nothing) Then
                columnValuesArray(5) = parentBusiness_MasterRowByFK_Task_Master_Business_Master(0)
            End If
            If (Not (parentContact_MasterRowByFK_Task_Master_Contact_Master) Is Nothing) Then
                columnValuesArray(6) = parentContact_MasterRowByFK_Task_Master_Contact_Master(0)
            End If
            If (Not (parentClient_MasterRowByFK_Task_Master_Client_Master) Is Nothing) Then
                columnValuesArray(7) = parentClient_MasterRowByFK_Task_Master_Client_Master(0)
            End If
            If (Not (parentUser_MasterRowByFK_Task_Master_User_Master) Is Nothing) Then
                columnValuesArray(8) = parentUser_MasterRowByFK_Task_Master_User_Master(0)
            End If
            If (Not (parentPriorityRowByFK_Task_Master_Priority) Is Nothing) Then
                columnValuesArray(10) = parentPriorityRowByFK_Task_Master_Priority(0)
            End If
            If (Not (parentWorkflow_InstanceRowByFK_Task_Master_Workflow_Instance) Is Nothing) Then
                columnValuesArray(23) = parentWorkflow_InstanceRowByFK_Task_Master_Workflow_Instance(0)
            End If
            If (Not (parentProject_MasterRowByFK_Task_Master_Project_Master) Is Nothing) Then
                columnValuesArray(26) = parentProject_MasterRowByFK_Task_Master_Project_Master(0)
            End If
            If (Not (parentUser_MasterRowByFK_Task_Master_User_Master1) Is Nothing) Then
                columnValuesArray(27) = parentUser_MasterRowByFK_Task_Master_User_Master1(0)
            End If
            rowTask_MasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTask_MasterRow)
            Return rowTask_MasterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByTaskMast_ID(ByVal TaskMast_ID As Integer) As Task_MasterRow
            Return CType(Me.Rows.Find(New Object() {TaskMast_ID}),Task_MasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Task_MasterDataTable = CType(MyBase.Clone,Task_MasterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Task_MasterDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTaskMast_ID = MyBase.Columns("TaskMast_ID")
            Me.columnTaskCode = MyBase.Columns("TaskCode")
            Me.columnTaskSubject = MyBase.Columns("TaskSubject")
            Me.columnGBinding_ID = MyBase.Columns("GBinding_ID")
            Me.columnAM_ID = MyBase.Columns("AM_ID")
            Me.columnBusiness_ID = MyBase.Columns("Business_ID")
            Me.columnContact_ID = MyBase.Columns("Contact_ID")
            Me.columnClient_ID = MyBase.Columns("Client_ID")
            Me.columnStaff_User_ID = MyBase.Columns("Staff_User_ID")
            Me.columnNotifyReAlloc = MyBase.Columns("NotifyReAlloc")
            Me.columnPriority_ID = MyBase.Columns("Priority_ID")
            Me.columnNotifyComplete = MyBase.Columns("NotifyComplete")
            Me.columnNotifyDueDate = MyBase.Columns("NotifyDueDate")
            Me.columnNotifyFollowUp = MyBase.Columns("NotifyFollowUp")
            Me.columnNotifyDueDateChange = MyBase.Columns("NotifyDueDateChange")
            Me.columnNotifyRejected = MyBase.Columns("NotifyRejected")
            Me.columnCompletionDate = MyBase.Columns("CompletionDate")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnLocked = MyBase.Columns("Locked")
            Me.columnAppt_ID = MyBase.Columns("Appt_ID")
            Me.columnAssignToIDList = MyBase.Columns("AssignToIDList")
            Me.columnAssignToRole = MyBase.Columns("AssignToRole")
            Me.columnATM_ID = MyBase.Columns("ATM_ID")
            Me.columnWI_ID = MyBase.Columns("WI_ID")
            Me.columnBaselineEstimateMins = MyBase.Columns("BaselineEstimateMins")
            Me.columnUserEstimateMins = MyBase.Columns("UserEstimateMins")
            Me.columnPM_ID = MyBase.Columns("PM_ID")
            Me.columnLastNotifiedAssignedTo_ID = MyBase.Columns("LastNotifiedAssignedTo_ID")
            Me.columnIsPerpetual = MyBase.Columns("IsPerpetual")
            Me.columnIsDecisionOnly = MyBase.Columns("IsDecisionOnly")
            Me.columnExpiryDate = MyBase.Columns("ExpiryDate")
            Me.columnObjectInstanceIDList = MyBase.Columns("ObjectInstanceIDList")
            Me.columnMetaData = MyBase.Columns("MetaData")
            Me.columnWM_ID = MyBase.Columns("WM_ID")
            Me.columnAcceptOnDocDownload = MyBase.Columns("AcceptOnDocDownload")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTaskMast_ID = New Global.System.Data.DataColumn("TaskMast_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaskMast_ID)
            Me.columnTaskCode = New Global.System.Data.DataColumn("TaskCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaskCode)
            Me.columnTaskSubject = New Global.System.Data.DataColumn("TaskSubject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaskSubject)
            Me.columnGBinding_ID = New Global.System.Data.DataColumn("GBinding_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGBinding_ID)
            Me.columnAM_ID = New Global.System.Data.DataColumn("AM_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAM_ID)
            Me.columnBusiness_ID = New Global.System.Data.DataColumn("Business_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBusiness_ID)
            Me.columnContact_ID = New Global.System.Data.DataColumn("Contact_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContact_ID)
            Me.columnClient_ID = New Global.System.Data.DataColumn("Client_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClient_ID)
            Me.columnStaff_User_ID = New Global.System.Data.DataColumn("Staff_User_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStaff_User_ID)
            Me.columnNotifyReAlloc = New Global.System.Data.DataColumn("NotifyReAlloc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotifyReAlloc)
            Me.columnPriority_ID = New Global.System.Data.DataColumn("Priority_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriority_ID)
            Me.columnNotifyComplete = New Global.System.Data.DataColumn("NotifyComplete", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotifyComplete)
            Me.columnNotifyDueDate = New Global.System.Data.DataColumn("NotifyDueDate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotifyDueDate)
            Me.columnNotifyFollowUp = New Global.System.Data.DataColumn("NotifyFollowUp", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotifyFollowUp)
            Me.columnNotifyDueDateChange = New Global.System.Data.DataColumn("NotifyDueDateChange", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotifyDueDateChange)
            Me.columnNotifyRejected = New Global.System.Data.DataColumn("NotifyRejected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotifyRejected)
            Me.columnCompletionDate = New Global.System.Data.DataColumn("CompletionDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompletionDate)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnLocked = New Global.System.Data.DataColumn("Locked", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocked)
            Me.columnAppt_ID = New Global.System.Data.DataColumn("Appt_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAppt_ID)
            Me.columnAssignToIDList = New Global.System.Data.DataColumn("AssignToIDList", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssignToIDList)
            Me.columnAssignToRole = New Global.System.Data.DataColumn("AssignToRole", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssignToRole)
            Me.columnATM_ID = New Global.System.Data.DataColumn("ATM_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnATM_ID)
            Me.columnWI_ID = New Global.System.Data.DataColumn("WI_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWI_ID)
            Me.columnBaselineEstimateMins = New Global.System.Data.DataColumn("BaselineEstimateMins", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaselineEstimateMins)
            Me.columnUserEstimateMins = New Global.System.Data.DataColumn("UserEstimateMins", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserEstimateMins)
            Me.columnPM_ID = New Global.System.Data.DataColumn("PM_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPM_ID)
            Me.columnLastNotifiedAssignedTo_ID = New Global.System.Data.DataColumn("LastNotifiedAssignedTo_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastNotifiedAssignedTo_ID)
            Me.columnIsPerpetual = New Global.System.Data.DataColumn("IsPerpetual", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPerpetual)
            Me.columnIsDecisionOnly = New Global.System.Data.DataColumn("IsDecisionOnly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsDecisionOnly)
            Me.columnExpiryDate = New Global.System.Data.DataColumn("ExpiryDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpiryDate)
            Me.columnObjectInstanceIDList = New Global.System.Data.DataColumn("ObjectInstanceIDList", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObjectInstanceIDList)
            Me.columnMetaData = New Global.System.Data.DataColumn("MetaData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMetaData)
            Me.columnWM_ID = New Global.System.Data.DataColumn("WM_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWM_ID)
            Me.columnAcceptOnDocDownload = New Global.System.Data.DataColumn("AcceptOnDocDownload", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAcceptOnDocDownload)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTaskMast_ID}, true))
            Me.columnTaskMast_ID.AutoIncrement = true
            Me.columnTaskMast_ID.AutoIncrementSeed = -1
            Me.columnTaskMast_ID.AutoIncrementStep = -1
            Me.columnTaskMast_ID.AllowDBNull = false
            Me.columnTaskMast_ID.ReadOnly = true
            Me.columnTaskMast_ID.Unique = true
            Me.columnTaskCode.ReadOnly = true
            Me.columnTaskCode.MaxLength = 8
            Me.columnTaskSubject.AllowDBNull = false
            Me.columnTaskSubject.MaxLength = 200
            Me.columnGBinding_ID.AllowDBNull = false
            Me.columnAM_ID.AllowDBNull = false
            Me.columnBusiness_ID.AllowDBNull = false
            Me.columnContact_ID.AllowDBNull = false
            Me.columnClient_ID.AllowDBNull = false
            Me.columnStaff_User_ID.AllowDBNull = false
            Me.columnNotifyReAlloc.AllowDBNull = false
            Me.columnPriority_ID.AllowDBNull = false
            Me.columnNotifyComplete.AllowDBNull = false
            Me.columnNotifyDueDate.AllowDBNull = false
            Me.columnNotifyFollowUp.AllowDBNull = false
            Me.columnNotifyDueDateChange.AllowDBNull = false
            Me.columnNotifyRejected.AllowDBNull = false
            Me.columnStatus.AllowDBNull = false
            Me.columnLocked.AllowDBNull = false
            Me.columnAppt_ID.AllowDBNull = false
            Me.columnAssignToIDList.MaxLength = 100
            Me.columnAssignToRole.AllowDBNull = false
            Me.columnWI_ID.AllowDBNull = false
            Me.columnBaselineEstimateMins.AllowDBNull = false
            Me.columnUserEstimateMins.AllowDBNull = false
            Me.columnPM_ID.AllowDBNull = false
            Me.columnLastNotifiedAssignedTo_ID.AllowDBNull = false
            Me.columnIsPerpetual.AllowDBNull = false
            Me.columnIsDecisionOnly.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewTask_MasterRow() As Task_MasterRow
            Return CType(Me.NewRow,Task_MasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Task_MasterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Task_MasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Task_MasterRowChanged(Me, New Task_MasterRowChangeEvent(CType(e.Row,Task_MasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Task_MasterRowChanging(Me, New Task_MasterRowChangeEvent(CType(e.Row,Task_MasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Task_MasterRowDeleted(Me, New Task_MasterRowChangeEvent(CType(e.Row,Task_MasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Task_MasterRowDeleting(Me, New Task_MasterRowChangeEvent(CType(e.Row,Task_MasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveTask_MasterRow(ByVal row As Task_MasterRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As TaskSTDS = New TaskSTDS()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Task_MasterDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Client_MasterRow
        Inherits Global.System.Data.DataRow
        
        Private tableClient_Master As Client_MasterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableClient_Master = CType(Me.Table,Client_MasterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Client_ID() As Integer
            Get
                Return CType(Me(Me.tableClient_Master.Client_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableClient_Master.Client_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClientCode() As String
            Get
                Return CType(Me(Me.tableClient_Master.ClientCodeColumn),String)
            End Get
            Set
                Me(Me.tableClient_Master.ClientCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClientDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tableClient_Master.ClientDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientDesc' in table 'Client_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClient_Master.ClientDescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCat_ID() As Integer
            Get
                Return CType(Me(Me.tableClient_Master.CCat_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableClient_Master.CCat_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property User_ID() As Integer
            Get
                Return CType(Me(Me.tableClient_Master.User_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableClient_Master.User_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CreateDate() As Date
            Get
                Return CType(Me(Me.tableClient_Master.CreateDateColumn),Date)
            End Get
            Set
                Me(Me.tableClient_Master.CreateDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property User_MasterRow() As User_MasterRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Client_Master_User_Master")),User_MasterRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Client_Master_User_Master"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsClientDescNull() As Boolean
            Return Me.IsNull(Me.tableClient_Master.ClientDescColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetClientDescNull()
            Me(Me.tableClient_Master.ClientDescColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetContact_MasterRows() As Contact_MasterRow()
            If (Me.Table.ChildRelations("FK_Contact_Master_Client_Master") Is Nothing) Then
                Return New Contact_MasterRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Contact_Master_Client_Master")),Contact_MasterRow())
            End If
        End Function
        
    End Class
    
End Class
