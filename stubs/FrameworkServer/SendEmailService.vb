' Part of the stand-in for the workQ framework server (see Program.vb): the /workQBase.svc/SendEmail endpoint.
' Operations that no code of the project calls throw NotSupportedException.

Public Class SendEmailService
    Implements ISendEmail

    Public Function SendEmail(ByVal strMailFrom As String, ByVal emailRecipients As EmailRecipients, ByVal strSubject As String, ByVal strMsgBody As String, ByVal IsBodyHTML As Boolean, ByVal AttachedDocumentIDs() As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements ISendEmail.SendEmail
        Throw New NotSupportedException()
    End Function

    Public Function SendEmailDocBody(ByVal strMailFrom As String, ByVal emailRecipients As EmailRecipients, ByVal strSubject As String, ByVal intATM_ID_Body As Integer, ByVal IsBodyHTML As Boolean, ByVal AttachedDocumentIDs() As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements ISendEmail.SendEmailDocBody
        Throw New NotSupportedException()
    End Function

    Public Function SendEmailDocBodyWithDynamicSection(ByVal strMailFrom As String, ByVal emailRecipients As EmailRecipients, ByVal strSubject As String, ByVal intATM_ID_Body As Integer, ByVal strSectionCode As String, ByVal params As Dictionary(Of String, String), ByVal paramsRepeated As List(Of Dictionary(Of String, String)), ByVal IsBodyHTML As Boolean, ByVal AttachedDocumentIDs() As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements ISendEmail.SendEmailDocBodyWithDynamicSection
        Throw New NotSupportedException()
    End Function

    Public Function ExecProcGetEmailFromBindingAndRole(ByVal GBinding As Integer, ByVal intOwnerID As Integer, ByVal strRoleID As String, ByVal workQEnvironment As workQEnvironment) As String Implements ISendEmail.ExecProcGetEmailFromBindingAndRole
        Throw New NotSupportedException()
    End Function

End Class
