' Extends IDocumentsAG with template and storage operations: reading, saving, deleting and listing
' templates, searching storage, and deleting, locking, unlocking and fetching the binary content
' of documents. No member declares a FaultContract, so service exceptions reach clients as untyped
' faults rather than as typed details.
Imports System.ServiceModel
Imports System.Data

#Region "Interface"
<ServiceContract()> _
Public Interface IDocuments
    Inherits IDocumentsAG

#Region "Standard Methods"
    <OperationContract()> Function ExecProcSelectTemplate_MasterByID(ByVal intTemplate_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    ''' <summary>
    ''' Its result is typed Object, so whatever it returns must be a type the WCF serializer already
    ''' knows.
    ''' </summary>
    <OperationContract()> Function ExecProcApplyDsToTemplate_Master(ByVal ds As DataSet, ByVal workQEnvironment As workQEnvironment) As Object
    <OperationContract()> Function OpenTemplate(ByVal intTemplateID As Integer, ByVal workQEnvironment As workQEnvironment) As DocTemplate
    <OperationContract()> Function SaveTemplate(ByVal DocTempl As DocTemplate, ByVal workQEnvironment As workQEnvironment) As Integer
    <OperationContract()> Function DeleteTemplate(ByVal intTemplateID As Integer, ByVal workQEnvironment As workQEnvironment) As Integer
    <OperationContract()> Function GetTemplates(ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> Function GetTemplateManualParamsByTemplate_ID(ByVal intTemplate_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    ''' <summary>
    ''' Enums.StorageSearchType defines only All (0).
    ''' </summary>
    <OperationContract()> Function SearchStorageContents(ByVal strPhrase As String, ByVal searchType As Enums.StorageSearchType, ByVal workQEnvironment As workQEnvironment) As DocumentSearchResult
    <OperationContract()> Function DeleteDocument(ByVal intDocument_ID As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean
    <OperationContract()> Function LockDocument(ByVal Document As Document, ByVal workQEnvironment As workQEnvironment) As Document
    <OperationContract()> Function UnlockDocument(ByVal Document As Document, ByVal workQEnvironment As workQEnvironment) As Document
    ''' <summary>
    ''' The whole document comes back as one Byte array in a single message, so its size is bounded
    ''' by the binding's message size limits.
    ''' </summary>
    <OperationContract()> Function GetDocumentBinaryByDocumentID(ByVal intDocumentID As Integer, ByVal workQEnvironment As workQEnvironment) As Byte()
#End Region

#Region "Other Methods"

#End Region


End Interface
#End Region
