' W9 data: the process monitor's workflows and activities read through the framework stand-in's
' Workflow.svc, one call per environment, merged.
Public Class ProcessMonitorTests

    <Fact>
    Public Sub WorkflowsAndActivitiesOfTwoEnvironmentsAreMergedIntoTablesOfTheirOwn()
        Dim u As String = TestDatabase.Unique("Monitor")
        Dim intWM_ID As Integer = TestDatabase.Insert("Workflow_Master", "WorkflowName", u)
        Dim intAM_ID As Integer = TestDatabase.Insert("Activity_Master", "ActivityDescription", u)
        TestDatabase.Insert("Workflow_Instance", "WM_ID", intWM_ID, "Status", "Started", "IsCancelled", False)
        Dim envs As workQEnvironment() = {TestEnvironment.SignedIn(), TestEnvironment.SignedIn()}

        Dim dsWorkflows As DataSet = Util.GetProcessMonitorWorkflows(CStr(intWM_ID), envs)
        Dim dsActivities As DataSet = Util.GetProcessMonitorActivities(CStr(intAM_ID), envs)

        ' Both environments read the same database here: each gives the same rows.
        Assert.NotEmpty(dsWorkflows.Tables(0).Rows)
        Assert.All(dsWorkflows.Tables(0).Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal({CObj(u), 1}, {r("WorkflowName"), r("ActiveInstances")}))
        Assert.NotEmpty(dsActivities.Tables(0).Rows)
        Assert.All(dsActivities.Tables(0).Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal(u, r("ActivityDescription")))
        Assert.NotEqual(dsWorkflows.Tables(0).TableName, dsActivities.Tables(0).TableName)
    End Sub

End Class
