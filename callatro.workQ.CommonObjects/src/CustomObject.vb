Imports System.Runtime.Serialization

''' <summary>
''' An instance set of a user-defined object (ObjectName), held in the one CustomObject table of
''' CustomObjectSTDS and loaded and saved through the custom objects service.
''' </summary>
<DataContract()> <CLSCompliant(True)> _
Public Class CustomObject
    Inherits ObjectBase

    Private mCustomObjectTables As CustomObjectSTDS
    Private mCustomObjectAction As Enums.ObjectAction
    Private mworkQEnvironment As workQEnvironment

    ''' <summary>
    ''' The environment is still Nothing at this point, so a failure here is traced without one;
    ''' only the second constructor sets it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try
            Me.Tables = New CustomObjectSTDS
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

    ''' <summary>
    ''' Chains to New() first so Tables already holds an empty CustomObjectSTDS, then keeps env,
    ''' whose FrameworkURL every instance service call reads.
    ''' </summary>
    Public Sub New(ByVal env As workQEnvironment)
        Me.New()
        mworkQEnvironment = env
    End Sub

    ''' <summary>
    ''' Loads the instances the filter selects; the filter's ObjectName names the object.
    ''' </summary>
    Public Function GetCustomObject(ByVal filter As Filter) As Boolean
        ' Declared outside the Try so the Catch can close a channel that was opened before the
        ' failure.
        Dim obj As ICustomObjects = Nothing
        Try
            ' The address is the environment's FrameworkURL followed by the custom objects service
            ' path; with no environment set, this throws and is wrapped like any service failure.
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of ICustomObjects)(Me.workQEnvironment.FrameworkURL & Constants.CUSTOM_OBJECTS_SERVICE)
            Dim objReturned As CustomObject = obj.GetCustomObjects(filter, Me.workQEnvironment)
            ' The channel is closed before the results are copied in; on any failure the Catch
            ' closes it instead.
            Extensions.Close(obj)
            ' ObjectName comes from the filter, not from the returned object.
            Me.ObjectName = filter.ObjectName
            ' The whole dataset is replaced by the returned one, so any rows and unsaved changes
            ' held before are dropped.
            Me.Tables = objReturned.Tables
            ' True is the only value returned; every failure throws instead of returning False.
            Return True
        Catch ex As Exception
            If Not obj Is Nothing Then Extensions.Close(obj)
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "GetCustomObject")
        End Try
    End Function

    ''' <summary>
    ''' Shared, so it needs no instance; the environment is passed in, and the trace names the class
    ''' as text because there is no Me.
    ''' </summary>
    Public Shared Function GetView(ByVal filter As Filter, ByVal env As workQEnvironment) As CustomObjectView
        Dim obj As ICustomObjects = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of ICustomObjects)(env.FrameworkURL & Constants.CUSTOM_OBJECTS_SERVICE)
            Dim View As CustomObjectView = obj.GetCustomObjectsView(filter, env)
            Extensions.Close(obj)
            Return View
        Catch ex As Exception
            If Not obj Is Nothing Then Extensions.Close(obj)
            Throw New TraceableException(ex, env, "CustomObject", "GetView")
        End Try
    End Function

    ''' <summary>
    ''' Sends the instances to the service, which writes the changes and starts the workflows
    ''' their Action triggers, and takes back the saved rows (with their new IDs).
    ''' </summary>
    Public Function Save() As Boolean
        Dim obj As ICustomObjects = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of ICustomObjects)(Me.workQEnvironment.FrameworkURL & Constants.CUSTOM_OBJECTS_SERVICE)
            ' The whole object goes to the service, so Action, ObjectName and the pending row
            ' changes in Tables all travel with it.
            Dim objReturned As CustomObject = obj.UpdateCustomObject(Me, Me.workQEnvironment)
            Extensions.Close(obj)
            Me.Tables = objReturned.Tables
            ' Once the returned rows are adopted, AcceptChanges marks them all unchanged, so later
            ' edits are tracked from the saved state.
            Me.Tables.AcceptChanges()
            Return True
        Catch ex As Exception
            If Not obj Is Nothing Then Extensions.Close(obj)
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "Save")
        End Try
    End Function

    ''' <summary>Name of the object (Business, Client, Contact, User …) strObjectName derives from.</summary>
    Public Shared Function GetDerivedFromName(ByVal strObjectName As String, ByVal env As workQEnvironment) As String
        Dim obj As ICustomObjects = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of ICustomObjects)(env.FrameworkURL & Constants.CUSTOM_OBJECTS_SERVICE)
            ' The service's answer is returned as given, with no check or default here.
            Dim strResult As String = obj.GetObjectDerivation(strObjectName, env)
            Extensions.Close(obj)
            Return strResult
        Catch ex As Exception
            If Not obj Is Nothing Then Extensions.Close(obj)
            Throw New TraceableException(ex, env, "CustomObject", "GetDerivedFromName")
        End Try
    End Function

    ''' <summary>
    ''' Starts as "" rather than Nothing, and GetCustomObject overwrites it from the filter.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property ObjectName As String = ""

    ''' <summary>
    ''' Only stored here; Save carries it to the service with the rest of the object.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property Action() As Enums.ObjectAction
        Get
            Return mCustomObjectAction
        End Get
        Set(ByVal value As Enums.ObjectAction)
            mCustomObjectAction = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Tables() As CustomObjectSTDS
        Get
            Return mCustomObjectTables
        End Get
        Set(ByVal value As CustomObjectSTDS)
            mCustomObjectTables = value
        End Set
    End Property

    ''' <summary>
    ''' Being a DataMember, the environment is serialised and sent with the object in Save.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property workQEnvironment() As workQEnvironment
        Get
            Return mworkQEnvironment
        End Get
        Set(ByVal value As workQEnvironment)
            mworkQEnvironment = value
        End Set
    End Property

End Class

''' <summary>
''' Search results of a custom object: the CustomObject table of CustomObjectSTDS.
''' </summary>
<DataContract()> <CLSCompliant(True)> _
Public Class CustomObjectView
    Inherits ResultsView

    Private mCustomObjectSTDS As CustomObjectSTDS
    Private mdvDataView As DataView

    Public Sub New()
        MyBase.New()
        Try
            ' Assigning through DataCache builds View as well, so View is never Nothing after
            ' construction.
            Me.DataCache = New CustomObjectSTDS
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

    <DataMember(IsRequired:=True)> _
    Public Property ObjectName As String = ""

    Public ReadOnly Property View() As DataView
        Get
            Return mdvDataView
        End Get
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property DataCache() As CustomObjectSTDS
        Get
            Return mCustomObjectSTDS
        End Get
        Set(ByVal value As CustomObjectSTDS)
            mCustomObjectSTDS = value
            ' Views the first table of the new dataset as last accepted, with no filter or sort;
            ' assigning Nothing throws here because Tables is read from it.
            mdvDataView = New DataView(Me.DataCache.Tables(0), "", "", DataViewRowState.OriginalRows)
        End Set
    End Property

End Class
