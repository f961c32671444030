Imports System.ServiceModel
Imports System.Xml
Imports callatro.Common
Imports callatro.workQ.CommonObjects
Imports Microsoft.WindowsAzure.ServiceRuntime

<Assembly: log4net.Config.XmlConfigurator()>

''' <summary>
''' What the portal's pages and DataService call: sign-in through the licence service, the
''' e-mail task links, and the business objects and services behind each web method.
''' </summary>
Public Module Util

    ''' <summary>The portal's log (log4net, set up from web.config).</summary>
    Public ReadOnly LogFile As log4net.ILog = log4net.LogManager.GetLogger("workQConnect")

#Region "Sign in"

    ''' <summary>
    ''' The environment of a user from the licence service; a wrong user name or password comes
    ''' back as its AuthenticationException fault.
    ''' </summary>
    Public Function LogIn(ByVal strUserName As String, ByVal strPassword As String) As workQEnvironment
        Dim svc As ILicence = ServiceFactory.GetHTTPService(Of ILicence)(Constants.LICENCE_SERVICE_URL(False))
        Try
            Return svc.GetLicenceEnvironment(strUserName, strPassword, GetType(Util).Assembly.GetName().Name)
        Finally
            svc.Close()
        End Try
    End Function

    ''' <summary>
    ''' Signs in as the system user of a licence, with the credentials External/TaskAction
    ''' checks against web.config ("System", "Licence_" and the licence ID).
    ''' </summary>
    Public Function LogInAsSysSync(ByVal intLicence_ID As Integer) As workQEnvironment
        Return LogIn("System", "Licence_" & intLicence_ID)
    End Function

    ''' <summary>
    ''' The parameters of a task link's ReqID: the text the workflow's e-mail task encrypts,
    ''' "L.licence!T.task!TA.action!TO.outcome", as a dictionary (L, T, TA, TO). A ReqID that
    ''' does not decrypt gives an empty dictionary, so the link takes no action.
    ''' </summary>
    Public Function DecodeParams(ByVal strReqID As String) As Dictionary(Of String, String)
        Dim dictParams As New Dictionary(Of String, String)
        Try
            Dim strPassword As String = If(RoleEnvironment.IsAvailable, RoleEnvironment.GetConfigurationSettingValue("ConnectWebEncryptionPassword"), "<encryption-password>")
            Dim strIV As String = If(RoleEnvironment.IsAvailable, RoleEnvironment.GetConfigurationSettingValue("ConnectWebEncryptionIV"), "1234567812345678")
            For Each strPair As String In GenericFunctions.DecryptString(strReqID, strPassword, strIV, True).Split("!"c)
                Dim intDot As Integer = strPair.IndexOf("."c)
                If intDot > 0 Then dictParams(strPair.Substring(0, intDot)) = strPair.Substring(intDot + 1)
            Next
        Catch ex As Exception
            LogFile.Debug("Task link ReqID could not be decoded", ex)
            dictParams.Clear()
        End Try
        Return dictParams
    End Function

    ''' <summary>
    ''' The user's security roles; boolHasProcMonLicence is set from the user's process monitor
    ''' licence flag.
    ''' </summary>
    Public Function GetUserRolesAndLicenceInfo(ByVal intUser_ID As Integer, ByRef boolHasProcMonLicence As Boolean, ByVal wqenv As workQEnvironment) As List(Of Enums.UserRoles)
        Dim objUser As New User(wqenv)
        objUser.GetUsers(IDFilter("User_Master", "User_ID", intUser_ID))
        boolHasProcMonLicence = objUser.Tables.User_Master.Rows.Count > 0 AndAlso
            Not objUser.Tables.User_Master(0).IsNull("IsProcMonitorLicenced") AndAlso
            CBool(objUser.Tables.User_Master(0)("IsProcMonitorLicenced"))
        Dim svc As IUsers = ServiceFactory.GetHTTPService(Of IUsers)(wqenv.FrameworkURL & Constants.USERS_SERVICE)
        Try
            Return svc.GetSecurityRolesForUser(intUser_ID, wqenv)
        Finally
            svc.Close()
        End Try
    End Function

#End Region

#Region "Lists"

    Public Function GetBusinesses(ByVal wqenv As workQEnvironment) As DataSet
        Return BusinessAG.GetView(ListFilter("Business_Master", "Business_ID"), wqenv).DataCache
    End Function

    Public Function GetContacts(ByVal wqenv As workQEnvironment) As DataSet
        Return ContactAG.GetView(ListFilter("Contact_Master", "Contact_ID"), wqenv).DataCache
    End Function

    Public Function GetClients(ByVal wqenv As workQEnvironment) As DataSet
        Return ClientAG.GetView(ListFilter(Constants.OWNER_CLIENT, "Client_ID"), wqenv).DataCache
    End Function

    Public Function GetUsers(ByVal wqenv As workQEnvironment) As DataSet
        Dim svc As IUsers = ServiceFactory.GetHTTPService(Of IUsers)(wqenv.FrameworkURL & Constants.USERS_SERVICE)
        Try
            Return svc.GetUsersView(ListFilter(Constants.OWNER_USER, "User_ID"), wqenv).DataCache
        Finally
            svc.Close()
        End Try
    End Function

#End Region

#Region "Tasks"

    ''' <summary>
    ''' The tasks assigned to the user, with the attachments and notes of each when asked for.
    ''' </summary>
    Public Function GetTasksData(ByVal boolIncludeAttachments As Boolean, ByVal boolIncludeNotes As Boolean, ByVal wqenv As workQEnvironment) As DataSet
        Dim filter As Filter = ListFilter("Task_Master", "TaskMast_ID")
        filter.Params.Add("Task_Detail.AssignedTo_ID", KeyOpValuePair.Operators.Equals, CStr(wqenv.User_ID), KeyOpValuePair.AvailableDataTypes.Text)
        Dim dsTasks As DataSet = TaskAG.GetView(filter, wqenv).DataCache
        For Each drTask As DataRow In dsTasks.Tables(0).Select()
            ' The filter matches any of the task's details; the list holds tasks whose current one is the user's.
            If CInt(drTask("AssignedTo_ID")) <> wqenv.User_ID Then dsTasks.Tables(0).Rows.Remove(drTask) : Continue For
            If boolIncludeAttachments Then dsTasks.Merge(GetAllAttachmentsForWorkflowOrTask(CInt(drTask("TaskMast_ID")), wqenv))
            If boolIncludeNotes Then dsTasks.Merge(GetAllNotesForWorkflowOrTask(CInt(drTask("TaskMast_ID")), wqenv))
        Next
        Return dsTasks
    End Function

    Public Function GetAllAttachmentsForWorkflowOrTask(ByVal intTaskMast_ID As Integer, ByVal wqenv As workQEnvironment) As DataTable
        Return TaskAG.GetAttachmentsView(intTaskMast_ID, wqenv).DataCache.Tables(0)
    End Function

    Public Function GetAllNotesForWorkflowOrTask(ByVal intTaskMast_ID As Integer, ByVal wqenv As workQEnvironment) As DataTable
        Return TaskAG.GetNotesView(intTaskMast_ID, wqenv).DataCache.Tables(0)
    End Function

    ''' <summary>
    ''' Accepts, rejects or submits (accept, then close with outcome intTO_ID) the current detail
    ''' of each task, as the task links do; returns how many were actioned.
    ''' </summary>
    Public Function ActionTasks(ByVal lstTaskMast_IDs As List(Of Integer), ByVal action As Enums.ObjectAction, ByVal wqenv As workQEnvironment, ByVal intTO_ID As Integer) As Integer
        Dim intActioned As Integer = 0
        For Each intTaskMast_ID As Integer In lstTaskMast_IDs
            Dim t As New Task(wqenv)
            t.GetTasks(IDFilter("Task_Master", "TaskMast_ID", intTaskMast_ID))
            If t.Tables.Task_Detail.Rows.Count > 0 Then
                Dim intTaskDtl_ID As Integer = t.Tables.Task_Detail(0).TaskDtl_ID
                Select Case action
                    Case Enums.ObjectAction._incat_TaskAccept
                        t.Accept(intTaskDtl_ID, wqenv.User_ID)
                    Case Enums.ObjectAction._incat_TaskReject
                        t.Reject(intTaskDtl_ID, 1, wqenv.User_ID)
                    Case Enums.ObjectAction._incat_TaskSubmit
                        t.Accept(intTaskDtl_ID, wqenv.User_ID)
                        t.Close(intTaskDtl_ID, intTO_ID, wqenv.User_ID)
                    Case Else
                        Continue For
                End Select
                intActioned += 1
            End If
        Next
        Return intActioned
    End Function

    ''' <summary>Saves a note (a new one when intNM_ID is 0) and returns its NM_ID.</summary>
    Public Function UpdateNote(ByVal intNM_ID As Integer, ByVal strNote As String, ByVal intTaskMast_ID As Integer, ByVal intContact_ID As Integer, ByVal intClient_ID As Integer, ByVal intBusiness_ID As Integer, ByVal intOffice_ID As Integer, ByVal intOwnerUser_ID As Integer, ByVal dteCreateDate As Date, ByVal wqenv As workQEnvironment) As Integer
        Dim objNote As New Note(wqenv)
        Dim drNote As DataRow
        If intNM_ID > 0 Then
            objNote.GetNotes(IDFilter("Note_Master", "NM_ID", intNM_ID))
            drNote = objNote.Tables.Note_Master.Rows(0)
        Else
            drNote = objNote.Tables.Note_Master.NewRow()
            drNote("Cul_ID") = 0
        End If
        ' An ID of 0 is "not on that object" (Note_Master takes no nulls); the office is the staff user the note is kept for.
        drNote("NoteText") = strNote
        drNote("TaskMast_ID") = intTaskMast_ID
        drNote("Contact_ID") = intContact_ID
        drNote("Client_ID") = intClient_ID
        drNote("Business_ID") = intBusiness_ID
        drNote("User_ID") = intOffice_ID
        drNote("OwnerUser_ID") = intOwnerUser_ID
        drNote("CreateDate") = dteCreateDate
        If intNM_ID <= 0 Then objNote.Tables.Note_Master.Rows.Add(drNote)
        objNote.Save()
        Return CInt(objNote.Tables.Note_Master(0)("NM_ID"))
    End Function

#End Region

#Region "Custom objects"

    Public Function GetCustomObjectInstance(ByVal strCustomObjectName As String, ByVal intID As Integer, ByVal intForeignKey_ID As Integer, ByVal wqenv As workQEnvironment) As DataSet
        Dim filter As New Filter With {.ObjectName = strCustomObjectName}
        If intID > 0 Then filter.Params.Add("ID", KeyOpValuePair.Operators.Equals, CStr(intID), KeyOpValuePair.AvailableDataTypes.Number)
        If intForeignKey_ID > 0 Then filter.Params.Add("ForeignKey_ID", KeyOpValuePair.Operators.Equals, CStr(intForeignKey_ID), KeyOpValuePair.AvailableDataTypes.Number)
        Dim objCustomObject As New CustomObject(wqenv)
        objCustomObject.GetCustomObject(filter)
        Return objCustomObject.Tables
    End Function

    ''' <summary>Saves the instance rows and returns the ID of the first one saved.</summary>
    Public Function SaveCustomObjectInstance(ByVal strCustomObject As String, ByVal dsCustomObjectInstance As DataSet, ByVal wqenv As workQEnvironment) As Integer
        Dim objCustomObject As New CustomObject(wqenv) With {.ObjectName = strCustomObject}
        objCustomObject.Tables.Merge(dsCustomObjectInstance)
        objCustomObject.Save()
        Return If(objCustomObject.Tables.CustomObject.Rows.Count > 0, CInt(objCustomObject.Tables.CustomObject(0)("ID")), -1)
    End Function

    ''' <summary>
    ''' The form's business logic for a task: the assembly its activity compiled (the
    ''' BusinessLogic part of the task's MetaData) and the custom-object fields of that activity.
    ''' </summary>
    Public Function GetCustomObjectBusinessLogicData(ByVal intTaskMast_ID As Integer, ByVal intCustomField_ID As Integer, ByVal wqenv As workQEnvironment) As BusinessLogicData
        Dim result As New BusinessLogicData
        Dim t As New Task(wqenv)
        t.GetTasks(IDFilter("Task_Master", "TaskMast_ID", intTaskMast_ID))
        If t.Tables.Task_Master.Rows.Count = 0 OrElse t.Tables.Task_Master(0).IsNull("MetaData") Then Return result
        Dim doc As New XmlDocument With {.XmlResolver = Nothing}
        doc.LoadXml(CStr(t.Tables.Task_Master(0)("MetaData")))
        Dim nodeLogic As XmlNode = doc.SelectSingleNode("/TaskMetaData/BusinessLogic")
        If nodeLogic IsNot Nothing AndAlso nodeLogic.InnerText <> "" Then result.CodeFragment = Convert.FromBase64String(nodeLogic.InnerText)
        Dim svc As IBPM = ServiceFactory.GetHTTPService(Of IBPM)(wqenv.FrameworkURL & Constants.BPM_SERVICE)
        Try
            For Each drField As DataRow In svc.GetCustomFieldsWithTypesByAM_ID(CInt(t.Tables.Task_Master(0)("AM_ID")), wqenv).Tables(0).Rows
                result.Fields.Add(New CustomObjectField With {.Name = CStr(drField("Field"))})
            Next
        Finally
            svc.Close()
        End Try
        Return result
    End Function

#End Region

#Region "Workflows"

    ''' <summary>The workflows that can be started for an object of the binding.</summary>
    Public Function GetActiveWorkflows(ByVal wqenv As workQEnvironment, ByVal gBinding As Enums.WorkflowGlobalBinding) As DataSet
        Dim svc As IStudio = ServiceFactory.GetHTTPService(Of IStudio)(wqenv.FrameworkURL & Constants.STUDIO_SERVICE)
        Try
            Return svc.GetPossibleTriggersByGlobalBinding(CInt(gBinding), wqenv)
        Finally
            svc.Close()
        End Try
    End Function

    ''' <summary>Starts workflow intWM_ID on the object intGBindingOwner_ID; 1 when started.</summary>
    Public Function StartWorkflow(ByVal intWM_ID As Integer, ByVal gBinding As Enums.WorkflowGlobalBinding, ByVal intGBindingOwner_ID As Integer, ByVal wqenv As workQEnvironment) As Integer
        Dim wfInfo As New WorkflowInfo With {.WM_ID = intWM_ID, .GlobalBinding = CInt(gBinding), .TriggerObject_ID = intGBindingOwner_ID}
        Select Case gBinding
            Case Enums.WorkflowGlobalBinding.Business : wfInfo.Business_ID = {intGBindingOwner_ID}
            Case Enums.WorkflowGlobalBinding.Contact : wfInfo.Contact_ID = {intGBindingOwner_ID}
            Case Enums.WorkflowGlobalBinding.Client : wfInfo.Client_ID = {intGBindingOwner_ID}
            Case Enums.WorkflowGlobalBinding.User : wfInfo.User_ID = {intGBindingOwner_ID}
        End Select
        Dim svc As IWorkflowService = WorkflowService(wqenv)
        Try
            Return If(svc.StartWorkflowById(intWM_ID, wfInfo, wqenv) <> Guid.Empty, 1, 0)
        Finally
            svc.Close()
        End Try
    End Function

#End Region

#Region "Process monitor"

    Public Function GetProcessMonitorWorkflows(ByVal strWM_IDList As String, ByVal wqenvs As workQEnvironment()) As DataSet
        Return ForEachEnvironment(wqenvs, Function(svc, wqenv) svc.GetProcessMonitorWorkflows(strWM_IDList, wqenv))
    End Function

    Public Function GetProcessMonitorActivities(ByVal strAM_IDList As String, ByVal wqenvs As workQEnvironment()) As DataSet
        Return ForEachEnvironment(wqenvs, Function(svc, wqenv) svc.GetProcessMonitorActivities(strAM_IDList, wqenv))
    End Function

    Public Function GetProcessMonitorWorkflowInstances(ByVal strWM_IDList As String, ByVal wqenv As workQEnvironment) As DataSet
        Return ForEachEnvironment({wqenv}, Function(svc, env) svc.GetProcessMonitorWorkflowInstances(strWM_IDList, env))
    End Function

    Public Function GetProcessMonitorActivityInstances(ByVal strAM_IDList As String, ByVal wqenv As workQEnvironment) As DataSet
        Return ForEachEnvironment({wqenv}, Function(svc, env) svc.GetProcessMonitorActivityInstances(strAM_IDList, env))
    End Function

    ''' <summary>One workflow-service call per environment, the results merged.</summary>
    Private Function ForEachEnvironment(ByVal wqenvs As workQEnvironment(), ByVal serviceCall As Func(Of IWorkflowService, workQEnvironment, DataSet)) As DataSet
        Dim dsResult As DataSet = Nothing
        For Each wqenv As workQEnvironment In wqenvs
            Dim svc As IWorkflowService = WorkflowService(wqenv)
            Try
                Dim ds As DataSet = serviceCall(svc, wqenv)
                If dsResult Is Nothing Then dsResult = ds Else dsResult.Merge(ds)
            Finally
                svc.Close()
            End Try
        Next
        Return dsResult
    End Function

    Private Function WorkflowService(ByVal wqenv As workQEnvironment) As IWorkflowService
        Return ServiceFactory.GetHTTPService(Of IWorkflowService)(wqenv.FrameworkURL & Constants.WORKFLOW_SERVICE)
    End Function

#End Region

#Region "Helpers"

    ''' <summary>All rows of a master table (no search limit): those with a key above 0, as a search without a condition finds none.</summary>
    Private Function ListFilter(ByVal strMasterTableName As String, ByVal strKey As String) As Filter
        Dim filter As New Filter With {.MasterTableName = strMasterTableName, .ReturnAllResults = True}
        filter.Params.Add(strKey, KeyOpValuePair.Operators.GreaterThan, "0", KeyOpValuePair.AvailableDataTypes.Number)
        Return filter
    End Function

    Private Function IDFilter(ByVal strMasterTableName As String, ByVal strKey As String, ByVal intID As Integer) As Filter
        Dim filter As New Filter With {.MasterTableName = strMasterTableName}
        filter.Params.Add(strKey, KeyOpValuePair.Operators.Equals, CStr(intID), KeyOpValuePair.AvailableDataTypes.Text)
        Return filter
    End Function

#End Region

End Module
