' Holds the diagram objects an activity needs: a Mindscape diagram surface, its flow diagram
' model, a process-modeller host, and contact and user result caches. Consumers such as the email
' activity keep one holder and walk FlowDiag.Nodes through it to find other activities.
Imports callatro.workQ.CommonObjects
Imports Mindscape.WpfDiagramming.FlowDiagrams
Imports Mindscape.WpfDiagramming.Foundation


<Serializable()> _
Public Class DiagSurfaceHolder
    ''' <summary>
    ''' Only the two caches are left unmarked, so a serialized holder keeps them but loses the
    ''' surface, diagram and host, which come back as Nothing.
    ''' </summary>
    <NonSerialized()> Private _DiagSurface As DiagramSurface
    <NonSerialized()> Private _FlowDiag As Object
    <NonSerialized()> Private _ProcessModellerHost As Object

    Public Property ContactsCache As ResultsView
    Public Property UsersCache As ResultsView

    Public ReadOnly Property DiagSurface As DiagramSurface
        Get
            Return _DiagSurface
        End Get
    End Property

    Public ReadOnly Property FlowDiag As Object
        Get
            Return _FlowDiag
        End Get
    End Property

    Public Sub New(diagSurface As DiagramSurface, ByRef processModellerHost As Object)
        Me.New(diagSurface)
        _ProcessModellerHost = processModellerHost
    End Sub

    Public Sub New(diagSurface As DiagramSurface)
        _DiagSurface = diagSurface
        ' CType throws InvalidCastException when the surface's Diagram is not a FlowDiagramModel.
        _FlowDiag = CType(diagSurface.Diagram, FlowDiagramModel)
    End Sub

    Public Sub New(flowDiag As FlowDiagramModel)
        _FlowDiag = flowDiag
    End Sub

    Public Sub New(flowDiag As Object)
        _FlowDiag = flowDiag
    End Sub

    Public Property ProcessModellerHost As Object
        Get
            Return _ProcessModellerHost
        End Get
        Set(value As Object)
            _ProcessModellerHost = value
        End Set
    End Property

End Class
