' Declares the WCF contract for Client objects with the same four-operation shape as the other
' object contracts; every member declares AuthenticationException as a typed fault.
Imports System.ServiceModel
Imports System.Security
Imports System.Security.Authentication

#Region "Public Enumerations"

#End Region

#Region "Interface"
<ServiceContract()> _
Public Interface IClientsAG
    Inherits IContractBase

#Region "Standard Methods"
    ''' <summary>
    ''' The brackets around Client only escape the identifier; the parameter and the result are both
    ''' the Client type.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function UpdateClient(ByVal [Client] As Client, ByVal workQEnvironment As workQEnvironment) As [Client]

    ''' <summary>
    ''' Listing FaultContract before OperationContract works the same, since attribute order carries
    ''' no meaning.
    ''' </summary>
    <FaultContract(GetType(AuthenticationException))> _
    <OperationContract()> _
    Function SearchClients(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer)

    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function GetClients(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As [Client]

    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function GetClientsView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As ClientView

#End Region

#Region "Other Methods"

#End Region

End Interface
#End Region
