' Data-contract record holding a client ID and code, a start date and an end date, and four
' strings for a data type, a filter type, a data ID and its value. It is marked obsolete, so any
' use warns at compile time and points to WIO. Each property is a plain get/set over its own
' private field, with no validation or notification, and every member is marked as required for
' deserialization.
Imports System.Runtime.Serialization
<DataContract()> _
<CLSCompliant(True)> _
<Obsolete("Use WIO instead")> Public Class DocumentSystemBO
    Private mintClientID As Integer
    Private mstrClientCode As String
    ''' <summary>
    ''' Dates left unset hold Date.MinValue, and nothing here checks that Start_Date comes before
    ''' End_Date.
    ''' </summary>
    Private mdteStartDate As Date
    Private mdteEndDate As Date
    Private mDataType As String
    Private mDataFilterType As String
    Private mData_ID As String
    Private mData_ID_Value As String

    ''' <summary>
    ''' Client_ID and Client_Code are set independently; this class does not keep them consistent
    ''' with each other.
    ''' </summary>
    <DataMember(IsRequired:=True)> Public Property Client_ID() As Integer
        Get
            Return mintClientID
        End Get
        Set(ByVal Value As Integer)
            mintClientID = Value
        End Set
    End Property
    <DataMember(IsRequired:=True)> Public Property Client_Code() As String
        Get
            Return mstrClientCode
        End Get
        Set(ByVal Value As String)
            mstrClientCode = Value
        End Set
    End Property

    <DataMember(IsRequired:=True)> Public Property Start_Date() As Date
        Get
            Return mdteStartDate
        End Get
        Set(ByVal Value As Date)
            mdteStartDate = Value
        End Set
    End Property
    <DataMember(IsRequired:=True)> Public Property End_Date() As Date
        Get
            Return mdteEndDate
        End Get
        Set(ByVal Value As Date)
            mdteEndDate = Value
        End Set
    End Property

    <DataMember(IsRequired:=True)> Public Property DataType() As String
        Get
            Return mDataType
        End Get
        Set(ByVal Value As String)
            mDataType = Value
        End Set
    End Property
    ''' <summary>
    ''' Data_ID is a string, not a number, and is stored apart from Data_ID_Value; pairing the two
    ''' is left to the code that fills them.
    ''' </summary>
    <DataMember(IsRequired:=True)> Public Property Data_ID() As String
        Get
            Return mData_ID
        End Get
        Set(ByVal Value As String)
            mData_ID = Value
        End Set
    End Property
    <DataMember(IsRequired:=True)> Public Property DataFilterType() As String
        Get
            Return mDataFilterType
        End Get
        Set(ByVal Value As String)
            mDataFilterType = Value
        End Set
    End Property

    <DataMember(IsRequired:=True)> Public Property Data_ID_Value() As String
        Get
            Return mData_ID_Value
        End Get
        Set(ByVal Value As String)
            mData_ID_Value = Value
        End Set
    End Property

End Class
