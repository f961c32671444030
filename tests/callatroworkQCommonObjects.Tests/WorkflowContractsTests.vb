Imports System.IO
Imports System.Runtime.Serialization

' The data a changed object hands to a workflow, and the task settings the designer stores.
Public Class WorkflowContractsTests

    ''' <summary>
    ''' One row is accepted and then User_ID is changed to 9, giving exactly one Modified row with
    ''' one altered column.
    ''' </summary>
    Private Shared Function ChangedCustomObject() As CustomObject
        Dim obj As New CustomObject With {.ObjectName = "Loan"}
        obj.Tables.CustomObject.Rows.Add(4, 10, "<x/>", 3, Date.Today, Date.Today)
        obj.Tables.AcceptChanges()
        obj.Tables.CustomObject.Rows(0)("User_ID") = 9
        obj.Business_ID = {10}
        obj.GlobalBinding = Enums.WorkflowGlobalBinding.Business
        obj.WM_ID = 17
        Return obj
    End Function

    <Fact>
    Public Sub ChangedObjectGivesWorkflowInfoThatCrossesTheWire()
        Dim obj As CustomObject = ChangedCustomObject()
        ' SetAlteredColumns records each table's changed columns with their new values as text.
        obj.SetAlteredColumns()
        ' As the custom objects service does: the trigger data travels as a plain DataSet.
        Dim dstTrigger As New DataSet
        ' Merge copies the typed tables into an untyped DataSet, the form the workflow receives.
        dstTrigger.Merge(obj.Tables)
        obj.TriggerObjectTables = dstTrigger

        Dim wio As WorkflowInfo = obj.GetWIO()

        Assert.Equal("Loan", wio.CustomObjectName)
        Assert.Equal(New Dictionary(Of String, String) From {{"User_ID", "9"}}, wio.AlteredColumns("CustomObject"))
        Assert.Equal({10}, wio.Business_ID)
        ' The Business binding arrives as the integer 10.
        Assert.Equal(10, wio.GlobalBinding)
        Assert.Equal(17, wio.WM_ID)

        Dim dcs As New DataContractSerializer(GetType(WorkflowInfo))
        Dim ms As New MemoryStream
        dcs.WriteObject(ms, wio)
        ms.Position = 0
        Dim back As WorkflowInfo = DirectCast(dcs.ReadObject(ms), WorkflowInfo)
        Assert.Equal({10}, back.Business_ID)
        Assert.Equal(10, back.GlobalBinding)
        Assert.Equal(9, back.TriggerObjectTables.Tables("CustomObject").Rows(0)("User_ID"))
        ' WM_ID is no data member: the workflow service sets its own.
        Assert.Equal(0, back.WM_ID)
    End Sub

    <Fact>
    Public Sub SeveralChangedRowsReportTheTableWithoutColumns()
        Dim obj As CustomObject = ChangedCustomObject()
        ' A second changed row, this one added, makes the object report the table with no columns.
        obj.Tables.CustomObject.Rows.Add(5, 10, "<y/>", 3, Date.Today, Date.Today)
        obj.SetAlteredColumns()
        Assert.Empty(obj.AlteredColumns("CustomObject"))

        ' An object without a Tables property cannot report its changes.
        Assert.Throws(Of TraceableException)(Sub() Call New ObjectBase().SetAlteredColumns())
    End Sub

    <Fact>
    Public Sub TaskSettingsShowNotSetUntilChosenAndGoIntoTheTaskMetaData()
        Dim assignTo As New TaskAssignment
        ' An assignment with nothing chosen shows "Not Set".
        Assert.Equal("Not Set", assignTo.Value)
        assignTo.AssignedRolesIDs = "4,5"
        assignTo.AssignedRoles = "Credit; Sales"
        assignTo.BPS_ID = 11
        ' Once roles are chosen, Value shows their names.
        Assert.Equal("Credit; Sales", assignTo.Value)

        Dim review As New TaskReviewAction
        Assert.Equal("Not Set", review.ToString())
        review.WM_ID = 8
        review.WorkflowDescription = "Second review"

        ' Each setting must give the same ToString after an XML round trip.
        For Each item As Object In {assignTo, review, New TaskPriority With {.PriorityID = "2", .Priority = "High"}}
            Dim strXml As String = GenericFunctions.SerialiseObjectToXML(item)
            Dim back As Object = GenericFunctions.DeSerialiseObjectFromXML(strXml, item.GetType())
            Assert.Equal(item.ToString(), back.ToString())
        Next
        Dim reviewBack As TaskReviewAction = GenericFunctions.DeSerialiseObjectFromXML(GenericFunctions.SerialiseObjectToXML(review), GetType(TaskReviewAction))
        ' Unlike the data contract in the first test, the XML form keeps WM_ID.
        Assert.Equal(8, reviewBack.WM_ID)
    End Sub

    <Fact>
    Public Sub TraceableExceptionReportsTheFirstFaultThroughRethrows()
        ' This overload takes module and method names as text.
        Dim inner As New TraceableException(New InvalidOperationException("disk full"), "FileHandling", "WriteFile")
        Dim outer As New TraceableException(inner, New Filter(), "Save")

        ' RootException reaches the first, innermost fault, and the module and method come from
        ' the inner TraceableException, not from the outer "Save".
        Assert.Equal("disk full", outer.RootException.Message)
        Assert.Equal("FileHandling", outer.ModName)
        Assert.Equal("WriteFile", outer.MethodName)
        Assert.Same(inner, outer.InnerException)
        ' When the inner exception is not a TraceableException, ModName is the full type name of
        ' the object passed in.
        Assert.Equal("callatro.workQ.CommonObjects.Filter", New TraceableException(New Exception("x"), New Filter(), "Save").ModName)
    End Sub

End Class
