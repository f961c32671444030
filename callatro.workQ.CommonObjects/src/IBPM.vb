' Declares the WCF contract for workflow definitions, activities, tasks, templates, time sheets,
' custom fields, user layouts and database setup. Every member carries OperationContract, so all
' of them can be called by clients. Most results come back as DataSet; a few are typed views,
' dictionaries, KeyOpValueList arrays or scalars. Every operation except CommissionworkQDB,
' DBExists and CreateAdminUser ends with a workQEnvironment parameter. Most Write and Apply
' operations share one shape: a DataSet, an update-status string and an action string go in, and
' an Integer comes out.
Imports System.ServiceModel

#Region "interface"
''' <summary>
''' With no Name set, the contract is published under the interface name, and WCF names message
''' parts after the parameters, so renaming the interface or a parameter changes what existing
''' clients must send.
''' </summary>
<ServiceContract()> _
Public Interface IBPM
    Inherits IContractBase

    ''' <summary>
    ''' The String-to-Integer dictionary and the flag are both serialized into the request, WCF
    ''' rebuilds the dictionary on the service side, and the result is a single DataSet.
    ''' </summary>
    <OperationContract()> Function SelectNamedTablesByID(ByVal dictTableKeys As Dictionary(Of String, Integer), ByVal boolReturnSystemEntries As Boolean, ByVal workQEnvironment As workQEnvironment) As DataSet
    ''' <summary>
    ''' Takes a whole DataSet and answers with an Integer, whereas SaveTaskMaintenanceData below
    ''' answers with a Boolean, so the two save results cannot be read the same way.
    ''' </summary>
    <OperationContract()> Function ApplyNamedTablesToDB(ByVal dsTables As DataSet, ByVal workQEnvironment As workQEnvironment) As Integer

    ''' <summary>
    ''' Read and save each move one DataSet, and the save reports only True or False.
    ''' </summary>
    <OperationContract()> Function GetTaskMaintenanceData(ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function SaveTaskMaintenanceData(ByVal dsTaskMaintenance As DataSet, ByVal workQEnvironment As workQEnvironment) As Boolean

    <OperationContract()> Function ExecProcGetCountryFromCurrency(ByVal strCcy As String, ByVal workQEnvironment As workQEnvironment) As DataSet
    ''' <summary>
    ''' These two take a Filter and return typed view objects instead of a DataSet.
    ''' </summary>
    <OperationContract()> Function GetTaskTimeView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As TaskTimeView
    <OperationContract()> Function GetWorkflowActivityView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As WorkflowActivityView
    ''' <summary>
    ''' Settings go in as a String-to-String dictionary and another such dictionary comes back; the
    ''' assembly name and connector code are plain strings.
    ''' </summary>
    <OperationContract()> Function SyncConnectorToWorkQ(ByVal strAssemblyName As String, ByVal strConnectorCode As String, ByVal AppSettings As Dictionary(Of String, String), ByVal workQEnvironment As workQEnvironment) As Dictionary(Of String, String)
    ''' <summary>
    ''' The fields arrive as one KeyOpValueList, alongside the object name, derivation name, two
    ''' Integer IDs, a remote flag and a service method name; the result is only True or False.
    ''' </summary>
    <OperationContract()> Function SaveCustomObject(ByVal strObjectName As String, ByVal fields As KeyOpValueList, ByVal strDerivedFrom As String, ByVal intConMast_ID As Integer, ByVal intGBinding_ID As Integer, ByVal boolIsRemote As Boolean, ByVal strServiceMethodName As String, ByVal workQEnvironment As workQEnvironment) As Boolean
    <OperationContract()> Function GetCustomObjectDerivations(ByVal workQEnvironment As workQEnvironment) As DataSet

    ''' <summary>
    ''' IDList is a single String, so several IDs travel as one text value; status is
    ''' Enums.DocumentStatus, where Unlocked is 0 and Locked is 1.
    ''' </summary>
    <OperationContract()> Function UpdateDocumentStatusByIDList(ByVal IDList As String, ByVal strType As String, ByVal status As Enums.DocumentStatus, ByVal workQEnvironment As workQEnvironment) As Boolean
    <OperationContract()> Function SelectGroupUserByUserID(ByVal intUser_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function GetDisabledConnectors(ByVal workQEnvironment As workQEnvironment) As List(Of String)

    <OperationContract()> Function GetAvailableDocumentGroupsByType(ByVal strType As String, ByVal workQEnvironment As workQEnvironment) As DataSet


    '==================customFields=====================api==
    <OperationContract()> Function ExecProcSelectCustom_FieldsById(ByVal intID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    ''' <summary>
    ''' IDOwner is Enums.EmailAddressOwner, where Business is 0, Client 1, Contact 2 and User 3. The
    ''' next three operations take intID and the owner the same way; the last of them returns a
    ''' plain String instead of a listing type.
    ''' </summary>
    <OperationContract()> Function GetPhoneNumberListingByIDOwner(ByVal intID As Integer, ByVal IDOwner As Enums.EmailAddressOwner, ByVal workQEnvironment As workQEnvironment) As AdornerPhoneNumberListing
    <OperationContract()> Function GetEmailAddressListingByIDOwner(ByVal intID As Integer, ByVal IDOwner As Enums.EmailAddressOwner, ByVal workQEnvironment As workQEnvironment) As AdornerEmailAddressListing
    <OperationContract()> Function GetAddressListingByIDOwner(ByVal intID As Integer, ByVal IDOwner As Enums.EmailAddressOwner, ByVal workQEnvironment As workQEnvironment) As AdornerAddressListing
    <OperationContract()> Function GetEmailAddressByIDOwner(ByVal intID As Integer, ByVal IDOwner As Enums.EmailAddressOwner, ByVal workQEnvironment As workQEnvironment) As String

    <OperationContract()> Function ExecProcDeleteWorkflowActivityByName(ByVal strWorkflowName As String, ByVal strActivityName As String, ByVal intAM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean
    <OperationContract()> Function ExecProcSelectWorkflowActivityByName(ByVal strWorkflowName As String, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()> Function GetBPMSchema(ByVal workQEnvironment As workQEnvironment) As DataSet
    ''' <summary>
    ''' A DataSet plus update-status and action strings go in and an Integer comes out, the same
    ''' shape as WriteWorkflow_Master, ApplyWorkflow_Master, WriteWorkflow_Event_Trigger,
    ''' ApplyTask_Master, ApplyClient_Master, ApplyTask_Detail, WriteCultures and WriteUser_Filter.
    ''' </summary>
    <OperationContract()> Function WriteActivity_Category(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
    <OperationContract()> Function SelectActivity_CategoryByID(ByVal intAC_Category_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function WriteWorkflow_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
    <OperationContract()> Function SelectWorkflow_MasterByID(ByVal intWM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function GetWorkflowMasterByID(ByVal intWM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function ExecProcGetWorkflowActivities(ByVal workQEnvironment As workQEnvironment) As DataSet
    ''' <summary>
    ''' Twenty positional parameters, sixteen of them Integer or Boolean. Swapping two of the same
    ''' type still compiles and sends wrong values, so named arguments keep calls aligned with this
    ''' list. The instance ID is a Guid, while the workflow and activity IDs are Integers, and an
    ''' Integer comes back.
    ''' </summary>
    <OperationContract()> Function ExecProcCreateTask(ByVal guidWM_Instance_ID As Guid, ByVal intAM_ID As Integer, ByVal intWM_ID As Integer, _
                                                            ByVal strActivityName As String, ByVal intMax_ReAllocs As Integer, ByVal intDueDays As Integer, _
                                                            ByVal intFollowUpAssignerDays As Integer, ByVal intFollowUpAssigneeDays As Integer, ByVal strTask_Subject As String, _
                                                            ByVal intAssignedTo_ID As Integer, ByVal boolNotify_FollowUp As Boolean, ByVal boolNotify_Realloc As Boolean, _
                                                            ByVal boolNotify_DueDate As Boolean, ByVal boolNotify_Complete As Boolean, ByVal intPriorityID As Integer, _
                                                            ByVal intClient_ID As Integer, ByVal intSessionMast_ID As Integer, ByVal intClient_Enq_ID As Integer, _
                                                            ByVal intUser_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Integer

    ''' <summary>
    ''' Every value crosses as the String strPropertyValue, whatever it means, so the caller
    ''' converts typed values to text first.
    ''' </summary>
    <OperationContract()> Function ExecProcSetWorkflowPropertyValue(ByVal intWM_ID As Integer, ByVal strClassName As String, ByVal strActivityName As String, ByVal strPropertyCode As String, ByVal strPropertyValue As String, ByVal intAM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean
    <OperationContract()> Function GetUserDocking(ByVal intUserID As Integer, ByVal strFormName As String, ByVal workQEnvironment As workQEnvironment) As DataSet
    ''' <summary>
    ''' The dock layout is one String; GetUserDocking and GetUserDockingLayout both take the user ID
    ''' and form name and return a DataSet.
    ''' </summary>
    <OperationContract()> Function SaveUserDocking(ByVal intUserID As Integer, ByVal intDockID As Integer, ByVal strFormName As String, ByVal strDockLayout As String, ByVal workQEnvironment As workQEnvironment) As Boolean
    <OperationContract()> Function GetUserDockingLayout(ByVal intUserID As Integer, ByVal strFormName As String, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()> Function ApplyWorkflow_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
    <OperationContract()> Function GetBaseActivityPropertiesByClassName(ByVal strClassName As String, ByVal workQEnvironment As workQEnvironment) As DataSet

    ''' <summary>
    ''' User and role IDs arrive as strings, so several can be sent in one value, and the answer is
    ''' a single Integer.
    ''' </summary>
    <OperationContract()> Function GetBestTaskAssignee(ByVal strUserIDs As String, ByVal strRoleIDs As String, ByVal workQEnvironment As workQEnvironment) As Integer
    <OperationContract()> Function GetTaskOutcome(ByVal intTaskMastID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()> Function GetActivityOutcomes(ByVal intAM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function GetAssigneeList(ByVal intTaskCatID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function GetRoleList(ByVal intTaskCatID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    ''' <summary>
    ''' Extra inputs for this lookup travel in a DataSet rather than as typed parameters, as they do
    ''' for GetSelectionList.
    ''' </summary>
    <OperationContract()> Function GetPropertyList(ByVal strPropertyCode As String, ByVal dsParameters As DataSet, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()> Function SelectWorkflow_Event_TriggerByID(ByVal intWA_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function WriteWorkflow_Event_Trigger(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer


    ''' <summary>
    ''' intCloseAll is an Integer, not a Boolean, so the values it accepts are set by the service
    ''' and not by this signature.
    ''' </summary>
    <OperationContract()> Function ApplyActivity(ByVal intActDtlID As Integer, ByVal intCloseAll As Integer, ByVal intUserID As Integer, ByVal workQEnvironment As workQEnvironment) As Integer
    <OperationContract()> Function SelectTask_MasterByID(ByVal intTask_Master_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function SelectTask_DetailByID(ByVal intTask_Detail_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function SelectClient_MasterByID(ByVal intClient_Master_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()> Function ApplyTask_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
    <OperationContract()> Function ApplyClient_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
    <OperationContract()> Function ApplyTask_Detail(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer

    <OperationContract()> Function SelectActivity_MasterByID(ByVal intActivity_Master_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()> Function SelectUser_MasterByID(ByVal intUser_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function SelectPriorityByID(ByVal intPriority_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function GetSelectionList(ByVal strServiceName As String, ByVal dsParameters As DataSet, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()> Function SelectCulturesByID(ByVal intCul_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function WriteCultures(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer

    <OperationContract()> Function GetAuditData(ByVal strTableName As String, ByVal intRecordID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()> Function SelectUser_FilterByID(ByVal intUF_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function WriteUser_Filter(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
    ''' <summary>
    ''' Enums.FilterType defines only Search (0), so that is the one named value callers can pass.
    ''' </summary>
    <OperationContract()> Function GetUserFilter(ByVal intUserID As Integer, ByVal FilterType As Enums.FilterType, ByVal boolDefaultOnly As Boolean, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function DeleteUser_Filter(ByVal intUF_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean

    <OperationContract()> Function SelectWorkflow_MasterByName(ByVal strWorkflowName As String, ByVal workQEnvironment As workQEnvironment) As DataSet

    ''' <summary>
    ''' workflowGlobalBinding is a plain Integer, so a caller holding Enums.WorkflowGlobalBinding
    ''' converts it, for example Contact to 11 or Standalone to 0; GetTemplatesByBinding takes it
    ''' the same way.
    ''' </summary>
    <OperationContract()> Function GetWorkflowsWithActiveStatus(ByVal intUserId As Integer, ByVal workflowGlobalBinding As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function GetTemplatesByBinding(ByVal intUserId As Integer, ByVal workflowGlobalBinding As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()> Function SelectRightClickManager_MasterByControlName(ByVal strControlName As String, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()> Function SelectTemplate_MasterByName(ByVal strTemplateName As String, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function SelectTemplate_MasterByID(ByVal intTemplateID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function SelectTemplate_MasterByTemplate_Type(ByVal strTemplateType As String, ByVal workQEnvironment As workQEnvironment) As DataSet
    ''' <summary>
    ''' Unlike the other Write operations, this one takes only the DataSet, with no update-status or
    ''' action strings.
    ''' </summary>
    <OperationContract()> Function WriteTemplate_Master(ByVal ds As DataSet, ByVal workQEnvironment As workQEnvironment) As Integer
    <OperationContract()> Function SelectGlobal_BindingsByID(ByVal intGBindingID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()> Function SelectWorkflow_MasterJoinedByID(ByVal intWMID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function SelectWorkflow_MasterExtendedByID(ByVal intWMID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function SelectTemplate_MasterJoinedByID(ByVal intTemplateID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    ''' <summary>
    ''' The extended template read needs a template type string as well as the ID, which the joined
    ''' read does not.
    ''' </summary>
    <OperationContract()> Function SelectTemplate_MasterExtendedByID(ByVal intTemplateID As Integer, ByVal strTemplateType As String, ByVal workQEnvironment As workQEnvironment) As DataSet


    ''' <summary>
    ''' Defaults come back as a String-to-String dictionary, as do the application settings below.
    ''' </summary>
    <OperationContract()> Function GetActivityDefaults(ByVal intAM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Dictionary(Of String, String)
    <OperationContract()> Function GetAdditionalTimeSheetTasks(ByVal intUserID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet

    ''' <summary>
    ''' Its parameter is named wQEnvironment rather than workQEnvironment, and WCF names the message
    ''' part after the parameter.
    ''' </summary>
    <OperationContract()> Function GetApplicationSettings(ByVal wQEnvironment As workQEnvironment) As Dictionary(Of String, String)
    ''' <summary>
    ''' This read and the next three share one shape: a user ID plus a start and end DateTime go in,
    ''' and a DataSet comes out.
    ''' </summary>
    <OperationContract()> Function GetActiveTimeSheetTasks(ByVal intUserID As Integer, ByVal dteTimeSheetStartDate As DateTime, ByVal dteTimeSheetEndDate As DateTime, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()> Function GetTimeSheetRecords(ByVal intUserID As Integer, ByVal dteTimeSheetStartDate As DateTime, ByVal dteTimeSheetEndDate As DateTime, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function GetTimeSheetItems(ByVal intUserID As Integer, ByVal dteTimeSheetStartDate As DateTime, ByVal dteTimeSheetEndDate As DateTime, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function GetGridTimeSheetRecords(ByVal intUserID As Integer, ByVal dteTimeSheetStartDate As DateTime, ByVal dteTimeSheetEndDate As DateTime, ByVal workQEnvironment As workQEnvironment) As DataSet

    ''' <summary>
    ''' Saves the grid DataSet for the same user and date range plus dteActualDate, with strCommand
    ''' passed as text; an Integer comes back.
    ''' </summary>
    <OperationContract()> Function SaveTimeSheetItems(ByVal intUserID As Integer, ByVal dteTimeSheetStartDate As DateTime, ByVal dteTimeSheetEndDate As DateTime, ByVal dteActualDate As DateTime, ByVal dsTimeGrid As DataSet, ByVal strCommand As String, ByVal workQEnvironment As workQEnvironment) As Integer

    <OperationContract()> Function GetActiveConnectorList(ByVal workQEnvironment As workQEnvironment) As DataSet

    ''' <summary>
    ''' Returns a KeyOpValueList array; SetCustomFieldsSchemaByBinding takes an array of the same
    ''' type, though the two name the object parameter differently.
    ''' </summary>
    <OperationContract()> Function GetCustomFieldsSchemaByBinding(ByVal strObjectType As String, ByVal workQEnvironment As workQEnvironment) As KeyOpValueList()
    <OperationContract()> Function GetCustomObjectFields(ByVal intCustomField_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet 'Get all custom fields and key value pairs for a defined custom object
    <OperationContract()> Function GetCustomFieldsWithTypesByAM_ID(ByVal intAM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet

    <OperationContract()> Function SetCustomFieldsSchemaByBinding(ByVal strOwnerObject As String, ByVal params As KeyOpValueList(), ByVal workQEnvironment As workQEnvironment) As Boolean


    ''' <summary>
    ''' Takes no workQEnvironment: the licence, database names, instance and login all come in its
    ''' own parameters.
    ''' </summary>
    <OperationContract()> Function CommissionworkQDB(ByVal strKey As String, ByVal intLM_ID As Integer, ByVal strLicenceTypeCode As String, ByVal strBaseDBName As String, ByVal strNewDBName As String, ByVal strDBInstance As String, ByVal strLoginName As String, ByVal strLoginPassword As String) As Boolean

    ''' <summary>
    ''' Also takes no workQEnvironment, and only the two database names are sent.
    ''' </summary>
    <OperationContract()> Function DBExists(ByVal strBaseDBName As String, ByVal strCheckDBName As String) As Boolean
    ''' <summary>
    ''' Takes a connection string in place of a workQEnvironment.
    ''' </summary>
    <OperationContract()> Function CreateAdminUser(ByVal strLoginName As String, ByVal strLastName As String, ByVal intLM_ID As Integer, ByVal strDBConnection As String) As Boolean

    <OperationContract()> Function SelectConnector_MasterByID(ByVal intConMast_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet


End Interface
#End Region
