' Carries the per-session context that client agents pass with each service call: database
' connection and instance, framework base URL, security token, licence, user identity and session
' token. All public properties are required data-contract members. UserAG, for example, sends it
' with every filter and builds its endpoints from FrameworkURL. The only constructor is private. A
' private helper copies public properties by name between two objects through reflection.
Imports System.Runtime.Serialization

<Serializable()> _
<Xml.Serialization.XmlType([Namespace]:="callatro.workQ.CommonObjects")> _
<DataContract()> _
Public Class workQEnvironment


#Region "Declarations"
    Private mstrDatabaseConnection As String
    Private mstrInstance As String
    Private mstrFrameworkURL As String
    Private mguidToken As Guid
    Private mboolIsContactUser As Boolean
    Private mintLicence_ID As Integer

    Private mintUser_ID As Integer
    Private mstrUserName As String
    Private mstrSessionToken As String
    Private mstrPreviousSessionToken As String

#End Region
#Region "Properties"
    <DataMember(IsRequired:=True)> _
    Public Property DatabaseConnection() As String
        Get
            Return Me.mstrDatabaseConnection
        End Get
        Set(ByVal Value As String)
            Me.mstrDatabaseConnection = Value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property DatabaseInstance() As String
        Get
            Return Me.mstrInstance
        End Get
        Set(ByVal Value As String)
            Me.mstrInstance = Value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property FrameworkURL() As String
        Get
            Return Me.mstrFrameworkURL
        End Get
        Set(ByVal Value As String)
            Me.mstrFrameworkURL = Value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property SecurityToken() As Guid
        Get
            Return Me.mguidToken
        End Get
        Set(ByVal Value As Guid)
            Me.mguidToken = Value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Licence_ID() As Integer
        Get
            Return Me.mintLicence_ID
        End Get
        Set(ByVal Value As Integer)
            mintLicence_ID = Value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
Public Property User_ID() As Integer
        Get
            Return Me.mintUser_ID
        End Get
        Set(ByVal Value As Integer)
            Me.mintUser_ID = Value
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property UserName() As String
        Get
            Return Me.mstrUserName
        End Get
        Set(ByVal Value As String)
            Me.mstrUserName = Value
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property SessionToken() As String
        Get
            Return Me.mstrSessionToken
        End Get
        Set(ByVal Value As String)
            Me.mstrSessionToken = Value
        End Set

    End Property
    ''' <summary>
    ''' Exposed as a string over a Boolean field. The getter gives "True" or "False". The setter
    ''' uses VB string-to-Boolean conversion: "true" and "False" in any case work, numeric text maps
    ''' to zero or non-zero, and other text throws InvalidCastException.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property IsContactUser() As String
        Get
            Return CStr(Me.mboolIsContactUser)
        End Get
        Set(ByVal Value As String)
            Me.mboolIsContactUser = CType(Value, Boolean)
        End Set
    End Property

    Private Property PreviousSessionToken() As String
        Get
            Return Me.mstrPreviousSessionToken
        End Get
        Set(ByVal Value As String)
            Me.mstrPreviousSessionToken = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Creates a [To] through its public parameterless constructor, then copies each public
    ''' property of the source into the destination property of the same name. It matches on name
    ''' only: a type mismatch or read-only target makes SetValue throw. For example, From
    ''' workQEnvironment and To Config would copy User_ID, UserName and SessionToken. A Nothing
    ''' source throws at the first GetType call.
    ''' </summary>
    Private Shared Function CastPrimitivePropObject(Of From, [To])(ByVal objworkQEnvironment As From) As [To]
        Dim objDestination As [To] = CType(Activator.CreateInstance(GetType([To])), [To])
        Dim int1 As Integer
        Dim int2 As Integer

        ' GetProperties is called again on every pass of both loops, so the property lists are
        ' rebuilt each time.
        For int1 = 0 To objworkQEnvironment.GetType.GetProperties.Length - 1
            For int2 = 0 To objDestination.GetType.GetProperties.Length - 1
                If objworkQEnvironment.GetType.GetProperties()(int1).Name = objDestination.GetType.GetProperties()(int2).Name Then
                    objDestination.GetType.GetProperties()(int2).SetValue(objDestination, objworkQEnvironment.GetType.GetProperties()(int1).GetValue(objworkQEnvironment, Nothing), Nothing)
                End If
            Next
        Next
        Return objDestination
    End Function

    ''' <summary>
    ''' Private, so other code cannot create an instance with New.
    ''' </summary>
    Private Sub New()
    End Sub

End Class
