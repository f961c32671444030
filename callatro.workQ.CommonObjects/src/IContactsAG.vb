' Declares the WCF contract for Contact objects: update, search and two reads, each taking a
' workQEnvironment and declaring AuthenticationException as a typed fault; IContacts builds on it.
Imports System.Security
Imports System.Security.Authentication
Imports System.ServiceModel

#Region "Public Enumerations"

#End Region

#Region "Interface"
<ServiceContract()> _
Public Interface IContactsAG
    Inherits IContractBase

#Region "Standard Methods"
    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function UpdateContact(ByVal Contact As Contact, ByVal workQEnvironment As workQEnvironment) As Contact

    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function SearchContacts(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer)

    ''' <summary>
    ''' One Contact comes back despite the plural name; SearchContacts returns a List(Of Integer)
    ''' and GetContactsView a ContactView.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function GetContacts(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Contact

    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function GetContactsView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As ContactView


#End Region

#Region "Other Methods"

#End Region

End Interface
#End Region
