''' <summary>
''' The part of the workflow engine (a host, not rebuilt) that the tests play: the activities are put
''' on a diagram as the designer built it, and each that works on the diagram is handed its surface.
''' </summary>
Friend Module Workflow

    Function Diagram(ParamArray activities() As workQBaseActivity) As DiagSurfaceHolder
        Dim holder As DiagSurfaceHolder = DiagramNode.HolderFor(activities)
        For Each consumer As IDiagramSurfaceConsumer In activities.OfType(Of IDiagramSurfaceConsumer)()
            consumer.InitDiagSurface(holder)
        Next
        Return holder
    End Function

    ''' <summary>
    ''' Test data: an activity (Activity_Master row) with its default property values as the designer
    ''' stores them, and its outcomes in order. Its AM_ID.
    ''' </summary>
    Function NewActivity(strDefaultsXml As String, ParamArray outcomes() As String) As Integer
        Dim intAM_ID As Integer = TestDatabase.Insert("Activity_Master", "ActivityDescription", TestDatabase.Unique("Activity"), "Properties", strDefaultsXml,
                                                      "AC_Category_ID", 1, "ToolB_ID", 1, "IsTasking", True, "BaselineEstimateMins", 0)
        For i As Integer = 0 To outcomes.Length - 1
            Dim intOM_ID As Integer = TestDatabase.Insert("Outcome_Master", "OutcomeCode", outcomes(i), "OutcomeDescription", outcomes(i))
            TestDatabase.Insert("Activity_Outcome", "AM_ID", intAM_ID, "OM_ID", intOM_ID, "Weight", CShort(i))
        Next
        Return intAM_ID
    End Function

    ''' <summary>Test data: a document (Attachment_Master row) of no owner (0) and no task (0). Its ATM_ID.</summary>
    Function NewDocument(strFilename As String, binFile As Byte()) As Integer
        Return TestDatabase.Insert("Attachment_Master", "Filename", strFilename, "Extension", IO.Path.GetExtension(strFilename), "Attachment", binFile, "CreateDate", Now,
                                   "IsLocked", False, "LockUser_ID", 0, "Contact_ID", 0, "Client_ID", 0, "OwnerUser_ID", 0, "Business_ID", 0, "TaskMast_ID", 0, "User_ID", 3)
    End Function

    ''' <summary>
    ''' Test data: a user and a contact with every column that 006's typed DataSets require (a task's
    ''' read brings its users and contacts with it). Their IDs.
    ''' </summary>
    Function NewUser(strFirstName As String) As Integer
        Return TestDatabase.Insert("User_Master", "UserCode", TestDatabase.Unique("U"), "FirstName", strFirstName, "LastName", "Test", "LoginName", TestDatabase.Unique("u"),
                                   "MaxHighPriorityTasks", 0, "MaxTasks", 0, "Cost", 0D, "IsStudioLicenced", False, "IsProcMonitorLicenced", False, "UserContact_ID", 0)
    End Function

    Function NewContact(strFirstName As String) As Integer
        Return TestDatabase.Insert("Contact_Master", "FirstName", strFirstName, "LastName", "Test", "Business_ID", 0, "Client_ID", 0, "GM_ID", 0, "Gender_ID", 0, "IsActive", True,
                                   "IsMainContact", False, "ManagerUser_ID", 0, "OwnerUser_ID", 0, "PrefContact_ID", 0, "Role_ID", 0, "SourceOwner_ID", 0, "Source_ID", 0,
                                   "Title_ID", 0, "User_ID", 3, "CreateDate", Now)
    End Function

    ''' <summary>The task (Task_Master with its Task_Detail rows) read back through TaskAG.</summary>
    Function ReadTask(intTaskMast_ID As Integer, env As workQEnvironment) As Task
        Dim task As New Task(env)
        Dim filter As New Filter With {.MasterTableName = "Task_Master"}
        filter.Params.Add("TaskMast_ID", KeyOpValuePair.Operators.Equals, CStr(intTaskMast_ID), KeyOpValuePair.AvailableDataTypes.Number)
        task.GetTasks(filter)
        Return task
    End Function

End Module
