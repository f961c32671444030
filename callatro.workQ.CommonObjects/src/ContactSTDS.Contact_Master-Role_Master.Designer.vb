Partial Public Class ContactSTDS
    Inherits Global.System.Data.DataSet

    Partial Public Class Contact_MasterDataTable
        Inherits Global.System.Data.TypedTableBase(Of Contact_MasterRow)

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnContact_ID = MyBase.Columns("Contact_ID")
            Me.columnContactCode = MyBase.Columns("ContactCode")
            Me.columnClient_ID = MyBase.Columns("Client_ID")
            Me.columnBusiness_ID = MyBase.Columns("Business_ID")
            Me.columnOwnerUser_ID = MyBase.Columns("OwnerUser_ID")
            Me.columnTitle_ID = MyBase.Columns("Title_ID")
            Me.columnRole_ID = MyBase.Columns("Role_ID")
            Me.columnGender_ID = MyBase.Columns("Gender_ID")
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnLastName = MyBase.Columns("LastName")
            Me.columnMiddleName = MyBase.Columns("MiddleName")
            Me.columnPreferredName = MyBase.Columns("PreferredName")
            Me.columnFullName = MyBase.Columns("FullName")
            Me.columnPhoto = MyBase.Columns("Photo")
            Me.columnDOB = MyBase.Columns("DOB")
            Me.columnIsMainContact = MyBase.Columns("IsMainContact")
            Me.columnCustomFields = MyBase.Columns("CustomFields")
            Me.columnIsActive = MyBase.Columns("IsActive")
            Me.columnPrefContact_ID = MyBase.Columns("PrefContact_ID")
            Me.columnSource_ID = MyBase.Columns("Source_ID")
            Me.columnSourceOwner_ID = MyBase.Columns("SourceOwner_ID")
            Me.columnGM_ID = MyBase.Columns("GM_ID")
            Me.columnManagerUser_ID = MyBase.Columns("ManagerUser_ID")
            Me.columnUser_ID = MyBase.Columns("User_ID")
            Me.columnCreateDate = MyBase.Columns("CreateDate")
        End Sub

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnContact_ID = New Global.System.Data.DataColumn("Contact_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContact_ID)
            Me.columnContactCode = New Global.System.Data.DataColumn("ContactCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContactCode)
            Me.columnClient_ID = New Global.System.Data.DataColumn("Client_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClient_ID)
            Me.columnBusiness_ID = New Global.System.Data.DataColumn("Business_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBusiness_ID)
            Me.columnOwnerUser_ID = New Global.System.Data.DataColumn("OwnerUser_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOwnerUser_ID)
            Me.columnTitle_ID = New Global.System.Data.DataColumn("Title_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle_ID)
            Me.columnRole_ID = New Global.System.Data.DataColumn("Role_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRole_ID)
            Me.columnGender_ID = New Global.System.Data.DataColumn("Gender_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGender_ID)
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnLastName = New Global.System.Data.DataColumn("LastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastName)
            Me.columnMiddleName = New Global.System.Data.DataColumn("MiddleName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMiddleName)
            Me.columnPreferredName = New Global.System.Data.DataColumn("PreferredName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreferredName)
            Me.columnFullName = New Global.System.Data.DataColumn("FullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFullName)
            Me.columnPhoto = New Global.System.Data.DataColumn("Photo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhoto)
            Me.columnDOB = New Global.System.Data.DataColumn("DOB", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOB)
            Me.columnIsMainContact = New Global.System.Data.DataColumn("IsMainContact", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsMainContact)
            Me.columnCustomFields = New Global.System.Data.DataColumn("CustomFields", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomFields)
            Me.columnIsActive = New Global.System.Data.DataColumn("IsActive", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsActive)
            Me.columnPrefContact_ID = New Global.System.Data.DataColumn("PrefContact_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrefContact_ID)
            Me.columnSource_ID = New Global.System.Data.DataColumn("Source_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSource_ID)
            Me.columnSourceOwner_ID = New Global.System.Data.DataColumn("SourceOwner_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSourceOwner_ID)
            Me.columnGM_ID = New Global.System.Data.DataColumn("GM_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGM_ID)
            Me.columnManagerUser_ID = New Global.System.Data.DataColumn("ManagerUser_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManagerUser_ID)
            Me.columnUser_ID = New Global.System.Data.DataColumn("User_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_ID)
            Me.columnCreateDate = New Global.System.Data.DataColumn("CreateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnContact_ID}, True))
            Me.columnContact_ID.AutoIncrement = True
            Me.columnContact_ID.AutoIncrementSeed = -1
            Me.columnContact_ID.AutoIncrementStep = -1
            Me.columnContact_ID.AllowDBNull = False
            Me.columnContact_ID.ReadOnly = True
            Me.columnContact_ID.Unique = True
            Me.columnContactCode.ReadOnly = True
            Me.columnContactCode.MaxLength = 19
            Me.columnClient_ID.AllowDBNull = False
            Me.columnBusiness_ID.AllowDBNull = False
            Me.columnOwnerUser_ID.AllowDBNull = False
            Me.columnTitle_ID.AllowDBNull = False
            Me.columnRole_ID.AllowDBNull = False
            Me.columnGender_ID.AllowDBNull = False
            Me.columnFirstName.AllowDBNull = False
            Me.columnFirstName.MaxLength = 50
            Me.columnLastName.AllowDBNull = False
            Me.columnLastName.MaxLength = 50
            Me.columnMiddleName.MaxLength = 50
            Me.columnPreferredName.MaxLength = 50
            Me.columnFullName.ReadOnly = True
            Me.columnFullName.MaxLength = 101
            Me.columnIsMainContact.AllowDBNull = False
            Me.columnCustomFields.MaxLength = 2147483647
            Me.columnIsActive.AllowDBNull = False
            Me.columnPrefContact_ID.AllowDBNull = False
            Me.columnSource_ID.AllowDBNull = False
            Me.columnSourceOwner_ID.AllowDBNull = False
            Me.columnGM_ID.AllowDBNull = False
            Me.columnManagerUser_ID.AllowDBNull = False
            Me.columnUser_ID.AllowDBNull = False
            Me.columnCreateDate.AllowDBNull = False
        End Sub

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewContact_MasterRow() As Contact_MasterRow
            Return CType(Me.NewRow,Contact_MasterRow)
        End Function

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Contact_MasterRow(builder)
        End Function

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Contact_MasterRow)
        End Function

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Contact_MasterRowChangedEvent) Is Nothing) Then
                RaiseEvent Contact_MasterRowChanged(Me, New Contact_MasterRowChangeEvent(CType(e.Row,Contact_MasterRow), e.Action))
            End If
        End Sub

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Contact_MasterRowChangingEvent) Is Nothing) Then
                RaiseEvent Contact_MasterRowChanging(Me, New Contact_MasterRowChangeEvent(CType(e.Row,Contact_MasterRow), e.Action))
            End If
        End Sub

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Contact_MasterRowDeletedEvent) Is Nothing) Then
                RaiseEvent Contact_MasterRowDeleted(Me, New Contact_MasterRowChangeEvent(CType(e.Row,Contact_MasterRow), e.Action))
            End If
        End Sub

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Contact_MasterRowDeletingEvent) Is Nothing) Then
                RaiseEvent Contact_MasterRowDeleting(Me, New Contact_MasterRowChangeEvent(CType(e.Row,Contact_MasterRow), e.Action))
            End If
        End Sub

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveContact_MasterRow(ByVal row As Contact_MasterRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ContactSTDS = New ContactSTDS()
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
            attribute2.FixedValue = "Contact_MasterDataTable"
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

                            Do While ((s1.Position <> s1.Length) _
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
    Partial Public Class Role_MasterDataTable
        Inherits Global.System.Data.TypedTableBase(Of Role_MasterRow)

        Private columnRole_ID As Global.System.Data.DataColumn

        Private columnRoleCode As Global.System.Data.DataColumn

        Private columnRoleDesc As Global.System.Data.DataColumn

        Private columnIsSecurityRole As Global.System.Data.DataColumn

        Private columnDefaultChargeoutRate As Global.System.Data.DataColumn

        Private columnIsActive As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Role_Master"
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
        Public ReadOnly Property Role_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRole_ID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RoleCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoleCode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RoleDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoleDesc
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsSecurityRoleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsSecurityRole
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DefaultChargeoutRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDefaultChargeoutRate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsActive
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Role_MasterRow
            Get
                Return CType(Me.Rows(index),Role_MasterRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Role_MasterRowChanging As Role_MasterRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Role_MasterRowChanged As Role_MasterRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Role_MasterRowDeleting As Role_MasterRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Role_MasterRowDeleted As Role_MasterRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddRole_MasterRow(ByVal row As Role_MasterRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddRole_MasterRow(ByVal RoleCode As String, ByVal RoleDesc As String, ByVal IsSecurityRole As Boolean, ByVal DefaultChargeoutRate As Decimal, ByVal IsActive As Boolean) As Role_MasterRow
            Dim rowRole_MasterRow As Role_MasterRow = CType(Me.NewRow,Role_MasterRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, RoleCode, RoleDesc, IsSecurityRole, DefaultChargeoutRate, IsActive}
            rowRole_MasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRole_MasterRow)
            Return rowRole_MasterRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByRole_ID(ByVal Role_ID As Integer) As Role_MasterRow
            Return CType(Me.Rows.Find(New Object() {Role_ID}),Role_MasterRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Role_MasterDataTable = CType(MyBase.Clone,Role_MasterDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Role_MasterDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRole_ID = MyBase.Columns("Role_ID")
            Me.columnRoleCode = MyBase.Columns("RoleCode")
            Me.columnRoleDesc = MyBase.Columns("RoleDesc")
            Me.columnIsSecurityRole = MyBase.Columns("IsSecurityRole")
            Me.columnDefaultChargeoutRate = MyBase.Columns("DefaultChargeoutRate")
            Me.columnIsActive = MyBase.Columns("IsActive")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRole_ID = New Global.System.Data.DataColumn("Role_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRole_ID)
            Me.columnRoleCode = New Global.System.Data.DataColumn("RoleCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoleCode)
            Me.columnRoleDesc = New Global.System.Data.DataColumn("RoleDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoleDesc)
            Me.columnIsSecurityRole = New Global.System.Data.DataColumn("IsSecurityRole", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsSecurityRole)
            Me.columnDefaultChargeoutRate = New Global.System.Data.DataColumn("DefaultChargeoutRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultChargeoutRate)
            Me.columnIsActive = New Global.System.Data.DataColumn("IsActive", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsActive)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRole_ID}, true))
            Me.columnRole_ID.AutoIncrement = true
            Me.columnRole_ID.AutoIncrementSeed = -1
            Me.columnRole_ID.AutoIncrementStep = -1
            Me.columnRole_ID.AllowDBNull = false
            Me.columnRole_ID.ReadOnly = true
            Me.columnRole_ID.Unique = true
            Me.columnRoleCode.AllowDBNull = false
            Me.columnRoleCode.MaxLength = 30
            Me.columnRoleDesc.AllowDBNull = false
            Me.columnRoleDesc.MaxLength = 100
            Me.columnIsSecurityRole.AllowDBNull = false
            Me.columnDefaultChargeoutRate.AllowDBNull = false
            Me.columnIsActive.AllowDBNull = false
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewRole_MasterRow() As Role_MasterRow
            Return CType(Me.NewRow,Role_MasterRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Role_MasterRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Role_MasterRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Role_MasterRowChangedEvent) Is Nothing) Then
                RaiseEvent Role_MasterRowChanged(Me, New Role_MasterRowChangeEvent(CType(e.Row,Role_MasterRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Role_MasterRowChangingEvent) Is Nothing) Then
                RaiseEvent Role_MasterRowChanging(Me, New Role_MasterRowChangeEvent(CType(e.Row,Role_MasterRow), e.Action))
            End If
        End Sub

    End Class

End Class
