' Part of the stand-in for the workQ framework server (see Program.vb): the entity endpoints
' <FrameworkURL>/workQBase.svc/<Entity>, each with its four standard operations handed to EntityService.
' Operations that no code of the project calls throw NotSupportedException.


Public Class AddressService
    Inherits EntityService(Of Address, AddressView)
    Implements IAddresss

    Public Sub New()
        MyBase.New("Address", "GetAddresss_View")
    End Sub

    Public Function UpdateAddress(ByVal Address As Address, ByVal workQEnvironment As workQEnvironment) As Address Implements IAddresssAG.UpdateAddress
        Return Update(Address, workQEnvironment)
    End Function

    Public Function SearchAddresss(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer) Implements IAddresssAG.SearchAddresss
        Return Search(filter, workQEnvironment)
    End Function

    Public Function GetAddresss(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Address Implements IAddresssAG.GetAddresss
        Return GetEntity(filter, workQEnvironment)
    End Function

    Public Function GetAddresssView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As AddressView Implements IAddresssAG.GetAddresssView
        Return GetView(filter, workQEnvironment)
    End Function

End Class


Public Class AttachmentService
    Inherits EntityService(Of Attachment, AttachmentView)
    Implements IAttachments

    Public Sub New()
        MyBase.New("Attachment_Master", "GetAttachments_View")
    End Sub

    Public Function UpdateAttachment(ByVal Attachment As Attachment, ByVal workQEnvironment As workQEnvironment) As Attachment Implements IAttachmentsAG.UpdateAttachment
        Return Update(Attachment, workQEnvironment)
    End Function

    Public Function SearchAttachments(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer) Implements IAttachmentsAG.SearchAttachments
        Return Search(filter, workQEnvironment)
    End Function

    Public Function GetAttachments(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Attachment Implements IAttachmentsAG.GetAttachments
        Return GetEntity(filter, workQEnvironment)
    End Function

    Public Function GetAttachmentsView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As AttachmentView Implements IAttachmentsAG.GetAttachmentsView
        Return GetView(filter, workQEnvironment)
    End Function

    Public Function GetAttachmentMatches(ByVal strSearch As String, ByVal intUserId As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IAttachments.GetAttachmentMatches
        Throw New NotSupportedException()
    End Function

    Public Function GetAttachmentsWithoutBinary(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Attachment Implements IAttachments.GetAttachmentsWithoutBinary
        Throw New NotSupportedException()
    End Function

    Public Function LockAttachment(ByVal Attachment As Attachment, ByVal workQEnvironment As workQEnvironment) As Attachment Implements IAttachments.LockAttachment
        Throw New NotSupportedException()
    End Function

    Public Function UnlockAttachment(ByVal Attachment As Attachment, ByVal workQEnvironment As workQEnvironment) As Attachment Implements IAttachments.UnlockAttachment
        Throw New NotSupportedException()
    End Function

End Class


Public Class BusinessService
    Inherits EntityService(Of Business, BusinessView)
    Implements IBusinesss

    Public Sub New()
        MyBase.New("Business_Master", "GetBusinesss_View")
    End Sub

    Public Function UpdateBusiness(ByVal Business As Business, ByVal workQEnvironment As workQEnvironment) As Business Implements IBusinesssAG.UpdateBusiness
        Return Update(Business, workQEnvironment)
    End Function

    Public Function SearchBusinesss(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer) Implements IBusinesssAG.SearchBusinesss
        Return Search(filter, workQEnvironment)
    End Function

    Public Function GetBusinesss(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Business Implements IBusinesssAG.GetBusinesss
        Return GetEntity(filter, workQEnvironment)
    End Function

    Public Function GetBusinesssView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As BusinessView Implements IBusinesssAG.GetBusinesssView
        Return GetView(filter, workQEnvironment)
    End Function

End Class


Public Class ClientService
    Inherits EntityService(Of Client, ClientView)
    Implements IClients

    Public Sub New()
        MyBase.New("Client_Master", "GetClients_View")
    End Sub

    Public Function UpdateClient(ByVal [Client] As Client, ByVal workQEnvironment As workQEnvironment) As [Client] Implements IClientsAG.UpdateClient
        Return Update([Client], workQEnvironment)
    End Function

    Public Function SearchClients(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer) Implements IClientsAG.SearchClients
        Return Search(filter, workQEnvironment)
    End Function

    Public Function GetClients(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As [Client] Implements IClientsAG.GetClients
        Return GetEntity(filter, workQEnvironment)
    End Function

    Public Function GetClientsView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As ClientView Implements IClientsAG.GetClientsView
        Return GetView(filter, workQEnvironment)
    End Function

End Class


Public Class ContactService
    Inherits EntityService(Of Contact, ContactView)
    Implements IContacts

    Public Sub New()
        MyBase.New("Contact_Master", "GetContacts_View")
    End Sub

    Public Function UpdateContact(ByVal Contact As Contact, ByVal workQEnvironment As workQEnvironment) As Contact Implements IContactsAG.UpdateContact
        Return Update(Contact, workQEnvironment)
    End Function

    Public Function SearchContacts(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer) Implements IContactsAG.SearchContacts
        Return Search(filter, workQEnvironment)
    End Function

    Public Function GetContacts(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Contact Implements IContactsAG.GetContacts
        Return GetEntity(filter, workQEnvironment)
    End Function

    Public Function GetContactsView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As ContactView Implements IContactsAG.GetContactsView
        Return GetView(filter, workQEnvironment)
    End Function

    Public Function CreateLoginForContact(ByVal intContact_ID As Integer, ByVal strUserName As String, ByVal strPassword As String, ByVal workQEnvironment As workQEnvironment) As Integer Implements IContacts.CreateLoginForContact
        Dim filter As New Filter With {.MasterTableName = "User_Master"}
        filter.Params.Add("UserContact_ID", KeyOpValuePair.Operators.Equals, CStr(intContact_ID), KeyOpValuePair.AvailableDataTypes.Number)
        Dim users As List(Of Integer) = GenericFilterSearch.ExecuteGenericFilterSearch(filter, workQEnvironment)
        If users.Count > 0 Then Return UserService.SetLoginName(users(0), strUserName, workQEnvironment)
        Dim contact As DataTable = TableHandlers.ExecProcSelectContact_MasterByID(intContact_ID, Nothing, Nothing, workQEnvironment).Tables(0)
        If contact.Rows.Count = 0 Then Return 0
        ' The contact's user: a new User_Master row carrying the contact's names and the login name.
        Dim ds As DataSet = TableHandlers.ExecProcSelectUser_MasterByID(0, Nothing, Nothing, workQEnvironment)
        Dim user As DataRow = ds.Tables(0).NewRow()
        user("FirstName") = contact.Rows(0)("FirstName")
        user("LastName") = contact.Rows(0)("LastName")
        user("LoginName") = strUserName
        user("UserContact_ID") = intContact_ID
        ds.Tables(0).Rows.Add(user)
        Return workQDBProviders.ApplyUser_Master(ds, "", "", workQEnvironment)
    End Function

End Class


Public Class GroupService
    Inherits EntityService(Of Group, GroupView)
    Implements IGroups

    Public Sub New()
        MyBase.New("Group_Master", "GetGroups_View")
    End Sub

    Public Function UpdateGroup(ByVal [Group] As Group, ByVal workQEnvironment As workQEnvironment) As Group Implements IGroupsAG.UpdateGroup
        Return Update([Group], workQEnvironment)
    End Function

    Public Function SearchGroups(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer) Implements IGroupsAG.SearchGroups
        Return Search(filter, workQEnvironment)
    End Function

    Public Function GetGroups(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Group Implements IGroupsAG.GetGroups
        Return GetEntity(filter, workQEnvironment)
    End Function

    Public Function GetGroupsView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As GroupView Implements IGroupsAG.GetGroupsView
        Return GetView(filter, workQEnvironment)
    End Function

End Class


Public Class NoteService
    Inherits EntityService(Of Note, NoteView)
    Implements INotes

    Public Sub New()
        MyBase.New("Note_Master", "GetNotes_View")
    End Sub

    Public Function UpdateNote(ByVal Note As Note, ByVal workQEnvironment As workQEnvironment) As Note Implements INotesAG.UpdateNote
        Return Update(Note, workQEnvironment)
    End Function

    Public Function SearchNotes(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer) Implements INotesAG.SearchNotes
        Return Search(filter, workQEnvironment)
    End Function

    Public Function GetNotes(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Note Implements INotesAG.GetNotes
        Return GetEntity(filter, workQEnvironment)
    End Function

    Public Function GetNotesView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As NoteView Implements INotesAG.GetNotesView
        Return GetView(filter, workQEnvironment)
    End Function

End Class


Public Class ProjectService
    Inherits EntityService(Of Project, ProjectView)
    Implements IProjects

    Public Sub New()
        MyBase.New("Project_Master", "GetProjects_View")
    End Sub

    Public Function UpdateProject(ByVal Project As Project, ByVal workQEnvironment As workQEnvironment) As Project Implements IProjectsAG.UpdateProject
        Return Update(Project, workQEnvironment)
    End Function

    Public Function SearchProjects(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer) Implements IProjectsAG.SearchProjects
        Return Search(filter, workQEnvironment)
    End Function

    Public Function GetProjects(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Project Implements IProjectsAG.GetProjects
        Return GetEntity(filter, workQEnvironment)
    End Function

    Public Function GetProjectsView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As ProjectView Implements IProjectsAG.GetProjectsView
        Return GetView(filter, workQEnvironment)
    End Function

    Public Function GetProjectRoles(ByVal intPMID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IProjects.GetProjectRoles
        Return ExecProc("GetProjectRoles", workQEnvironment, "PM_ID", intPMID)
    End Function

End Class


Public Class RoleService
    Inherits EntityService(Of Role, RoleView)
    Implements IRoles

    Public Sub New()
        MyBase.New("Role_Master", "GetRoles_View")
    End Sub

    Public Function UpdateRole(ByVal Role As Role, ByVal workQEnvironment As workQEnvironment) As Role Implements IRolesAG.UpdateRole
        Return Update(Role, workQEnvironment)
    End Function

    Public Function SearchRoles(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer) Implements IRolesAG.SearchRoles
        Return Search(filter, workQEnvironment)
    End Function

    Public Function GetRoles(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Role Implements IRolesAG.GetRoles
        Return GetEntity(filter, workQEnvironment)
    End Function

    Public Function GetRolesView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As RoleView Implements IRolesAG.GetRolesView
        Return GetView(filter, workQEnvironment)
    End Function

End Class


Public Class TagService
    Inherits EntityService(Of Tag, TagView)
    Implements ITags

    Public Sub New()
        MyBase.New("Tag", "GetTags_View")
    End Sub

    Public Function UpdateTag(ByVal Tag As Tag, ByVal workQEnvironment As workQEnvironment) As Tag Implements ITagsAG.UpdateTag
        Return Update(Tag, workQEnvironment)
    End Function

    Public Function SearchTags(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer) Implements ITagsAG.SearchTags
        Return Search(filter, workQEnvironment)
    End Function

    Public Function GetTags(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Tag Implements ITagsAG.GetTags
        Return GetEntity(filter, workQEnvironment)
    End Function

    Public Function GetTagsView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As TagView Implements ITagsAG.GetTagsView
        Return GetView(filter, workQEnvironment)
    End Function

    Public Function GetTagsWithWeight(ByVal filter As Filter, ByVal intGBinding_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Tag Implements ITags.GetTagsWithWeight
        Throw New NotSupportedException()
    End Function

End Class


Public Class TaskService
    Inherits EntityService(Of Task, TaskView)
    Implements ITasks

    Public Sub New()
        MyBase.New("Task_Master", "GetTasks_View")
    End Sub

    Public Function UpdateTask(ByVal Task As Task, ByVal workQEnvironment As workQEnvironment) As Task Implements ITasksAG.UpdateTask
        Return Update(Task, workQEnvironment)
    End Function

    Public Function SearchTasks(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer) Implements ITasksAG.SearchTasks
        Return Search(filter, workQEnvironment)
    End Function

    Public Function GetTasks(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Task Implements ITasksAG.GetTasks
        Return GetEntity(filter, workQEnvironment)
    End Function

    Public Function GetTasksView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As TaskView Implements ITasksAG.GetTasksView
        Return GetView(filter, workQEnvironment)
    End Function

    Public Function TaskAutoAssign(ByVal Task As Task, ByVal workQEnvironment As workQEnvironment) As Boolean Implements ITasks.TaskAutoAssign
        Throw New NotSupportedException()
    End Function

    Public Function RejectTask(ByVal intTaskDtlId As Integer, ByVal intReasonId As Integer, ByVal intUserId As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements ITasks.RejectTask
        Return ActOnDetail(intTaskDtlId, Enums.ObjectAction._incat_TaskReject, intUserId, "TaskReason_ID", intReasonId, workQEnvironment)
    End Function

    Public Function AcceptTask(ByVal intTaskDtlId As Integer, ByVal intUserId As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements ITasks.AcceptTask
        Return ActOnDetail(intTaskDtlId, Enums.ObjectAction._incat_TaskAccept, intUserId, Nothing, Nothing, workQEnvironment)
    End Function

    Public Function CloseTask(ByVal intTaskDtlId As Integer, ByVal intOutcomeId As Integer, ByVal intUserId As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements ITasks.CloseTask
        Return ActOnDetail(intTaskDtlId, Enums.ObjectAction._incat_TaskSubmit, intUserId, "OM_ID", intOutcomeId, workQEnvironment)
    End Function

    Public Function CancelTask(ByVal intTaskDtlId As Integer, ByVal intUserId As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements ITasks.CancelTask
        Throw New NotSupportedException()
    End Function

    Public Function GetTaskPermissionLevel(ByVal intUserID As Integer, ByVal workQEnvironment As workQEnvironment) As Integer Implements ITasks.GetTaskPermissionLevel
        Throw New NotSupportedException()
    End Function

    Public Function RebaseAllEligibleTasks(ByVal workQEnvironment As workQEnvironment) As Integer Implements ITasks.RebaseAllEligibleTasks
        Throw New NotSupportedException()
    End Function

    ''' <summary>
    ''' Records an action on a task detail row: its status (the action's ObjectAction value), the user who
    ''' took it and, where the action has one, its reason or outcome. False when there is no such row.
    ''' </summary>
    Private Shared Function ActOnDetail(intTaskDtlId As Integer, action As Enums.ObjectAction, intUserId As Integer, strColumn As String, value As Object, env As workQEnvironment) As Boolean
        Dim ds As DataSet = TableHandlers.ExecProcSelectTask_DetailByID(intTaskDtlId, Nothing, Nothing, env)
        If ds.Tables(0).Rows.Count = 0 Then Return False
        Dim detail As DataRow = ds.Tables(0).Rows(0)
        detail("Status") = CShort(action)
        detail("User_ID") = intUserId
        If strColumn IsNot Nothing Then detail(strColumn) = value
        workQDBProviders.ApplyTask_Detail(ds, "", "", env)
        Return True
    End Function

End Class


Public Class UserService
    Inherits EntityService(Of User, UserView)
    Implements IUsers

    Public Sub New()
        MyBase.New("User_Master", "GetUsers_View")
    End Sub

    Public Function UpdateUser(ByVal User As User, ByVal workQEnvironment As workQEnvironment) As User Implements IUsersAG.UpdateUser
        Return Update(User, workQEnvironment)
    End Function

    Public Function SearchUsers(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer) Implements IUsersAG.SearchUsers
        Return Search(filter, workQEnvironment)
    End Function

    Public Function GetUsers(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As User Implements IUsersAG.GetUsers
        Return GetEntity(filter, workQEnvironment)
    End Function

    Public Function GetUsersView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As UserView Implements IUsersAG.GetUsersView
        Return GetView(filter, workQEnvironment)
    End Function

    Public Function GetSecurityRolesForUser(ByVal intUserID As Integer, ByVal workQEnvironment As workQEnvironment) As List(Of Enums.UserRoles) Implements IUsers.GetSecurityRolesForUser
        ' Security roles that 006 names (Enums.UserRoles); others have no value a client could read.
        Return ExecProcColumn(Of Integer)("GetSecurityRolesForUser", workQEnvironment, "User_ID", intUserID).Where(Function(id) [Enum].IsDefined(GetType(Enums.UserRoles), id)).Cast(Of Enums.UserRoles)().ToList()
    End Function

    Public Function CreateLoginForUser(ByVal intUser_ID As Integer, ByVal strUserName As String, ByVal strPassword As String, ByVal workQEnvironment As workQEnvironment) As Integer Implements IUsers.CreateLoginForUser
        Return SetLoginName(intUser_ID, strUserName, workQEnvironment)
    End Function

    ''' <summary>
    ''' The sign-in service is not rebuilt: a login is the login name on the user's row (the password is
    ''' kept nowhere). The user's ID, or 0 when there is no such user.
    ''' </summary>
    Friend Shared Function SetLoginName(intUser_ID As Integer, strUserName As String, env As workQEnvironment) As Integer
        Dim ds As DataSet = TableHandlers.ExecProcSelectUser_MasterByID(intUser_ID, Nothing, Nothing, env)
        If ds.Tables(0).Rows.Count = 0 Then Return 0
        ds.Tables(0).Rows(0)("LoginName") = strUserName
        workQDBProviders.ApplyUser_Master(ds, "", "", env)
        Return intUser_ID
    End Function

End Class


Public Class DocumentService
    Inherits EntityService(Of Document, DocumentView)
    Implements IDocuments

    Public Sub New()
        MyBase.New("Document", "GetDocuments_View")
    End Sub

    Public Function UpdateDocument(ByVal Document As Document, ByVal workQEnvironment As workQEnvironment) As Document Implements IDocumentsAG.UpdateDocument
        ' A new document's file (table DocumentBinaries) is for the document storage, which is not stood
        ' in for here: the Document rows are saved.
        If Document.Tables.Tables.Contains(CommonObjects.Constants.workQDocumentsAuxTable) Then Document.Tables.Tables.Remove(CommonObjects.Constants.workQDocumentsAuxTable)
        Return Update(Document, workQEnvironment)
    End Function

    Public Function SearchDocuments(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer) Implements IDocumentsAG.SearchDocuments
        Return Search(filter, workQEnvironment)
    End Function

    Public Function GetDocuments(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Document Implements IDocumentsAG.GetDocuments
        Return GetEntity(filter, workQEnvironment)
    End Function

    Public Function GetDocumentsView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As DocumentView Implements IDocumentsAG.GetDocumentsView
        Return GetView(filter, workQEnvironment)
    End Function

    Public Function ExecProcSelectTemplate_MasterByID(ByVal intTemplate_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IDocuments.ExecProcSelectTemplate_MasterByID
        Return TableHandlers.ExecProcSelectTemplate_MasterByID(intTemplate_ID, Nothing, Nothing, workQEnvironment)
    End Function

    Public Function ExecProcApplyDsToTemplate_Master(ByVal ds As DataSet, ByVal workQEnvironment As workQEnvironment) As Object Implements IDocuments.ExecProcApplyDsToTemplate_Master
        Throw New NotSupportedException()
    End Function

    Public Function OpenTemplate(ByVal intTemplateID As Integer, ByVal workQEnvironment As workQEnvironment) As DocTemplate Implements IDocuments.OpenTemplate
        Throw New NotSupportedException()
    End Function

    Public Function SaveTemplate(ByVal DocTempl As DocTemplate, ByVal workQEnvironment As workQEnvironment) As Integer Implements IDocuments.SaveTemplate
        Throw New NotSupportedException()
    End Function

    Public Function DeleteTemplate(ByVal intTemplateID As Integer, ByVal workQEnvironment As workQEnvironment) As Integer Implements IDocuments.DeleteTemplate
        Throw New NotSupportedException()
    End Function

    Public Function GetTemplates(ByVal workQEnvironment As workQEnvironment) As DataSet Implements IDocuments.GetTemplates
        Throw New NotSupportedException()
    End Function

    Public Function GetTemplateManualParamsByTemplate_ID(ByVal intTemplate_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet Implements IDocuments.GetTemplateManualParamsByTemplate_ID
        Throw New NotSupportedException()
    End Function

    Public Function SearchStorageContents(ByVal strPhrase As String, ByVal searchType As Enums.StorageSearchType, ByVal workQEnvironment As workQEnvironment) As DocumentSearchResult Implements IDocuments.SearchStorageContents
        Throw New NotSupportedException()
    End Function

    Public Function DeleteDocument(ByVal intDocument_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements IDocuments.DeleteDocument
        Throw New NotSupportedException()
    End Function

    Public Function LockDocument(ByVal Document As Document, ByVal workQEnvironment As workQEnvironment) As Document Implements IDocuments.LockDocument
        Throw New NotSupportedException()
    End Function

    Public Function UnlockDocument(ByVal Document As Document, ByVal workQEnvironment As workQEnvironment) As Document Implements IDocuments.UnlockDocument
        Throw New NotSupportedException()
    End Function

    Public Function GetDocumentBinaryByDocumentID(ByVal intDocumentID As Integer, ByVal workQEnvironment As workQEnvironment) As Byte() Implements IDocuments.GetDocumentBinaryByDocumentID
        Throw New NotSupportedException()
    End Function

End Class
