Imports System.ServiceModel

#Region "Interface"
''' <summary>
''' The note service contract: the standard operations of INotesAG.
''' </summary>
<ServiceContract()> _
Public Interface INotes
    Inherits INotesAG

End Interface
#End Region
