' Holds a signed-in user's ID, name, session token and security roles. Each setter goes through
' the inherited SetNotify with the property's own name. All four members are required in the data
' contract. The Methods region is empty.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class Config
    Inherits Observable

#Region "Declarations"

    Private mintUser_ID As Integer
    Private mstrUserName As String
    Private mstrSessionToken As String

    ''' <summary>
    ''' Starts as Nothing, since no constructor creates the list. Callers must assign a list before
    ''' adding roles.
    ''' </summary>
    Private mintUserSecurityRoles As List(Of Enums.UserRoles)

#End Region
#Region "Properties"

    <DataMember(IsRequired:=True)> _
    Public Property User_ID() As Integer
        Get
            Return Me.mintUser_ID
        End Get
        Set(ByVal Value As Integer)
            SetNotify(mintUser_ID, Value, "User_ID", False)
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property UserName() As String
        Get
            Return Me.mstrUserName
        End Get
        Set(ByVal Value As String)
            SetNotify(mstrUserName, Value, "UserName", False)
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
 Public Property SessionToken() As String
        Get
            Return Me.mstrSessionToken
        End Get
        Set(ByVal Value As String)
            SetNotify(mstrSessionToken, Value, "SessionToken", False)

        End Set

    End Property

    ''' <summary>
    ''' The setter only sees a new list reference. Adding or removing roles in the existing list
    ''' does not pass through SetNotify.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property UserSecurityRoles() As List(Of Enums.UserRoles)
        Get
            Return Me.mintUserSecurityRoles
        End Get
        Set(ByVal Value As List(Of Enums.UserRoles))
            SetNotify(mintUserSecurityRoles, Value, "UserSecurityRoles", False)
        End Set
    End Property

#End Region

#Region "Methods"


#End Region
End Class
