''' <summary>The start, title, comment, parallel and end activities run in a flow.</summary>
Public Class FlowActivityTests

    <Fact>
    Public Sub FlowFromStartThroughParallelPathsToEndRuns()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        Dim start As New actStart("Start", "Start", env) With {.AM_ID = Workflow.NewActivity("<Properties><WorkflowDescription>Quarterly review</WorkflowDescription><NotifyOnComplete>true</NotifyOnComplete></Properties>")}
        start.InitProps()
        start.GlobalBinding = Enums.WorkflowGlobalBinding.Contact
        start.Contact_ID = {12}
        Dim title As New actTitle("Title", "Title", "1", env) With {.Title = "Review"}
        Dim comment As New actComment("Comment", "Comment", "1", env) With {.Comment = "Both paths end at the join"}
        Dim split As New actParallelStart("ParallelStart1", "ParallelStart", "1", env) With {.NumberOfPaths = 2}
        Dim join As New actParallelEnd("ParallelEnd1", "ParallelEnd", "1", env) With {.NumberOfPaths = 2}
        Dim finish As New actEnd("End", "End", env)
        Workflow.Diagram(start, title, comment, split, join, finish)

        ' The first four run in diagram order; the join and the end wait until both paths have
        ' arrived.
        For Each activity As workQBaseActivity In {start, title, comment, split}
            activity.Execute(env)
        Next
        ' The test marks both branches of the split as taken itself before the join counts
        ' arrivals.
        split.Path1GoneThrough = True
        split.Path2GoneThrough = True
        ' Each pass counts one arrival at the join. By the second pass the count is 2, which
        ' matches NumberOfPaths, so the join executes, as the PathsReachedQty and HasExecuted
        ' assertions expect.
        For Each path As Integer In {1, 2}
            Dim reached As actParallelEnd = join.GetCurrentActivity()
            reached.PathsReachedQty += 1
            If reached.AllPathsReached Then reached.Execute(env)
        Next
        finish.Execute(env)

        Assert.Equal("Quarterly review", start.WorkflowDescription)
        Assert.True(start.NotifyOnComplete)
        ' TriggerSatisfied and GetWIO reflect the contact binding and the Contact_ID set before
        ' Execute.
        Assert.True(start.TriggerSatisfied)
        Assert.Equal(CInt(Enums.WorkflowGlobalBinding.Contact), start.TriggerFilter.ID)
        Assert.Equal({12}, start.GetWIO().Contact_ID)
        Assert.Equal("Review", title.Title)
        Assert.Equal("Both paths end at the join", comment.Comment)
        Assert.Equal(2, join.PathsReachedQty)
        ' Every activity in the flow is expected to report HasExecuted, including the join, which
        ' only runs inside the path loop.
        Assert.All(New workQBaseActivity() {start, title, comment, split, join, finish}, Sub(activity) Assert.True(activity.HasExecuted))
    End Sub

    <Fact>
    Public Sub ActivitiesBuiltWithoutArgumentsTakeABindingAndADiagram()
        ' These constructors take no environment. Setting GlobalBinding and wiring the diagram is
        ' expected to be enough for TriggerFilter to carry the binding's integer value.
        Dim start As New actStart() With {.GlobalBinding = Enums.WorkflowGlobalBinding.Contact}
        Dim check As New actCheckDocument()

        Workflow.Diagram(start, check)

        Assert.Equal(CInt(Enums.WorkflowGlobalBinding.Contact), start.TriggerFilter.ID)
        ' No activity has been chosen to check, so the ATM ID to check reads as 0.
        Assert.Equal(0, check.ATM_IDToCheck)
    End Sub

End Class
