' Shared names used across the workQ code: application names, record states, owner table names,
' document markers, display formats, relative service paths, queue and workflow settings, and the
' two net.tcp endpoints whose host depends on IsInProduction. The relative paths are meant to be
' appended to a framework base URL. UserAG, for example, builds its endpoint as
' workQEnvironment.FrameworkURL & USERS_SERVICE.
Imports callatro.Common

Public Class Constants
    ''' <summary>
    ''' Application names; these two values distinguish the central app from the studio app.
    ''' </summary>
    Public Const WORKQ_CENTRAL_APP As String = "workQCentral"
    Public Const WORKQ_STUDIO_APP As String = "workQStudio"

    ''' <summary>
    ''' Record state strings, compared as exact, case-sensitive text.
    ''' </summary>
    Public Const RECORD_INACTIVE As String = "INACTIVE"
    Public Const RECORD_ACTIVE As String = "ACTIVE"
    Public Const RECORD_DELETED As String = "DELETED"
    Public Const RECORD_PENDING As String = "PENDING"

    ''' <summary>
    ''' Master table names. UserAG's default MasterTableName equals OWNER_USER.
    ''' </summary>
    Public Const OWNER_CLIENT As String = "Client_Master"
    Public Const OWNER_USER As String = "User_Master"

    Public Const NullDate As String = "1900-01-01"

    Public Const ONLINE As String = "On-Line"
    Public Const OFFLINE As String = "Off-Line"

    Public Const workQExcelBOTag As String = ""
    Public Const workQFilterColumnsTable As String = "AvailableFilterColumns"
    Public Const workQDocumentsAuxTable As String = "DocumentBinaries"
    Public Const workQDragDropID As String = "workQDraggedItem"
    ''' <summary>
    ''' Name prefixes for marked sections and business-object tags in Excel and Word documents. The
    ''' start and end prefixes come in pairs that bound a section or table.
    ''' </summary>
    Public Const XLNamedSectionPrefix As String = "OptSect"
    Public Const XLBOPrefix As String = "workQ.BO"
	Public Const WordBOPrefix As String = "wqBO"

    Public Const SectionStartPrefix As String = "optionstart"
    Public Const SectionEndPrefix As String = "optionend"
    Public Const TableStartPrefix As String = "tablestart"
    Public Const TableEndPrefix As String = "tableend"

    ''' <summary>
    ''' A .NET custom numeric format with no decimal places and group separators. Under a culture
    ''' using commas, 1234567.6 formats as "$1,234,568".
    ''' </summary>
    Public Const DefaultNumberFormat As String = "$####,0"
    Public Const DefaultDateFormat As String = "dd/MM/yy"

    Public Const TASK_REBASE_RESAMPLE_COUNT As Integer = 5

    ''' <summary>
    ''' Each service path below starts with "/" and has no host. It is concatenated onto a base URL
    ''' that should not end in "/". All but the Saasu connector and workflow paths point into the
    ''' same workQBase.svc.
    ''' </summary>
    Public Shared ReadOnly Property ADDRESSS_SERVICE() As String
        Get
            Return "/workQBase.svc/Addresses"
        End Get
    End Property

    Public Shared ReadOnly Property ATTACHMENTS_SERVICE() As String
        Get
            Return "/workQBase.svc/Attachments"
        End Get
    End Property

    Public Shared ReadOnly Property BPM_SERVICE() As String
        Get
            Return "/workQBase.svc/Misc"
        End Get
    End Property

    Public Shared ReadOnly Property BUSINESSS_SERVICE() As String
        Get
            Return "/workQBase.svc/Businesses"
        End Get
    End Property
    Public Shared ReadOnly Property CLIENTS_SERVICE() As String
        Get
            Return "/workQBase.svc/Clients"
        End Get
    End Property
    Public Shared ReadOnly Property CONTACTS_SERVICE() As String
        Get
            Return "/workQBase.svc/Contacts"
        End Get
    End Property
    Public Shared ReadOnly Property GROUPS_SERVICE() As String
        Get
            Return "/workQBase.svc/Groups"
        End Get
    End Property
    Public Shared ReadOnly Property LOGGER_SERVICE() As String
        Get
            Return "/workQBase.svc/Logger"
        End Get
    End Property
    Public Shared ReadOnly Property NOTES_SERVICE() As String
        Get
            Return "/workQBase.svc/Notes"
        End Get
    End Property

    Public Shared ReadOnly Property PROJECTS_SERVICE() As String
        Get
            Return "/workQBase.svc/Projects"
        End Get
    End Property

    Public Shared ReadOnly Property ROLES_SERVICE() As String
        Get
            Return "/workQBase.svc/Roles"
        End Get
    End Property

    Public Shared ReadOnly Property SAASU_SERVICE() As String
        Get
            Return "/ConnectorSaasu.svc/Default"
        End Get
    End Property

    Public Shared ReadOnly Property SENDEMAIL_SERVICE() As String
        Get
            Return "/workQBase.svc/SendEmail"
        End Get
    End Property

    Public Shared ReadOnly Property STUDIO_SERVICE() As String
        Get
            Return "/workQBase.svc/Studio"
        End Get
    End Property

    Public Shared ReadOnly Property TAGS_SERVICE() As String
        Get
            Return "/workQBase.svc/Tags"
        End Get
    End Property

    Public Shared ReadOnly Property TASKS_SERVICE() As String
        Get
            Return "/workQBase.svc/Tasks"
        End Get
    End Property
    Public Shared ReadOnly Property USERS_SERVICE() As String
        Get
            Return "/workQBase.svc/Users"
        End Get
    End Property
    Public Shared ReadOnly Property CUSTOM_OBJECTS_SERVICE() As String
        Get
            Return "/workQBase.svc/CustomObjects"
        End Get
    End Property
    Public Shared ReadOnly Property WORKFLOW_SERVICE() As String
        Get
            Return "/Workflow.svc/Default"
        End Get
    End Property
    Public Shared ReadOnly Property DOCUMENTS_SERVICE() As String
        Get
            Return "/workQBase.svc/Documents"

        End Get
    End Property
    ''' <summary>
    ''' Picks the production host when IsInProduction is True or the caller forces it; otherwise it
    ''' uses the local machine. Port and path are the same either way.
    ''' </summary>
    Public Shared ReadOnly Property LICENCE_SERVICE_URL(Optional ByVal boolForceProduction As Boolean = False) As String
        Get
            If IsInProduction() OrElse boolForceProduction Then
                Return "net.tcp://appserver.example:6091/Licence.svc/Default"
            Else
                Return "net.tcp://localhost:6091/Licence.svc/Default"

            End If

        End Get
    End Property

    ''' <summary>
    ''' Suffixes that tell apart the request and response queues of one document queue.
    ''' </summary>
    Public Const REQUESTED_DOC_QUEUE_SUFFIX As String = "req"
    Public Const COMPLETED_DOC_QUEUE_SUFFIX As String = "res"
    Public Const QUEUE_POLL_INTERVAL As Integer = 1
    Public Const QUEUE_CHUNK_SIZE As Integer = 1
    Public Const QUEUE_MESSAGE_LOCK_PERIOD As Integer = 150

    Public Const WorkflowRetriesOnError As Integer = 3
    Public Const WorkflowAutoClearAge As Integer = 7

    ''' <summary>
    ''' Same host choice as LICENCE_SERVICE_URL, so both endpoints switch together.
    ''' </summary>
    Public Shared ReadOnly Property SEMAPHORE_SERVICE(Optional ByVal boolForceProduction As Boolean = False) As String
        Get
            If IsInProduction() OrElse boolForceProduction Then
                Return "net.tcp://appserver.example:6091/Semaphore.svc/Default"
            Else
                Return "net.tcp://localhost:6091/Semaphore.svc/Default"

            End If
        End Get
    End Property

    Public Const MaxAllowedConcurrentAppDomains As Integer = 50

    ''' <summary>
    ''' Reads the USERDOMAIN environment variable and reports production unless the domain contains
    ''' a fixed development marker. Any exception while reading it counts as not production, so the
    ''' local endpoints are used.
    ''' </summary>
    Private Shared Function IsInProduction() As Boolean
        Try
            Return Not Environ("USERDOMAIN").Contains("ENGINEROOM")
        Catch
            Return False
        End Try
    End Function
End Class
