Option Strict Off
Option Explicit On

Partial Public Class WorkflowActivitySTDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Task_MasterDataTable
        Inherits Global.System.Data.TypedTableBase(Of Task_MasterRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Overloads Sub InitClass()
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
            If (Not (Me.Task_MasterRowChangedEvent) Is Nothing) Then
                RaiseEvent Task_MasterRowChanged(Me, New Task_MasterRowChangeEvent(CType(e.Row,Task_MasterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Task_MasterRowChangingEvent) Is Nothing) Then
                RaiseEvent Task_MasterRowChanging(Me, New Task_MasterRowChangeEvent(CType(e.Row,Task_MasterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Task_MasterRowDeletedEvent) Is Nothing) Then
                RaiseEvent Task_MasterRowDeleted(Me, New Task_MasterRowChangeEvent(CType(e.Row,Task_MasterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Task_MasterRowDeletingEvent) Is Nothing) Then
                RaiseEvent Task_MasterRowDeleting(Me, New Task_MasterRowChangeEvent(CType(e.Row,Task_MasterRow), e.Action))
            End If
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
            Dim ds As WorkflowActivitySTDS = New WorkflowActivitySTDS()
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Task_DetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of Task_DetailRow)
        
        Private columnTaskDtl_ID As Global.System.Data.DataColumn
        
        Private columnTaskMast_ID As Global.System.Data.DataColumn
        
        Private columnRole_ID As Global.System.Data.DataColumn
        
        Private columnAssignedTo_ID As Global.System.Data.DataColumn
        
        Private columnAssignedFrom_ID As Global.System.Data.DataColumn
        
        Private columnReviewDate As Global.System.Data.DataColumn
        
        Private columnNoReAllocs As Global.System.Data.DataColumn
        
        Private columnTaskReason_ID As Global.System.Data.DataColumn
        
        Private columnMinutesOnTask As Global.System.Data.DataColumn
        
        Private columnFollowUpAssigner As Global.System.Data.DataColumn
        
        Private columnFollowUpAssignee As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnCreateDate As Global.System.Data.DataColumn
        
        Private columnUser_ID As Global.System.Data.DataColumn
        
        Private columnOM_ID As Global.System.Data.DataColumn
        
        Private columnReviewDateNotified As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Task_Detail"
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
        Public ReadOnly Property TaskDtl_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaskDtl_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TaskMast_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaskMast_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Role_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRole_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AssignedTo_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssignedTo_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AssignedFrom_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssignedFrom_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReviewDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReviewDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NoReAllocsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoReAllocs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TaskReason_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaskReason_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MinutesOnTaskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinutesOnTask
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FollowUpAssignerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFollowUpAssigner
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FollowUpAssigneeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFollowUpAssignee
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property User_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OM_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOM_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReviewDateNotifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReviewDateNotified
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Task_DetailRow
            Get
                Return CType(Me.Rows(index),Task_DetailRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Task_DetailRowChanging As Task_DetailRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Task_DetailRowChanged As Task_DetailRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Task_DetailRowDeleting As Task_DetailRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Task_DetailRowDeleted As Task_DetailRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddTask_DetailRow(ByVal row As Task_DetailRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddTask_DetailRow(ByVal parentTask_MasterRowByFK_Task_Detail_Task_Master As Task_MasterRow, ByVal Role_ID As Integer, ByVal parentUser_MasterRowByFK_Task_Detail_User_Master2 As User_MasterRow, ByVal parentUser_MasterRowByFK_Task_Detail_User_Master1 As User_MasterRow, ByVal ReviewDate As Date, ByVal NoReAllocs As Integer, ByVal TaskReason_ID As Integer, ByVal MinutesOnTask As Integer, ByVal FollowUpAssigner As Date, ByVal FollowUpAssignee As Date, ByVal Status As Short, ByVal CreateDate As Date, ByVal parentUser_MasterRowByFK_Task_Detail_User_Master As User_MasterRow, ByVal parentOutcome_MasterRowByFK_Task_Detail_Outcome_Master As Outcome_MasterRow, ByVal ReviewDateNotified As Boolean) As Task_DetailRow
            Dim rowTask_DetailRow As Task_DetailRow = CType(Me.NewRow,Task_DetailRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Role_ID, Nothing, Nothing, ReviewDate, NoReAllocs, TaskReason_ID, MinutesOnTask, FollowUpAssigner, FollowUpAssignee, Status, CreateDate, Nothing, Nothing, ReviewDateNotified}
            If (Not (parentTask_MasterRowByFK_Task_Detail_Task_Master) Is Nothing) Then
                columnValuesArray(1) = parentTask_MasterRowByFK_Task_Detail_Task_Master(0)
            End If
            If (Not (parentUser_MasterRowByFK_Task_Detail_User_Master2) Is Nothing) Then
                columnValuesArray(3) = parentUser_MasterRowByFK_Task_Detail_User_Master2(0)
            End If
            If (Not (parentUser_MasterRowByFK_Task_Detail_User_Master1) Is Nothing) Then
                columnValuesArray(4) = parentUser_MasterRowByFK_Task_Detail_User_Master1(0)
            End If
            If (Not (parentUser_MasterRowByFK_Task_Detail_User_Master) Is Nothing) Then
                columnValuesArray(13) = parentUser_MasterRowByFK_Task_Detail_User_Master(0)
            End If
            If (Not (parentOutcome_MasterRowByFK_Task_Detail_Outcome_Master) Is Nothing) Then
                columnValuesArray(14) = parentOutcome_MasterRowByFK_Task_Detail_Outcome_Master(0)
            End If
            rowTask_DetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTask_DetailRow)
            Return rowTask_DetailRow
        End Function
        
    End Class
    
    
End Class
