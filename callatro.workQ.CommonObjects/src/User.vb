' Represents a user that travels as a data contract and raises change notification for its name.
' It also offers shared helpers for roles, notes and logins. Role checks either compare two
' supplied role lists, or first fetch the user's roles from the users HTTP service at the
' environment's FrameworkURL; both paths then run the same overlap test. The two notes helpers
' build the same owner filter on Note_Master and differ only in returning a view or a loaded Note
' object. Each shared helper wraps its failures in TraceableException tagged with the class name.
Imports System.Runtime.Serialization

<CLSCompliant(True)> _
<DataContract()> _
Public Class User
    Inherits UserAG
    Implements System.ComponentModel.INotifyPropertyChanged
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Backs Name. The name-taking constructor sets this field directly, so that assignment raises
    ''' no PropertyChanged.
    ''' </summary>
    Private mstrSempahoreUserName As String
    Private mintUserID As Integer
    Private mintLicenceID As Integer
    Private mintUserIDSource As Integer

    ''' <summary>Semaphore subscriber IDs of the server-side services that publish objects.</summary>
    Public Enum SemaphoreIDs
        CustomService = -1
    End Enum

    ''' <summary>
    ''' Only this constructor assigns Tables here; the env, filter and name overloads don't assign
    ''' it themselves.
    ''' </summary>
    Public Sub New()
        MyBase.new()
        Try
            Tables = New UserSTDS()
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

    Public Sub New(ByVal env As workQEnvironment)
        MyBase.New(env)
    End Sub

    Public Sub New(ByVal filter As Filter, ByVal env As workQEnvironment)
        MyBase.New(filter, env)
    End Sub

    Public Sub New(ByVal name As String, ByVal env As workQEnvironment)
        MyBase.new(env)
        mstrSempahoreUserName = name
    End Sub

    ''' <summary>
    ''' Name is the only property here that raises PropertyChanged; the three ID properties below
    ''' change without notification.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property Name() As String
        Get
            Return mstrSempahoreUserName
        End Get
        Set(ByVal value As String)
            mstrSempahoreUserName = value
            OnPropertyChanged("Name")
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property User_ID_Semaphore() As Integer
        Get
            Return mintUserID
        End Get
        Set(ByVal value As Integer)
            mintUserID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Licence_ID_Semaphore() As Integer
        Get
            Return mintLicenceID
        End Get
        Set(ByVal value As Integer)
            mintLicenceID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property User_ID_OriginalSource() As Integer
        Get
            Return mintUserIDSource
        End Get
        Set(ByVal value As Integer)
            mintUserIDSource = value
        End Set
    End Property

    ''' <summary>
    ''' Raises PropertyChanged synchronously, so an exception thrown by a handler comes back to the
    ''' setter wrapped in TraceableException.
    ''' </summary>
    Protected Sub OnPropertyChanged(ByVal propValue As String)
        Try
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propValue))
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "OnPropertyChanged")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when RoleListCheck and RoleList share at least one role.
    ''' </summary>
    Public Shared Function IsUserInRole(ByVal intUserID As Integer, ByVal RoleListCheck As List(Of CommonObjects.Enums.UserRoles), ByVal RoleList As List(Of CommonObjects.Enums.UserRoles)) As Boolean
        Try
            Return User.CheckRoleInRole(RoleListCheck, RoleList)
        Catch ex As Exception
            Throw New TraceableException(ex, "User", "IsUserInRole")
        End Try
    End Function

    ''' <summary>
    ''' Runs the same test as the overload above, but the role list comes from the users service.
    ''' The endpoint is FrameworkURL followed by USERS_SERVICE, and the roles
    ''' GetSecurityRolesForUser returns for intUserID are compared against RoleListCheck.
    ''' </summary>
    Public Shared Function IsUserInRole(ByVal intUserID As Integer, ByVal RoleListCheck As List(Of CommonObjects.Enums.UserRoles), ByVal workQEnvironment As workQEnvironment) As Boolean
        Dim RoleListFromUserID As List(Of CommonObjects.Enums.UserRoles) = Nothing
        Dim objU As IUsers = Nothing
        Try

            objU = callatro.Common.ServiceFactory.GetHTTPService(Of IUsers)(workQEnvironment.FrameworkURL & CommonObjects.Constants.USERS_SERVICE)
            RoleListFromUserID = objU.GetSecurityRolesForUser(intUserID, workQEnvironment)
            Return User.CheckRoleInRole(RoleListCheck, RoleListFromUserID)
        Catch ex As Exception
            Throw New TraceableException(ex, "User", "IsUserInRole---NoRoleList")
        Finally
            ' The service proxy is closed whether the check returned or threw.
            objU.Close()
        End Try
    End Function

    ''' <summary>
    ''' Nested scan, outer over RoleList and inner over RoleListCheck, returning at the first equal
    ''' pair. Example: checking {A, B} against {C, B}, C matches nothing, then B matches at j = 1,
    ''' so the result is True. If either list is empty the result is False; a Nothing list throws,
    ''' and the exception is wrapped.
    ''' </summary>
    Private Shared Function CheckRoleInRole(ByVal RoleListCheck As List(Of CommonObjects.Enums.UserRoles), ByVal RoleList As List(Of CommonObjects.Enums.UserRoles)) As Boolean
        Try
            Dim i As Integer
            Dim j As Integer

            For i = 0 To RoleList.Count - 1
                For j = 0 To RoleListCheck.Count - 1
                    If RoleListCheck.Item(j) = RoleList.Item(i) Then
                        Return True
                    End If
                Next
            Next
            Return False
        Catch ex As Exception
            Throw New TraceableException(ex, "User", "CheckRoleInRole")
        End Try
    End Function

    Public Shared Function GetNotesView(ByVal intUser_ID As Integer, ByVal env As workQEnvironment) As NoteView
        Try
            Dim filter As New Filter
            filter.MasterTableName = "Note_Master"
            ' The owner ID is passed as text via CStr, so user 42 becomes the value "42" compared
            ' with Equals.
            filter.Params.Add("Note_Master.OwnerUser_ID", KeyOpValuePair.Operators.Equals, CStr(intUser_ID), KeyOpValuePair.AvailableDataTypes.Text)

            Return NoteAG.GetView(filter, env)
        Catch ex As Exception
            Throw New TraceableException(ex, env, "User", "GetNotesView")
        End Try
    End Function

    ''' <summary>
    ''' Builds the same owner filter as GetNotesView, but loads the matching notes into a new Note
    ''' through GetNotes instead of returning a view.
    ''' </summary>
    Public Shared Function GetNotesObject(ByVal intUser_ID As Integer, ByVal env As workQEnvironment) As CommonObjects.Note
        Try
            Dim filter As New Filter
            Dim ret As New Note(env)
            filter.MasterTableName = "Note_Master"
            filter.Params.Add("Note_Master.OwnerUser_ID", KeyOpValuePair.Operators.Equals, CStr(intUser_ID), KeyOpValuePair.AvailableDataTypes.Text)
            ret.GetNotes(filter)
            Return ret
        Catch ex As Exception
            Throw New TraceableException(ex, env, "User", "GetNotesView")
        End Try
    End Function

    Public Shared Function CreateLogin(ByVal intUser_ID As Integer, ByVal strUserName As String, _
                                       ByVal strPassword As String, ByVal workQEnvironment As workQEnvironment) As Boolean
        Dim ret As Boolean = False

        Dim objU As IUsers = Nothing
        Try
            objU = callatro.Common.ServiceFactory.GetHTTPService(Of IUsers)(workQEnvironment.FrameworkURL & Constants.USERS_SERVICE)
            ' The service result counts as success only when it is greater than zero; zero or a
            ' negative value gives False.
            ret = objU.CreateLoginForUser(intUser_ID, strUserName, strPassword, workQEnvironment) > 0
        Catch ex As Exception
            Throw New TraceableException(ex, workQEnvironment, "User", "CreateLogin")
        Finally
            objU.Close()
        End Try
        Return ret
    End Function

End Class
