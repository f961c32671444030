' Declares the WCF contract for Group objects: update, search and two reads, each taking a
' workQEnvironment and declaring AuthenticationException as a typed fault.
Imports System.ServiceModel
Imports System.Security
Imports System.Security.Authentication

#Region "Interface"
<ServiceContract()> _
Public Interface IGroupsAG
    Inherits IContractBase

#Region "Standard Methods"
    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function UpdateGroup(ByVal [Group] As Group, ByVal workQEnvironment As workQEnvironment) As Group

    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function SearchGroups(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer)

    ''' <summary>
    ''' Returns one Group despite the plural name; FaultContract is listed first, which changes
    ''' nothing because attribute order has no effect.
    ''' </summary>
    <FaultContract(GetType(AuthenticationException))> _
    <OperationContract()> _
    Function GetGroups(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Group

    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function GetGroupsView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As GroupView

#End Region

#Region "Other Methods"

#End Region

End Interface

#End Region
