' Holds an ordered, observable list of key/operator/value parameters and converts it to and from
' DataSet XML, where each connector name becomes a table with one column per parameter and a
' single row of values. Add, Remove, RemoveAt and Clear keep a PropertyChanged subscription on
' each item and re-raise list and Value notifications. They also route item edits through one
' handler that raises KeyOpValuePairChanged, which the list handles itself to revalidate required
' values. The To* methods and SaveToDataSet write type, requiredness, default and layout metadata
' into column extended properties, and the Load* methods read the same keys back, so writer and
' reader must agree on them. LoadFromXMLWithMerge combines saved XML with schemas fetched from the
' IBPM service, keeping saved values while refreshing schema-owned properties.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports callatro.Common

''' <summary>
''' Derives from List(Of KeyOpValuePair) and hides its Add, Remove, RemoveAt and Clear with
''' Overloads versions. Only calls made through a KeyOpValueList reference attach or detach item
''' handlers and raise events; calls made through a base List reference skip both.
''' </summary>
<Serializable()> _
<System.Runtime.Serialization.CollectionDataContract()> _
<workQExpandableProperty(False)> _
<workQTypeEditor(GetType(KeyOpValueListEditor))> _
Public Class KeyOpValueList
    Inherits List(Of KeyOpValuePair)
    Implements System.Collections.Specialized.INotifyCollectionChanged, System.ComponentModel.INotifyPropertyChanged, IDisposable

    'General events
    <NonSerialized()> _
    Public Event ListChanged(ByVal sender As Object, ByVal e As System.Collections.Specialized.NotifyCollectionChangedEventArgs) Implements System.Collections.Specialized.INotifyCollectionChanged.CollectionChanged
    ''' <summary>
    ''' Raised with the property name "Value" after every add, remove and clear, because Value is
    ''' derived from Count.
    ''' </summary>
    <NonSerialized()> _
    Public Event PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    'Event when Param Local data is changed
    <NonSerialized()> _
    Public Event KeyOpValuePairChanged(ByVal sender As Object, ByVal e As KeyOpValuePairChangedEventArgs)

    'Get the whole value of the list
    Public ReadOnly Property Value As String
        Get
            ' Text summary driven only by Count; for three items it returns "3 parameter(s) set".
            Return Me.Count & " parameter(s) set"
        End Get
    End Property

    ''' <summary>
    ''' Treats the list as belonging to a single connector: the getter returns the shared name and
    ''' the setter overwrites it on every item. ToXml and the obsolete ToXML use this getter as
    ''' their table name, so they need all items to agree.
    ''' </summary>
    Public Property ConnectorName As String
        Get
            'Check that we have all params as this connector
            If Count = 0 Then Return ""

            ' Uses the first item as the reference name; an empty list has already returned an
            ' empty string before this index is read.
            Dim strConnectorName As String = Me(0).ConnectorName
            For Each Param As KeyOpValuePair In Me
                If strConnectorName <> Param.ConnectorName Then
                    ' A mixed list, for example items from connectors A and B, cannot report one
                    ' name, so the getter throws rather than pick one.
                    Throw New InvalidOperationException("Cannot get ConnectorName property when elements exist with non matching connector names")
                End If
            Next
            Return strConnectorName
        End Get
        Set(value As String)
            'Check that we have only this connector
            If Count = 0 Then Throw New InvalidOperationException("Cannot set ConnectorName property when no elements are present in the collection")
            ' Every item is overwritten with the same name; an empty list throws above, because
            ' there is no item to carry the name.
            For Each Param As KeyOpValuePair In Me
                Param.ConnectorName = value
            Next
        End Set
    End Property

    'When the total list value gets changed, do we output list length changed?
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal capacity As Integer)
        MyBase.New(capacity)
    End Sub
    ''' <summary>
    ''' The base constructor copies these items without going through the overloaded Add, so no item
    ''' handler is attached and no ListChanged is raised for them.
    ''' </summary>
    Public Sub New(ByVal collection As IEnumerable(Of KeyOpValuePair))
        MyBase.New(collection)
    End Sub

    ''' <summary>
    ''' Builds a new pair with an explicitly empty DefaultValue and routes it through the pair
    ''' overload of Add, so it is subscribed and announced like any other item.
    ''' </summary>
    Public Overloads Sub Add(ByVal key As String, ByVal [operator] As KeyOpValuePair.Operators, _
                    ByVal value As String, ByVal type As KeyOpValuePair.AvailableDataTypes)
        Dim NewParamValue As New KeyOpValuePair(key, [operator], value, type)
        NewParamValue.DefaultValue = ""
        Me.Add(NewParamValue)
    End Sub
    ''' <summary>
    ''' Makes the key unique: every existing item with the same key is removed before one new pair
    ''' is appended, so afterwards GetParamByName(key) returns the new pair. The lookup repeats
    ''' because GetParamByName returns only the first match; with two items keyed "Amount" the loop
    ''' runs twice.
    ''' </summary>
    Public Sub Enforce(ByVal key As String, ByVal [operator] As KeyOpValuePair.Operators, _
                        ByVal value As String, ByVal type As KeyOpValuePair.AvailableDataTypes)
        'Remove any matches first
        Dim mExistingParams As KeyOpValuePair = GetParamByName(key)
        While mExistingParams IsNot Nothing
            Remove(mExistingParams)
            mExistingParams = GetParamByName(key)
        End While

        'Re add
        Add(key, [operator], value, type)
    End Sub
    ''' <summary>
    ''' Same replace-by-key rule as the other Enforce, but appends the caller's own pair instance;
    ''' the pair ends up last in the list wherever the old one sat.
    ''' </summary>
    Public Sub Enforce(ByVal KeyOpValuePair As KeyOpValuePair)
        'Remove any matches
        Dim mExistingParams As KeyOpValuePair
        mExistingParams = GetParamByName(KeyOpValuePair.Key)
        While mExistingParams IsNot Nothing
            Remove(mExistingParams)
            mExistingParams = GetParamByName(KeyOpValuePair.Key)
        End While

        'Replace
        Add(KeyOpValuePair)
    End Sub
    ''' <summary>
    ''' The item goes into storage first, then its PropertyChanged is wired to the shared handler,
    ''' then listeners get an Add notification carrying the item followed by a "Value" change.
    ''' Adding the same instance twice subscribes the handler twice, so each of its edits is
    ''' forwarded twice.
    ''' </summary>
    Public Overloads Sub Add(ByVal KeyOpValuePair As KeyOpValuePair)
        MyBase.Add(KeyOpValuePair)
        AddHandler KeyOpValuePair.PropertyChanged, AddressOf IndividualKeyOpValuePairChangedEventHandler
        RaiseEvent ListChanged(Me, New System.Collections.Specialized.NotifyCollectionChangedEventArgs(System.Collections.Specialized.NotifyCollectionChangedAction.Add, KeyOpValuePair))
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("Value"))
    End Sub

    ''' <summary>
    ''' Handler detachment and both notifications happen even when the item is not in the list;
    ''' MyBase.Remove then changes nothing.
    ''' </summary>
    Public Overloads Sub Remove(ByVal KeyOpValuePair As KeyOpValuePair)
        MyBase.Remove(KeyOpValuePair)
        RemoveHandler KeyOpValuePair.PropertyChanged, AddressOf IndividualKeyOpValuePairChangedEventHandler
        RaiseEvent ListChanged(Me, New System.Collections.Specialized.NotifyCollectionChangedEventArgs(System.Collections.Specialized.NotifyCollectionChangedAction.Remove, KeyOpValuePair))
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("Value"))
    End Sub

    Public Overloads Sub RemoveAt(ByVal intIndex As Integer)
        ' The handler is detached before the base removal because Me(intIndex) must still refer to
        ' the departing item; after MyBase.RemoveAt that index holds the next item or is out of
        ' range.
        RemoveHandler Me(intIndex).PropertyChanged, AddressOf IndividualKeyOpValuePairChangedEventHandler
        MyBase.RemoveAt(intIndex)
        RaiseEvent ListChanged(Me, New System.Collections.Specialized.NotifyCollectionChangedEventArgs(System.Collections.Specialized.NotifyCollectionChangedAction.Remove))
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("Value"))
    End Sub

    'Clear local param values
    Public Overloads Sub Clear()
        ' Handlers are detached from every item while the list can still enumerate them; after
        ' MyBase.Clear they are unreachable. A single Reset notification then stands for all
        ' removed items.
        For Each KeyOpValuePair As KeyOpValuePair In Me
            RemoveHandler KeyOpValuePair.PropertyChanged, AddressOf IndividualKeyOpValuePairChangedEventHandler
        Next
        MyBase.Clear()
        RaiseEvent ListChanged(Me, New System.Collections.Specialized.NotifyCollectionChangedEventArgs(System.Collections.Specialized.NotifyCollectionChangedAction.Reset))
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("Value"))
    End Sub

    Public Sub SortByColumnAndRow()
        ' Orders by Column, then by Row within the same column, using subtraction as the
        ' comparison result: pairs at (Column 2, Row 5) and (Column 2, Row 1) compare as 5 - 1 =
        ' 4, so the Row 1 pair comes first.
        Sort(Function(p1, p2) If(p1.Column = p2.Column, p1.Row - p2.Row, p1.Column - p2.Column))
    End Sub

    Public Sub SortByColumnAlpha()
        ' Despite the method name, orders by Key with a case-insensitive text comparison, so
        ' "amount" and "Amount" compare equal and List.Sort does not fix their relative order.
        Sort(Function(p1, p2) StrComp(p1.Key, p2.Key, CompareMethod.Text))
    End Sub

    'Catches INotifiyChanged events for the kov items and raises them from
    'the parent KeyOpValueList object instance
    Private Sub IndividualKeyOpValuePairChangedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
        ' Translates a pair's PropertyChanged name into a ChangedItem value. Only the names listed
        ' here produce KeyOpValuePairChanged; the event's sender is this list, and the args carry
        ' the pair that changed.
        Dim ChangedItem As KeyOpValuePairChangedEventArgs.ChangedItem = Nothing
        Select Case e.PropertyName
            Case "Key" : ChangedItem = KeyOpValuePairChangedEventArgs.ChangedItem.KeyName
            Case "ParamValue" : ChangedItem = KeyOpValuePairChangedEventArgs.ChangedItem.KeyValue
            Case "Type" : ChangedItem = KeyOpValuePairChangedEventArgs.ChangedItem.Type
            Case "DefaultValue" : ChangedItem = KeyOpValuePairChangedEventArgs.ChangedItem.DefaultValue
            Case "IsRequired" : ChangedItem = KeyOpValuePairChangedEventArgs.ChangedItem.IsRequired
            Case "Operator" : ChangedItem = KeyOpValuePairChangedEventArgs.ChangedItem.Operator
            Case "IsGridVisible" : ChangedItem = KeyOpValuePairChangedEventArgs.ChangedItem.IsRequired
            ' AvailableKeys, AvailableValues and HasPassedValidation are dropped explicitly.
            ' ValueChangedInternalEventHandler sets HasPassedValidation in response to this event,
            ' so if a pair raised PropertyChanged for that name, forwarding it would start another
            ' round of validation.
            Case "AvailableKeys"
                'We dont care
                Exit Sub
            Case "AvailableValues"
                'We dont care
                Exit Sub
            Case "HasPassedValidation"
                'We dont care
                Exit Sub
            Case Else
                Exit Sub
        End Select
        ' Raised on the list so one subscriber can watch all items;
        ' ValueChangedInternalEventHandler is one of its handlers.
        RaiseEvent KeyOpValuePairChanged(Me, New KeyOpValuePairChangedEventArgs(sender, ChangedItem))
    End Sub

    ''' <summary>
    ''' Linear search by Key using VB string equality, which treats Nothing and an empty string as
    ''' equal; when nothing matches, the loop ends and the function returns its default value,
    ''' False.
    ''' </summary>
    Public Function Contains(ByVal strParamName As String) As Boolean
        For Each KeyOpValuePair As KeyOpValuePair In Me
            If KeyOpValuePair.Key = strParamName Then Return True
        Next
    End Function

    ''' <summary>
    ''' Returns the first pair whose Key matches, or Nothing; Enforce calls it repeatedly to find
    ''' further duplicates after each removal.
    ''' </summary>
    Public Function GetParamByName(ByVal strParamName As String) As KeyOpValuePair
        For Each KeyOpValuePair As KeyOpValuePair In Me
            If KeyOpValuePair.Key = strParamName Then Return KeyOpValuePair
        Next
        Return Nothing
    End Function

#Region "ToXml functiona"
    'Gets the xml for a simple (one tabbed list of key identified values)
    Public Function ToXml(ByVal strExistingXml As String) As String

        ' Starts from the caller's existing XML so tables for other connectors are kept;
        ' ReadSchema loads the embedded schema, including column types and extended properties,
        ' along with the data.
        Dim dsData As New DataSet

        dsData.ReadXml(New StringReader(strExistingXml), XmlReadMode.ReadSchema)

        'Remove any items that are parent items to this group
        If dsData.Tables.Contains(ConnectorName) Then dsData.Tables.Remove(ConnectorName)

        ' The table for this connector is rebuilt from scratch, replacing any previous one of the
        ' same name. ConnectorName is read twice here and throws if the list mixes connectors.
        Dim dtData As DataTable = dsData.Tables.Add(ConnectorName)

        ' Values are collected in the same order columns are appended, so position n in the row
        ' array lines up with column n of the new table.
        Dim lstCustomFieldValues As New List(Of Object)
        For Each KeyOpValuePair As KeyOpValuePair In Me
            'Make sure default and param values are "0" if they are numeric
            If KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.[Decimal] _
                    Or KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Number _
                    Or KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Currency _
                    Or KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Date Then
                ' Empty values on numeric and date pairs are replaced with 0 on the pair itself,
                ' so calling ToXml changes the list's contents. For example, a Number pair with
                ' ParamValue "" leaves with ParamValue 0 and writes 0 into an Integer column.
                If String.IsNullOrEmpty(KeyOpValuePair.DefaultValue) Then KeyOpValuePair.DefaultValue = 0
                If String.IsNullOrEmpty(KeyOpValuePair.ParamValue) Then KeyOpValuePair.ParamValue = 0
            ElseIf KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Text Then
                ' Text pairs turn Nothing into an empty string; pairs of any type not named in
                ' this If keep their values unchanged.
                If String.IsNullOrEmpty(KeyOpValuePair.DefaultValue) Then KeyOpValuePair.DefaultValue = ""
                If String.IsNullOrEmpty(KeyOpValuePair.ParamValue) Then KeyOpValuePair.ParamValue = ""
            End If

            ' The column name is the pair's Key, and the column type comes from
            ' GetSystemTypeByInternalType; a second pair with the same Key makes Columns.Add throw
            ' DuplicateNameException, so keys must be unique within a connector.
            dtData.Columns.Add(KeyOpValuePair.Key, GetSystemTypeByInternalType(KeyOpValuePair.Type))
            ' Column settings mirror the pair, with AllowDBNull as the inverse of IsRequired. The
            ' extended property keys below are the exact keys LoadFromXml and
            ' LoadFromXmlForMultipleGroups read back, so renaming one side breaks the round trip.
            dtData.Columns(dtData.Columns.Count - 1).AllowDBNull = Not KeyOpValuePair.IsRequired
            ' IIf evaluates both branches before choosing; an empty default is stored as an empty
            ' string.
            dtData.Columns(dtData.Columns.Count - 1).DefaultValue = IIf(String.IsNullOrEmpty(KeyOpValuePair.DefaultValue), "", KeyOpValuePair.DefaultValue)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsVisible", KeyOpValuePair.IsVisible)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("ConnectorCode", KeyOpValuePair.ConnectorCode)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("InternalType", KeyOpValuePair.Type)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsGridVisible", KeyOpValuePair.IsGridVisible)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("Row", KeyOpValuePair.Row)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("Column", KeyOpValuePair.Column)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsUserEditableSchema", KeyOpValuePair.IsUserEditableSchema)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsUserEditableInstance", KeyOpValuePair.IsUserEditableInstance)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("MetaDataSchema", KeyOpValuePair.MetaDataSchema)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("MetaDataInstance", KeyOpValuePair.MetaDataInstance)
            lstCustomFieldValues.Add(KeyOpValuePair.ParamValue)
        Next
        ' Exactly one row is added, holding every ParamValue, which is why the loaders read
        ' Rows(0).
        dtData.Rows.Add(lstCustomFieldValues.ToArray)

        'Create a string about that string and create a writer for that string
        Dim sbOutput As New StringBuilder
        Dim sbOutputWriter As New StringWriter(sbOutput)

        'Write DS xml to writer (which writes to sb)
        dsData.WriteXml(sbOutputWriter, XmlWriteMode.WriteSchema)

        'Flush archived xml 
        sbOutputWriter.Flush()
        ' Closing the StringWriter leaves the StringBuilder's text intact, so it can still be
        ' returned.
        sbOutputWriter.Close()

        Return sbOutput.ToString()
    End Function

    ''' <summary>
    ''' Marked Obsolete with the error flag, so any code calling it fails to compile. It builds a
    ''' fresh CustomFields DataSet holding only this list's connector table, and otherwise follows
    ''' ToXml.
    ''' </summary>
    <Obsolete("Use ToXMLWithMultipleConnectors instead", True)> _
    Public Function ToXML() As String
        Dim dsData As New DataSet("CustomFields")
        Dim dtData As DataTable = dsData.Tables.Add(ConnectorName)

        Dim lstCustomFieldValues As New List(Of Object)
        For Each KeyOpValuePair As KeyOpValuePair In Me
            'Make sure default and param values are "0" if they are numeric
            If KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.[Decimal] _
                    Or KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Number _
                    Or KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Currency _
                    Or KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Date Then
                If String.IsNullOrEmpty(KeyOpValuePair.DefaultValue) Then KeyOpValuePair.DefaultValue = 0
                If String.IsNullOrEmpty(KeyOpValuePair.ParamValue) Then KeyOpValuePair.ParamValue = 0
            ElseIf KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Text Then
                If String.IsNullOrEmpty(KeyOpValuePair.DefaultValue) Then KeyOpValuePair.DefaultValue = ""
                If String.IsNullOrEmpty(KeyOpValuePair.ParamValue) Then KeyOpValuePair.ParamValue = ""
            End If

            dtData.Columns.Add(KeyOpValuePair.Key, GetSystemTypeByInternalType(KeyOpValuePair.Type))
            dtData.Columns(dtData.Columns.Count - 1).AllowDBNull = Not KeyOpValuePair.IsRequired
            dtData.Columns(dtData.Columns.Count - 1).DefaultValue = IIf(String.IsNullOrEmpty(KeyOpValuePair.DefaultValue), "", KeyOpValuePair.DefaultValue)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsVisible", KeyOpValuePair.IsVisible)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("ConnectorCode", KeyOpValuePair.ConnectorCode)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("InternalType", KeyOpValuePair.Type)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsGridVisible", KeyOpValuePair.IsGridVisible)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("Row", KeyOpValuePair.Row)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("Column", KeyOpValuePair.Column)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsUserEditableSchema", KeyOpValuePair.IsUserEditableSchema)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsUserEditableInstance", KeyOpValuePair.IsUserEditableInstance)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("MetaDataSchema", KeyOpValuePair.MetaDataSchema)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("MetaDataInstance", KeyOpValuePair.MetaDataInstance)
            lstCustomFieldValues.Add(KeyOpValuePair.ParamValue)
        Next
        dtData.Rows.Add(lstCustomFieldValues.ToArray)

        'Create a string about that string and create a writer for that string
        Dim sbOutput As New StringBuilder
        Dim sbOutputWriter As New StringWriter(sbOutput)

        'Write DS xml to writer (which writes to sb)
        dsData.WriteXml(sbOutputWriter, XmlWriteMode.WriteSchema)

        'Flush archived xml 
        sbOutputWriter.Flush()
        sbOutputWriter.Close()

        Return sbOutput.ToString()
    End Function

    'Gets the xml for a advanced list of (multi tabbed, grouped values)
    Public Function ToXmlWithMultipleConnectors() As String

        ' The DataSet name CustomFields becomes the root element of the written XML.
        Dim dsData As New DataSet("CustomFields")
        Dim dtData As DataTable = Nothing
        Dim lstCustomFieldValues As List(Of Object) = Nothing

        'Sort the params by connectorname
        Sort(New KeyOpValuePairConnectorComparer())

        'Set the current working connector name
        Dim CurrentlyWorkingConnectorName As String = "_SoMeRaNdOmWoRdThAtWiLlNeVeRbEaCoNnEcToRnAmE_"

        'For each param in the list
        For Each KeyOpValuePair As KeyOpValuePair In Me
            'If the ConnectorName has changed so put in the records from before
            If KeyOpValuePair.ConnectorName <> CurrentlyWorkingConnectorName Then
                'Add any params to previous table data table before we move on
                If dtData IsNot Nothing Then
                    ' A change of connector name means the previous table is complete, so its
                    ' collected values become its single row before a new table starts. Grouping
                    ' depends on the sort above putting equal connector names next to each other;
                    ' a name appearing in two separate runs would ask Tables.Add for a second
                    ' table of that name, which DataTableCollection rejects.
                    dtData.Rows.Add(lstCustomFieldValues.ToArray)
                End If

                'Create a new data table for the current connector name
                dtData = dsData.Tables.Add(KeyOpValuePair.ConnectorName)
                ' Each table gets its own value list. CurrentlyWorkingConnectorName starts as a
                ' sentinel, so the first pair opens the first table unless its connector name
                ' equals that sentinel.
                lstCustomFieldValues = New List(Of Object)

                'Set the current connector name so we can watch when it changes again
                CurrentlyWorkingConnectorName = KeyOpValuePair.ConnectorName
            End If

            'Make sure default and param values are "0" if they are numeric
            If KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.[Decimal] _
                    Or KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Number _
                    Or KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Currency Then
                ' This writer differs from ToXml: empty Date pairs get "01/01/1900" rather than 0,
                ' and any type other than Decimal, Number, Currency, Date or Text also gets 0 when
                ' empty. As in ToXml, the filled-in values are written back onto the pairs.
                If String.IsNullOrEmpty(KeyOpValuePair.DefaultValue) Then KeyOpValuePair.DefaultValue = 0
                If String.IsNullOrEmpty(KeyOpValuePair.ParamValue) Then KeyOpValuePair.ParamValue = 0
            ElseIf KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Date Then
                If String.IsNullOrEmpty(KeyOpValuePair.DefaultValue) Then KeyOpValuePair.DefaultValue = "01/01/1900"
                If String.IsNullOrEmpty(KeyOpValuePair.ParamValue) Then KeyOpValuePair.ParamValue = "01/01/1900"
            ElseIf KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Text Then
                If String.IsNullOrEmpty(KeyOpValuePair.DefaultValue) Then KeyOpValuePair.DefaultValue = ""
                If String.IsNullOrEmpty(KeyOpValuePair.ParamValue) Then KeyOpValuePair.ParamValue = ""
            Else
                If String.IsNullOrEmpty(KeyOpValuePair.DefaultValue) Then KeyOpValuePair.DefaultValue = 0
                If String.IsNullOrEmpty(KeyOpValuePair.ParamValue) Then KeyOpValuePair.ParamValue = 0
            End If

            dtData.Columns.Add(KeyOpValuePair.Key, GetSystemTypeByInternalType(KeyOpValuePair.Type))
            dtData.Columns(dtData.Columns.Count - 1).AllowDBNull = Not KeyOpValuePair.IsRequired
            dtData.Columns(dtData.Columns.Count - 1).DefaultValue = IIf(String.IsNullOrEmpty(KeyOpValuePair.DefaultValue), "", KeyOpValuePair.DefaultValue)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsVisible", KeyOpValuePair.IsVisible)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("ConnectorCode", KeyOpValuePair.ConnectorCode)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("InternalType", KeyOpValuePair.Type)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsGridVisible", KeyOpValuePair.IsGridVisible)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("Row", KeyOpValuePair.Row)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("Column", KeyOpValuePair.Column)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsUserEditableSchema", KeyOpValuePair.IsUserEditableSchema)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsUserEditableInstance", KeyOpValuePair.IsUserEditableInstance)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("MetaDataSchema", KeyOpValuePair.MetaDataSchema)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("MetaDataInstance", KeyOpValuePair.MetaDataInstance)
            lstCustomFieldValues.Add(KeyOpValuePair.ParamValue)

            ' Only lookup tables that have rows are carried along; the column records the lookup
            ' table's name and display member so the loaders can reattach it by name. The loaders
            ' skip tables whose names start with "_Lookup_", so a lookup table named any other way
            ' would be read back as a connector group.
            If KeyOpValuePair.LookupTable IsNot Nothing AndAlso KeyOpValuePair.LookupTable.Rows.Count > 0 Then
                dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("LookupTableName", KeyOpValuePair.LookupTable.TableName)
                dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("LookupTableDisplayMember", KeyOpValuePair.LookupTableDisplayMember)
                If KeyOpValuePair.LookupTable.DataSet IsNot Nothing Then
                    ' A DataTable can belong to only one DataSet, so the lookup table is detached
                    ' from its current DataSet before being added here. It is moved, not copied,
                    ' out of whatever DataSet the pair loaded it from, and two different lookup
                    ' tables with the same name would make the second Tables.Add fail.
                    KeyOpValuePair.LookupTable.DataSet.Tables.Remove(KeyOpValuePair.LookupTable)
                End If
                dsData.Tables.Add(KeyOpValuePair.LookupTable)
            End If
        Next
        ' dtData stays Nothing only when the list is empty, and then the method returns an empty
        ' string instead of XML. Otherwise the last group's row still has to be added, because the
        ' loop only flushes on a name change.
        If dtData IsNot Nothing Then
            dtData.Rows.Add(lstCustomFieldValues.ToArray)

            'Create a string about that string and create a writer for that string
            Dim sbOutput As New StringBuilder
            Dim sbOutputWriter As New StringWriter(sbOutput)

            'Write DS xml to writer (which writes to sb)
            dsData.WriteXml(sbOutputWriter, XmlWriteMode.WriteSchema)

            'Flush archived xml 
            sbOutputWriter.Flush()
            sbOutputWriter.Close()

            Return sbOutput.ToString()
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Reverses ToXmlWithMultipleConnectors: each non-lookup table becomes its own KeyOpValueList,
    ''' with one pair per column whose value comes from the table's first row. Every such table
    ''' needs at least one row, because Rows(0) throws otherwise.
    ''' </summary>
    Public Shared Function LoadFromXmlForMultipleGroups(ByVal strXml As String) As KeyOpValueList()
        'Load ds
        Dim dsCustomFields As New DataSet
        ' ReadSchema restores column types and extended properties. After the XML round trip the
        ' extended property values are strings, and the assignments below rely on VB's implicit
        ' conversion to turn them back into the pair's property types.
        dsCustomFields.ReadXml(New StringReader(strXml), XmlReadMode.ReadSchema)

        Dim KeyOpValueLists As New List(Of KeyOpValueList)(dsCustomFields.Tables.Count)

        For Each dtCustomFields As DataTable In dsCustomFields.Tables
            ' Tables with the "_Lookup_" prefix are the lookup tables written alongside the
            ' groups; pairs reach them through LookupTableName instead of turning them into
            ' groups.
            If dtCustomFields.TableName.StartsWith("_Lookup_") Then Continue For

            KeyOpValueLists.Add(New KeyOpValueList)
            For Each ClnCustomField As DataColumn In dtCustomFields.Columns
                ' InternalType was written as the enum value, so it reads back as its name:
                ' Enum.Parse turns "Currency" into AvailableDataTypes.Currency. A column without
                ' that property becomes Text, and a name that is not a member makes Enum.Parse
                ' throw.
                KeyOpValueLists(KeyOpValueLists.Count - 1).Add(ClnCustomField.ColumnName, KeyOpValuePair.Operators.Unset, CStr(dtCustomFields.Rows(0)(ClnCustomField)), CType(If(String.IsNullOrEmpty(ClnCustomField.ExtendedProperties("InternalType")), KeyOpValuePair.AvailableDataTypes.Text, [Enum].Parse(GetType(KeyOpValuePair.AvailableDataTypes), ClnCustomField.ExtendedProperties("InternalType"))), KeyOpValuePair.AvailableDataTypes))
                ' Each setting goes to the pair just added, found as the last item of the last
                ' list; these assignments run after Add, so they pass through the pair's own
                ' setters.
                KeyOpValueLists(KeyOpValueLists.Count - 1)(KeyOpValueLists(KeyOpValueLists.Count - 1).Count - 1).IsRequired = Not ClnCustomField.AllowDBNull
                ' A column without a default reports DBNull, which becomes an empty string here.
                KeyOpValueLists(KeyOpValueLists.Count - 1)(KeyOpValueLists(KeyOpValueLists.Count - 1).Count - 1).DefaultValue = IIf(ClnCustomField.DefaultValue Is DBNull.Value, "", ClnCustomField.DefaultValue)
                KeyOpValueLists(KeyOpValueLists.Count - 1)(KeyOpValueLists(KeyOpValueLists.Count - 1).Count - 1).IsVisible = ClnCustomField.ExtendedProperties("IsVisible")
                KeyOpValueLists(KeyOpValueLists.Count - 1)(KeyOpValueLists(KeyOpValueLists.Count - 1).Count - 1).ConnectorCode = ClnCustomField.ExtendedProperties("ConnectorCode")
                KeyOpValueLists(KeyOpValueLists.Count - 1)(KeyOpValueLists(KeyOpValueLists.Count - 1).Count - 1).IsGridVisible = ClnCustomField.ExtendedProperties("IsGridVisible")
                KeyOpValueLists(KeyOpValueLists.Count - 1)(KeyOpValueLists(KeyOpValueLists.Count - 1).Count - 1).Row = ClnCustomField.ExtendedProperties("Row")
                KeyOpValueLists(KeyOpValueLists.Count - 1)(KeyOpValueLists(KeyOpValueLists.Count - 1).Count - 1).Column = ClnCustomField.ExtendedProperties("Column")
                KeyOpValueLists(KeyOpValueLists.Count - 1)(KeyOpValueLists(KeyOpValueLists.Count - 1).Count - 1).IsUserEditableSchema = ClnCustomField.ExtendedProperties("IsUserEditableSchema")
                KeyOpValueLists(KeyOpValueLists.Count - 1)(KeyOpValueLists(KeyOpValueLists.Count - 1).Count - 1).IsUserEditableInstance = ClnCustomField.ExtendedProperties("IsUserEditableInstance")
                KeyOpValueLists(KeyOpValueLists.Count - 1)(KeyOpValueLists(KeyOpValueLists.Count - 1).Count - 1).MetaDataSchema = ClnCustomField.ExtendedProperties("MetaDataSchema")
                KeyOpValueLists(KeyOpValueLists.Count - 1)(KeyOpValueLists(KeyOpValueLists.Count - 1).Count - 1).MetaDataInstance = ClnCustomField.ExtendedProperties("MetaDataInstance")
                ' ConnectorName is taken from the table name, so every pair in one returned list
                ' shares it and that list's ConnectorName getter does not throw.
                KeyOpValueLists(KeyOpValueLists.Count - 1)(KeyOpValueLists(KeyOpValueLists.Count - 1).Count - 1).ConnectorName = dtCustomFields.TableName
                If ClnCustomField.ExtendedProperties.Contains("LookupTableName") Then
                    ' Looks the lookup table up by name in the same DataSet; the pair then
                    ' references a table that is still a member of dsCustomFields, which
                    ' ToXmlWithMultipleConnectors detaches before re-adding.
                    KeyOpValueLists(KeyOpValueLists.Count - 1)(KeyOpValueLists(KeyOpValueLists.Count - 1).Count - 1).LookupTable = dsCustomFields.Tables(ClnCustomField.ExtendedProperties("LookupTableName"))
                    KeyOpValueLists(KeyOpValueLists.Count - 1)(KeyOpValueLists(KeyOpValueLists.Count - 1).Count - 1).LookupTableDisplayMember = ClnCustomField.ExtendedProperties("LookupTableDisplayMember")
                End If

            Next
        Next
        Return KeyOpValueLists.ToArray()
    End Function
#End Region

    ''' <summary>
    ''' Recomputes HasPassedValidation on every pair and returns the keys of required pairs whose
    ''' value is empty. For a required Amount = "" and an optional Note = "", the result is just
    ''' {"Amount"}.
    ''' </summary>
    Public Function GetInvalidFields() As List(Of String)
        Dim Result As New List(Of String)
        For Each KeyOpValuePair As KeyOpValuePair In Me
            'Validate: check required fields are present
            If KeyOpValuePair.IsRequired AndAlso String.IsNullOrEmpty(KeyOpValuePair.ParamValue) Then
                KeyOpValuePair.HasPassedValidation = False
            Else
                KeyOpValuePair.HasPassedValidation = True
            End If

            If KeyOpValuePair.HasPassedValidation = False Then Result.Add(KeyOpValuePair.Key)
        Next
        Return Result
    End Function

    'Load a simple xml string into the list
    Public Sub LoadFromXml(ByVal strXml As String)
        'Wipe any existing params
        Me.Clear()

        'Load ds
        Dim dsCustomFields As New DataSet
        ' Clear has already emptied the list and raised Reset, so a parse failure here leaves the
        ' list empty rather than unchanged.
        dsCustomFields.ReadXml(New StringReader(strXml), XmlReadMode.ReadSchema)

        'Each custom field
        For Each dtCustomFields As DataTable In dsCustomFields.Tables
            'Ignore lookup tables
            If dtCustomFields.TableName.StartsWith("_Lookup_") Then Continue For

            ' All non-lookup tables are flattened into this one list, each pair tagged with its
            ' table name as ConnectorName; a key used in two tables yields two pairs, and
            ' GetParamByName finds only the first.
            For Each ClnCustomField As DataColumn In dtCustomFields.Columns
                ' Uses the same Rows(0) value and InternalType parsing as
                ' LoadFromXmlForMultipleGroups, so the same preconditions on rows and type names
                ' apply.
                Me.Add(ClnCustomField.ColumnName, KeyOpValuePair.Operators.Unset, CStr(dtCustomFields.Rows(0)(ClnCustomField)), CType(If(String.IsNullOrEmpty(ClnCustomField.ExtendedProperties("InternalType")), KeyOpValuePair.AvailableDataTypes.Text, [Enum].Parse(GetType(KeyOpValuePair.AvailableDataTypes), ClnCustomField.ExtendedProperties("InternalType"))), KeyOpValuePair.AvailableDataTypes))
                Me(Me.Count - 1).IsRequired = Not ClnCustomField.AllowDBNull
                Me(Me.Count - 1).DefaultValue = IIf(ClnCustomField.DefaultValue Is DBNull.Value, "", ClnCustomField.DefaultValue)
                Me(Me.Count - 1).IsVisible = ClnCustomField.ExtendedProperties("IsVisible")
                Me(Me.Count - 1).ConnectorCode = ClnCustomField.ExtendedProperties("ConnectorCode")
                Me(Me.Count - 1).IsGridVisible = ClnCustomField.ExtendedProperties("IsGridVisible")
                Me(Me.Count - 1).Row = ClnCustomField.ExtendedProperties("Row")
                Me(Me.Count - 1).Column = ClnCustomField.ExtendedProperties("Column")
                Me(Me.Count - 1).ConnectorName = dtCustomFields.TableName
                Me(Me.Count - 1).IsUserEditableSchema = ClnCustomField.ExtendedProperties("IsUserEditableSchema")
                Me(Me.Count - 1).IsUserEditableInstance = ClnCustomField.ExtendedProperties("IsUserEditableInstance")
                Me(Me.Count - 1).MetaDataSchema = ClnCustomField.ExtendedProperties("MetaDataSchema")
                Me(Me.Count - 1).MetaDataInstance = ClnCustomField.ExtendedProperties("MetaDataInstance")
                If ClnCustomField.ExtendedProperties.Contains("LookupTableName") Then
                    Me(Me.Count - 1).LookupTable = dsCustomFields.Tables(ClnCustomField.ExtendedProperties("LookupTableName"))
                    Me(Me.Count - 1).LookupTableDisplayMember = ClnCustomField.ExtendedProperties("LookupTableDisplayMember")
                End If

            Next
        Next
    End Sub

    'Load a dataset into the keyoplist (sinmilar to loadfromxml string)
    Public Sub LoadFromDataSet(ByVal dsDataSet As DataSet)
        'Wipe any existing params
        Me.Clear()

        'Each custom field
        For Each dtCustomFields As DataTable In dsDataSet.Tables
            ' Reads only the schema of each table: every ParamValue starts as an empty string,
            ' Row, Column and lookup settings are not read, and tables with the lookup prefix are
            ' not skipped.
            For Each ClnCustomField As DataColumn In dtCustomFields.Columns
                Me.Add(ClnCustomField.ColumnName, KeyOpValuePair.Operators.Unset, "", CType(If(String.IsNullOrEmpty(ClnCustomField.ExtendedProperties("InternalType")), KeyOpValuePair.AvailableDataTypes.Text, [Enum].Parse(GetType(KeyOpValuePair.AvailableDataTypes), ClnCustomField.ExtendedProperties("InternalType"))), KeyOpValuePair.AvailableDataTypes))
                Me(Me.Count - 1).IsRequired = Not ClnCustomField.AllowDBNull
                Me(Me.Count - 1).DefaultValue = IIf(ClnCustomField.DefaultValue Is DBNull.Value, "", ClnCustomField.DefaultValue)
                Me(Me.Count - 1).IsVisible = ClnCustomField.ExtendedProperties("IsVisible")
                Me(Me.Count - 1).ConnectorCode = ClnCustomField.ExtendedProperties("ConnectorCode")
                Me(Me.Count - 1).IsGridVisible = ClnCustomField.ExtendedProperties("IsGridVisible")
                Me(Me.Count - 1).ConnectorName = dtCustomFields.TableName
                Me(Me.Count - 1).IsUserEditableSchema = ClnCustomField.ExtendedProperties("IsUserEditableSchema")
                Me(Me.Count - 1).IsUserEditableInstance = ClnCustomField.ExtendedProperties("IsUserEditableInstance")
                Me(Me.Count - 1).MetaDataSchema = ClnCustomField.ExtendedProperties("MetaDataSchema")
                Me(Me.Count - 1).MetaDataInstance = ClnCustomField.ExtendedProperties("MetaDataInstance")

            Next
        Next
    End Sub

    ''' <summary>
    ''' Builds the same connector-grouped tables as ToXmlWithMultipleConnectors but returns them in
    ''' a DataSet named Lookup instead of as XML, without Row, Column or lookup metadata. It also
    ''' sorts the list in place by connector first.
    ''' </summary>
    Public Function SaveToDataSet() As DataSet
        Dim dsData As New DataSet("Lookup")
        Dim dtData As New DataTable
        Dim lstCustomFieldValues As New List(Of Object)

        'Sort the params by connectorname
        Sort(New KeyOpValuePairConnectorComparer())

        'Set the current working connector name
        Dim CurrentlyWorkingConnectorName As String = "_SoMeRaNdOmWoRdThAtWiLlNeVeRbEaCoNnEcToRnAmE_"

        'For each param in the list
        For Each KeyOpValuePair As KeyOpValuePair In Me
            'If the ConnectorName has changed so put in the records from before
            If KeyOpValuePair.ConnectorName <> CurrentlyWorkingConnectorName Then
                'Add any params to previous table data table before we move on
                If dtData IsNot Nothing Then
                    dtData.Rows.Add(lstCustomFieldValues.ToArray)
                End If

                'Create a new data table for the current connector name
                dtData = dsData.Tables.Add(KeyOpValuePair.ConnectorName)
                ' Fresh value list per connector table; values are matched to columns by position,
                ' as in the other writers.
                lstCustomFieldValues = New List(Of Object)

                'Set the current connector name so we can watch when it changes again
                CurrentlyWorkingConnectorName = KeyOpValuePair.ConnectorName
            End If

            'Make sure default and param values are "0" if they are numeric
            If KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.[Decimal] _
                    Or KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Number _
                    Or KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Currency _
                    Or KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Date Then
                If String.IsNullOrEmpty(KeyOpValuePair.DefaultValue) Then KeyOpValuePair.DefaultValue = 0
                If String.IsNullOrEmpty(KeyOpValuePair.ParamValue) Then KeyOpValuePair.ParamValue = 0
            ElseIf KeyOpValuePair.Type = KeyOpValuePair.AvailableDataTypes.Text Then
                If String.IsNullOrEmpty(KeyOpValuePair.DefaultValue) Then KeyOpValuePair.DefaultValue = ""
                If String.IsNullOrEmpty(KeyOpValuePair.ParamValue) Then KeyOpValuePair.ParamValue = ""
            End If

            dtData.Columns.Add(KeyOpValuePair.Key, GetSystemTypeByInternalType(KeyOpValuePair.Type))
            dtData.Columns(dtData.Columns.Count - 1).AllowDBNull = Not KeyOpValuePair.IsRequired
            dtData.Columns(dtData.Columns.Count - 1).DefaultValue = IIf(String.IsNullOrEmpty(KeyOpValuePair.DefaultValue), "", KeyOpValuePair.DefaultValue)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsVisible", KeyOpValuePair.IsVisible)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("ConnectorCode", KeyOpValuePair.ConnectorCode)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("InternalType", KeyOpValuePair.Type)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsGridVisible", KeyOpValuePair.IsGridVisible)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsUserEditableSchema", KeyOpValuePair.IsUserEditableSchema)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("IsUserEditableInstance", KeyOpValuePair.IsUserEditableInstance)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("MetaDataSchema", KeyOpValuePair.MetaDataSchema)
            dtData.Columns(dtData.Columns.Count - 1).ExtendedProperties.Add("MetaDataInstance", KeyOpValuePair.MetaDataInstance)
            lstCustomFieldValues.Add(KeyOpValuePair.ParamValue)
        Next
        ' The last connector's row is added after the loop, because inside it rows are only
        ' written when the connector name changes.
        dtData.Rows.Add(lstCustomFieldValues.ToArray)
        Return dsData
    End Function

    'Load xml file renaming target owner object records
    Public Sub LoadFromXMLWithMerge(ByVal strXML As String, ByVal strOwnerObject As String, ByVal workQEnvironment As workQEnvironment)
        ' Declared outside Try so the Finally block can reach it; the client is created only after
        ' the saved XML and the schemas have been loaded.
        Dim BPMService As IBPM = Nothing
        Try
            Dim NewCustomFields As KeyOpValueList

            Dim lstDisabledConnectors As List(Of String)

            'Get custom fields from db (xml)
            Dim KeyOpValueListFromXml() As KeyOpValueList
            ' An empty or Nothing XML string skips parsing and yields no saved groups; the same
            ' test later chooses between merging and taking the schema as it stands.
            If Not String.IsNullOrEmpty(strXML) Then _
                KeyOpValueListFromXml = LoadFromXmlForMultipleGroups(strXML) Else _
                KeyOpValueListFromXml = New KeyOpValueList() {}

            'Load params from db (xml)
            Me.Clear()
            ' Saved groups are flattened into this list, and each pair is re-stamped with its
            ' group's ConnectorName, which equals the table name assigned during loading.
            For Each KeyOpValuePair As KeyOpValueList In KeyOpValueListFromXml
                For Each KeyOpValuePairInOneTable As KeyOpValuePair In KeyOpValuePair
                    KeyOpValuePairInOneTable.ConnectorName = KeyOpValuePair.ConnectorName
                    Me.Add(KeyOpValuePairInOneTable)
                Next
            Next

            'Get latest schemas from db
            Dim NewCustomFieldsSchema() As KeyOpValueList = GetDefaultSchemas(strOwnerObject, workQEnvironment)
            ' With no schema returned, the method stops here and keeps the saved parameters
            ' exactly as loaded, with no merge or removal; Finally still runs.
            If NewCustomFieldsSchema Is Nothing Then Exit Sub

            'Merge categories into one group
            NewCustomFields = New KeyOpValueList
            ' Schema groups are flattened the same way into a temporary list, which serves both as
            ' the source of new pairs and as the key set that decides which saved pairs survive.
            For Each KeyOpValuePair As KeyOpValueList In NewCustomFieldsSchema
                For Each KeyOpValuePairInOneTable As KeyOpValuePair In KeyOpValuePair
                    KeyOpValuePairInOneTable.ConnectorName = KeyOpValuePair.ConnectorName
                    NewCustomFields.Add(KeyOpValuePairInOneTable)
                Next
            Next

            'Get ignore list.
            BPMService = ServiceFactory.GetHTTPService(Of IBPM)(workQEnvironment.FrameworkURL & Constants.BPM_SERVICE)
            ' The returned connector codes are disabled: any pair whose ConnectorCode appears in
            ' this list gets IsConnectorEnabled = False below.
            lstDisabledConnectors = BPMService.GetDisabledConnectors(workQEnvironment)

            If Not String.IsNullOrEmpty(strXML) Then
                'Check for new params and old params
                Dim ParamIndex As Integer

                'Add new or update existing from db (only add/update)
                ParamIndex = NewCustomFields.Count - 1
                ' Walks the schema from last to first. Each schema pair either refreshes the saved
                ' pair with the same key or is appended, so new pairs land after the saved ones in
                ' reverse schema order.
                Do While ParamIndex >= 0
                    'Set items ignore list.
                    NewCustomFields.Item(ParamIndex).IsConnectorEnabled = Not lstDisabledConnectors.Contains(NewCustomFields.Item(ParamIndex).ConnectorCode)

                    If Contains(NewCustomFields(ParamIndex).Key) Then
                        'Update any properties of params that arent user editable
                        Dim BasedProperty As KeyOpValuePair = GetParamByName(NewCustomFields(ParamIndex).Key)

                        ' Only schema-owned properties are copied; ParamValue,
                        ' IsUserEditableInstance and MetaDataInstance stay as saved, which is how
                        ' entered data survives a schema change. Matching uses Contains and
                        ' GetParamByName, so only the first saved pair with a given key is
                        ' refreshed.
                        BasedProperty.Type = NewCustomFields(ParamIndex).Type
                        BasedProperty.ConnectorName = NewCustomFields(ParamIndex).ConnectorName
                        BasedProperty.IsRequired = NewCustomFields(ParamIndex).IsRequired
                        BasedProperty.FormatString = NewCustomFields(ParamIndex).FormatString
                        BasedProperty.Row = NewCustomFields(ParamIndex).Row
                        BasedProperty.Column = NewCustomFields(ParamIndex).Column
                        BasedProperty.DefaultValue = NewCustomFields(ParamIndex).DefaultValue
                        BasedProperty.IsVisible = NewCustomFields(ParamIndex).IsVisible
                        BasedProperty.ConnectorCode = NewCustomFields(ParamIndex).ConnectorCode
                        BasedProperty.IsConnectorEnabled = NewCustomFields(ParamIndex).IsConnectorEnabled
                        BasedProperty.IsGridVisible = NewCustomFields(ParamIndex).IsGridVisible
                        BasedProperty.LookupTable = NewCustomFields(ParamIndex).LookupTable
                        BasedProperty.LookupTableDisplayMember = NewCustomFields(ParamIndex).LookupTableDisplayMember
                        BasedProperty.IsUserEditableSchema = NewCustomFields(ParamIndex).IsUserEditableSchema
                        BasedProperty.MetaDataSchema = NewCustomFields(ParamIndex).MetaDataSchema
                    Else
                        'Set param
                        Me.Add(NewCustomFields(ParamIndex))
                    End If
                    ParamIndex -= 1
                Loop

                'Delete params which dont exist in target anymore
                ParamIndex = Count - 1
                ' Then removes saved pairs whose key no longer appears in any schema group;
                ' counting down keeps the indexes of unvisited items unchanged after each removal.
                ' For saved keys A, B, C and schema keys A, C, only B is removed.
                Do While ParamIndex >= 0
                    If Not NewCustomFields.Contains(Me(ParamIndex).Key) Then
                        Me.Remove(Me(ParamIndex))
                    End If
                    ParamIndex -= 1
                Loop
            Else
                'Set the list back to the new targets params
                For ParamIndex As Integer = NewCustomFields.Count - 1 To 0 Step -1
                    ' With no saved XML the schema pairs are moved over directly. Each is taken
                    ' out of the temporary list first, which detaches that list's handler, so only
                    ' this list stays subscribed; counting down keeps indexes valid and reverses
                    ' the order.
                    Dim TargetParam As KeyOpValuePair = NewCustomFields(ParamIndex)
                    NewCustomFields.Remove(TargetParam)

                    TargetParam.IsConnectorEnabled = Not lstDisabledConnectors.Contains(TargetParam.ConnectorCode)

                    Me.Add(TargetParam)
                Next
            End If
        Catch ex As Exception
            ' Any failure, including from the service calls, is rethrown wrapped in a
            ' TraceableException tagged with this method's name; by then the list may already be
            ' cleared or partly merged.
            Throw New TraceableException(ex, workQEnvironment, Me, "LoadFromXMLWithMerge")
        Finally
            BPMService.Close()
        End Try
    End Sub

    ''' <summary>
    ''' True as soon as one pair has a Nothing or empty ParamValue; an empty list gives False. After
    ''' the ToXml-style writers, numeric pairs hold 0 and no longer count as unset, but Text pairs
    ''' hold "" and still do.
    ''' </summary>
    Public ReadOnly Property DoUnsetValuesExist As Boolean
        Get
            Dim Result As Boolean = False
            For Each KeyOpValuePair As KeyOpValuePair In Me
                If String.IsNullOrEmpty(KeyOpValuePair.ParamValue) Then
                    Result = True
                    Exit For
                End If
            Next
            Return Result
        End Get
    End Property

    'Get schema(s) from bpm relating to CF definitions
    Private Function GetDefaultSchemas(ByVal strOwnerObject As String, ByVal workQEnvironment As workQEnvironment) As KeyOpValueList()
        ' Opens an IBPM client on the framework URL and asks for the custom field schemas bound to
        ' the owner object, returned as an array of lists; LoadFromXMLWithMerge treats a Nothing
        ' result as having no schema.
        Dim Result As KeyOpValueList() = Nothing
        Dim BPMService As IBPM = Nothing
        Try
            BPMService = ServiceFactory.GetHTTPService(Of IBPM)(workQEnvironment.FrameworkURL & Constants.BPM_SERVICE)
            Result = BPMService.GetCustomFieldsSchemaByBinding(strOwnerObject, workQEnvironment)
        Catch ex As Exception
            ' Errors are wrapped in a TraceableException naming this method, and Finally closes
            ' the client whether or not the call succeeded.
            Throw New TraceableException(ex, workQEnvironment, Me, "GetDefaultSchemas")
        Finally
            BPMService.Close()
        End Try
        Return Result
    End Function

    'Get the datatype of a db field based on its datatype
    <Obsolete("Use the type thats stored inside the extended properties")> _
    Public Shared Function GetInternalDataTypeBySystemDataType(ByVal type As Type) As KeyOpValuePair.AvailableDataTypes
        ' This is not the inverse of GetSystemTypeByInternalType: Integer maps to Decimal here,
        ' while Decimal maps to Double there, and Double becomes Currency. Types outside the four
        ' listed fall back to Text.
        Select Case type
            Case GetType(Double) : Return KeyOpValuePair.AvailableDataTypes.Currency
            Case GetType(DateTime) : Return KeyOpValuePair.AvailableDataTypes.Date
            Case GetType(Integer) : Return KeyOpValuePair.AvailableDataTypes.Decimal
            Case GetType(String) : Return KeyOpValuePair.AvailableDataTypes.Text
            Case Else : Return KeyOpValuePair.AvailableDataTypes.Text 'Default
        End Select
    End Function
    ''' <summary>
    ''' Chooses the .NET column type for each internal type when tables are built: Currency and
    ''' Decimal use Double, Number and PhoneNumber use Integer, Date uses DateTime, and Text and
    ''' every other value use String.
    ''' </summary>
    Public Shared Function GetSystemTypeByInternalType(ByVal type As KeyOpValuePair.AvailableDataTypes) As Type
        Select Case type
            Case KeyOpValuePair.AvailableDataTypes.Currency : Return GetType(Double)
            Case KeyOpValuePair.AvailableDataTypes.Date : Return GetType(DateTime)
            Case KeyOpValuePair.AvailableDataTypes.Decimal : Return GetType(Double)
            Case KeyOpValuePair.AvailableDataTypes.PhoneNumber : Return GetType(Integer)
            Case KeyOpValuePair.AvailableDataTypes.Text : Return GetType(String)
            Case KeyOpValuePair.AvailableDataTypes.Number : Return GetType(Integer)
            Case Else : Return GetType(String) 'Default
        End Select
    End Function

    'Event when any value is changed will validate value
    Private Sub ValueChangedInternalEventHandler(ByVal sender As Object, ByVal e As KeyOpValuePairChangedEventArgs) Handles Me.KeyOpValuePairChanged
        ' Revalidates a pair when its ParamValue changes: a required pair with an empty value
        ' fails, and anything else passes. Any other forwarded change, such as a Key or Type edit,
        ' marks the pair as passing without checking its value; an empty required pair then shows
        ' as valid until its value changes again or GetInvalidFields runs.
        If e.Change = KeyOpValuePairChangedEventArgs.ChangedItem.KeyValue Then
            'Validate: check required fields are present
            If e.KeyOpValuePair.IsRequired AndAlso String.IsNullOrEmpty(e.KeyOpValuePair.ParamValue) Then
                e.KeyOpValuePair.HasPassedValidation = False
            Else
                e.KeyOpValuePair.HasPassedValidation = True
            End If
        Else
            e.KeyOpValuePair.HasPassedValidation = True
        End If
    End Sub

#Region "IDisposable Support"
    ''' <summary>
    ''' Set once the first Dispose call finishes, so later calls skip the cleanup.
    ''' </summary>
    Private disposedValue As Boolean ' Holds if we have already disposed

    'Dispose function (should have been called)
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        'Do check that we have not already disposed
        If Not Me.disposedValue Then
            'Check if we are disposing
            If disposing Then
                'Dereference events
                ListChangedEvent = Nothing : PropertyChangedEvent = Nothing
                ' Setting the hidden Event-suffixed backing fields to Nothing drops every
                ' subscriber of all three events at once, including this list's own handler for
                ' KeyOpValuePairChanged.
                KeyOpValuePairChangedEvent = Nothing

                'Also manually dispose any child items (if exists)
                For Each KeyOpValuePair As KeyOpValuePair In Me : KeyOpValuePair.Dispose() : Next
            End If
        End If
        'Remember that we have disposed
        Me.disposedValue = True
    End Sub
    'Sub Dispose that calls the manual one and suppresses the automatic destroyer
    Public Sub Dispose() Implements IDisposable.Dispose
        'Call manual destroyer
        Dispose(True)
        'Forcibly suppress automatic destroyer
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
