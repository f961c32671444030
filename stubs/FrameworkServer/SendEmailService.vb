' Part of the stand-in for the workQ framework server (see Program.vb): the /workQBase.svc/SendEmail endpoint.
' Operations that no code of the project calls throw NotSupportedException.
' Mail goes out with System.Net.Mail to the SMTP server at WORKQ_SMTP_HOST:WORKQ_SMTP_PORT (default
' 127.0.0.1:2525). Documents are Attachment_Master rows: a body document's text is the body (a Word
' document's HTML, made with Aspose.Words as 005's actSendEmail makes it), and each attached document
' goes as a file. In a body, *|KEY|* is a key of params, and the section named strSectionCode is the
' text between *|<code>|* and *|END:<code>|*.
Imports System.IO
Imports System.Net.Mail
Imports MailAttachment = System.Net.Mail.Attachment

Public Class SendEmailService
    Implements ISendEmail

    Public Function SendEmail(ByVal strMailFrom As String, ByVal emailRecipients As EmailRecipients, ByVal strSubject As String, ByVal strMsgBody As String, ByVal IsBodyHTML As Boolean, ByVal AttachedDocumentIDs() As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements ISendEmail.SendEmail
        Return Send(strMailFrom, emailRecipients, strSubject, strMsgBody, IsBodyHTML, AttachedDocumentIDs, workQEnvironment)
    End Function

    Public Function SendEmailDocBody(ByVal strMailFrom As String, ByVal emailRecipients As EmailRecipients, ByVal strSubject As String, ByVal intATM_ID_Body As Integer, ByVal IsBodyHTML As Boolean, ByVal AttachedDocumentIDs() As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements ISendEmail.SendEmailDocBody
        Return Send(strMailFrom, emailRecipients, strSubject, DocumentText(intATM_ID_Body, workQEnvironment), IsBodyHTML, AttachedDocumentIDs, workQEnvironment)
    End Function

    Public Function SendEmailDocBodyWithDynamicSection(ByVal strMailFrom As String, ByVal emailRecipients As EmailRecipients, ByVal strSubject As String, ByVal intATM_ID_Body As Integer, ByVal strSectionCode As String, ByVal params As Dictionary(Of String, String), ByVal paramsRepeated As List(Of Dictionary(Of String, String)), ByVal IsBodyHTML As Boolean, ByVal AttachedDocumentIDs() As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements ISendEmail.SendEmailDocBodyWithDynamicSection
        Dim strBody As String = DocumentText(intATM_ID_Body, workQEnvironment)
        Dim strStart As String = "*|" & strSectionCode & "|*"
        Dim strEnd As String = "*|END:" & strSectionCode & "|*"
        Dim intStart As Integer = strBody.IndexOf(strStart)
        Dim intEnd As Integer = strBody.IndexOf(strEnd)
        If intStart >= 0 AndAlso intEnd > intStart Then
            Dim strSection As String = strBody.Substring(intStart + strStart.Length, intEnd - intStart - strStart.Length)
            strBody = strBody.Substring(0, intStart) & String.Concat(paramsRepeated.Select(Function(entry) Merge(strSection, entry))) & strBody.Substring(intEnd + strEnd.Length)
        End If
        Return Send(strMailFrom, emailRecipients, strSubject, Merge(strBody, params), IsBodyHTML, AttachedDocumentIDs, workQEnvironment)
    End Function

    Public Function ExecProcGetEmailFromBindingAndRole(ByVal GBinding As Integer, ByVal intOwnerID As Integer, ByVal strRoleID As String, ByVal workQEnvironment As workQEnvironment) As String Implements ISendEmail.ExecProcGetEmailFromBindingAndRole
        Return ExecProcColumn(Of String)("GetEmailFromBindingAndRole", workQEnvironment, "GBinding_ID", GBinding, "Owner_ID", intOwnerID, "RoleID", strRoleID)(0)
    End Function

    Private Shared Function Send(strFrom As String, recipients As EmailRecipients, strSubject As String, strBody As String, boolIsHtml As Boolean, documentIDs() As Integer, env As workQEnvironment) As Boolean
        Using message As New MailMessage With {.From = New MailAddress(strFrom), .Subject = strSubject, .Body = strBody, .IsBodyHtml = boolIsHtml}
            AddAddresses(message.To, recipients.To)
            AddAddresses(message.CC, recipients.CC)
            AddAddresses(message.Bcc, recipients.BCC)
            For Each intATM_ID As Integer In If(documentIDs, New Integer() {})
                For Each document As DataRow In TableHandlers.ExecProcSelectAttachment_MasterByID(intATM_ID, Nothing, Nothing, env).Tables(0).Rows
                    message.Attachments.Add(New MailAttachment(New MemoryStream(DirectCast(document("Attachment"), Byte())), CStr(document("Filename"))) With {.ContentId = CStr(intATM_ID)})
                Next
            Next
            Using client As New SmtpClient(If(Environment.GetEnvironmentVariable("WORKQ_SMTP_HOST"), "127.0.0.1"), CInt(If(Environment.GetEnvironmentVariable("WORKQ_SMTP_PORT"), "2525")))
                client.Send(message)
            End Using
        End Using
        Return True
    End Function

    Private Shared Sub AddAddresses(addresses As MailAddressCollection, strList As String)
        For Each strAddress As String In If(strList, "").Split({";"c, ","c}, StringSplitOptions.RemoveEmptyEntries)
            If strAddress.Trim() <> "" Then addresses.Add(strAddress.Trim())
        Next
    End Sub

    ''' <summary>The text of the document (Attachment_Master row) with that ID, a .docx as HTML; "" when there is none.</summary>
    Private Shared Function DocumentText(intATM_ID As Integer, env As workQEnvironment) As String
        Dim documents As DataTable = TableHandlers.ExecProcSelectAttachment_MasterByID(intATM_ID, Nothing, Nothing, env).Tables(0)
        If documents.Rows.Count = 0 Then Return ""
        Dim binDocument As Byte() = DirectCast(documents.Rows(0)("Attachment"), Byte())
        If Not String.Equals(Path.GetExtension(documents.Rows(0)("Filename").ToString()), ".docx", StringComparison.OrdinalIgnoreCase) Then Return Text.Encoding.UTF8.GetString(binDocument)
        Using html As New MemoryStream()
            Call New Aspose.Words.Document(New MemoryStream(binDocument)).Save(html, Aspose.Words.SaveFormat.Html)
            Return Text.Encoding.UTF8.GetString(html.ToArray())
        End Using
    End Function

    Private Shared Function Merge(strText As String, values As Dictionary(Of String, String)) As String
        For Each kvp As KeyValuePair(Of String, String) In If(values, New Dictionary(Of String, String))
            strText = strText.Replace(kvp.Key, kvp.Value)
        Next
        Return strText
    End Function

End Class
