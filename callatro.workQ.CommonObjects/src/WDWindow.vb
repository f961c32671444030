' Describes a window as serialized data: its name, XAML markup, window type, business rules and a
' list of component names. It only holds values; the constructor sets defaults and nothing else
' acts on them.
Imports System.Runtime.Serialization

<DataContract()> _
<CLSCompliant(True)> _
Public Class WDWindow
    Private mstrName As String
    Private mstrXAML As String
    Private mType As Enums.WDWindowTypes
    Private mRules As BusinessRule()
    Private mWindowComponents As List(Of String)

    ''' <summary>
    ''' Type starts as Standalone and WindowComponents as an empty list; Name, XAML and Rules stay
    ''' Nothing until assigned.
    ''' </summary>
    Public Sub New()
        Try
            Me.Type = Enums.WDWindowTypes.Standalone
            Me.WindowComponents = New List(Of String)
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

    <DataMember(IsRequired:=True)> _
    Public Property Name() As String
        Get
            Return mstrName
        End Get
        Set(ByVal value As String)
            mstrName = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property XAML() As String
        Get
            Return mstrXAML
        End Get
        Set(ByVal value As String)
            mstrXAML = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Type() As Enums.WDWindowTypes
        Get
            Return mType
        End Get
        Set(ByVal value As Enums.WDWindowTypes)
            mType = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the caller's array itself, so later changes to that array show through
    ''' this window.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property Rules() As BusinessRule()
        Get
            Return mRules
        End Get
        Set(ByVal value As BusinessRule())
            mRules = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property WindowComponents() As List(Of String)
        Get
            Return mWindowComponents
        End Get
        Set(ByVal value As List(Of String))
            mWindowComponents = value
        End Set
    End Property

End Class
