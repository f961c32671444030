' Part of the stand-in for the workQ framework server (see Program.vb): the /workQBase.svc/Misc endpoint (IBPM).
' Operations that no code of the project calls throw NotSupportedException.

Public Class MiscService
    Implements IBPM

    Public Function SelectNamedTablesByID(ByVal dictTableKeys As Dictionary(Of String, Integer), ByVal boolReturnSystemEntries As Boolean, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectNamedTablesByID
        Throw New NotSupportedException()
    End Function

    Public Function ApplyNamedTablesToDB(ByVal dsTables As DataSet, ByVal workQEnvironment As workQEnvironment) As Integer Implements IBPM.ApplyNamedTablesToDB
        Throw New NotSupportedException()
    End Function

    Public Function GetTaskMaintenanceData(ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetTaskMaintenanceData
        Throw New NotSupportedException()
    End Function

    Public Function SaveTaskMaintenanceData(ByVal dsTaskMaintenance As DataSet, ByVal workQEnvironment As workQEnvironment) As Boolean Implements IBPM.SaveTaskMaintenanceData
        Throw New NotSupportedException()
    End Function

    Public Function ExecProcGetCountryFromCurrency(ByVal strCcy As String, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.ExecProcGetCountryFromCurrency
        Throw New NotSupportedException()
    End Function

    Public Function GetTaskTimeView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As TaskTimeView Implements IBPM.GetTaskTimeView
        Return New TaskTimeService().GetTaskTimeView(filter, workQEnvironment)
    End Function

    Public Function GetWorkflowActivityView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As WorkflowActivityView Implements IBPM.GetWorkflowActivityView
        Throw New NotSupportedException()
    End Function

    Public Function SyncConnectorToWorkQ(ByVal strAssemblyName As String, ByVal strConnectorCode As String, ByVal AppSettings As Dictionary(Of String, String), ByVal workQEnvironment As workQEnvironment) As Dictionary(Of String, String) Implements IBPM.SyncConnectorToWorkQ
        Throw New NotSupportedException()
    End Function

    Public Function SaveCustomObject(ByVal strObjectName As String, ByVal fields As KeyOpValueList, ByVal strDerivedFrom As String, ByVal intConMast_ID As Integer, ByVal intGBinding_ID As Integer, ByVal boolIsRemote As Boolean, ByVal strServiceMethodName As String, ByVal workQEnvironment As workQEnvironment) As Boolean Implements IBPM.SaveCustomObject
        Throw New NotSupportedException()
    End Function

    Public Function GetCustomObjectDerivations(ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetCustomObjectDerivations
        Throw New NotSupportedException()
    End Function

    Public Function UpdateDocumentStatusByIDList(ByVal IDList As String, ByVal strType As String, ByVal status As Enums.DocumentStatus, ByVal workQEnvironment As workQEnvironment) As Boolean Implements IBPM.UpdateDocumentStatusByIDList
        Throw New NotSupportedException()
    End Function

    Public Function SelectGroupUserByUserID(ByVal intUser_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectGroupUserByUserID
        Throw New NotSupportedException()
    End Function

    Public Function GetDisabledConnectors(ByVal workQEnvironment As workQEnvironment) As List(Of String) Implements IBPM.GetDisabledConnectors
        Return ExecProcColumn(Of String)("GetDisabledConnectors", workQEnvironment)
    End Function

    Public Function GetAvailableDocumentGroupsByType(ByVal strType As String, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetAvailableDocumentGroupsByType
        Throw New NotSupportedException()
    End Function

    Public Function ExecProcSelectCustom_FieldsById(ByVal intID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.ExecProcSelectCustom_FieldsById
        Throw New NotSupportedException()
    End Function

    Public Function GetPhoneNumberListingByIDOwner(ByVal intID As Integer, ByVal IDOwner As Enums.EmailAddressOwner, ByVal workQEnvironment As workQEnvironment) As AdornerPhoneNumberListing Implements IBPM.GetPhoneNumberListingByIDOwner
        Throw New NotSupportedException()
    End Function

    Public Function GetEmailAddressListingByIDOwner(ByVal intID As Integer, ByVal IDOwner As Enums.EmailAddressOwner, ByVal workQEnvironment As workQEnvironment) As AdornerEmailAddressListing Implements IBPM.GetEmailAddressListingByIDOwner
        Throw New NotSupportedException()
    End Function

    Public Function GetAddressListingByIDOwner(ByVal intID As Integer, ByVal IDOwner As Enums.EmailAddressOwner, ByVal workQEnvironment As workQEnvironment) As AdornerAddressListing Implements IBPM.GetAddressListingByIDOwner
        Throw New NotSupportedException()
    End Function

    Public Function GetEmailAddressByIDOwner(ByVal intID As Integer, ByVal IDOwner As Enums.EmailAddressOwner, ByVal workQEnvironment As workQEnvironment) As String Implements IBPM.GetEmailAddressByIDOwner
        Return ExecProcColumn(Of String)("GetEmailAddressByIDOwner", workQEnvironment, "ID", intID, "IDOwner", CInt(IDOwner)).FirstOrDefault()
    End Function

    Public Function ExecProcDeleteWorkflowActivityByName(ByVal strWorkflowName As String, ByVal strActivityName As String, ByVal intAM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements IBPM.ExecProcDeleteWorkflowActivityByName
        Throw New NotSupportedException()
    End Function

    Public Function ExecProcSelectWorkflowActivityByName(ByVal strWorkflowName As String, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.ExecProcSelectWorkflowActivityByName
        Throw New NotSupportedException()
    End Function

    Public Function GetBPMSchema(ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetBPMSchema
        Throw New NotSupportedException()
    End Function

    Public Function WriteActivity_Category(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer Implements IBPM.WriteActivity_Category
        Throw New NotSupportedException()
    End Function

    Public Function SelectActivity_CategoryByID(ByVal intAC_Category_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectActivity_CategoryByID
        Throw New NotSupportedException()
    End Function

    Public Function WriteWorkflow_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer Implements IBPM.WriteWorkflow_Master
        Throw New NotSupportedException()
    End Function

    Public Function SelectWorkflow_MasterByID(ByVal intWM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectWorkflow_MasterByID
        Throw New NotSupportedException()
    End Function

    Public Function GetWorkflowMasterByID(ByVal intWM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetWorkflowMasterByID
        Throw New NotSupportedException()
    End Function

    Public Function ExecProcGetWorkflowActivities(ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.ExecProcGetWorkflowActivities
        Throw New NotSupportedException()
    End Function

    Public Function ExecProcCreateTask(ByVal guidWM_Instance_ID As Guid, ByVal intAM_ID As Integer, ByVal intWM_ID As Integer,                                                             ByVal strActivityName As String, ByVal intMax_ReAllocs As Integer, ByVal intDueDays As Integer,                                                             ByVal intFollowUpAssignerDays As Integer, ByVal intFollowUpAssigneeDays As Integer, ByVal strTask_Subject As String,                                                             ByVal intAssignedTo_ID As Integer, ByVal boolNotify_FollowUp As Boolean, ByVal boolNotify_Realloc As Boolean,                                                             ByVal boolNotify_DueDate As Boolean, ByVal boolNotify_Complete As Boolean, ByVal intPriorityID As Integer,                                                             ByVal intClient_ID As Integer, ByVal intSessionMast_ID As Integer, ByVal intClient_Enq_ID As Integer,                                                             ByVal intUser_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Integer Implements IBPM.ExecProcCreateTask
        Throw New NotSupportedException()
    End Function

    Public Function ExecProcSetWorkflowPropertyValue(ByVal intWM_ID As Integer, ByVal strClassName As String, ByVal strActivityName As String, ByVal strPropertyCode As String, ByVal strPropertyValue As String, ByVal intAM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements IBPM.ExecProcSetWorkflowPropertyValue
        Throw New NotSupportedException()
    End Function

    Public Function GetUserDocking(ByVal intUserID As Integer, ByVal strFormName As String, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetUserDocking
        Throw New NotSupportedException()
    End Function

    Public Function SaveUserDocking(ByVal intUserID As Integer, ByVal intDockID As Integer, ByVal strFormName As String, ByVal strDockLayout As String, ByVal workQEnvironment As workQEnvironment) As Boolean Implements IBPM.SaveUserDocking
        Throw New NotSupportedException()
    End Function

    Public Function GetUserDockingLayout(ByVal intUserID As Integer, ByVal strFormName As String, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetUserDockingLayout
        Throw New NotSupportedException()
    End Function

    Public Function ApplyWorkflow_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer Implements IBPM.ApplyWorkflow_Master
        Throw New NotSupportedException()
    End Function

    Public Function GetBaseActivityPropertiesByClassName(ByVal strClassName As String, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetBaseActivityPropertiesByClassName
        Throw New NotSupportedException()
    End Function

    Public Function GetBestTaskAssignee(ByVal strUserIDs As String, ByVal strRoleIDs As String, ByVal workQEnvironment As workQEnvironment) As Integer Implements IBPM.GetBestTaskAssignee
        Throw New NotSupportedException()
    End Function

    Public Function GetTaskOutcome(ByVal intTaskMastID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetTaskOutcome
        Return ExecProc("GetTaskOutcome", workQEnvironment, "TaskMast_ID", intTaskMastID)
    End Function

    Public Function GetActivityOutcomes(ByVal intAM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetActivityOutcomes
        Return ExecProc("GetActivityOutcomes", workQEnvironment, "AM_ID", intAM_ID)
    End Function

    Public Function GetAssigneeList(ByVal intTaskCatID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetAssigneeList
        Throw New NotSupportedException()
    End Function

    Public Function GetRoleList(ByVal intTaskCatID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetRoleList
        Throw New NotSupportedException()
    End Function

    Public Function GetPropertyList(ByVal strPropertyCode As String, ByVal dsParameters As DataSet, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetPropertyList
        Throw New NotSupportedException()
    End Function

    Public Function SelectWorkflow_Event_TriggerByID(ByVal intWA_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectWorkflow_Event_TriggerByID
        Throw New NotSupportedException()
    End Function

    Public Function WriteWorkflow_Event_Trigger(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer Implements IBPM.WriteWorkflow_Event_Trigger
        Throw New NotSupportedException()
    End Function

    Public Function ApplyActivity(ByVal intActDtlID As Integer, ByVal intCloseAll As Integer, ByVal intUserID As Integer, ByVal workQEnvironment As workQEnvironment) As Integer Implements IBPM.ApplyActivity
        Throw New NotSupportedException()
    End Function

    Public Function SelectTask_MasterByID(ByVal intTask_Master_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectTask_MasterByID
        Throw New NotSupportedException()
    End Function

    Public Function SelectTask_DetailByID(ByVal intTask_Detail_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectTask_DetailByID
        Throw New NotSupportedException()
    End Function

    Public Function SelectClient_MasterByID(ByVal intClient_Master_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectClient_MasterByID
        Throw New NotSupportedException()
    End Function

    Public Function ApplyTask_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer Implements IBPM.ApplyTask_Master
        Throw New NotSupportedException()
    End Function

    Public Function ApplyClient_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer Implements IBPM.ApplyClient_Master
        Throw New NotSupportedException()
    End Function

    Public Function ApplyTask_Detail(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer Implements IBPM.ApplyTask_Detail
        Throw New NotSupportedException()
    End Function

    Public Function SelectActivity_MasterByID(ByVal intActivity_Master_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectActivity_MasterByID
        Throw New NotSupportedException()
    End Function

    Public Function SelectUser_MasterByID(ByVal intUser_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectUser_MasterByID
        Throw New NotSupportedException()
    End Function

    Public Function SelectPriorityByID(ByVal intPriority_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectPriorityByID
        Throw New NotSupportedException()
    End Function

    Public Function GetSelectionList(ByVal strServiceName As String, ByVal dsParameters As DataSet, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetSelectionList
        Throw New NotSupportedException()
    End Function

    Public Function SelectCulturesByID(ByVal intCul_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectCulturesByID
        Throw New NotSupportedException()
    End Function

    Public Function WriteCultures(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer Implements IBPM.WriteCultures
        Throw New NotSupportedException()
    End Function

    Public Function GetAuditData(ByVal strTableName As String, ByVal intRecordID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetAuditData
        Throw New NotSupportedException()
    End Function

    Public Function SelectUser_FilterByID(ByVal intUF_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectUser_FilterByID
        Throw New NotSupportedException()
    End Function

    Public Function WriteUser_Filter(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer Implements IBPM.WriteUser_Filter
        Throw New NotSupportedException()
    End Function

    Public Function GetUserFilter(ByVal intUserID As Integer, ByVal FilterType As Enums.FilterType, ByVal boolDefaultOnly As Boolean, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetUserFilter
        Throw New NotSupportedException()
    End Function

    Public Function DeleteUser_Filter(ByVal intUF_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements IBPM.DeleteUser_Filter
        Throw New NotSupportedException()
    End Function

    Public Function SelectWorkflow_MasterByName(ByVal strWorkflowName As String, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectWorkflow_MasterByName
        Throw New NotSupportedException()
    End Function

    Public Function GetWorkflowsWithActiveStatus(ByVal intUserId As Integer, ByVal workflowGlobalBinding As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetWorkflowsWithActiveStatus
        Throw New NotSupportedException()
    End Function

    Public Function GetTemplatesByBinding(ByVal intUserId As Integer, ByVal workflowGlobalBinding As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetTemplatesByBinding
        Throw New NotSupportedException()
    End Function

    Public Function SelectRightClickManager_MasterByControlName(ByVal strControlName As String, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectRightClickManager_MasterByControlName
        Throw New NotSupportedException()
    End Function

    Public Function SelectTemplate_MasterByName(ByVal strTemplateName As String, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectTemplate_MasterByName
        Throw New NotSupportedException()
    End Function

    Public Function SelectTemplate_MasterByID(ByVal intTemplateID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectTemplate_MasterByID
        Throw New NotSupportedException()
    End Function

    Public Function SelectTemplate_MasterByTemplate_Type(ByVal strTemplateType As String, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectTemplate_MasterByTemplate_Type
        Throw New NotSupportedException()
    End Function

    Public Function WriteTemplate_Master(ByVal ds As DataSet, ByVal workQEnvironment As workQEnvironment) As Integer Implements IBPM.WriteTemplate_Master
        Throw New NotSupportedException()
    End Function

    Public Function SelectGlobal_BindingsByID(ByVal intGBindingID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectGlobal_BindingsByID
        Throw New NotSupportedException()
    End Function

    Public Function SelectWorkflow_MasterJoinedByID(ByVal intWMID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectWorkflow_MasterJoinedByID
        Throw New NotSupportedException()
    End Function

    Public Function SelectWorkflow_MasterExtendedByID(ByVal intWMID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectWorkflow_MasterExtendedByID
        Throw New NotSupportedException()
    End Function

    Public Function SelectTemplate_MasterJoinedByID(ByVal intTemplateID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectTemplate_MasterJoinedByID
        Throw New NotSupportedException()
    End Function

    Public Function SelectTemplate_MasterExtendedByID(ByVal intTemplateID As Integer, ByVal strTemplateType As String, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectTemplate_MasterExtendedByID
        Throw New NotSupportedException()
    End Function

    Public Function GetActivityDefaults(ByVal intAM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Dictionary(Of String, String) Implements IBPM.GetActivityDefaults
        Return ExecProc("GetActivityDefaults", workQEnvironment, "AM_ID", intAM_ID).Tables(0).Rows.Cast(Of DataRow)().ToDictionary(Function(r) CStr(r("PropertyCode")), Function(r) CStr(r("PropertyValue")))
    End Function

    Public Function GetAdditionalTimeSheetTasks(ByVal intUserID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetAdditionalTimeSheetTasks
        Throw New NotSupportedException()
    End Function

    Public Function GetApplicationSettings(ByVal wQEnvironment As workQEnvironment) As Dictionary(Of String, String) Implements IBPM.GetApplicationSettings
        Throw New NotSupportedException()
    End Function

    Public Function GetActiveTimeSheetTasks(ByVal intUserID As Integer, ByVal dteTimeSheetStartDate As DateTime, ByVal dteTimeSheetEndDate As DateTime, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetActiveTimeSheetTasks
        Throw New NotSupportedException()
    End Function

    Public Function GetTimeSheetRecords(ByVal intUserID As Integer, ByVal dteTimeSheetStartDate As DateTime, ByVal dteTimeSheetEndDate As DateTime, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetTimeSheetRecords
        Throw New NotSupportedException()
    End Function

    Public Function GetTimeSheetItems(ByVal intUserID As Integer, ByVal dteTimeSheetStartDate As DateTime, ByVal dteTimeSheetEndDate As DateTime, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetTimeSheetItems
        Throw New NotSupportedException()
    End Function

    Public Function GetGridTimeSheetRecords(ByVal intUserID As Integer, ByVal dteTimeSheetStartDate As DateTime, ByVal dteTimeSheetEndDate As DateTime, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetGridTimeSheetRecords
        Throw New NotSupportedException()
    End Function

    Public Function SaveTimeSheetItems(ByVal intUserID As Integer, ByVal dteTimeSheetStartDate As DateTime, ByVal dteTimeSheetEndDate As DateTime, ByVal dteActualDate As DateTime, ByVal dsTimeGrid As DataSet, ByVal strCommand As String, ByVal workQEnvironment As workQEnvironment) As Integer Implements IBPM.SaveTimeSheetItems
        Throw New NotSupportedException()
    End Function

    Public Function GetActiveConnectorList(ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetActiveConnectorList
        Throw New NotSupportedException()
    End Function

    Public Function GetCustomFieldsSchemaByBinding(ByVal strObjectType As String, ByVal workQEnvironment As workQEnvironment) As KeyOpValueList() Implements IBPM.GetCustomFieldsSchemaByBinding
        Return GenericFilterSearch.GetCustomFieldsByBinding(strObjectType, workQEnvironment)
    End Function

    Public Function GetCustomObjectFields(ByVal intCustomField_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetCustomObjectFields
        Throw New NotSupportedException()
    End Function

    Public Function GetCustomFieldsWithTypesByAM_ID(ByVal intAM_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.GetCustomFieldsWithTypesByAM_ID
        Dim fields As New DataTable("CustomFields")
        fields.Columns.Add("Field", GetType(String))
        fields.Columns.Add("Type", GetType(String))
        For Each link As DataRow In ExecProc("GetCustomFieldsActivityByAM_ID", workQEnvironment, "AM_ID", intAM_ID).Tables(0).Rows
            For Each row As DataRow In TableHandlers.ExecProcSelectCustom_FieldsByID(CInt(link("CustomField_ID")), Nothing, Nothing, workQEnvironment).Tables(0).Rows
                If IsDBNull(row("CustomFields")) OrElse CStr(row("CustomFields")) = "" Then Continue For
                For Each group As KeyOpValueList In KeyOpValueList.LoadFromXmlForMultipleGroups(CStr(row("CustomFields")))
                    For Each field As KeyOpValuePair In group
                        fields.Rows.Add(field.Key, field.Type.ToString())
                    Next
                Next
            Next
        Next
        Dim ds As New DataSet("CustomFields")
        ds.Tables.Add(fields)
        Return ds
    End Function

    Public Function SetCustomFieldsSchemaByBinding(ByVal strOwnerObject As String, ByVal params As KeyOpValueList(), ByVal workQEnvironment As workQEnvironment) As Boolean Implements IBPM.SetCustomFieldsSchemaByBinding
        Throw New NotSupportedException()
    End Function

    Public Function CommissionworkQDB(ByVal strKey As String, ByVal intLM_ID As Integer, ByVal strLicenceTypeCode As String, ByVal strBaseDBName As String, ByVal strNewDBName As String, ByVal strDBInstance As String, ByVal strLoginName As String, ByVal strLoginPassword As String) As Boolean Implements IBPM.CommissionworkQDB
        Throw New NotSupportedException()
    End Function

    Public Function DBExists(ByVal strBaseDBName As String, ByVal strCheckDBName As String) As Boolean Implements IBPM.DBExists
        Throw New NotSupportedException()
    End Function

    Public Function CreateAdminUser(ByVal strLoginName As String, ByVal strLastName As String, ByVal intLM_ID As Integer, ByVal strDBConnection As String) As Boolean Implements IBPM.CreateAdminUser
        Throw New NotSupportedException()
    End Function

    Public Function SelectConnector_MasterByID(ByVal intConMast_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IBPM.SelectConnector_MasterByID
        Throw New NotSupportedException()
    End Function

    ''' <summary>The time recorded on the tasks of the businesses the filter finds (GetTaskTime_View is keyed on Business_ID).</summary>
    Private Class TaskTimeService
        Inherits EntityService(Of TaskTime, TaskTimeView)

        Public Sub New()
            MyBase.New("Business_Master", "GetTaskTime_View")
        End Sub

        Public Function GetTaskTimeView(filter As Filter, env As workQEnvironment) As TaskTimeView
            Return GetView(filter, env)
        End Function
    End Class

End Class
