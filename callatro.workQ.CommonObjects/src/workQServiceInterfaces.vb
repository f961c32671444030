' Declares the WCF contracts through which clients call the workQ server: studio toolbox and
' trigger lookups, master sync, a sessionful publish/subscribe channel with its callback contract,
' workflow control, email, and update/search/get services for tasks, tags, users and roles. It
' also declares two plain interfaces, one for workflow parameters and one for a type editor. Most
' operations take a workQEnvironment as their last argument, so each call carries its own
' environment. Every service contract here inherits IContractBase. The task, tag and user
' contracts each split into an AG base and a derived interface, so an endpoint for the derived
' contract also serves the base operations.
Imports System.ServiceModel

#Region "Studio Interfaces"

''' <summary>
''' Both operations are request/reply and are keyed by a global binding id.
''' GetPossibleTriggersByGlobalBinding returns an untyped DataSet, so callers depend on table and
''' column names rather than on a compiled shape.
''' </summary>
<ServiceContract> _
Public Interface IStudio
    Inherits callatro.workQ.CommonObjects.IContractBase

    <OperationContract()> _
    Function GetToolboxItems(ByVal ToolboxType As Enums.ToolBoxType, ByVal GBinding_ID As Integer, ByVal workQEnvironment As workQEnvironment) As List(Of workQToolBoxItem)

    <OperationContract()> _
    Function GetPossibleTriggersByGlobalBinding(ByVal GBinding As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet

End Interface

#End Region

#Region "Sync Manager"

''' <summary>
''' The connector is named by an assembly name string, not a type, and the result comes back as
''' string pairs. The operation is two-way by default, so the caller blocks until the sync call
''' returns.
''' </summary>
<System.ServiceModel.ServiceContract()> _
Public Interface ISync
    Inherits callatro.workQ.CommonObjects.IContractBase

    <System.ServiceModel.OperationContract()> _
    Function InitiateMasterSync(ByVal strConnectorAssembly As String, ByVal dteLastSync As DateTime, ByVal dteLastUpdate As DateTime, ByVal workQEnvironment As workQEnvironment) As Dictionary(Of String, String)

End Interface
#End Region

#Region "Subscription/Semaphore Service (callback interface)" ' This services allows us to subscribe to events. It's a Callback service interface.

''' <summary>
''' SessionMode.Required means the endpoint's binding must support sessions, or the host fails to
''' open. The duplex callback to ISemaphoreCallback travels over that session, so the server can
''' reach a subscriber only while its session is open.
''' </summary>
<ServiceContract(SessionMode:=SessionMode.Required, CallbackContract:=GetType(ISemaphoreCallback))> _
Public Interface ISemaphore
    Inherits callatro.workQ.CommonObjects.IContractBase

    ''' <summary>
    ''' IsInitiating:=False here and on every other operation except Subscribe means none of them
    ''' can be the first call on a channel, so a client must call Subscribe first. Because the call
    ''' is one-way, the caller gets no reply and no fault back.
    ''' </summary>
    <OperationContract(IsOneWay:=True, IsInitiating:=False, _
IsTerminating:=False)> _
    Sub Broadcast(ByVal msg As String, ByVal receiveCallback As Boolean)
    ''' <summary>
    ''' Being one-way, the sender learns nothing back, not even whether ToUserID is connected.
    ''' </summary>
    <OperationContract(IsOneWay:=True, IsInitiating:=False, _
IsTerminating:=False)> _
   Sub SendPrivateMessage(ByVal ToUserID As Integer, ByVal msg As String, ByVal workQEnvironment As workQEnvironment)

    ''' <summary>
    ''' This is the only initiating operation in the contract, and it is two-way, so the client
    ''' waits for the User array it returns. A fresh channel that calls anything else first fails.
    ''' </summary>
    <OperationContract(IsOneWay:=False, IsInitiating:=True, _
  IsTerminating:=False)> _
    Function Subscribe(ByVal SemUser As User, ByVal workQEnvironment As workQEnvironment) As User()

    ''' <summary>
    ''' This call is terminating, so WCF closes the session after it. The proxy can't be reused, and
    ''' a new session must start with Subscribe again.
    ''' </summary>
    <OperationContract(IsOneWay:=True, IsInitiating:=False, _
  IsTerminating:=True)> _
    Sub Unsubscribe()

    ''' <summary>
    ''' Unlike most operations in this contract, this one is two-way, so the caller blocks until the
    ''' User array arrives.
    ''' </summary>
    <OperationContract(IsOneWay:=False, IsInitiating:=False, _
        IsTerminating:=False)>
    Function GetClientList(ByVal workQEnvironment As workQEnvironment) As User()

    <OperationContract(IsOneWay:=True, IsInitiating:=False, _
IsTerminating:=False)> _
    Sub SendSystemEmail(ByVal strMessage As String)

    ''' <summary>
    ''' The Publish operations take full entity objects and, being one-way, give the publisher no
    ''' confirmation. The methods on ISemaphoreCallback carry view types such as TaskView rather
    ''' than these entities.
    ''' </summary>
    <OperationContract(IsOneWay:=True, IsInitiating:=False, _
IsTerminating:=False)> _
Sub PublishTask(ByVal Task As Task, ByVal workQEnvironment As workQEnvironment)

    ''' <summary>
    ''' This takes the same Task type as PublishTask, so which operation is called is the only thing
    ''' that tells the two cases apart.
    ''' </summary>
    <OperationContract(IsOneWay:=True, IsInitiating:=False, _
IsTerminating:=False)> _
Sub PublishPerpetualTask(ByVal Task As Task, ByVal workQEnvironment As workQEnvironment)

    ''' <summary>
    ''' It sends bare task master ids rather than Task objects, the same List(Of Integer) shape that
    ''' TaskUnassignable takes on the callback side.
    ''' </summary>
    <OperationContract(IsOneWay:=True, IsInitiating:=False, _
IsTerminating:=False)> _
Sub PublishUnassignableTaskList(ByVal lstTaskMastIDs As List(Of Integer), ByVal workQEnvironment As workQEnvironment)

    <OperationContract(IsOneWay:=True, IsInitiating:=False, _
    IsTerminating:=False)> _
  Sub PublishContact(ByVal workQClient As Contact, ByVal workQEnvironment As workQEnvironment)
    <OperationContract(IsOneWay:=True, IsInitiating:=False, _
    IsTerminating:=False)> _
  Sub PublishBusiness(ByVal workQBusiness As Business, ByVal workQEnvironment As workQEnvironment)
    <OperationContract(IsOneWay:=True, IsInitiating:=False, _
    IsTerminating:=False)> _
  Sub PublishClient(ByVal workQClient As Client, ByVal workQEnvironment As workQEnvironment)

    <OperationContract(IsOneWay:=True, IsInitiating:=False, _
IsTerminating:=False)> _
Sub PublishUser(ByVal workQUser As User, ByVal workQEnvironment As workQEnvironment)
    <OperationContract(IsOneWay:=True, IsInitiating:=False, _
IsTerminating:=False)> _
Sub PublishDocument(ByVal workQDocument As Document, ByVal workQEnvironment As workQEnvironment)
    <OperationContract(IsOneWay:=True, IsInitiating:=False, _
IsTerminating:=False)> _
Sub PublishProject(ByVal workQProject As Project, ByVal workQEnvironment As workQEnvironment)
    <OperationContract(IsOneWay:=True, IsInitiating:=False, _
IsTerminating:=False)> _
Sub PublishCustomObject(ByVal workQCustomObject As CustomObject, ByVal workQEnvironment As workQEnvironment)


    ''' <summary>
    ''' Because the call is one-way, the caller neither waits for indexing nor sees an error. opType
    ''' picks a DocumentIndexInfo.OperationType, and the Azure account name and key travel as
    ''' arguments on each call.
    ''' </summary>
    <OperationContract(IsOneWay:=True, IsInitiating:=False, _
 IsTerminating:=False)> _
  Sub AddDocumentToIndex(ByVal strDocumentContents As String, ByVal strTitle As String, ByVal strID As String, ByVal strAuthor As String, ByVal docType As Enums.StorageSearchType, ByVal opType As DocumentIndexInfo.OperationType, ByVal strAzureAccountName As String, ByVal strAzureAccountKey As String, ByVal workQEnvironment As workQEnvironment)

End Interface

''' <summary>
''' The client implements this interface. It has no ServiceContract attribute of its own and becomes
''' a contract only by being named in ISemaphore's CallbackContract. Every method is one-way, so the
''' server sends each notification without waiting for the client to handle it.
''' </summary>
Public Interface ISemaphoreCallback
    <OperationContract(IsOneWay:=True)> _
    Sub MessageReceived(ByVal sender As User, ByVal message As String)
    <OperationContract(IsOneWay:=True)> _
Sub PrivateMessageReceived(ByVal sender As User, ByVal message As String)

    <OperationContract(IsOneWay:=True)> _
    Sub ClientEntered(ByVal Client As User)
    <OperationContract(IsOneWay:=True)> _
    Sub ClientLeft(ByVal Cleint As User)

    ''' <summary>
    ''' The only payload is boolReLoginRequired, so what a client does on a keep-alive rests on that
    ''' flag alone.
    ''' </summary>
    <OperationContract(IsOneWay:=True)>
    Sub KeepAlive(ByVal boolReLoginRequired As Boolean)

    <OperationContract(IsOneWay:=True)> _
    Sub DocumentAddedToIndex(ByVal strDocumentName As String)
    <OperationContract(IsOneWay:=True)> _
 Sub TaskPublished(ByVal TaskView As TaskView)
    <OperationContract(IsOneWay:=True)> _
 Sub PerpetualTaskPublished(ByVal TaskView As TaskView)
    <OperationContract(IsOneWay:=True)>
    Sub TaskUnassignable(ByVal intTaskMastIDs As List(Of Integer))


    <OperationContract(IsOneWay:=True)> _
     Sub ContactPublished(ByVal workQContactView As ContactView)
    <OperationContract(IsOneWay:=True)> _
   Sub BusinessPublished(ByVal workQBusinessView As BusinessView)
    <OperationContract(IsOneWay:=True)> _
   Sub ClientPublished(ByVal workQClientView As ClientView)
    <OperationContract(IsOneWay:=True)> _
  Sub UserPublished(ByVal workQUserView As UserView)
    <OperationContract(IsOneWay:=True)> _
 Sub DocumentPublished(ByVal workQDocumentView As DocumentView)
    <OperationContract(IsOneWay:=True)> _
 Sub ProjectPublished(ByVal workQProjectView As ProjectView)
    <OperationContract(IsOneWay:=True)> _
Sub CustomObjectPublished(ByVal workQCustomObjectView As CustomObjectView)

End Interface

''' <summary>
''' Members have no explicit values, so they number from 0 in order: Receive = 0, TaskPublished = 6,
''' CustomObjectPublished = 18. Inserting a member before an existing one shifts every later value,
''' which matters wherever the numbers rather than the names are stored or sent.
''' </summary>
Public Enum SemaphoreEventTypeType

    Receive
    UserEnter
    UserLeave
    ReceiveWhisper
    KeepAliveReceive
    DocumentAddedToIndex
    TaskPublished
    TaskUnassignable
    ContactPublished
    BusinessPublished
    ClientPublished
    UserPublished
    ReminderPublished
    DocumentPublished
    ProjectPublished
    AssetPublished
    LiabilityPublished
    PerpetualTaskPublished
    CustomObjectPublished


End Enum



#End Region

#Region "Workflow Service"

''' <summary>
''' Each start operation returns a Guid. Terminate, Cancel and Suspend take an Integer Id, while
''' Resume, SignalWorkflow and SignalWorkflowDoc take a String, so the returned Guid can't be passed
''' as-is to the Integer-based operations.
''' </summary>
<ServiceContract()>
Public Interface IWorkflowService
    Inherits callatro.workQ.CommonObjects.IContractBase

    ''' <summary>
    ''' wfBase is serialized for the call, so changes the service makes to it are never seen in the
    ''' caller's object; only the Guid comes back.
    ''' </summary>
    <OperationContract()>
    Function StartWorkflowByTrigger(ByVal workflowBinding As Integer, ByVal strWFTriggerKey As String, ByVal wfBase As WorkflowInfo, ByVal workQEnvironment As workQEnvironment) As Guid

    <OperationContract()>
    Function StartWorkflowById(ByVal intWF_ID As Integer, ByVal wfBase As WorkflowInfo, ByVal workQEnvironment As workQEnvironment) As Guid

    <OperationContract()>
    Function GetRunningWorkflows(ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()>
    Function SignalWorkflow(ByVal wfInstanceId As String, ByVal intTaskId As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean

    ''' <summary>
    ''' binFile carries the whole file as one byte array inside a single message, so its size is
    ''' limited by the binding's maximum message size.
    ''' </summary>
    <OperationContract()>
    Function SignalWorkflowDoc(ByVal GUID As String, ByVal strActivityID As String, ByVal binFile() As Byte, ByVal workQEnvironment As workQEnvironment) As Boolean

    <OperationContract()>
    Function TerminateWorkflow(ByVal Id As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean

    <OperationContract()>
    Function CancelWorkflow(ByVal Id As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean

    <OperationContract()>
    Function SuspendWorkflow(ByVal Id As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean

    <OperationContract()>
    Function ResumeWorkflow(ByVal GUID As String, ByVal workQEnvironment As workQEnvironment) As Boolean

    <OperationContract>
    Function GetWorkflowManualParams(ByVal intWM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract>
    Function IsWorkflowLoadedInCurrentInstance(ByVal intWI_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean

    ''' <summary>
    ''' The id lists for the process monitor queries travel as single strings, not collections, so
    ''' the caller must format them the way the service parses them.
    ''' </summary>
    <OperationContract()>
    Function GetProcessMonitorWorkflows(ByVal strWM_IDList As String, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()>
    Function GetProcessMonitorWorkflowInstances(ByVal strWM_IDList As String, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()>
    Function GetProcessMonitorActivities(ByVal strAM_IDList As String, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()>
    Function GetProcessMonitorActivityInstances(ByVal strAM_IDList As String, ByVal workQEnvironment As workQEnvironment) As DataSet

End Interface

#End Region

#Region "Email Service"


''' <summary>
''' The three send operations differ in how the body is supplied: as text, as an integer id
''' (intATM_ID_Body), or as that id plus a section code filled from params and paramsRepeated.
''' Attachments are given as integer ids rather than file contents, and each send reports only a
''' Boolean.
''' </summary>
<ServiceContract()>
Public Interface ISendEmail
    Inherits callatro.workQ.CommonObjects.IContractBase

    <OperationContract()>
    Function SendEmail(ByVal strMailFrom As String, ByVal emailRecipients As EmailRecipients, ByVal strSubject As String, ByVal strMsgBody As String, ByVal IsBodyHTML As Boolean, ByVal AttachedDocumentIDs() As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean

    <OperationContract()>
    Function SendEmailDocBody(ByVal strMailFrom As String, ByVal emailRecipients As EmailRecipients, ByVal strSubject As String, ByVal intATM_ID_Body As Integer, ByVal IsBodyHTML As Boolean, ByVal AttachedDocumentIDs() As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean

    ''' <summary>
    ''' params is one dictionary of string pairs and paramsRepeated is a list of such dictionaries,
    ''' so the caller can pass any number of pair sets alongside the single one.
    ''' </summary>
    <OperationContract()>
    Function SendEmailDocBodyWithDynamicSection(ByVal strMailFrom As String, ByVal emailRecipients As EmailRecipients, ByVal strSubject As String, ByVal intATM_ID_Body As Integer, ByVal strSectionCode As String, ByVal params As Dictionary(Of String, String), ByVal paramsRepeated As List(Of Dictionary(Of String, String)), ByVal IsBodyHTML As Boolean, ByVal AttachedDocumentIDs() As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean

    ''' <summary>
    ''' It returns one String, not a list, for the given binding, owner and role.
    ''' </summary>
    <OperationContract()>
    Function ExecProcGetEmailFromBindingAndRole(ByVal GBinding As Integer, ByVal intOwnerID As Integer, ByVal strRoleID As String, ByVal workQEnvironment As workQEnvironment) As String

End Interface

#End Region

#Region "Task Interfaces"

''' <summary>
''' Every operation here declares AuthenticationException as a fault contract, so a client can catch
''' FaultException(Of AuthenticationException) instead of a generic fault.
''' </summary>
<ServiceContract()> _
Public Interface ITasksAG
    Inherits callatro.workQ.CommonObjects.IContractBase

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function UpdateTask(ByVal Task As Task, ByVal workQEnvironment As workQEnvironment) As Task

    ''' <summary>
    ''' SearchTasks returns only matching ids. GetTasks and GetTasksView each return a single object
    ''' despite their plural names.
    ''' </summary>
    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function SearchTasks(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer)

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function GetTasks(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Task

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function GetTasksView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As TaskView

End Interface

''' <summary>
''' This inherits ITasksAG, so an endpoint exposing ITasks also serves the four base operations. The
''' added operations mostly work on task detail and user ids and answer with a Boolean or an
''' Integer.
''' </summary>
<ServiceContract()> _
Public Interface ITasks
    Inherits ITasksAG

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function TaskAutoAssign(ByVal Task As Task, ByVal workQEnvironment As workQEnvironment) As Boolean

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function RejectTask(ByVal intTaskDtlId As Integer, ByVal intReasonId As Integer, ByVal intUserId As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function AcceptTask(ByVal intTaskDtlId As Integer, ByVal intUserId As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function CloseTask(ByVal intTaskDtlId As Integer, ByVal intOutcomeId As Integer, ByVal intUserId As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function CancelTask(ByVal intTaskDtlId As Integer, ByVal intUserId As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function GetTaskPermissionLevel(ByVal intUserID As Integer, ByVal workQEnvironment As workQEnvironment) As Integer

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function RebaseAllEligibleTasks(ByVal workQEnvironment As workQEnvironment) As Integer

End Interface

#End Region


#Region "Tags Interfaces"

<ServiceContract()>
Public Interface ITagsAG
    Inherits callatro.workQ.CommonObjects.IContractBase

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))>
    Function UpdateTag(ByVal Tag As Tag, ByVal workQEnvironment As workQEnvironment) As Tag

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))>
    Function SearchTags(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer)

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))>
    Function GetTags(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Tag

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))>
    Function GetTagsView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As TagView

End Interface

''' <summary>
''' This adds one operation, which takes the same Filter as the base search plus a global binding
''' id.
''' </summary>
<ServiceContract()>
Public Interface ITags
    Inherits ITagsAG

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))>
    Function GetTagsWithWeight(ByVal filter As Filter, ByVal intGBinding_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Tag

End Interface

#End Region

#Region "Users Interfaces"

'' IUsers Class client interface

<ServiceContract()> _
Public Interface IUsersAG
    Inherits callatro.workQ.CommonObjects.IContractBase

    ''' <summary>
    ''' The User argument is serialized, so the caller's own instance is never updated by the call;
    ''' only the returned User shows what the service sent back. The same holds for UpdateTask,
    ''' UpdateTag and UpdateRole.
    ''' </summary>
    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function UpdateUser(ByVal User As User, ByVal workQEnvironment As workQEnvironment) As User

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function SearchUsers(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer)

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function GetUsers(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As User

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function GetUsersView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As UserView

End Interface

<ServiceContract()> _
Public Interface IUsers
    Inherits IUsersAG

    ''' <summary>
    ''' Besides AuthenticationException, both operations in IUsers declare two licence-exceeded
    ''' faults, so a client can catch a typed fault for either licence kind as well as
    ''' authentication failures.
    ''' </summary>
    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException)), FaultContract(GetType(ProcMonitorLicenceExceededException)), FaultContract(GetType(StudioLicenceExceededException))> _
    Function GetSecurityRolesForUser(ByVal intUserID As Integer, ByVal workQEnvironment As workQEnvironment) As List(Of Enums.UserRoles)

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException)), FaultContract(GetType(ProcMonitorLicenceExceededException)), FaultContract(GetType(StudioLicenceExceededException))> _
    Function CreateLoginForUser(ByVal intUser_ID As Integer, ByVal strUserName As String, ByVal strPassword As String, ByVal workQEnvironment As workQEnvironment) As Integer

End Interface

#End Region

#Region "Roles Interfaces"

'' Roles Class client interface

<ServiceContract()> _
Public Interface IRolesAG
    Inherits callatro.workQ.CommonObjects.IContractBase

    ''' <summary>
    ''' Roles have only this AG contract with no derived interface, so these four operations are all
    ''' that the role service declares.
    ''' </summary>
    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function UpdateRole(ByVal Role As Role, ByVal workQEnvironment As workQEnvironment) As Role

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function SearchRoles(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer)

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function GetRoles(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Role

    <OperationContract(), FaultContract(GetType(System.Security.Authentication.AuthenticationException))> _
    Function GetRolesView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As RoleView

End Interface

#End Region

#Region "Workflow Info"

''' <summary>
''' This is a plain interface, not a service contract. Seven ids are arrays (ATM_ID, Address_ID,
''' NM_ID, Business_ID, Client_ID, Contact_ID, User_ID), so one instance can hold several of each.
''' TriggerObject_ID, CustomObjectID, the task ids, WM_ID and WI_ID are single values.
''' </summary>
Public Interface IWorkflowInfo

#Region "Properties"

#Region "Triggering object"
    Property ATM_ID() As Integer()
    Property Address_ID() As Integer()
    Property NM_ID() As Integer()
    Property Business_ID() As Integer()
    Property Client_ID() As Integer()
    Property Contact_ID() As Integer()
    Property CustomObjectID() As Integer
    Property CustomObjectName() As String
    Property TriggerObject_ID() As Integer
    Property TriggerObjectTables() As DataSet
#End Region

#Region "Manual WF only params"
    Property TaskMaster_ID() As Integer
    Property TaskDetail_ID() As Integer
#End Region

#Region "General"
    Property GlobalBinding() As Integer
    Property WM_ID() As Integer
    Property WI_ID() As Integer
    Property User_ID() As Integer()
    Property ValidationPassed() As Boolean
#End Region

#Region "Custom"
    ''' <summary>
    ''' The dictionary is nested two deep, so each outer key owns its own set of string pairs.
    ''' </summary>
    Property AlteredColumns() As Dictionary(Of String, Dictionary(Of String, String))

    Property ApplicationSettings() As Dictionary(Of String, String)
    Property ManualParameters() As KeyOpValueList
#End Region

#Region " External Systems"
    Property ExternalAppBindingID() As Integer

    Property ExternalContactID() As String
#End Region

    Property WorkflowType() As Enums.WorkflowType


#End Region


    ''' <summary>
    ''' The method returns the same interface type that the implementer exposes.
    ''' </summary>
    Function GetWIO() As IWorkflowInfo
End Interface

#End Region

#Region "Editor"
''' <summary>
''' EditObject is typed Object, so an implementation must cast it to the type it edits. Environment
''' is read-only through this interface, so callers can't set it here.
''' </summary>
Public Interface IworkQTypeEditor

    Property EditObject() As Object
    ReadOnly Property Environment() As workQEnvironment

    ''' <summary>
    ''' ShowEditor takes no arguments and returns nothing, so any result of editing has to be read
    ''' back through EditObject afterwards.
    ''' </summary>
    Sub ShowEditor()

End Interface

#End Region
