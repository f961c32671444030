#Region "Public Enumerations"
''' <summary>
''' The enumerations shared by the business objects, the services and the workflow activities.
''' Values that travel as numbers keep them: the task e-mail link sends TA.6 for a submit, and
''' the global bindings 10 to 13 are the Global_Bindings rows (Business, Contact, Client, User).
''' </summary>
Public Class Enums

    ''' <summary>
    ''' What a save does with an object. The _incat_ values are the task actions that come in
    ''' from outside (the e-mail task links and the web portal).
    ''' </summary>
    Public Enum ObjectAction
        None = 0
        Add = 1
        Update = 2
        Delete = 3
        _incat_TaskAccept = 4
        _incat_TaskReject = 5
        _incat_TaskSubmit = 6
        Create = 7
        Insert = 8
    End Enum

    Public Enum DocumentType
        Document = 0
        Workbook = 1
        PDF = 2
        WordDocument = 3
        HTMLPage = 4
    End Enum

    Public Enum DocumentStatus
        Unlocked = 0
        Locked = 1
    End Enum

    Public Enum UserRoles
        Administrator = 1
    End Enum

    Public Enum WorkflowType
        Normal = 0
        ActivityBased = 1
    End Enum

    Public Enum RuleTypes
        Decision = 0
        BusinessLogic = 1
    End Enum

    ''' <summary>Owner of an e-mail address, phone number or address.</summary>
    Public Enum EmailAddressOwner
        Business = 0
        Client = 1
        Contact = 2
        User = 3
    End Enum

    Public Enum BORenderingMethod
        Paste = 0
    End Enum

    Public Enum WDWindowTypes
        Standalone = 0
    End Enum

    Public Enum StorageSearchType
        All = 0
    End Enum

    Public Enum ToolBoxType
        Activities = 0
    End Enum

    Public Enum FilterType
        Search = 0
    End Enum

    Public Enum DefaultBinding
        ENTITY = 1
    End Enum

    ''' <summary>Global_Bindings IDs under their document-generation names.</summary>
    Public Enum GlobalBinding
        CustomerOrigination = 10
        Contact = 11
        CreditRequest = 12
        User = 13
    End Enum

    ''' <summary>Global_Bindings IDs a workflow is bound to (0: bound to no object).</summary>
    Public Enum WorkflowGlobalBinding
        Standalone = 0
        Business = 10
        Contact = 11
        Client = 12
        User = 13
    End Enum

    ''' <summary>
    ''' The built-in search filters, one per object with filter columns. A filter ID above Last
    ''' is a saved User_Filter row.
    ''' </summary>
    Public Enum AvailableFilters
        None = 0
        Business = 1
        Client = 2
        Contact = 3
        User = 4
        Task = 5
        Document = 6
        Project = 7
        CustomObject = 8
        Last = 8
    End Enum

    Public Enum WorkflowTrigger
        OnAny = 0
    End Enum

End Class
#End Region
