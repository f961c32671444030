Imports System.ServiceModel

#Region "Interface"
''' <summary>
''' The group service contract: the standard operations of IGroupsAG.
''' </summary>
<ServiceContract()> _
Public Interface IGroups
    Inherits IGroupsAG

End Interface
#End Region
