Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ComponentModel

''' <summary>
''' Common structure to hold query parameters that will be passed between
''' services. Should contain the Key, Operator and Value of the parameter
''' </summary>
''' <remarks></remarks>
<Serializable()> _
<DataContract()> _
Public Class KeyOpValuePair
    Inherits Observable


#Region "Property Changed Definitions"


#End Region
    ''' <summary>
    ''' UI control parameters...
    ''' </summary>
    ''' <remarks></remarks>

    ''' <summary>
    ''' Used to stop validations running on the click event of a datagrid while the extended det view is being loaded.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property IsBisndingInProgress As Boolean

    ''' <summary>
    ''' Unlike the properties below, these four always go through SetNotify and raise change
    ''' notification, even while IsBisndingInProgress is True.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property IsUserEditableSchema As Integer
        Get
            Return _IsUserEditableSchema
        End Get
        Set(value As Integer)
            SetNotify(Of Integer)(_IsUserEditableSchema, value, "IsUserEditableSchema", False)
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property IsUserEditableInstance As Integer
        Get
            Return _IsUserEditableInstance
        End Get
        Set(value As Integer)
            SetNotify(Of Integer)(_IsUserEditableInstance, value, "IsUserEditableInstance", False)
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property MetaDataSchema As String
        Get
            Return _MetaDataSchema
        End Get
        Set(value As String)
            SetNotify(Of String)(_MetaDataSchema, value, "MetaDataSchema", False)
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property MetaDataInstance As String
        Get
            Return _MetaDataInstance
        End Get
        Set(value As String)
            SetNotify(Of String)(_MetaDataInstance, value, "MetaDataInstance", False)
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property LookupTable As DataTable
        Get
            Return _LookupTable
        End Get
        Set(value As DataTable)
            ' While IsBisndingInProgress is True, the field is written directly and no
            ' PropertyChanged is raised, so LocalParamPropertyChangedHandler does not run and
            ' HasPassedValidation is left alone. Every setter below repeats this pattern, and a
            ' new property that should stay quiet during loading must do the same.
            If IsBisndingInProgress = True Then

                _LookupTable = value
            Else
                SetNotify(Of DataTable)(_LookupTable, value, "LookupTable", False)
            End If

        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property LookupTableDisplayMember As String
        Get
            Return _LookupTableDisplayMember
        End Get
        Set(value As String)
            If IsBisndingInProgress = True Then
                _LookupTableDisplayMember = value
            Else
                SetNotify(Of String)(_LookupTableDisplayMember, value, "LookupTableDisplayMember", False)
            End If
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property IsVisible As Boolean
        Get
            Return _IsVisible
        End Get
        Set(value As Boolean)
            If IsBisndingInProgress = True Then
                _IsVisible = value
            Else
                SetNotify(Of Boolean)(_IsVisible, value, "IsVisible", False)
            End If

        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property IsGridVisible As Boolean
        Get
            Return _IsGridVisible
        End Get
        Set(value As Boolean)
            If IsBisndingInProgress = True Then
                _IsGridVisible = value
            Else
                SetNotify(Of Boolean)(_IsGridVisible, value, "IsGridVisible", False)
            End If

        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property ConnectorCode As String
        Get
            Return _ConnectorCode
        End Get
        Set(value As String)
            If IsBisndingInProgress = True Then
                _ConnectorCode = value
            Else
                SetNotify(Of String)(_ConnectorCode, value, "ConnectorCode", False)
            End If

        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property IsConnectorEnabled As Boolean
        Get
            Return _IsConnectorEnabled
        End Get
        Set(value As Boolean)
            If IsBisndingInProgress = True Then
                _IsConnectorEnabled = value
            Else
                SetNotify(Of Boolean)(_IsConnectorEnabled, value, "IsConnectorEnabled", False)
            End If

        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Key As String
        Get
            Return _Key
        End Get
        Set(value As String)
            ' A Key written while binding neither clears nor restores HasPassedValidation. The
            ' flag is only re-evaluated on the next notified change of any property.
            If IsBisndingInProgress = True Then
                _Key = value
            Else
                SetNotify(Of String)(_Key, value, "Key", False)
            End If
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property [Operator] As Operators
        Get
            Return _Operator
        End Get
        Set(value As Operators)
            If IsBisndingInProgress = True Then
                _Operator = value
            Else
                SetNotify(Of Operators)(_Operator, value, "Operator", False)
            End If
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property ParamValue As String
        Get
            Return _ParamValue
        End Get
        Set(value As String)
            If IsBisndingInProgress = True Then
                _ParamValue = value
            Else
                SetNotify(Of String)(_ParamValue, value, "ParamValue", False)
            End If

        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property Type As AvailableDataTypes
        Get
            Return _Type
        End Get
        Set(value As AvailableDataTypes)
            If IsBisndingInProgress = True Then
                _Type = value
            Else
                SetNotify(Of AvailableDataTypes)(_Type, value, "Type", False)
            End If
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property DefaultValue As String
        Get
            Return _DefaultValue
        End Get
        Set(value As String)
            If IsBisndingInProgress = True Then
                _DefaultValue = value
            Else
                SetNotify(Of String)(_DefaultValue, value, "DefaultValue", False)
            End If
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property IsRequired As Boolean
        Get
            Return _IsRequired
        End Get
        Set(value As Boolean)
            If IsBisndingInProgress = True Then
                _IsRequired = value
            Else
                SetNotify(Of Boolean)(_IsRequired, value, "IsRequired", False)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Data table to display in the connector dropdown list
    ''' Can be used to hold key/value containing effective dates or other extra info
    ''' </summary>
    ''' <remarks></remarks>
    Public Property AvailableKeys As DataTable
        Get
            Return _AvailableKeys
        End Get
        Set(value As DataTable)
            If IsBisndingInProgress = True Then
                _AvailableKeys = value
            Else
                SetNotify(Of DataTable)(_AvailableKeys, value, "AvailableKeys", False)
            End If

        End Set
    End Property
    ''' <summary>
    ''' data table to display in the value dropdown list
    ''' </summary>
    ''' <remarks></remarks>
    Public Property AvailableValues As DataTable
        Get
            Return _AvailableValues
        End Get
        Set(value As DataTable)
            If IsBisndingInProgress = True Then
                _AvailableValues = value
            Else
                SetNotify(Of DataTable)(_AvailableValues, value, "AvailableValues", False)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Normally kept by LocalParamPropertyChangedHandler. A value set by hand lasts only until the
    ''' next notified change of any property, which sets it back to True if Key, ParamValue and
    ''' Operator are all set.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property HasPassedValidation As Boolean
        Get
            Return _HasPassedValidation
        End Get
        Set(value As Boolean)
            If IsBisndingInProgress = True Then
                _HasPassedValidation = value
            Else
                SetNotify(Of Boolean)(_HasPassedValidation, value, "HasPassedValidation", False)
            End If
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property Row As Integer
        Get
            Return _Row
        End Get
        Set(value As Integer)
            If IsBisndingInProgress = True Then
                _Row = value
            Else
                SetNotify(Of Integer)(_Row, value, "Row", False)
            End If
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property Column As Integer
        Get
            Return _Column
        End Get
        Set(value As Integer)
            If IsBisndingInProgress = True Then
                _Column = value
            Else
                SetNotify(Of Integer)(_Column, value, "Column", False)
            End If
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property SplitColumn As Integer
        Get
            Return _SplitColumn
        End Get
        Set(value As Integer)
            If IsBisndingInProgress = True Then
                _SplitColumn = value
            Else
                SetNotify(Of Integer)(_SplitColumn, value, "SplitColumn", False)
            End If
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property Width As Widths
        Get
            Return _Width
        End Get
        Set(value As Widths)
            If IsBisndingInProgress = True Then
                _Width = value
            Else
                SetNotify(Of Widths)(_Width, value, "Width", False)
            End If
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property FormatString As String
        Get
            Return _FormatString
        End Get
        Set(value As String)
            If IsBisndingInProgress = True Then
                _FormatString = value
            Else
                SetNotify(Of String)(_FormatString, value, "FormatString", False)
            End If
        End Set
    End Property

    ''' <summary>
    ''' KeyOpValuePairConnectorComparer sorts parameters on this value by ordinal comparison.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property ConnectorName As String
        Get
            Return _ConnectorName
        End Get
        Set(value As String)
            If IsBisndingInProgress = True Then
                _ConnectorName = value
            Else
                SetNotify(Of String)(_ConnectorName, value, "ConnectorName", False)
            End If
        End Set
    End Property


    ''' <summary>
    ''' Created to serve its own purpose other than the enum type.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(IsRequired:=True)> _
    Public Property IsVirtualField As Boolean
        Get
            Return _IsVirtualField
        End Get
        Set(value As Boolean)
            If IsBisndingInProgress = True Then
                _IsVirtualField = value
            Else
                SetNotify(Of Boolean)(_IsVirtualField, value, "IsVirtualField", False)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Not a DataMember, so like AvailableKeys, AvailableValues and IsBisndingInProgress it is left
    ''' out of the data contract.
    ''' </summary>
    Public Property GlobalManualParameters As List(Of String)
        Get
            Return _GlobalManualParameters
        End Get
        Set(value As List(Of String))
            If IsBisndingInProgress = True Then
                _GlobalManualParameters = value
            Else
                SetNotify(Of List(Of String))(_GlobalManualParameters, value, "GlobalManualParameters", False)
            End If
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property IsGlobalParameterBound As Boolean
        Get
            Return _IsGlobalParameterBound
        End Get
        Set(value As Boolean)
            If IsBisndingInProgress = True Then
                _IsGlobalParameterBound = value
            Else
                SetNotify(Of Boolean)(_IsGlobalParameterBound, value, "IsGlobalParameterBound", False)
            End If
        End Set
    End Property

#Region "variables"

    ''' <summary>
    ''' Only these four fields have initializers. Every other field starts at Nothing, False, 0 or
    ''' its enum's first member until it is set.
    ''' </summary>
    Dim _IsUserEditableSchema As Integer = 0
    Dim _IsUserEditableInstance As Integer = 0
    Dim _MetaDataSchema As String = ""
    Dim _MetaDataInstance As String = ""

    ''' <summary>
    ''' Lookup table to use as a datasource for commbo boxes 
    ''' </summary>
    ''' <remarks></remarks>
    Dim _LookupTable As DataTable

    ''' <summary>
    ''' If combo box has a lookupmember, this is the datatable column name 
    ''' that will provide the binding data. 
    ''' </summary>
    ''' <remarks></remarks>
    Dim _LookupTableDisplayMember As String

    ''' <summary>
    ''' Is this property Shown on screen? 
    ''' </summary>
    ''' <remarks></remarks>
    Dim _IsVisible As Boolean
    ''' <summary>
    ''' Is this property shown in measurable tasks grid?
    ''' </summary>
    ''' <remarks></remarks>
    Dim _IsGridVisible As Boolean

    ''' <summary>
    ''' what type of data does this parameter hold
    ''' </summary>
    ''' <remarks></remarks>
    Dim _ConnectorCode As String
    ''' <summary>
    ''' is a connector selected? Then we enable Value combo userlement 
    ''' </summary>
    ''' <remarks></remarks>
    Dim _IsConnectorEnabled As Boolean
    ''' <summary>
    ''' Key identifier (DB field) qwith wich this object is associated
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Key As String
    ''' <summary>
    ''' The query operator (=, >, <=, etc)
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Operator As Operators
    ''' <summary>
    ''' Parameter value
    ''' </summary>
    ''' <remarks></remarks>
    Dim _ParamValue As String
    ''' <summary>
    ''' what type of data does this parameter hold
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Type As AvailableDataTypes
    ''' <summary>
    ''' Optional Default Value
    ''' </summary>
    ''' <remarks></remarks>
    Dim _DefaultValue As String
    ''' <summary>
    ''' Is this a required parameter?
    ''' </summary>
    ''' <remarks></remarks>
    Dim _IsRequired As Boolean
    ''' <summary>
    ''' Data table to display in the connector dropdown list
    ''' </summary>
    ''' <remarks></remarks>
    Dim _AvailableKeys As DataTable
    ''' <summary>
    ''' data table to display in the value dropdown list
    ''' </summary>
    ''' <remarks></remarks>
    Dim _AvailableValues As DataTable
    ''' <summary>
    ''' has passed validation
    ''' </summary>
    ''' <remarks></remarks>
    Dim _HasPassedValidation As Boolean

    ''' <summary>
    ''' to compare param object with targetted job type object based on connector name
    ''' </summary>
    ''' <remarks></remarks>
    Dim _ConnectorName As String

    ''' <summary>
    ''' bool to distinguish whether the param is persisted in one of the underlying tables or is virtual (not new else could've just defined new operator)
    ''' </summary>
    ''' <remarks></remarks>
    Dim _IsVirtualField As Boolean
    Dim _GlobalManualParameters As List(Of String)
    Dim _IsGlobalParameterBound As Boolean

    ''' <summary>
    ''' Grid Control Row */
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Row As Integer


    ''' <summary>
    ''' Grid Control Column */
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Column As Integer

    ''' <summary>
    ''' Grid Control SplitColumn */
    ''' </summary>
    ''' <remarks></remarks>
    Dim _SplitColumn As Integer

    ''' <summary>
    ''' specifies the width of an element relative to the parent */
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Width As Widths

    ''' <summary>
    ''' Determines the formatting to be applied when the objects content is displayed
    ''' </summary>
    ''' <remarks></remarks>
    Dim _FormatString As String

    ''' <summary>
    ''' Unset is first and therefore 0, the type an unassigned field holds. Clear also returns Type
    ''' to it.
    ''' </summary>
    Public Enum AvailableDataTypes
        <EnumMember()> _
        Unset

        <EnumMember()> _
        Currency

        <EnumMember()> _
        [Date]

        <EnumMember()> _
        [Decimal]

        <EnumMember()> _
        Lookup

        <EnumMember()> _
        Number

        <EnumMember()> _
        PhoneNumber

        <EnumMember()> _
        Text

    End Enum
    ''' <summary>
    ''' Unset is first and therefore 0, so an operator that was never assigned reads as Unset.
    ''' LocalParamPropertyChangedHandler treats that as not valid.
    ''' </summary>
    Public Enum Operators
        <EnumMember()> _
        Unset

        <EnumMember()> _
        Equals

        <EnumMember()> _
        LessThan

        <EnumMember()> _
        GreaterThan

        <EnumMember()> _
        LessThanOrEqualsTo

        <EnumMember()> _
        GreaterThanOrEqualsTo

        <EnumMember()> _
        NotEquals
        <EnumMember()> _
        [Like]

    End Enum
    ''' <summary>
    ''' Small is first and therefore 0, the width of any param whose Width is never set.
    ''' </summary>
    Public Enum Widths
        <EnumMember()> _
        Small

        <EnumMember()> _
        Medium

        <EnumMember()> _
        Large

        <EnumMember()> _
        ExtraLarge

    End Enum

#End Region

    ''' <summary>
    ''' Constructor to create a KeyOpValuePair object
    ''' </summary>
    ''' <param name="key"></param>
    ''' <param name="operator"></param>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal key As String, ByVal [operator] As Operators, ByVal value As String, ByVal type As AvailableDataTypes)
        ' Each assignment goes through its setter and raises notification. The validation handler
        ' is attached only at the end, so none of these sets run validation.
        Me.Key = key
        Me.Operator = [operator]
        Me.ParamValue = value
        Me.Type = type
        ' Set True whatever the arguments: New("", Operators.Unset, "") starts as passed until a
        ' notified change clears the flag.
        Me.HasPassedValidation = True
        Me.IsVisible = True
        ' SplitColumn alone starts at -1, while Row and Column stay at 0.
        Me.SplitColumn = -1

        ' Both tables start empty with two string columns, Key and Value.
        Me.AvailableKeys = New DataTable
        Me.AvailableValues = New DataTable
        Me.AvailableKeys.Columns.Add("Key", GetType(String))
        Me.AvailableKeys.Columns.Add("Value", GetType(String))
        Me.AvailableValues.Columns.Add("Key", GetType(String))
        Me.AvailableValues.Columns.Add("Value", GetType(String))


        ' Starts as an empty list rather than Nothing for instances built through this
        ' constructor.
        Me.GlobalManualParameters = New List(Of String)

        ' Deserialization does not run this constructor. An instance received through
        ' serialization therefore has no handler attached, and its fields hold type defaults
        ' rather than the values set above or the field initializers.
        AddHandler PropertyChanged, AddressOf LocalParamPropertyChangedHandler

    End Sub

    ''' <summary>
    ''' Constructor to create a KeyOpValuePair object
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal key As String, ByVal [operator] As Operators, ByVal value As String)
        Me.New(key, [operator], value, AvailableDataTypes.Text)
    End Sub


#Region "Property Changed Handlers"

    ''' <summary>
    ''' clear all values
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Clear()

        ' Each set notifies, so emptying Key here makes the handler clear HasPassedValidation. The
        ' last line then sets it True, which leaves a cleared param marked as passed. Connector,
        ' lookup, visibility and grid fields keep their values.
        Me.Key = ""
        Me.ParamValue = ""
        Me.Type = AvailableDataTypes.Unset
        Me.Operator = Operators.Unset
        Me.DefaultValue = ""
        Me.IsRequired = False
        Me.HasPassedValidation = True

    End Sub

    ''' <summary>
    ''' A local event handler for property change notifications. Used to reset validation flag when data changes after it's initially set.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LocalParamPropertyChangedHandler(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)

        Dim currentParam As KeyOpValuePair = sender

        ' A change clears the flag only when it empties the field that changed. Setting Key to
        ' "Region" while ParamValue is still "" leaves the flag as it was. Type, DefaultValue and
        ' IsRequired play no part in validation.
        Select Case e.PropertyName
            Case NameOf(Key)
                If String.IsNullOrEmpty(currentParam.Key) Then
                    currentParam.HasPassedValidation = False
                End If
            Case NameOf(ParamValue)
                If String.IsNullOrEmpty(currentParam.ParamValue) Then
                    currentParam.HasPassedValidation = False
                End If
            Case NameOf([Operator])
                If currentParam.Operator = Operators.Unset Then
                    currentParam.HasPassedValidation = False
                End If
        End Select

        ' Runs after any notified change, even of Width or Row. Once Key and ParamValue are
        ' non-empty and Operator is not Unset, the flag becomes True. For example, with Key
        ' "Region" and Operators.Equals, setting ParamValue to "North" gives True, and then
        ' setting ParamValue to "" gives False.
        If Not String.IsNullOrEmpty(currentParam.Key) AndAlso Not String.IsNullOrEmpty(currentParam.ParamValue) AndAlso currentParam.Operator <> Operators.Unset Then
            currentParam.HasPassedValidation = True

        End If


    End Sub


    ''' <summary>
    ''' Overrides ToString for debugging
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ToString() As String

        ' & turns a Nothing Key or ParamValue into an empty string, so this never fails on unset
        ' fields. Operator prints by name, for example "Key: Region Op: Equals Val: North".
        Return "Key: " & Key & " Op: " & [Operator].ToString & " Val: " & ParamValue

    End Function


#End Region

End Class
