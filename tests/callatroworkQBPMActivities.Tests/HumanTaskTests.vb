''' <summary>The human task and its variants create their tasks.</summary>
Public Class HumanTaskTests

    <Fact>
    Public Sub HumanTaskIsCreatedThenClosedWithOneOfItsOutcomes()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        ' The two outcomes are stored in order with weights 0 and 1. DaysToReview 3 sets the
        ' review date checked below.
        Dim intAM_ID As Integer = Workflow.NewActivity("<Properties><Subject>Approve the invoice</Subject><DaysToReview>3</DaysToReview></Properties>", "Approved", "Declined")
        Dim intContact_ID As Integer = Workflow.NewContact("Ada")
        Dim task As New actProcessHumanTask("Approve", "Task", "1", env) With {.AM_ID = intAM_ID, .GlobalBinding = Enums.WorkflowGlobalBinding.Contact, .Contact_ID = {intContact_ID}}
        task.InitProps()
        ' AssigneesIDs is set after InitProps and names user 3 by ID, so AssignToRole is expected
        ' to be false.
        task.AssignedTo.AssigneesIDs = "3"
        Workflow.Diagram(New actStart("Start", "Start", env), task)

        ' Execute is expected to write the Task_Master and Task_Detail rows. TaskMaster_ID is the
        ' key they are read back by next.
        task.Execute(env)

        Dim saved As Task = Workflow.ReadTask(task.TaskMaster_ID, env)
        Dim master As TaskSTDS.Task_MasterRow = saved.Tables.Task_Master.Single()
        Assert.Equal("Approve the invoice", master.TaskSubject)
        Assert.Equal("3", master.AssignToIDList)
        Assert.False(master.AssignToRole)
        Assert.Equal(11, master.Priority_ID)
        Assert.Equal(intAM_ID, master.AM_ID)
        ' The AM_ID and contact on the task row tie it back to this activity and its bound
        ' contact.
        Assert.Equal(intContact_ID, master.Contact_ID)
        Dim detail As TaskSTDS.Task_DetailRow = saved.Tables.Task_Detail.Single()
        ' Only the date part is compared, so today plus 3 days matches whatever time of day the
        ' review date carries.
        Assert.Equal(Today.AddDays(3), detail.ReviewDate.Date)
        ' TaskOutcomes keeps the order in which the outcomes were stored.
        Assert.Equal({"Approved", "Declined"}, task.TaskOutcomes.Values)

        ' The outcome's key is its ID, which the close call takes together with the detail row and
        ' the user.
        Dim intApproved As Integer = task.TaskOutcomes.Single(Function(o) o.Value = "Approved").Key
        Assert.True(saved.Close(detail.TaskDtl_ID, intApproved, env.User_ID))
        ' ProcessTaskCompletion must follow the close, because the outcome it reads back into
        ' TaskOutcomeID and TaskOutcome is the one the close recorded.
        task.ProcessTaskCompletion()
        Assert.Equal(intApproved, task.TaskOutcomeID)
        Assert.Equal("Approved", task.TaskOutcome)
    End Sub

    <Fact>
    Public Sub PerpetualTaskIsAssignedToItsRoles()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        Dim task As New actPerpetualTaskForAllUsers("Answer", "Task", "1", env) With {.AM_ID = Workflow.NewActivity("<Properties><Subject>Answer the phone</Subject></Properties>")}
        task.InitProps()
        ' The comma-separated role list is expected to be stored as is, with AssignToRole set to
        ' true.
        task.AssignedTo.AssignedRolesIDs = "4,5"
        Workflow.Diagram(New actStart("Start", "Start", env), task)

        task.Execute(env)

        Dim master As TaskSTDS.Task_MasterRow = Workflow.ReadTask(task.TaskMaster_ID, env).Tables.Task_Master.Single()
        Assert.Equal("Answer the phone", master.TaskSubject)
        Assert.Equal("4,5", master.AssignToIDList)
        Assert.True(master.AssignToRole)
    End Sub

    <Fact>
    Public Sub TimeDelayIsATaskThatExpiresOnTheResumeDate()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        ' DaysToExpire 2 drives the task's ExpiryDate. The defaults carry no Subject, so the
        ' subject checked below does not come from properties.
        Dim delay As New actProcessTimeDelay("Wait", "Delay", "1", env) With {.AM_ID = Workflow.NewActivity(""), .DaysToExpire = 2}
        delay.InitProps()
        Workflow.Diagram(New actStart("Start", "Start", env), delay)

        delay.Execute(env)

        Dim master As TaskSTDS.Task_MasterRow = Workflow.ReadTask(delay.TaskMaster_ID, env).Tables.Task_Master.Single()
        ' Unlike a human task, the delay's row is expected to carry a fixed subject, priority and
        ' assignee list.
        Assert.Equal("Time Delay", master.TaskSubject)
        Assert.Equal(Today.AddDays(2), master.ExpiryDate.Date)
        Assert.Equal(1, master.Priority_ID)
        Assert.Equal("1", master.AssignToIDList)
    End Sub

    <Fact>
    Public Sub CheckDocumentTaskIsLinkedToTheGeneratedDocument()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        ' The document is stored with no owner and no task. The test expects the check activity to
        ' link to it in both directions.
        Dim intATM_ID As Integer = Workflow.NewDocument("Contract.docx", New Byte() {1, 2, 3})
        Dim start As New actStart("Start", "Start", env) With {.WorkflowGroup = New ChosenGroupingByTable()}
        ' ProducedDocumentIDs is set directly, so this activity never executes. It only has to be
        ' on the diagram for the check to find it by UniqueName.
        Dim document As New actGenerateDocument("Contract", "Document", "1", env) With {.ProducedDocumentIDs = {intATM_ID}}
        Dim check As New actCheckDocument("Check", "Check", "1", env) With {.AM_ID = Workflow.NewActivity("<Properties><Subject>Check the contract</Subject></Properties>")}
        check.InitProps()
        ' The check names the activity whose produced document it reviews.
        check.DocumentActivityToCheck.ChosenActivity = document.UniqueName
        Workflow.Diagram(start, document, check)

        check.Execute(env)

        ' The task row is expected to point at the document through ATM_ID.
        Assert.Equal(intATM_ID, Workflow.ReadTask(check.TaskMaster_ID, env).Tables.Task_Master.Single().ATM_ID)
        Dim attachment As New Attachment(env)
        Dim filter As New Filter With {.MasterTableName = "Attachment_Master"}
        filter.Params.Add("ATM_ID", KeyOpValuePair.Operators.Equals, CStr(intATM_ID), KeyOpValuePair.AvailableDataTypes.Number)
        attachment.GetAttachments(filter)
        ' The document's TaskMast_ID is expected to change from the 0 it was created with to the
        ' new task's ID.
        Assert.Equal(check.TaskMaster_ID, attachment.Tables.Attachment_Master.Single().TaskMast_ID)
    End Sub

End Class
