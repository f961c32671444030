' Extends the attachment contract with a search by text and user ID that returns a DataSet, a
' fetch without binary content, and lock and unlock calls that return the attachment. Unlike the
' inherited operations, these declare no fault contract.
Imports System.ServiceModel

<ServiceContract()> _
Public Interface IAttachments
    Inherits IAttachmentsAG

    <OperationContract()> _
    Function GetAttachmentMatches(ByVal strSearch As String, ByVal intUserId As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
    <OperationContract()> _
    Function GetAttachmentsWithoutBinary(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Attachment

    <OperationContract()> _
    Function LockAttachment(ByVal Attachment As Attachment, ByVal workQEnvironment As workQEnvironment) As Attachment

    <OperationContract()> _
    Function UnlockAttachment(ByVal Attachment As Attachment, ByVal workQEnvironment As workQEnvironment) As Attachment

End Interface
