''' <summary>The diagram-surface holder and the placeholder activity.</summary>
Public Class DesignerHelperTests

    <Fact>
    Public Sub HolderReadsTheSurfacesFlowDiagram()
        Dim model As New FlowDiagramModel
        ' The holder exposes the surface's Diagram object as FlowDiag.
        Dim holder As New DiagSurfaceHolder(New DiagramSurface With {.Diagram = model})

        Assert.Same(model, holder.FlowDiag)
        ' A Diagram that is not a FlowDiagramModel makes the holder's constructor throw
        ' InvalidCastException.
        Assert.Throws(Of InvalidCastException)(Function() New DiagSurfaceHolder(New DiagramSurface With {.Diagram = New Object}))
    End Sub

    <Fact>
    Public Sub ActivityOnADiagramSerialisesWithoutTheDiagram()
        Dim code As New actCode("Code", "Code", "1", Nothing)
        code.DecisionRule.Code = "Code1.HasExecuted = True"
        code.InitDiagSurface(DiagramNode.HolderFor(code))

        ' A binary round trip keeps the rule code and the holder object, but the copy's holder has
        ' no diagram.
        Dim copy As actCode = CType(GenericFunctions.DeserialiseObjectFromBinary(GenericFunctions.SerialiseObjectToBinary(code)), actCode)

        Assert.Equal("Code1.HasExecuted = True", copy.DecisionRule.Code)
        Assert.NotNull(copy.DiagramSurfaceHolder)
        Assert.Null(copy.DiagramSurfaceHolder.FlowDiag)
    End Sub

    <Fact>
    Public Sub PlaceholderCarriesItsIdsButCannotRun()
        Dim placeholder As New ActivityPlaceholder With {.TaskMaster_ID = 5, .GlobalBinding = 3, .User_ID = {7}}

        ' GetWIO gives the placeholder's TaskMaster_ID, GlobalBinding and User_ID values back
        ' through IWorkflowInfo.
        Dim info As IWorkflowInfo = placeholder.GetWIO()

        Assert.Equal(5, info.TaskMaster_ID)
        Assert.Equal(3, info.GlobalBinding)
        Assert.Equal({7}, info.User_ID)
        ' Execute, Resume and Undo all throw NotImplementedException.
        Assert.Throws(Of NotImplementedException)(Sub() placeholder.Execute(Nothing))
        Assert.Throws(Of NotImplementedException)(Sub() placeholder.Resume(Nothing))
        Assert.Throws(Of NotImplementedException)(Sub() placeholder.Undo(Nothing))
    End Sub

End Class
