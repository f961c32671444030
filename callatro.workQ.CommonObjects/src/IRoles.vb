Imports System.ServiceModel

#Region "Interface"
''' <summary>
''' The role service contract: the standard operations of IRolesAG.
''' </summary>
<ServiceContract()> _
Public Interface IRoles
    Inherits IRolesAG

End Interface
#End Region
