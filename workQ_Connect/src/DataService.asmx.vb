Imports System.Web
Imports System.Web.Security
Imports System.Web.SessionState
Imports System.Web.Services
Imports System.Web.Script.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports callatro.workQ.CommonObjects.Enums
Imports callatro.workQ.CommonObjects.Params
Imports callatro.workQ.CommonObjects
Imports workQ_Connect.Util
Imports System.Security.Authentication

''' <summary>
''' Exposes session-backed data and workflow operations to browser script. The ScriptService
''' attribute lets client script call these methods with JSON as well as SOAP. Nearly every method
''' reads the caller's workQEnvironment from the session through CheckAuthGetEnvironment and passes
''' it on to Util.
''' </summary>
<System.Web.Services.WebService(Namespace:="http://tempuri.org/")> _
<System.Web.Services.WebServiceBinding(ConformsTo:=WsiProfiles.BasicProfile1_1)> _
<ScriptService()> _
<ToolboxItem(False)> _
Public Class DataService
    Inherits System.Web.Services.WebService

    <WebMethod()> _
    Public Function HelloWorld() As String
        Return "Hello World"
    End Function

    ''' <summary>
    ''' Returns 1 on success and -3 when either authentication exception type is thrown. Any other
    ''' exception gives 0. If Util.LogIn returns Nothing without throwing, no Return runs and the
    ''' Integer function yields its default 0, the same as AUTH_FAILURE_CODE.
    ''' </summary>
    <WebMethod(EnableSession:=True)> _
    Public Function Auth(ByVal strUserName As String, ByVal strPassword As String, ByVal boolRememberMe As Boolean, ByVal strDocLoc As String) As Integer
        Const AUTH_OK As Integer = 1
        Const AUTH_FAILURE_CODE As Integer = 0
        Const AUTH_WRONG_USERNAME_PASSWORD As Integer = -3

        Dim wqenv As workQEnvironment = Nothing
        Try
            wqenv = Util.LogIn(strUserName, strPassword)
            If Not wqenv Is Nothing Then
                FormsAuthentication.Authenticate(strUserName, strPassword)
                ' boolRememberMe decides whether the forms cookie persists beyond the browser
                ' session.
                FormsAuthentication.SetAuthCookie(strUserName, boolRememberMe)

                ' Every other session-enabled method reads the environment stored here, so a
                ' session without it is treated as logged out.
                Session("wqenv") = wqenv
                'Role code
                Session("wquserroles") = Util.GetUserRolesAndLicenceInfo(wqenv.User_ID, Session("UserHasProcMonLicence"), wqenv)
                'Role code
                'Concurrency Check 
                SyncLock Global_asax.lstSessions
                    ' The registry key joins licence and user, so licence 7 and user 42 give
                    ' "7_42". Removing any earlier entry before adding keeps one session per
                    ' licence and user pair, and the latest login replaces an older one.
                    ' Dictionary-style Add would throw on a duplicate key if the Remove were
                    ' skipped.
                    If Global_asax.lstSessions.Keys.Contains(wqenv.Licence_ID & "_" & wqenv.User_ID) Then
                        Global_asax.lstSessions.Remove(wqenv.Licence_ID & "_" & wqenv.User_ID)
                    End If
                    Global_asax.lstSessions.Add(wqenv.Licence_ID & "_" & wqenv.User_ID, Session)
                End SyncLock
                'Concurrency Check
                Return AUTH_OK
            End If
        Catch fault As System.ServiceModel.FaultException(Of AuthenticationException)
            ' The fault type wraps an AuthenticationException raised on the far side of a WCF
            ' call, so it is caught separately from the local exception type below.
            Util.LogFile.Debug("Wrong username or password", fault)
            Return AUTH_WRONG_USERNAME_PASSWORD
        Catch fe As System.Security.Authentication.AuthenticationException
            Util.LogFile.Debug("Wrong username or password", fe)
            Return AUTH_WRONG_USERNAME_PASSWORD
        Catch ex As Exception
            Util.LogFile.Debug("Unhandled exception", ex)
            Return AUTH_FAILURE_CODE
        End Try

    End Function

    ''' <summary>
    ''' Clears the environment and branding entries and the forms cookie. After this, the next call
    ''' that goes through CheckAuthGetEnvironment finds no environment and redirects to login.
    ''' </summary>
    <WebMethod(EnableSession:=True)> _
    Public Sub PerformLogout()
        Session("wqenv") = Nothing
        Session("brandingcssurl") = Nothing
        FormsAuthentication.SignOut()
    End Sub

    ''' <summary>
    ''' Called by the workflow side rather than the browser, so it has no session of its own. It
    ''' reaches the user's session through the shared registry filled by Auth. Only a completed
    ''' Document-category activity that carries a non-empty HTMLDocContainer parameter changes any
    ''' state. Every other event is only logged.
    ''' </summary>
    <WebMethod()> _
    Public Sub WorkflowCallback(ByVal eventType As ExternalAppEventType, ByVal params As Filter, ByVal workQEnvironment As workQEnvironment)
        Try
            Select Case eventType
                Case ExternalAppEventType.WorkflowCompleted
                    LogFile.Debug("Workflow Completed")
                Case ExternalAppEventType.ActivityCompleted
                    LogFile.Debug("Activity Completed")
                    If params.Params.Contains("ActivityCategory") AndAlso _
                       params.Params.GetParamByName("ActivityCategory").ParamValue = "Document" Then
                        LogFile.Debug("Document Category")
                        If params.Params.Contains("HTMLDocContainer") AndAlso _
                           Not String.IsNullOrEmpty(params.Params.GetParamByName("HTMLDocContainer").ParamValue) Then
                            Dim doccontainer As HTMLDocContainer = Nothing
                            Dim sess As HttpSessionState = Nothing
                            LogFile.Debug("Found HTML Container")

                            ' The lock matches the one in Auth, so the lookup never sees the
                            ' registry halfway through a remove-then-add for the same key.
                            SyncLock Global_asax.lstSessions
                                If Global_asax.lstSessions.Keys.Contains(workQEnvironment.Licence_ID & "_" & workQEnvironment.User_ID) Then
                                    sess = Global_asax.lstSessions.Item(workQEnvironment.Licence_ID & "_" & workQEnvironment.User_ID)
                                End If
                            End SyncLock
                            ' Only a caller that holds the session's own security token writes into it.
                            If Not sess Is Nothing AndAlso DirectCast(sess("wqenv"), workQEnvironment).SecurityToken = workQEnvironment.SecurityToken Then
                                ' The parameter holds Base64 text of a binary-serialised
                                ' HTMLDocContainer. It is decoded to bytes first and then
                                ' deserialised.
                                doccontainer = GenericFunctions.DeSerialiseObjectFromBinary(Convert.FromBase64String(params.Params.GetParamByName("HTMLDocContainer").ParamValue))
                                sess("reqdashboard") = doccontainer
                                ' The flag is set after the container is stored, so whoever checks
                                ' the flag finds reqdashboard already filled.
                                sess("LastDashCallbackReceived") = True
                            End If
                        End If
                    End If
            End Select
        Catch ex As Exception
            ' Failures are logged and swallowed, so the caller gets no error back.
            LogFile.Error("Error in DataService WorkflowCallback", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the first table of the businesses DataSet. If no environment is in session, the
    ''' login redirect runs first. Any exception, including one from an empty Tables collection,
    ''' gives Nothing.
    ''' </summary>
    <WebMethod(EnableSession:=True)> _
    Public Function GetBusinesses() As DataTable
        Dim dtResult As DataTable = Nothing
        Try
            Dim ds As DataSet = Util.GetBusinesses(CheckAuthGetEnvironment())
            dtResult = ds.Tables(0)
        Catch ex As Exception
            LogFile.Error("Error getting businesses from DataService GetBusinesses", ex)
        End Try
        Return dtResult
    End Function

    ''' <summary>
    ''' Returns the whole DataSet from Util unchanged. The two flags are passed straight through,
    ''' and failure gives Nothing.
    ''' </summary>
    <WebMethod(EnableSession:=True)> _
    Public Function GetTasksData(ByVal boolIncludeAttachments As Boolean, ByVal boolIncludeNotes As Boolean) As DataSet
        Dim dsResult As DataSet = Nothing
        Try
            Dim ds As DataSet = Util.GetTasksData(boolIncludeAttachments, boolIncludeNotes, CheckAuthGetEnvironment())
            dsResult = ds
        Catch ex As Exception
            LogFile.Error("Error getting tasks from DataService GetTasksData", ex)
        End Try
        Return dsResult
    End Function

    <WebMethod(EnableSession:=True)> _
    Public Function GetAllAttachmentsForWorkflowOrTask(ByVal intTaskMast_ID As Integer) As DataTable
        Dim dtResult As DataTable = Nothing
        Try
            dtResult = Util.GetAllAttachmentsForWorkflowOrTask(intTaskMast_ID, CheckAuthGetEnvironment())
        Catch ex As Exception
            LogFile.Error("Error getting attachments from DataService GetAllAttachmentsForWorkflow", ex)
        End Try
        Return dtResult
    End Function


    <WebMethod(EnableSession:=True)> _
    Public Function GetAllNotesForWorkflowOrTask(ByVal intTaskMast_ID As Integer) As DataTable
        Dim dtResult As DataTable = Nothing
        Try
            dtResult = Util.GetAllNotesForWorkflowOrTask(intTaskMast_ID, CheckAuthGetEnvironment())

        Catch ex As Exception
            LogFile.Error("Error getting notes from DataService GetAllNotesForWorkflow", ex)
        End Try
        Return dtResult
    End Function

    ''' <summary>
    ''' The action text is matched to an ObjectAction name ignoring case. An unknown name makes
    ''' Enum.Parse throw ArgumentException, which is caught, so the method returns 0. That value is
    ''' the same as whatever 0 means from Util.ActionTasks.
    ''' </summary>
    <WebMethod(EnableSession:=True)> _
    Public Function ActionTasks(ByVal lstTaskMast_IDs As List(Of Integer), ByVal action As String, ByVal intTO_ID As Integer) As Integer
        Dim res As Integer = 0
        Try

            Dim tkAction As ObjectAction = System.Enum.Parse(GetType(ObjectAction), action, True)
            res = Util.ActionTasks(lstTaskMast_IDs, tkAction, CheckAuthGetEnvironment, intTO_ID)

        Catch ex As Exception
            LogFile.Error("Error performing action on the task from DataService ActionTask", ex)
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Contacts, users and clients all follow the same pattern: take the first table of the Util
    ''' DataSet, or Nothing on any exception.
    ''' </summary>
    <WebMethod(EnableSession:=True)> _
    Public Function GetContacts() As DataTable
        Dim dtResult As DataTable = Nothing
        Try
            Dim ds As DataSet = Util.GetContacts(CheckAuthGetEnvironment())
            dtResult = ds.Tables(0)

        Catch ex As Exception
            LogFile.Error("Error getting contacts from DataService GetContacts", ex)
        End Try
        Return dtResult
    End Function

    <WebMethod(EnableSession:=True)> _
    Public Function GetUsers() As DataTable
        Dim dtResult As DataTable = Nothing
        Try
            Dim ds As DataSet = Util.GetUsers(CheckAuthGetEnvironment())
            dtResult = ds.Tables(0)

        Catch ex As Exception
            LogFile.Error("Error getting team from DataService GetTeam", ex)
        End Try
        Return dtResult
    End Function


    <WebMethod(EnableSession:=True)> _
    Public Function GetClients() As DataTable
        Dim dtResult As DataTable = Nothing
        Try
            Dim ds As DataSet = Util.GetClients(CheckAuthGetEnvironment())
            dtResult = ds.Tables(0)

        Catch ex As Exception
            LogFile.Error("Error getting clients from DataService GetClients", ex)
        End Try
        Return dtResult
    End Function

    ''' <summary>
    ''' res is never assigned when an exception occurs, so the method then returns the Integer
    ''' default of 0.
    ''' </summary>
    <WebMethod(EnableSession:=True)> _
    Public Function UpdateNote(ByVal intNM_ID As Integer, ByVal strNote As String, ByVal intTaskMast_ID As Integer, ByVal intContact_ID As Integer, ByVal intClient_ID As Integer, ByVal intBusiness_ID As Integer, ByVal intOffice_ID As Integer, ByVal intOwnerUser_ID As Integer, ByVal dteCreateDate As Date) As Integer
        Dim res As Integer

        Try

            res = Util.UpdateNote(intNM_ID, strNote, intTaskMast_ID, intContact_ID, intClient_ID, intBusiness_ID, intOffice_ID, intOwnerUser_ID, dteCreateDate, CheckAuthGetEnvironment())

        Catch ex As Exception
            LogFile.Error("Error updating note from DataService UpdateNote", ex)
        End Try
        Return res
    End Function

    <WebMethod(EnableSession:=True)> _
    Public Function GetCustomObjectInstance(ByVal strCustomObjectName As String, ByVal intID As Integer, ByVal intForeignKey_ID As Integer) As DataSet
        Dim dsCustomObjectInstance As DataSet = Nothing

        Try
            dsCustomObjectInstance = Util.GetCustomObjectInstance(strCustomObjectName, intID, intForeignKey_ID, CheckAuthGetEnvironment())

        Catch ex As Exception
            LogFile.Error("Error getting CustomObjectInstance from DataService GetCustomObjectInstance", ex)
        End Try
        Return dsCustomObjectInstance
    End Function

    ''' <summary>
    ''' Starts at -1, so any exception returns -1 rather than a value from Util.
    ''' </summary>
    <WebMethod(EnableSession:=True)> _
    Public Function SaveCustomObjectInstance(ByVal strCustomObject As String, ByVal dsCustomObjectInstance As DataSet) As Integer
        Dim res As Integer = -1

        Try

            res = Util.SaveCustomObjectInstance(strCustomObject, dsCustomObjectInstance, CheckAuthGetEnvironment())

        Catch ex As Exception
            LogFile.Error("Error saving CustomObjectInstance from DataService SaveCustomObjectInstance", ex)
        End Try
        Return res
    End Function


    ''' <summary>
    ''' The binding text is parsed into WorkflowGlobalBinding ignoring case. An unrecognised name
    ''' throws, is logged, and returns Nothing.
    ''' </summary>
    <WebMethod(EnableSession:=True)> _
    Public Function GetActiveWorkflows(ByVal GBinding As String) As DataTable
        Dim dt As DataTable = Nothing

        Try
            Dim gb As WorkflowGlobalBinding = System.Enum.Parse(GetType(WorkflowGlobalBinding), GBinding, True)
            dt = Util.GetActiveWorkflows(CheckAuthGetEnvironment(), gb).Tables(0)
        Catch ex As Exception
            LogFile.Error("Error getting active workflows from DataService GetActiveWorkflows", ex)
        End Try
        Return dt

    End Function

    ''' <summary>
    ''' Parses the binding the same way as GetActiveWorkflows. Failure returns 0.
    ''' </summary>
    <WebMethod(EnableSession:=True)> _
    Public Function StartWorkflow(ByVal intWM_ID As Integer, ByVal GBinding As String, ByVal intGBindingOwner_ID As Integer) As Integer
        Dim res As Integer = 0

        Try

            Dim enmGBinding As WorkflowGlobalBinding = System.Enum.Parse(GetType(WorkflowGlobalBinding), GBinding, True)

            res = Util.StartWorkflow(intWM_ID, enmGBinding, intGBindingOwner_ID, CheckAuthGetEnvironment())
        Catch ex As Exception
            LogFile.Error("Error starting workflow from DataService StartWorkflow", ex)
        End Try

        Return res

    End Function


    ''' <summary>
    ''' Server-side field definitions supply the code to run. The client supplies only the current
    ''' and new values, validity and messages. If no logic record, code fragment or fields are
    ''' found, the method returns Nothing. A Nothing arrFields makes Array.Exists throw, which is
    ''' also caught and gives Nothing.
    ''' </summary>
    <WebMethod(EnableSession:=True)> _
    Public Function ExecuteBusinessLogic(ByVal intTaskMast_ID As Integer, ByVal intCustomField_ID As Integer, ByVal arrFields() As CustomObjectField) As CustomObjectField()
        Dim arrResult As CustomObjectField() = Nothing
        Try
            Dim businessLogicData As BusinessLogicData = Util.GetCustomObjectBusinessLogicData(intTaskMast_ID, intCustomField_ID, CheckAuthGetEnvironment)
            If Not businessLogicData Is Nothing AndAlso _
               Not businessLogicData.CodeFragment Is Nothing AndAlso _
               businessLogicData.Fields.Count > 0 Then
                For Each fld As CustomObjectField In businessLogicData.Fields
                    Dim sName As String = fld.Name
                    ' Fields are matched by Name. A client field with no server counterpart is
                    ' ignored, and with duplicate names First takes the earliest match. For
                    ' example, server fields A and B with client fields B and C copy only B's
                    ' values.
                    If Array.Exists(arrFields, Function(field) field.Name = sName) Then
                        Dim fldFromClient As CustomObjectField = arrFields.First(Function(field) field.Name = sName)
                        fld.CurrentValue = fldFromClient.CurrentValue
                        fld.CurrentValidity = fldFromClient.CurrentValidity
                        fld.NewValue = fldFromClient.NewValue
                        fld.NewValidity = fldFromClient.NewValidity
                        fld.ValidationMessage = fldFromClient.ValidationMessage
                    End If
                Next
                ' CodeExecutor runs the fragment's CalculateAndValidate method with Nothing and
                ' the merged list as its two arguments. The result is cast to List(Of
                ' CustomObjectField), so any other return type throws and ends in the catch.
                arrResult = CType(CodeExecutor.ExecuteCode(businessLogicData.CodeFragment, "CalculateAndValidate", New Object() {Nothing, businessLogicData.Fields}), List(Of CustomObjectField)).ToArray
            End If
        Catch ex As Exception
            LogFile.Error("Error executing business logic code in DataService.ExecuteBusinessLogic", ex)
        End Try
        Return arrResult

    End Function

    <WebMethod(EnableSession:=True)> _
    Public Function GetProcessMonitorWorkflows(ByVal strAM_IDList As String) As DataSet
        Dim dsResult As DataSet = Nothing
        Try
            ' Both Util calls build their environment array separately through
            ' GetProcMonitorEnvironments.
            dsResult = Util.GetProcessMonitorWorkflows(strAM_IDList, GetProcMonitorEnvironments())
            Dim dtActivities As DataTable = Util.GetProcessMonitorActivities(strAM_IDList, GetProcMonitorEnvironments()).Tables(0)
            ' A DataTable can belong to only one DataSet, so it is detached from the activities
            ' DataSet first. Adding it straight to dsResult would throw ArgumentException. The
            ' result then holds the workflow tables followed by the activities table.
            dtActivities.DataSet.Tables.Remove(dtActivities)
            dsResult.Tables.Add(dtActivities)
        Catch ex As Exception
            LogFile.Error("Error getting ProcessMonitorWorkflows view in DataService.GetProcessMonitorWorkflows", ex)
        End Try
        Return dsResult
    End Function

    ''' <summary>
    ''' Instances use only the caller's own environment, unlike the workflow and activity views,
    ''' which go through GetProcMonitorEnvironments.
    ''' </summary>
    <WebMethod(EnableSession:=True)> _
    Public Function GetProcessMonitorWorkflowInstances(ByVal strWM_IDList As String) As DataSet
        Dim dsResult As DataSet = Nothing
        Try
            dsResult = Util.GetProcessMonitorWorkflowInstances(strWM_IDList, CheckAuthGetEnvironment())
        Catch ex As Exception
            LogFile.Error("Error getting ProcessMonitorWorkflowInstances view in DataService.GetProcessMonitorWorkflowInstances", ex)
        End Try
        Return dsResult
    End Function

    <WebMethod(EnableSession:=True)> _
    Public Function GetProcessMonitorActivities(ByVal strAM_IDList As String) As DataSet
        Dim dsResult As DataSet = Nothing
        Try
            dsResult = Util.GetProcessMonitorActivities(strAM_IDList, GetProcMonitorEnvironments())
        Catch ex As Exception
            LogFile.Error("Error getting ProcessMonitorActivities view in DataService.GetProcessMonitorActivities", ex)
        End Try
        Return dsResult
    End Function

    <WebMethod(EnableSession:=True)> _
    Public Function GetProcessMonitorActivityInstances(ByVal strAM_IDList As String) As DataSet
        Dim dsResult As DataSet = Nothing
        Try
            dsResult = Util.GetProcessMonitorActivityInstances(strAM_IDList, CheckAuthGetEnvironment())
        Catch ex As Exception
            LogFile.Error("Error getting ProcessMonitorActivityInstances view in DataService.GetProcessMonitorActivityInstances", ex)
        End Try
        Return dsResult
    End Function

    ''' <summary>
    ''' When the session user type is empty, or starts with ProcessMonitorAdmin (IndexOf returns 0),
    ''' the result is a one-element array holding the caller's session environment. Exceptions are
    ''' logged and leave the result as Nothing.
    ''' </summary>
    Private Function GetProcMonitorEnvironments() As workQEnvironment()
        Dim wqenvs As workQEnvironment() = Nothing
        Try
            If Not String.IsNullOrEmpty(CStr(Session("wqUserType"))) AndAlso _
                    CStr(Session("wqUserType")).IndexOf("ProcessMonitorAdmin") <> 0 Then
            Else
                wqenvs = New workQEnvironment() {CheckAuthGetEnvironment()}
            End If
        Catch ex As Exception
            LogFile.Error("Error getting environments in DataService.GetProcMonitorEnvironments", ex)
        End Try
        Return wqenvs
    End Function

    ''' <summary>
    ''' Returns the session environment, or Nothing once the login redirect has been issued. None of
    ''' the shown callers pass strExtraQueryString, so the redirect gets no extra query text from
    ''' them. Callers still receive Nothing and pass it to Util, and any exception that follows
    ''' lands in their own catch blocks.
    ''' </summary>
    Private Function CheckAuthGetEnvironment(Optional ByVal strExtraQueryString As String = Nothing) As workQEnvironment
        Dim wqenv As workQEnvironment = Nothing
        Try
            wqenv = Session("wqenv")
            If wqenv Is Nothing Then
                ' Signing out, clearing the user and abandoning the session happen before the
                ' redirect, so a stale forms cookie cannot re-enter with an empty session.
                FormsAuthentication.SignOut()
                Context.User = Nothing
                HttpContext.Current.Session.Abandon()
                FormsAuthentication.RedirectToLoginPage(strExtraQueryString)
            End If
        Catch ex As Exception
            LogFile.Error("Error getting environment from session in CheckAuthGetEnvironment", ex)
        End Try
        Return wqenv
    End Function

End Class

''' <summary>
''' Holds WM_ID, GB_ID, GBVal_ID and an environment together, so all four can be handed on as one
''' object.
''' </summary>
Public Class TimerCallBackArgs

    Public Property WM_ID As Integer
    Public Property GB_ID As Integer
    Public Property GBVal_ID As Integer
    Public Property workQEnvironment As workQEnvironment

End Class
