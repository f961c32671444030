Imports System.ServiceModel

#Region "Interface"
''' <summary>
''' The client service contract: the standard operations of IClientsAG.
''' </summary>
<ServiceContract()> _
Public Interface IClients
    Inherits IClientsAG

End Interface
#End Region
