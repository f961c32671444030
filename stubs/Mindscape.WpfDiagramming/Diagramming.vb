' Stand-in for the Mindscape WpfDiagramming library (a WPF diagram designer). Part 005 only reads a flow
' diagram: the surface's diagram, the diagram's nodes and the activity each node carries as Data. No
' drawing, layout or editing is here.

Namespace Foundation

    ''' <summary>An element that can be connected in a diagram; Data is the object it carries.</summary>
    Public Interface IDiagramConnectable
        Property Data As Object
    End Interface

    ''' <summary>A node of a diagram.</summary>
    Public Interface IDiagramNode
        Inherits IDiagramConnectable
    End Interface

    ''' <summary>The designer surface: it shows one diagram model.</summary>
    Public Class DiagramSurface
        Public Property Diagram As Object
    End Class

End Namespace

Namespace FlowDiagrams

    ''' <summary>A flow diagram: its nodes in the order they were added.</summary>
    Public Class FlowDiagramModel
        Private ReadOnly mNodes As New List(Of Foundation.IDiagramNode)

        Public ReadOnly Property Nodes As IList(Of Foundation.IDiagramNode)
            Get
                Return mNodes
            End Get
        End Property
    End Class

End Namespace
