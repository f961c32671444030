Imports System.Diagnostics
Imports System.Net.Http

''' <summary>
''' The running portal. When nothing answers on 127.0.0.1:$WORKQ_CONNECT_PORT (8009), the
''' fixture starts it with workQ_Connect/run/site.sh (the test build has already built it)
''' and stops it again at the end.
''' </summary>
Public Class SiteFixture
    Implements IDisposable

    ''' <summary>
    ''' The port comes from WORKQ_CONNECT_PORT, or 8009 if it is not set. The trailing slash lets
    ''' callers append page paths directly.
    ''' </summary>
    Public ReadOnly BaseUrl As String = "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("WORKQ_CONNECT_PORT"), "8009") & "/"
    ''' <summary>
    ''' Redirects are not followed and cookies are not kept, so tests see raw 302 responses and no
    ''' session carries over between requests.
    ''' </summary>
    Public ReadOnly Client As HttpClient = New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False, .UseCookies = False}) With {.Timeout = TimeSpan.FromMinutes(2)}
    ''' <summary>
    ''' This is set only when the fixture started the site itself, so Dispose never stops a site
    ''' that was already running.
    ''' </summary>
    Private ReadOnly mboolStarted As Boolean

    Public Sub New()
        If Not Answers() Then
            RunSiteScript("start --no-build")
            mboolStarted = True
        End If
    End Sub

    Private Function Answers() As Boolean
        Try
            ' Any HTTP response, even an error status, counts as answering. Only an exception,
            ' such as a refused connection, gives False.
            Client.GetAsync(BaseUrl & "DataService.asmx").Result.Dispose()
            Return True
        Catch
            Return False
        End Try
    End Function

    Private Shared Sub RunSiteScript(ByVal strArgs As String)
        Dim dir As New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' This walks up from the test output folder to the first ancestor that contains
        ' workQ_Connect.
        While Not IO.Directory.Exists(IO.Path.Combine(dir.FullName, "workQ_Connect"))
            dir = dir.Parent
        End While
        Dim psi As New ProcessStartInfo("sh", IO.Path.Combine(dir.FullName, "workQ_Connect", "run", "site.sh") & " " & strArgs) With {.UseShellExecute = False}
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
            ' A non-zero exit makes the fixture's constructor throw, which fails every test in the
            ' "site" collection.
            If p.ExitCode <> 0 Then Throw New InvalidOperationException("site.sh " & strArgs & " failed with " & p.ExitCode)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If mboolStarted Then RunSiteScript("stop")
    End Sub
End Class

''' <summary>
''' This ties the "site" name used by the test classes to one SiteFixture shared for the whole
''' collection.
''' </summary>
<CollectionDefinition("site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of SiteFixture)
End Class
