' Stores, and for one backend deletes, attachment bytes in the storage backend named by a settings
' dictionary. Upload and Delete both call ReadSettings first, which fills the shared URL,
' UserName, Password and AppNameAndVersion properties that the Azure and Google helpers then read.
' The Azure path calls BlobStorageClient and reports its outcome through Status. The Google path
' requests a ClientLogin token over HTTP POST.
Imports System.Net
Imports Google.GData.Client
Imports Google.GData.Documents
Imports Google.GData.Extensions
Imports System.IO

Public Class Document
    Public Enum DocStatus
        Uploaded
        Failed
    End Enum
    Public Enum DocTypes
        None
        Google
        Azure
    End Enum
    ''' <summary>
    ''' Only UploadAzureDoc assigns Status; Google uploads and Delete leave it at its previous
    ''' value.
    ''' </summary>
    Public Property Status() As DocStatus
    Public Property URL() As String
    Public Property UserName() As String
    Public Property Password() As String
    Public Property AppNameAndVersion() As String
    Public Property DocType() As DocTypes
    ''' <summary>
    ''' Reads the keys AttachmentStorageURL, AttachmentStorageAppNameAndVer,
    ''' AttachmentStorageCredentials and AttachmentStorageMethod, and a missing key throws
    ''' KeyNotFoundException. In Azure, strDocBinding names the container and strDocCode the blob.
    ''' </summary>
    Public Sub Upload(ByVal ApplicationSettings As Dictionary(Of String, String), ByVal bytDoc() As Byte, ByVal strDocBinding As String, ByVal strDocCode As String)
        Try
            ' Settings must be loaded before the Select, since both upload helpers use the URL and
            ' credentials it stores; a malformed credential value throws here before any backend
            ' is chosen.
            ReadSettings(ApplicationSettings)


            'assign correct document repository type
            Select Case ApplicationSettings("AttachmentStorageMethod")
                ' Values are compared exactly; any other method name uploads nothing and leaves
                ' DocType and Status unchanged.
                Case "Azure"
                    DocType = DocTypes.Azure
                    UploadAzureDoc(bytDoc, strDocBinding, strDocCode)
                Case "GoogleDocsDomain"
                    DocType = DocTypes.Google
                    UploadGoogleDoc(bytDoc)
                Case "GoogleDocsStandAlone"
                    ' Stand-alone mode uses the same upload path as the domain mode but records
                    ' DocType as None.
                    DocType = DocTypes.None
                    UploadGoogleDoc(bytDoc)
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub Delete(ByVal ApplicationSettings As Dictionary(Of String, String), ByVal bytDoc() As Byte, ByVal strDocBinding As String, ByVal strDocCode As String)
        ReadSettings(ApplicationSettings)
        ' Deletion only happens for Azure; for other methods the call just loads the settings.
        ' bytDoc is not used.
        If ApplicationSettings("AttachmentStorageMethod") = "Azure" Then BlobStorageClient.DeleteBlob(strDocBinding, strDocCode, New Uri(URL), UserName, Password)
    End Sub
    Private Sub ReadSettings(ByVal ApplicationSettings As Dictionary(Of String, String))
        URL = ApplicationSettings("AttachmentStorageURL")
        AppNameAndVersion = ApplicationSettings("AttachmentStorageAppNameAndVer")
        Dim UserPass As List(Of String) = Me.lstCredential(ApplicationSettings)
        UserName = UserPass(0)
        Password = UserPass(1)
    End Sub
    ''' <summary>
    ''' The value is split on '/' and only the first two pieces are kept: "u/p/x" gives UserName "u"
    ''' and Password "p", while a value with no '/' throws IndexOutOfRangeException.
    ''' </summary>
    Private Function lstCredential(ByVal ApplicationSettings As Dictionary(Of String, String)) As List(Of String)
        Try
            ' Credentials are stored with username and password separated by '/'. 
            'i.e. UserName/Password
            Dim strCredentials As String = ApplicationSettings("AttachmentStorageCredentials")
            Dim lstUserPass As New List(Of String)

            lstUserPass.Add(strCredentials.Split("/"c)(0))
            lstUserPass.Add(strCredentials.Split("/"c)(1))
            Return lstUserPass
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub UploadAzureDoc(ByVal bytDoc() As Byte, ByVal strContainer As String, ByVal strBlob As String)
        Try
            BlobStorageClient.CreateBlob(strContainer, strBlob, bytDoc, New Uri(URL), UserName, Password)
            Status = DocStatus.Uploaded
        Catch ex As Exception
            ' Azure failures are swallowed and reported only through Status, whereas the Google
            ' path rethrows.
            Status = DocStatus.Failed
        End Try
    End Sub
    Private Sub UploadGoogleDoc(ByVal bytDoc() As Byte)
        Try
            Dim strAuthToken As String = GetGoogleAuthToken()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Function GetGoogleAuthToken() As String
        Dim AuthToken As String = ""
        'A exception is thrown if the user has to solve the Captcha and Firewall
        Try
            Dim Url As String = "https://www.google.com/accounts/ClientLogin"

            Dim HttpRequest As HttpWebRequest = CType(WebRequest.Create(Url), HttpWebRequest)
            ' With this the connection is closed after a HttpWebRequest and a StreamReader
            HttpRequest.KeepAlive = False
            ' The HttpRequest is a Post
            HttpRequest.Method = "POST"
            ' The content type of the HttpRequest is a Form
            HttpRequest.ContentType = "application/x-www-form-urlencoded"


            ' generate request payload for use later
            Dim PostData As Byte() = System.Text.Encoding.ASCII.GetBytes("accountType=HOSTED_OR_GOOGLE&Email=" & Uri.EscapeDataString(If(UserName, "")) & "&Passwd=" & Uri.EscapeDataString(If(Password, "")) & "&service=writely&source=" & Uri.EscapeDataString(If(AppNameAndVersion, "")))
            ' Each field is percent-escaped so '&' or '=' in the credentials cannot split the form
            ' body, and Nothing is sent as an empty string; ContentLength must equal the ASCII
            ' byte count before the request stream is written.
            HttpRequest.ContentLength = PostData.Length

            ' submit the request            
            Using RequestStream As System.IO.Stream = HttpRequest.GetRequestStream()
                RequestStream.Write(PostData, 0, PostData.Length)
                RequestStream.Close()
            End Using


            ' Error status codes make GetResponse throw a WebException, so the OK check only
            ' filters other success codes, which leave the token empty.
            Dim HttpResponse As HttpWebResponse = CType(HttpRequest.GetResponse(), HttpWebResponse)
            If (HttpResponse.StatusCode = HttpStatusCode.OK) Then
                Dim Response As String = ""
                Dim ResponseStreamReader As New System.IO.StreamReader(HttpResponse.GetResponseStream())
                Response = ResponseStreamReader.ReadToEnd()
                ResponseStreamReader.Close()

                ' The token is read from the response
                AuthToken = Response.Substring(Response.IndexOf("Auth="), Response.Length - Response.IndexOf("Auth=") - 1)
                AuthToken = AuthToken.Replace("Auth=", "")
            End If
        Catch ex As Exception
            Throw ex
        End Try
        ' Stays "" when the status is not OK.
        Return AuthToken
    End Function
    Private Function GetGoogleService() As DocumentsService
        Try
            Dim GoogleService As New DocumentsService("workQ")
            GoogleService.setUserCredentials(UserName, Password)
            Return GoogleService
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
