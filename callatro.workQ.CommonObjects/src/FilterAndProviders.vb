' Holds a set of query parameters (key, operator, value entries) together with flags, a caller ID
' and a search date window, and converts it to and from XML, binary and a compact parameter
' string. Changes to the parameter list are re-raised as property notifications through the
' Observable base. LoadFromXml and LoadFromBinary deserialise into a temporary object and copy its
' writable public properties onto the existing instance. The result is that the existing reference
' is updated rather than replaced. Two subclasses reuse all of this: one differs only in its
' editor attribute, and the other adds outcome tables.
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports callatro.workQ.BusinessLogicLayer
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
<Serializable()> _
<XmlType([Namespace]:="callatro.workQ.CommonObjects")> _
<DataContract()> _
<CLSCompliant(True)> _
<workQTypeEditorAttribute(GetType(workQ.CommonObjects.FilterEditor))> _
Public Class Filter
    Inherits Observable
#Region "Declarations & Properties"
    Private mboolGetDefaults As Boolean
    Private mboolGetLookupTables As Boolean
    Private mstrName As String
    Private mintID As Integer
    Public mintCallerUser_ID As Integer
    Friend mboolGetAllFKData As Boolean
    Friend mdteMinSearchDate As Date
    Friend mdteMaxSearchDate As Date
    Private mboolReturnAllResults As Boolean
    Private mstrObjectName As String
    Private mstrMasterTableName As String
    ''' <summary>
    ''' Because the field is WithEvents, whichever list is assigned here is wired to ParamsChanged
    ''' and the previous list is unwired. This holds whether it arrives through Params,
    ''' SerialisableParams or reflection in the Load methods.
    ''' </summary>
    Private WithEvents mParams As KeyOpValueList
    ''' <summary>
    ''' Neither constructor sets this field, so GlobalManualParams reads Nothing until something
    ''' assigns it.
    ''' </summary>
    Private mGlobalManualParams As KeyOpValueList
    ''' <summary>
    ''' XmlIgnore keeps this list out of XmlSerializer output, so in XML the parameters travel as
    ''' the SerialisableParams string instead. DataMember still includes the list for data-contract
    ''' serialisation.
    ''' </summary>
    <XmlIgnore()>
    <DataMember(IsRequired:=True)>
    Public Property Params As KeyOpValueList
        Get
            Return mParams
        End Get
        Set(value As KeyOpValueList)
            mParams = value
        End Set
    End Property
    ''' <summary>
    ''' Each entry is the key, then the operator as an integer, then Fix of the bound flag (0 for
    ''' False, -1 for True), then ":", the value and "-". For example, "Name" with operator 3,
    ''' bound, value "Bob", followed by "Age" with operator 1, unbound, value "40", gives
    ''' "Name3-1:Bob-Age10:40".
    ''' </summary>
    Public Property SerialisableParams As String
        Get
            Dim tStr = ""
            If Not (mParams Is Nothing) AndAlso Me.mParams.Count > 0 Then
                For Each tParam In mParams
                    tStr &= tParam.Key & CInt(tParam.Operator) _
                    & Fix(tParam.IsGlobalParameterBound) & ":" & tParam.ParamValue & "-"
                Next
                ' Drops the separator after the last entry. An empty or Nothing list yields an
                ' empty string.
                tStr = tStr.TrimEnd("-"c)
            End If
            Return tStr
        End Get
        Set(value As String)
            ' The format has no escaping, so a key or value containing "-" or ":" is split
            ' wrongly. A Nothing value fails here, and an empty string gives an empty list.
            ' A bound flag stored as -1, whose "-" is also the separator, is joined back onto
            ' its entry as "1:" before the split.
            Dim tParams = value.Replace("-1:", "1:").Split("-".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            Dim tList As New KeyOpValueList
            For i = 0 To tParams.Length - 1
                Dim tStr = tParams(i).Split(":"c)
                ' The part before ":" ends in two single characters: the operator, then the bound
                ' flag. For "Name31:Bob" this gives key "Name", operator "3" and value "Bob".
                ' Every reloaded entry gets the Text data type whatever it had before.
                tList.Add(tStr(0).Substring(0, tStr(0).Length - 2), CType(CStr(tStr(0)(tStr(0).Length - 2)), KeyOpValuePair.Operators), tStr(1), KeyOpValuePair.AvailableDataTypes.Text)
                ' The last character before ":" is the bound flag. "0" parses back as False, "1"
                ' as True.
                tList(tList.Count - 1).IsGlobalParameterBound = CBool(CStr(tStr(0)(tStr(0).Length - 1)))
            Next
            ' The new list replaces the old one outright, so any earlier entries are dropped.
            Me.mParams = tList
        End Set
    End Property
    <DataMember(IsRequired:=True)>
    Public Property ObjectName As String
        Get
            Return mstrObjectName
        End Get
        Set(value As String)
            mstrObjectName = value
        End Set
    End Property
    <DataMember(IsRequired:=True)>
    Public Property MasterTableName As String
        Get
            Return mstrMasterTableName
        End Get
        Set(value As String)
            mstrMasterTableName = value
        End Set
    End Property
    <DataMember(IsRequired:=True)>
    Public Property RenderingMethod As Enums.BORenderingMethod
    <DataMember(IsRequired:=True)>
    Public Property AppliesToType As String
    <DataMember(IsRequired:=True)>
    Public Property Grouping As ChosenGrouping
    <DataMember(IsRequired:=True)>
    Public Property GroupMetaData As String
    ''' <summary>
    ''' Default state: no parameters, no defaults or lookup tables, caller 1, and ReturnAllResults
    ''' off, so IsSet is False until a parameter is added.
    ''' </summary>
    Public Sub New()
        GetFileContents = False
        ID = 0
        Name = ""
        mParams = New KeyOpValueList
        GetDefaults = False
        GetLookupTables = False
        CallerUser_ID = 1
        GetAllFKData = False
        MinSearchDate = CDate("01/01/2009")
        ' The upper bound is taken from the clock at construction, so it moves with the time the
        ' object is created.
        MaxSearchDate = Now.AddMonths(6)
        ReturnAllResults = False
    End Sub
    ''' <summary>
    ''' Chains to the parameterless constructor first, so every other default still applies. Me is
    ''' needed because the parameter names hide the properties.
    ''' </summary>
    Public Sub New(ByVal GetDefaults As Boolean, ByVal GetLookupTables As Boolean, ByVal intCallerUser_ID As Integer)
        Me.New()
        Me.GetDefaults = GetDefaults
        Me.GetLookupTables = GetLookupTables
        CallerUser_ID = intCallerUser_ID
        Me.GetAllFKData = False
    End Sub
    ''' <summary>
    ''' Any add, remove or change in the current parameter list raises a notification named "Value".
    ''' </summary>
    Private Sub ParamsChanged() Handles mParams.ListChanged
        PropNotify("Value")
    End Sub
    Public Function IsSet() As Boolean
        Try
            ' True when at least one parameter exists or ReturnAllResults is on. Or evaluates both
            ' sides, so a Nothing Params throws even when ReturnAllResults is True.
            If (Params.Count > 0) Or Me.ReturnAllResults Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "IsSet")
        End Try
    End Function
    Public Function SerialiseToXml() As String
        Try
            Return GenericFunctions.SerialiseObjectToXML(Me)
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "SerialiseToXml")
        End Try
    End Function
    Public Function SerialiseToBinary() As Byte()
        Try
            Return GenericFunctions.SerialiseObjectToBinary(Me)
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "SerialiseToBinary")
        End Try
    End Function
    ''' <summary>
    ''' Shared, so there is no instance to report; the exception names the class as a string
    ''' instead.
    ''' </summary>
    Public Shared Function Deserialise(ByVal XmlFilter As String) As Filter
        Try
            Return DirectCast(GenericFunctions.DeSerialiseObjectFromXML(XmlFilter, GetType(Filter)), Filter)
        Catch ex As Exception
            Throw New TraceableException(ex, "Filter", "Deserialise")
        End Try
    End Function
    Public Shared Function Deserialise(binData As Byte()) As Filter
        Try
            Return DirectCast(GenericFunctions.DeSerialiseObjectFromBinary(binData), Filter)
        Catch ex As Exception
            Throw New TraceableException(ex, "Filter", "Deserialise")
        End Try
    End Function
    Public Sub LoadFromXml(ByVal XmlFilter As String)
        Try
            ' Deserialises as the runtime type, so a subclass reads its own fields. Only public
            ' instance properties with a setter are copied onto this object.
            Dim DeSerialisedObject As Filter = DirectCast(GenericFunctions.DeSerialiseObjectFromXML(XmlFilter, Me.GetType), Filter)
            Dim pInfo As System.Reflection.PropertyInfo
            Dim Val As Object
            For Each pInfo In DeSerialisedObject.GetType.GetProperties(System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
                If pInfo.CanWrite Then
                    Val = pInfo.GetValue(DeSerialisedObject, Nothing)
                    ' Value-type properties are never Nothing and so are always copied. A
                    ' reference property that is Nothing in the source leaves the current value in
                    ' place.
                    If Not Val Is Nothing Then
                        pInfo.SetValue(Me, Val, Nothing)
                    End If
                End If
            Next
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "LoadFromXml")
        End Try

    End Sub
    Public Sub LoadFromBinary(ByVal binData As Byte())
        Try
            ' The bytes decide the type; the cast throws, wrapped as a TraceableException, if they
            ' do not hold a Filter or subclass.
            Dim DeSerialisedObject As Filter = DirectCast(GenericFunctions.DeSerialiseObjectFromBinary(binData), Filter)
            Dim pInfo As System.Reflection.PropertyInfo
            Dim Val As Object
            For Each pInfo In DeSerialisedObject.GetType.GetProperties(System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
                If pInfo.CanWrite Then
                    Val = pInfo.GetValue(DeSerialisedObject, Nothing)
                    If Not Val Is Nothing Then
                        pInfo.SetValue(Me, Val, Nothing)
                    End If
                End If
            Next
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "LoadFromBinary")
        End Try

    End Sub
    Public Overrides Function ToString() As String
        Try
            ' A Nothing list is reported as zero parameters rather than throwing.
            If Not (Params Is Nothing) Then
                Return "There are " & Params.Count & " parameter(s) set"
            Else
                Return "There are 0 parameters set"
            End If
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "ToString")
        End Try

    End Function
#End Region
#Region "Public Properties"
    <DataMember(IsRequired:=True)>
    Public Property Name() As String
        Get
            Return mstrName
        End Get
        Set(ByVal value As String)
            mstrName = value
        End Set
    End Property
    <DataMember(IsRequired:=True)>
    Public Property ID() As Integer
        Get
            Return mintID
        End Get
        Set(ByVal value As Integer)
            mintID = value
        End Set
    End Property
    <DataMember(IsRequired:=True)>
    Public Property GetDefaults() As Boolean
        Get
            Return mboolGetDefaults
        End Get
        Set(ByVal value As Boolean)
            mboolGetDefaults = value
        End Set
    End Property
    <DataMember(IsRequired:=True)>
    Public Property GetLookupTables() As Boolean
        Get
            Return mboolGetLookupTables
        End Get
        Set(ByVal value As Boolean)
            mboolGetLookupTables = value
        End Set
    End Property
    <DataMember(IsRequired:=True)>
    Public Property GetAllFKData() As Boolean
        Get
            Return mboolGetAllFKData
        End Get
        Set(ByVal value As Boolean)
            mboolGetAllFKData = value
        End Set
    End Property
    <DataMember(IsRequired:=True)>
    Public Property MinSearchDate() As Date
        Get
            Return mdteMinSearchDate
        End Get
        Set(ByVal value As Date)
            mdteMinSearchDate = value
        End Set
    End Property
    <DataMember(IsRequired:=True)>
    Public Property MaxSearchDate() As Date
        Get
            Return mdteMaxSearchDate
        End Get
        Set(ByVal value As Date)
            mdteMaxSearchDate = value
        End Set
    End Property
    <DataMember(IsRequired:=True)>
    Public Property ReturnAllResults() As Boolean
        Get
            Return mboolReturnAllResults
        End Get
        Set(ByVal value As Boolean)
            mboolReturnAllResults = value
        End Set
    End Property
    <DataMember(IsRequired:=True)>
    Public Property GetFileContents As Boolean
    <DataMember(IsRequired:=True)>
    Public Overridable Property CallerUser_ID() As Integer
        Get
            Return mintCallerUser_ID
        End Get
        Set(ByVal value As Integer)
            mintCallerUser_ID = value
        End Set
    End Property
    <XmlIgnore()>
    <DataMember(IsRequired:=True)>
    Public Property GlobalManualParams As KeyOpValueList
        Get
            Return mGlobalManualParams
        End Get
        Set(value As KeyOpValueList)
            ' Assigning Nothing replaces the list with a new empty one without going through
            ' SetNotify, so the getter returns a list from then on.
            If Not value Is Nothing Then
                SetNotify(mGlobalManualParams, value, "GlobalManualParams", False)
            Else
                mGlobalManualParams = New KeyOpValueList
            End If
        End Set
    End Property
#End Region
End Class
''' <summary>
''' Adds no members; it differs from Filter only by the editor attribute it declares.
''' </summary>
<Serializable()>
<DataContract()>
<CLSCompliant(True)>
<workQTypeEditorAttribute(GetType(workQ.CommonObjects.DynamicMappingProviderEditor))> _
Public Class DynamicMappingProvider
    Inherits Filter
End Class
<Serializable()> _
<workQExpandableProperty(False)> _
<DataContract()>
<CLSCompliant(True)> _
<workQTypeEditorAttribute(GetType(workQ.CommonObjects.DynamicOutcomeProviderEditor))> _
Public Class DynamicOutcomeProvider
    Inherits Filter
#Region "Declarations & Properties"
    ''' <summary>
    ''' These four properties carry no DataMember, so data-contract serialisation leaves them out.
    ''' Binary serialisation under Serializable still includes them.
    ''' </summary>
    Public Property AM_ID As Integer
    Public Property Outcome_Master As DataTable
    Public Property Activity_Outcome As DataTable
    Public Property OutcomeWeight As DataTable
#End Region
#Region "Constructors"
    Public Sub New()
        MyBase.New()

        ' Only OutcomeWeight is built here; Outcome_Master and Activity_Outcome stay Nothing until
        ' assigned.
        OutcomeWeight = New DataTable("OutcomeWeight")
        OutcomeWeight.Columns.Add("Key", GetType(System.String))
        OutcomeWeight.Columns.Add("Value", GetType(System.String))

        ' Both columns are typed as strings, so the integer keys are stored as text: 5 becomes
        ' "5". The rows run from 5 for "Excellent" down to 1 for "Unacceptable".
        OutcomeWeight.Rows.Add(5, "Excellent")
        OutcomeWeight.Rows.Add(4, "Good")
        OutcomeWeight.Rows.Add(3, "Medium")
        OutcomeWeight.Rows.Add(2, "Bad")
        OutcomeWeight.Rows.Add(1, "Unacceptable")
    End Sub

#End Region
End Class
