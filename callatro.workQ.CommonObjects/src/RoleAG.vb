' Holds a set of role tables and moves them to and from the roles HTTP service. Each service
' method gets a proxy from ServiceFactory at the environment's FrameworkURL plus the roles service
' path, makes one or two calls, and closes the proxy. On failure it closes the proxy if one was
' created, then wraps the error in a TraceableException. GetRoles and Save read FrameworkURL from
' the instance's environment, so it must be set first; the filter-taking constructor does this by
' chaining through the environment constructor. GetView is shared and uses the environment passed
' to it instead of instance state.
Imports callatro.workQ.CommonObjects.Extensions.CommonExtensions

'------------------------------------------------------------
<Runtime.Serialization.DataContract()> <CLSCompliant(True)> _
Public Class RoleAG
    Inherits ObjectBase

#Region "Enums"
    Public Enum FilterColumns
        Role_ID
    End Enum
#End Region
#Region "Property Values"
    Private mRoleTables As RoleSTDS
    Private mRoleAction As Enums.ObjectAction
    Private mstrMasterTableName As String = ("Role_Master")
    Private mworkQEnvironment As workQEnvironment
#End Region
#Region "Constructors"
    '------------------------------------------------------------
    Public Sub New()
        MyBase.New()
        Try
            ' Every instance starts with an empty RoleSTDS, so Tables is never Nothing before a
            ' load. The environment is still Nothing here, so a failure is reported without one.
            Me.Tables = New RoleSTDS
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub
    '------------------------------------------------------------
    Public Sub New(ByVal env As workQEnvironment)
        Me.New()
        Try
            mworkQEnvironment = env
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub
    '------------------------------------------------------------
    Public Sub New(ByVal filter As Filter, ByVal env As workQEnvironment)
        ' Chaining to New(env) first stores the environment, which GetRoles reads to build the
        ' service address.
        Me.New(env)
        Try
            GetRoles(filter)
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub
#End Region
#Region "Methods"
    '------------------------------------------------------------
    Public Function GetRoles(ByVal filter As Filter) As Boolean
        Dim obj As IRoles = Nothing
        Try
            ' The proxy is requested on every call and closed before the method ends, so none
            ' outlives it.
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of IRoles)(Me.workQEnvironment.FrameworkURL & Constants.ROLES_SERVICE)
            Dim MastObj As Role = obj.GetRoles(filter, Me.workQEnvironment)
            ' Close runs before Tables is replaced, so if closing throws, the instance keeps its
            ' previous tables.
            obj.Close()
            Me.Tables = MastObj.Tables
            ' Success always yields True. Every failure leaves through the TraceableException
            ' below, so callers never receive False.
            Return True
        Catch ex As Exception
            ' When GetHTTPService itself throws, obj is still Nothing and no close is attempted.
            If Not obj Is Nothing Then Extensions.Close(obj)
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "GetRoles")
        End Try
    End Function
    '------------------------------------------------------------
    Public Shared Function GetView(ByVal filter As Filter, ByVal env As workQEnvironment) As RoleView
        Dim obj As IRolesAG = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of IRoles)(env.FrameworkURL & Constants.ROLES_SERVICE)
            Dim View As RoleView = obj.GetRolesView(filter, env)
            ' ResultsOverLimit marks a first result that was cut short. For example, 1500 yielded
            ' and 500 returned asks about the remaining 1000. Yes reruns the query with
            ' ReturnAllResults set and merges that DataCache into the first one; No keeps the 500
            ' rows.
            If View.ResultsOverLimit Then
                If MsgBox("Current Role search has yielded " & View.QtyResultsYielded & " results." & Environment.NewLine & _
                View.QtyResultsReturned & " were returned." & Environment.NewLine & _
                "Do you want to get the remaining " & View.QtyResultsYielded - View.QtyResultsReturned & " from the server?", _
                MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Search limit exceeded threshold") = MsgBoxResult.Yes Then
                    ' The flag is raised only for the follow-up call and lowered after it, because
                    ' the filter belongs to the caller; the Finally block lowers it even if that
                    ' call throws.
                    filter.ReturnAllResults = True
                    Try
                        View.DataCache.Merge(obj.GetRolesView(filter, env).DataCache)
                    Finally
                        filter.ReturnAllResults = False
                    End Try
                End If
            End If
            View.DataCache.Merge(View.DataCache)
            obj.Close()
            Return View
        Catch ex As Exception
            If Not obj Is Nothing Then Extensions.Close(obj)
            Throw New TraceableException(ex, env, "Role", "GetView")
        End Try
    End Function
    '------------------------------------------------------------
    Public Function Save() As Boolean
        Dim obj As IRolesAG = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of IRoles)(Me.workQEnvironment.FrameworkURL & Constants.ROLES_SERVICE)
            ' The whole object is sent, and the Role the service returns supplies the tables kept
            ' from here on.
            Dim oRole As Role = obj.UpdateRole(Me, Me.workQEnvironment)
            Me.Tables = oRole.Tables
            ' AcceptChanges marks every returned row Unchanged, so a later Save starts from a
            ' clean change state.
            Me.Tables.AcceptChanges()
            Extensions.Close(obj)
            Return True
        Catch ex As Exception
            ' A proxy that already reports Closed is left alone, so the cleanup does not close it
            ' a second time before the exception is wrapped.
            If Not obj Is Nothing Then If obj.GetState <> ServiceModel.CommunicationState.Closed Then Extensions.Close(obj)
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "Save")
        End Try
    End Function
#End Region
#Region "Properties"
    '------------------------------------------------------------
    <Runtime.Serialization.DataMember(isRequired:=True)> _
    Public Property MasterTableName() As String
        Get
            ' Always returns the name set at field initialization, "Role_Master"; the setter
            ' stores nothing.
            Return mstrMasterTableName
        End Get
        Set(ByVal value As String)
        End Set
    End Property
    '------------------------------------------------------------
    <Runtime.Serialization.DataMember(isRequired:=True)> _
    Public Property Action() As callatro.workQ.CommonObjects.Enums.ObjectAction
        Get
            Return mRoleAction
        End Get
        Set(ByVal value As callatro.workQ.CommonObjects.Enums.ObjectAction)
            mRoleAction = value
        End Set
    End Property
    '------------------------------------------------------------
    <Runtime.Serialization.DataMember(IsRequired:=True)> _
    Public Property Tables() As RoleSTDS
        Get
            ' IsRequired makes data-contract deserialization fail when this member is missing, and
            ' the same holds for every member marked this way.
            Return mRoleTables
        End Get
        Set(ByVal value As RoleSTDS)
            mRoleTables = value
        End Set
    End Property
    '------------------------------------------------------------
    <Runtime.Serialization.DataMember(IsRequired:=True)> _
    Public Property workQEnvironment() As callatro.workQ.CommonObjects.workQEnvironment
        Get
            Return mworkQEnvironment
        End Get
        Set(ByVal value As callatro.workQ.CommonObjects.workQEnvironment)
            mworkQEnvironment = value
        End Set
    End Property
#End Region
End Class
'------------------------------------------------------------
