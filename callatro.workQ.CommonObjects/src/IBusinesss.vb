Imports System.ServiceModel

#Region "Interface"
''' <summary>
''' The business service contract: the standard operations of IBusinesssAG.
''' </summary>
<ServiceContract()> _
Public Interface IBusinesss
    Inherits IBusinesssAG

End Interface
#End Region
