' Declares the WCF contract for Document objects: update, search and two reads, each taking a
' workQEnvironment and declaring AuthenticationException as a typed fault; IDocuments extends it.
Imports System.ServiceModel
Imports System.Security
Imports System.Security.Authentication

#Region "Interface"
<ServiceContract()> _
Public Interface IDocumentsAG
    Inherits IContractBase

#Region "Standard Methods"
    <FaultContract(GetType(AuthenticationException))> _
    <OperationContract()> _
    Function UpdateDocument(ByVal Document As Document, ByVal workQEnvironment As workQEnvironment) As Document

    <FaultContract(GetType(AuthenticationException))> _
    <OperationContract()> _
    Function SearchDocuments(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer)

    ''' <summary>
    ''' One Document comes back despite the plural name; only SearchDocuments returns a List(Of
    ''' Integer), and GetDocumentsView returns a DocumentView.
    ''' </summary>
    <FaultContract(GetType(AuthenticationException))> _
    <OperationContract()> _
    Function GetDocuments(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Document

    <FaultContract(GetType(AuthenticationException))> _
    <OperationContract()> _
    Function GetDocumentsView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As DocumentView
#End Region

#Region "Other Methods"

#End Region

End Interface
#End Region
