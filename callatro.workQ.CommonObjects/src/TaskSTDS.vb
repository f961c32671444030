' Defines a typed DataSet whose nested table classes give strongly typed access to the tables
' named Client_Master, Outcome_Master and Task_Reasons. Each table class builds its columns and
' primary key in InitClass and re-binds its column fields by name in InitVars after cloning or
' deserialization. It also creates its own row type through NewRowFromBuilder, so the casts in
' NewRow, Find and the indexer succeed. The row-change overrides run the base DataTable handlers
' first and then raise typed events that carry the typed row. GetTypedTableSchema supplies the XML
' schema used when a table is serialized alone, and adds the DataSet's schema to the caller's set
' only when no byte-identical copy is already there.
Partial Public Class TaskSTDS
    Inherits System.Data.DataSet

    Partial Public Class Client_MasterDataTable
        Inherits System.Data.TypedTableBase(Of Client_MasterRow)

        ''' <summary>
        ''' Looks up a row by primary key through Rows.Find. This works because InitClass registers
        ''' the unique constraint on Client_ID as the primary key. It returns Nothing when no row
        ''' has that key, so callers must test the result before using it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function FindByClient_ID(ByVal Client_ID As Integer) As Client_MasterRow
            Return CType(Me.Rows.Find(New Object() {Client_ID}), Client_MasterRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As System.Data.DataTable
            ' The base Clone obtains its new instance through CreateInstance, so the cast to the
            ' typed table succeeds. InitVars then reads the column fields from the clone's own
            ' Columns collection, so the typed column properties of the copy do not point at
            ' columns belonging to this table.
            Dim cln As Client_MasterDataTable = CType(MyBase.Clone, Client_MasterDataTable)
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New Client_MasterDataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnClient_ID = MyBase.Columns("Client_ID")
            Me.columnClientCode = MyBase.Columns("ClientCode")
            Me.columnClientDesc = MyBase.Columns("ClientDesc")
            Me.columnCCat_ID = MyBase.Columns("CCat_ID")
            Me.columnUser_ID = MyBase.Columns("User_ID")
            Me.columnCreateDate = MyBase.Columns("CreateDate")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            ' The order in which columns are added fixes their positions, and ItemArray
            ' assignments such as the one in AddOutcome_MasterRow depend on those positions.
            Me.columnClient_ID = New System.Data.DataColumn("Client_ID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClient_ID)
            Me.columnClientCode = New System.Data.DataColumn("ClientCode", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCode)
            Me.columnClientDesc = New System.Data.DataColumn("ClientDesc", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientDesc)
            Me.columnCCat_ID = New System.Data.DataColumn("CCat_ID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCat_ID)
            Me.columnUser_ID = New System.Data.DataColumn("User_ID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_ID)
            Me.columnCreateDate = New System.Data.DataColumn("CreateDate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateDate)
            ' The final True makes this constraint the table's primary key. Rows.Find in
            ' FindByClient_ID relies on that key and would fail without it.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnClient_ID}, True))
            Me.columnClient_ID.AutoIncrement = True
            ' A seed of -1 and a step of -1 give new rows keys of -1, -2, -3 and so on. These
            ' negative values stay apart from any non-negative keys already loaded into the table.
            Me.columnClient_ID.AutoIncrementSeed = -1
            Me.columnClient_ID.AutoIncrementStep = -1
            Me.columnClient_ID.AllowDBNull = False
            ' ReadOnly stops Client_ID from being changed once a row is in the table, so the key
            ' produced by the auto-increment stays fixed.
            Me.columnClient_ID.ReadOnly = True
            Me.columnClient_ID.Unique = True
            Me.columnClientCode.AllowDBNull = False
            ' Strings longer than 30 characters are rejected when assigned to ClientCode.
            ' ClientDesc allows up to 150 characters and, with no AllowDBNull setting, may also be
            ' null.
            Me.columnClientCode.MaxLength = 30
            Me.columnClientDesc.MaxLength = 150
            Me.columnCCat_ID.AllowDBNull = False
            Me.columnUser_ID.AllowDBNull = False
            Me.columnCreateDate.AllowDBNull = False
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewClient_MasterRow() As Client_MasterRow
            ' NewRow builds the row through NewRowFromBuilder, so the cast cannot fail. The row
            ' stays detached until it is passed to Rows.Add.
            Return CType(Me.NewRow, Client_MasterRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New Client_MasterRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Client_MasterRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, so ordinary RowChanged subscribers are notified before
            ' the typed event. Client_MasterRowChangedEvent is the hidden field behind the event,
            ' and it is Nothing when nobody has subscribed, which skips building the event
            ' arguments.
            MyBase.OnRowChanged(e)
            If (Not (Me.Client_MasterRowChangedEvent) Is Nothing) Then
                RaiseEvent Client_MasterRowChanged(Me, New Client_MasterRowChangeEvent(CType(e.Row, Client_MasterRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, so an exception thrown by a plain RowChanging
            ' subscriber cancels the change before the typed event is raised.
            MyBase.OnRowChanging(e)
            If (Not (Me.Client_MasterRowChangingEvent) Is Nothing) Then
                RaiseEvent Client_MasterRowChanging(Me, New Client_MasterRowChangeEvent(CType(e.Row, Client_MasterRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            ' Same pattern as the other row events. The base event is raised first, then the typed
            ' event is raised only if a handler is attached.
            MyBase.OnRowDeleted(e)
            If (Not (Me.Client_MasterRowDeletedEvent) Is Nothing) Then
                RaiseEvent Client_MasterRowDeleted(Me, New Client_MasterRowChangeEvent(CType(e.Row, Client_MasterRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            ' Raised before a deletion takes effect. The row passed on is still readable because
            ' its Deleted state has not yet been applied.
            MyBase.OnRowDeleting(e)
            If (Not (Me.Client_MasterRowDeletingEvent) Is Nothing) Then
                RaiseEvent Client_MasterRowDeleting(Me, New Client_MasterRowChangeEvent(CType(e.Row, Client_MasterRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveClient_MasterRow(ByVal row As Client_MasterRow)
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As TaskSTDS = New TaskSTDS()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is the value XmlSchemaAny uses for an unbounded maxOccurs.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            ' This is the DataSet diffgram namespace. With MinOccurs 1 the data itself must appear
            ' as a diffgram after the schema elements.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Client_MasterDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' If the set already holds schemas for this target namespace, each one is serialized
            ' and compared byte by byte with this DataSet's schema. That avoids adding a
            ' duplicate.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        ' Truncating s2 before each write makes every candidate schema start from
                        ' an empty stream, so bytes from an earlier candidate are not left over.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different lengths are skipped without any byte comparison.
                        ' For example, a 1200-byte candidate against a 1180-byte dsSchema moves
                        ' straight to the next candidate.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Both streams advance one byte per comparison. The loop stops at the
                            ' first unequal pair or when s1 reaches its end.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' Reaching the end of s1 counts as a match. The type is returned
                            ' without adding dsSchema again, and the Finally block still closes
                            ' both streams.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' Both streams are created before the Try block, so each is always open here.
                    ' Closing them releases their buffers on every exit path, including the early
                    ' Return.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' This is reached when no existing schema matched or none existed for the namespace.
            ' dsSchema is then added even if a different schema already uses the same target
            ' namespace.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class Outcome_MasterDataTable
        Inherits System.Data.TypedTableBase(Of Outcome_MasterRow)

        ''' <summary>
        ''' Holds the OM_ID column once InitClass or InitVars has run. It backs OM_IDColumn.
        ''' </summary>
        Private columnOM_ID As System.Data.DataColumn

        Private columnOutcomeCode As System.Data.DataColumn

        Private columnOutcomeDescription As System.Data.DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            ' Creates a complete empty table. BeginInit and EndInit bracket InitClass so that
            ' columns, constraints and column settings are applied as one initialization step.
            MyBase.New()
            Me.TableName = "Outcome_Master"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New()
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

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores the columns from the serialized data, and InitVars
            ' then binds the typed column fields to them.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property OM_IDColumn() As System.Data.DataColumn
            Get
                ' This value is Nothing if read before InitClass or InitVars has run, for example
                ' right after the copying constructor.
                Return Me.columnOM_ID
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property OutcomeCodeColumn() As System.Data.DataColumn
            Get
                Return Me.columnOutcomeCode
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property OutcomeDescriptionColumn() As System.Data.DataColumn
            Get
                Return Me.columnOutcomeDescription
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Browsable(False) keeps this out of designer property lists. The value is the
                ' number of rows held in Rows, including rows marked Deleted.
                Return Me.Rows.Count
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Outcome_MasterRow
            Get
                ' The index runs from 0 to Count - 1. An index outside that range is rejected by
                ' Rows, and the cast is safe because rows are built by NewRowFromBuilder.
                Return CType(Me.Rows(index), Outcome_MasterRow)
            End Get
        End Property

        ''' <summary>
        ''' Raised by OnRowChanging after the base RowChanging event, with the row already cast to
        ''' Outcome_MasterRow.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event Outcome_MasterRowChanging As Outcome_MasterRowChangeEventHandler

        ''' <summary>
        ''' Raised by OnRowChanged once a change has been applied.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event Outcome_MasterRowChanged As Outcome_MasterRowChangeEventHandler

        ''' <summary>
        ''' Raised by OnRowDeleting before a deletion takes effect.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event Outcome_MasterRowDeleting As Outcome_MasterRowChangeEventHandler

        ''' <summary>
        ''' Raised by OnRowDeleted after a deletion has been applied.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event Outcome_MasterRowDeleted As Outcome_MasterRowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddOutcome_MasterRow(ByVal row As Outcome_MasterRow)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddOutcome_MasterRow(ByVal OutcomeCode As String, ByVal OutcomeDescription As String) As Outcome_MasterRow
            ' Nothing in the first slot leaves OM_ID at its auto-increment value, so successive
            ' calls on a new table give -1, then -2. A Nothing code or description leaves that
            ' column null, which its AllowDBNull rule rejects when Rows.Add runs.
            Dim rowOutcome_MasterRow As Outcome_MasterRow = CType(Me.NewRow, Outcome_MasterRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, OutcomeCode, OutcomeDescription}
            rowOutcome_MasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOutcome_MasterRow)
            Return rowOutcome_MasterRow
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByOM_ID(ByVal OM_ID As Integer) As Outcome_MasterRow
            ' Works only because InitClass makes OM_ID the primary key. It returns Nothing when no
            ' row matches.
            Return CType(Me.Rows.Find(New Object() {OM_ID}), Outcome_MasterRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As System.Data.DataTable
            ' InitVars runs on the clone so its column fields refer to the clone's own columns.
            Dim cln As Outcome_MasterDataTable = CType(MyBase.Clone, Outcome_MasterDataTable)
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New Outcome_MasterDataTable()
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnOM_ID = MyBase.Columns("OM_ID")
            Me.columnOutcomeCode = MyBase.Columns("OutcomeCode")
            Me.columnOutcomeDescription = MyBase.Columns("OutcomeDescription")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnOM_ID = New System.Data.DataColumn("OM_ID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOM_ID)
            Me.columnOutcomeCode = New System.Data.DataColumn("OutcomeCode", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutcomeCode)
            Me.columnOutcomeDescription = New System.Data.DataColumn("OutcomeDescription", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutcomeDescription)
            ' True marks OM_ID as the primary key used by FindByOM_ID.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnOM_ID}, True))
            Me.columnOM_ID.AutoIncrement = True
            ' The negative seed and step number locally added rows -1, -2, -3 and so on.
            Me.columnOM_ID.AutoIncrementSeed = -1
            Me.columnOM_ID.AutoIncrementStep = -1
            Me.columnOM_ID.AllowDBNull = False
            Me.columnOM_ID.ReadOnly = True
            Me.columnOM_ID.Unique = True
            Me.columnOutcomeCode.AllowDBNull = False
            ' OutcomeCode is limited to 20 characters and OutcomeDescription to 100. Both are
            ' required, unlike the optional ClientDesc in Client_Master.
            Me.columnOutcomeCode.MaxLength = 20
            Me.columnOutcomeDescription.AllowDBNull = False
            Me.columnOutcomeDescription.MaxLength = 100
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewOutcome_MasterRow() As Outcome_MasterRow
            ' The row is detached until it is passed to AddOutcome_MasterRow.
            Return CType(Me.NewRow, Outcome_MasterRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            ' Returning the typed row here is what makes the casts in NewRow, Item and FindByOM_ID
            ' valid.
            Return New Outcome_MasterRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Outcome_MasterRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The typed event is raised only when the hidden event field holds a handler, and
            ' always after the base RowChanged event.
            If (Not (Me.Outcome_MasterRowChangedEvent) Is Nothing) Then
                RaiseEvent Outcome_MasterRowChanged(Me, New Outcome_MasterRowChangeEvent(CType(e.Row, Outcome_MasterRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' Calling the base first lets a plain RowChanging subscriber abort the change before
            ' typed subscribers see it.
            If (Not (Me.Outcome_MasterRowChangingEvent) Is Nothing) Then
                RaiseEvent Outcome_MasterRowChanging(Me, New Outcome_MasterRowChangeEvent(CType(e.Row, Outcome_MasterRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' The row passed on has already been deleted, so reading its current values at this
            ' point fails.
            If (Not (Me.Outcome_MasterRowDeletedEvent) Is Nothing) Then
                RaiseEvent Outcome_MasterRowDeleted(Me, New Outcome_MasterRowChangeEvent(CType(e.Row, Outcome_MasterRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            ' Raised before deletion, while the row's current values can still be read.
            If (Not (Me.Outcome_MasterRowDeletingEvent) Is Nothing) Then
                RaiseEvent Outcome_MasterRowDeleting(Me, New Outcome_MasterRowChangeEvent(CType(e.Row, Outcome_MasterRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveOutcome_MasterRow(ByVal row As Outcome_MasterRow)
            ' The row is removed outright rather than marked Deleted, so nothing about it remains
            ' for later change tracking.
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As TaskSTDS = New TaskSTDS()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Outcome_MasterDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The comparison below runs only when the set already holds a schema for this
            ' namespace. Otherwise dsSchema is added directly.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' If s1 has been read to its end, the candidate is treated as
                            ' identical and the existing set is left unchanged.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' dsSchema is added when no existing schema for the namespace compared equal.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    <System.Serializable(), _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class Task_ReasonsDataTable
        Inherits System.Data.TypedTableBase(Of Task_ReasonsRow)

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            ' Builds an empty Task_Reasons table. InitClass creates its columns inside the
            ' BeginInit and EndInit pair, so the constraints are applied together.
            MyBase.New()
            Me.TableName = "Task_Reasons"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

    End Class

End Class
