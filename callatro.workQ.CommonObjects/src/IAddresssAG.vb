' Declares the WCF service contract for address records: saving an address, searching by filter
' for a list of integer IDs, and fetching one Address or an AddressView by filter. Every operation
' takes the caller's workQEnvironment and may return an AuthenticationException fault.
Imports System.ServiceModel
Imports System.Security.Authentication

<ServiceContract()> _
Public Interface IAddresssAG
    Inherits IContractBase

    <OperationContract(), FaultContract(GetType(AuthenticationException))> _
    Function UpdateAddress(ByVal Address As Address, ByVal workQEnvironment As workQEnvironment) As Address
    <OperationContract(), FaultContract(GetType(AuthenticationException))> _
    Function SearchAddresss(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer)
    <OperationContract(), FaultContract(GetType(AuthenticationException))> _
    Function GetAddresss(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Address
    <OperationContract(), FaultContract(GetType(AuthenticationException))> _
    Function GetAddresssView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As AddressView
End Interface
