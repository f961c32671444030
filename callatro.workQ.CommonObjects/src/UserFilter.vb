' Filter for searching users, carried as a data contract, that adds user ID, role ID, user name,
' login name, email and an active flag to the base Filter. The two constructors leave different
' states. The parameterless one fills in neutral defaults. The other passes the defaults,
' lookup-table and caller options to the base and leaves these fields at their type defaults.
Imports System.Runtime.Serialization

<DataContract()> _
<CLSCompliant(True)> _
Public Class UserFilter
    Inherits Filter

    Private mintUser_ID As Integer
    Private mintRole_ID As Integer
    Private mstrUserName As String
    Private mstrLoginName As String
    Private mstrEmailAddress As String
    Private mboolActive As Boolean
    Private mstrOfficeDescription As String

    ''' <summary>
    ''' Both IDs start at 0, the three texts as empty strings and Active as False.
    ''' </summary>
    Public Sub New()
        MyBase.new()
        Me.User_ID = 0
        Me.Role_ID = 0
        Me.UserName = ""
        Me.LoginName = ""
        Me.EmailAddress = ""
        Me.Active = False
    End Sub

    ''' <summary>
    ''' Sets none of this class's fields, so UserName, LoginName and EmailAddress stay Nothing
    ''' rather than empty strings, and the IDs stay 0.
    ''' </summary>
    Public Sub New(ByVal GetDefaults As Boolean, ByVal GetLookupTables As Boolean, ByVal intCallerUser_ID As Integer)
        MyBase.new(GetDefaults, GetLookupTables, intCallerUser_ID)
    End Sub

    <DataMember(IsRequired:=True)> _
    Public Property User_ID() As Integer
        Get
            Return mintUser_ID
        End Get
        Set(ByVal value As Integer)
            mintUser_ID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Role_ID() As Integer
        Get
            Return mintRole_ID
        End Get
        Set(ByVal value As Integer)
            mintRole_ID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property UserName() As String
        Get
            Return mstrUserName
        End Get
        Set(ByVal value As String)
            mstrUserName = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property LoginName() As String
        Get
            Return mstrLoginName
        End Get
        Set(ByVal value As String)
            mstrLoginName = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property EmailAddress() As String
        Get
            Return mstrEmailAddress
        End Get
        Set(ByVal value As String)
            mstrEmailAddress = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Active() As Boolean
        Get
            Return mboolActive
        End Get
        Set(ByVal value As Boolean)
            mboolActive = value
        End Set
    End Property

    ''' <summary>
    ''' Overrides the base property and stores the value in mintCallerUser_ID, a field not declared
    ''' in this class.
    ''' </summary>
    Public Overrides Property CallerUser_ID() As Integer
        Get
            Return mintCallerUser_ID
        End Get
        Set(ByVal value As Integer)
            mintCallerUser_ID = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return "Not Implemented"
    End Function

End Class
