' Declares the base WCF contract for attachments: update, search by filter for integer IDs, and
' fetch one Attachment or an AttachmentView. Each operation receives the workQEnvironment and can
' return AuthenticationException as a declared fault.
Imports System.ServiceModel
Imports System.Security.Authentication

<ServiceContract()> _
Public Interface IAttachmentsAG
    Inherits IContractBase

    <OperationContract(), FaultContract(GetType(AuthenticationException))> _
    Function UpdateAttachment(ByVal Attachment As Attachment, ByVal workQEnvironment As workQEnvironment) As Attachment
    <OperationContract(), FaultContract(GetType(AuthenticationException))> _
    Function SearchAttachments(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer)
    <OperationContract(), FaultContract(GetType(AuthenticationException))> _
    Function GetAttachments(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Attachment
    <OperationContract(), FaultContract(GetType(AuthenticationException))> _
    Function GetAttachmentsView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As AttachmentView
End Interface
