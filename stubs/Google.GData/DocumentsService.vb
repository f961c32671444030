' Stand-in for the Google Data API client (Google.GData): the documents service, as part 003 calls it. The
' service was retired and can't be reached, so this only holds what it is given.

Namespace Documents

    ''' <summary>The Google documents service for one application and its user.</summary>
    Public Class DocumentsService
        Private ReadOnly ApplicationName As String
        Private UserName As String
        Private Password As String

        Public Sub New(ByVal applicationName As String)
            Me.ApplicationName = applicationName
        End Sub

        Public Sub setUserCredentials(ByVal userName As String, ByVal password As String)
            Me.UserName = userName
            Me.Password = password
        End Sub
    End Class

End Namespace
