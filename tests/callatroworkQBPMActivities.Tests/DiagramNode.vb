''' <summary>A node of the diagram that the designer would build: it carries one activity.</summary>
Public Class DiagramNode
    Implements IDiagramNode

    Public Property Data As Object Implements IDiagramConnectable.Data

    ''' <summary>A holder for a flow diagram whose nodes carry the given activities.</summary>
    Public Shared Function HolderFor(ParamArray activities() As workQBaseActivity) As DiagSurfaceHolder
        Dim model As New FlowDiagramModel
        For Each activity As workQBaseActivity In activities
            model.Nodes.Add(New DiagramNode With {.Data = activity})
        Next
        Return New DiagSurfaceHolder(New DiagramSurface With {.Diagram = model})
    End Function
End Class
