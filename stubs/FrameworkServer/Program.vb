' Stands in for the workQ framework server, which is not part of this project: one WCF ServiceHost per
' path on http://127.0.0.1:<port>/ (WORKQ_FRAMEWORK_PORT, default 8091, and the next port for its calls to
' itself) for workQBase.svc/<Entity> and
' Workflow.svc/Default, and the licence and semaphore services on net.tcp://localhost:6091, where
' Constants points its callers outside production. The work is handed on to parts 008 and 007; the
' licence service refuses every call.
'   mono FrameworkServer.exe        (stop it with a signal)
Imports System.ServiceModel.Description
Imports callatro.Common
Imports Constants = callatro.workQ.CommonObjects.Constants
Imports callatro.workQ.CustomObjectsService

Module Program

    Sub Main()
        ' Calls that the server makes to itself (a custom-object save calls /CustomObjects, the semaphore and
        ' Workflow.svc) each hold a pool thread while they wait: start with enough of them.
        Threading.ThreadPool.SetMinThreads(64, 64)
        Dim strPort As String = If(Environment.GetEnvironmentVariable("WORKQ_FRAMEWORK_PORT"), "8091")
        Dim strBase As String = "http://127.0.0.1:" & strPort
        Dim services As New List(Of Tuple(Of String, Type, Type)) From {
            Tuple.Create(Constants.ADDRESSS_SERVICE, GetType(AddressService), GetType(IAddresss)),
            Tuple.Create(Constants.ATTACHMENTS_SERVICE, GetType(AttachmentService), GetType(IAttachments)),
            Tuple.Create(Constants.BPM_SERVICE, GetType(MiscService), GetType(IBPM)),
            Tuple.Create(Constants.BUSINESSS_SERVICE, GetType(BusinessService), GetType(IBusinesss)),
            Tuple.Create(Constants.CLIENTS_SERVICE, GetType(ClientService), GetType(IClients)),
            Tuple.Create(Constants.CONTACTS_SERVICE, GetType(ContactService), GetType(IContacts)),
            Tuple.Create(Constants.GROUPS_SERVICE, GetType(GroupService), GetType(IGroups)),
            Tuple.Create(Constants.LOGGER_SERVICE, GetType(LoggerService), GetType(ILogger)),
            Tuple.Create(Constants.NOTES_SERVICE, GetType(NoteService), GetType(INotes)),
            Tuple.Create(Constants.PROJECTS_SERVICE, GetType(ProjectService), GetType(IProjects)),
            Tuple.Create(Constants.ROLES_SERVICE, GetType(RoleService), GetType(IRoles)),
            Tuple.Create(Constants.SENDEMAIL_SERVICE, GetType(SendEmailService), GetType(ISendEmail)),
            Tuple.Create(Constants.STUDIO_SERVICE, GetType(StudioService), GetType(IStudio)),
            Tuple.Create(Constants.TAGS_SERVICE, GetType(TagService), GetType(ITags)),
            Tuple.Create(Constants.TASKS_SERVICE, GetType(TaskService), GetType(ITasks)),
            Tuple.Create(Constants.USERS_SERVICE, GetType(UserService), GetType(IUsers)),
            Tuple.Create(Constants.CUSTOM_OBJECTS_SERVICE, GetType(CustomObjectsHost), GetType(ICustomObjects)),
            Tuple.Create(Constants.DOCUMENTS_SERVICE, GetType(DocumentService), GetType(IDocuments)),
            Tuple.Create(Constants.WORKFLOW_SERVICE, GetType(WorkflowService), GetType(IWorkflowService))}
        ' Each path is served twice: on the port its callers use, and on the next one for the calls the server
        ' makes to itself while it answers (see CustomObjectsHost).
        Dim hosts As New List(Of ServiceHost)
        For Each strHostBase As String In {strBase, SelfURL(strBase)}
            For Each service In services
                Dim host As New ServiceHost(service.Item2, New Uri(strHostBase & service.Item1))
                host.AddServiceEndpoint(service.Item3, New workQHTTPBinding(30), "")
                hosts.Add(host)
            Next
        Next

        ' Mono listens on one net.tcp port for one service only: one class serves both contracts, and
        ' both endpoints listen on the port's root with the same binding instance.
        Dim tcpHost As New ServiceHost(GetType(LicenceSemaphoreService))
        Dim tcpBinding As New workQTCPBinding(30)
        For Each strUrl As String In {Constants.LICENCE_SERVICE_URL, Constants.SEMAPHORE_SERVICE}
            Dim endpoint As ServiceEndpoint = tcpHost.AddServiceEndpoint(If(strUrl.Contains("/Licence.svc"), GetType(ILicence), GetType(ISemaphore)), tcpBinding, strUrl)
            endpoint.ListenUri = New Uri(strUrl.Substring(0, strUrl.IndexOf("/", "net.tcp://".Length) + 1))
        Next
        hosts.Add(tcpHost)

        For Each host As ServiceHost In hosts
            host.Description.Behaviors.Find(Of ServiceDebugBehavior)().IncludeExceptionDetailInFaults = True
            host.Open()
        Next
        Console.WriteLine("workQ framework stand-in listening on " & strBase & " and " & Constants.LICENCE_SERVICE_URL)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>The same server on the next port: http://127.0.0.1:8091 gives http://127.0.0.1:8092.</summary>
    Function SelfURL(strFrameworkURL As String) As String
        Dim uri As New UriBuilder(strFrameworkURL)
        uri.Port += 1
        Return uri.Uri.GetLeftPart(UriPartial.Authority)
    End Function

End Module
