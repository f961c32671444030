Imports System.ServiceModel

#Region "Interface"
''' <summary>
''' The address service contract: the standard operations of IAddresssAG.
''' </summary>
<ServiceContract()> _
Public Interface IAddresss
    Inherits IAddresssAG

End Interface
#End Region
