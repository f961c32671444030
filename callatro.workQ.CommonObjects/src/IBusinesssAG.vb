' Declares the WCF contract for Business objects: one update, one search and two reads, each
' taking a Business or a Filter plus a workQEnvironment, and each able to send
' AuthenticationException back as a typed fault.
Imports System.ServiceModel
Imports System.Security
Imports System.Security.Authentication

#Region "Public Enumerations"

#End Region

#Region "Interface"
<ServiceContract()> _
Public Interface IBusinesssAG
    Inherits IContractBase

#Region "Standard Methods"

    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function UpdateBusiness(ByVal Business As Business, ByVal workQEnvironment As workQEnvironment) As Business

    <FaultContract(GetType(AuthenticationException))> _
    <OperationContract()> _
    Function SearchBusinesss(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer)

    ''' <summary>
    ''' Despite the plural name this returns one Business, while SearchBusinesss returns only
    ''' integers.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function GetBusinesss(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Business

    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function GetBusinesssView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As BusinessView

#End Region

#Region "Other Methods"

#End Region

End Interface
#End Region
