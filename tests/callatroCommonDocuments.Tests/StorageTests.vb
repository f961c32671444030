Imports System.IO

' The blob store, through the local development store (azurite).
Public Class BlobStorageClientTests
    ''' <summary>
    ''' xUnit builds a new class instance for each test, so each test gets its own container. The
    ''' 32-character lower-case hex Guid fits container naming.
    ''' </summary>
    Private ReadOnly Container As String = "d1-" & Guid.NewGuid().ToString("N")

    <Fact>
    Public Sub StoresListsReadsAndDeletesABlob()
        Dim content As Byte() = Text.Encoding.UTF8.GetBytes("contract text")
        BlobStorageClient.CreateContainer(Container, False, Nothing, "", "")
        ' The second call, on a container that already exists, must not throw.
        BlobStorageClient.CreateContainer(Container, False, Nothing, "", "")

        Dim stored = BlobStorageClient.CreateBlob(Container, "contract.txt", content, Nothing, "", "")

        Assert.EndsWith("/" & Container & "/contract.txt", stored.Uri.ToString())
        ' The one uploaded blob is the only one listed, with the same Uri that CreateBlob
        ' returned.
        Assert.Equal({stored.Uri}, BlobStorageClient.ListBlobs(Container, Nothing, "", "").Select(Function(b) b.Uri))
        Assert.Contains(BlobStorageClient.ListContainers(Nothing, "", ""), Function(c) c.Uri.AbsolutePath.EndsWith("/" & Container))
        Assert.Equal(content, BlobStorageClient.GetBlob(Container, "contract.txt", Nothing, "", ""))
        BlobStorageClient.DeleteBlob(Container, "contract.txt", Nothing, "", "")
        ' Once the blob is deleted, listing the still-existing container gives an empty result
        ' rather than Nothing.
        Assert.Empty(BlobStorageClient.ListBlobs(Container, Nothing, "", ""))
        BlobStorageClient.DeleteContainer(Container, Nothing, "", "")
    End Sub

    <Fact>
    Public Sub FailuresOfAMissingContainerOrBlob()
        ' For a container that does not exist yet, ListBlobs returns Nothing instead of throwing,
        ' while CreateBlob into it throws.
        Assert.Null(BlobStorageClient.ListBlobs(Container, Nothing, "", ""))
        Assert.Throws(Of Exception)(Function() BlobStorageClient.CreateBlob(Container, "a.txt", {1}, Nothing, "", ""))
        BlobStorageClient.CreateContainer(Container, False, Nothing, "", "")
        Dim ex = Assert.Throws(Of Exception)(Function() BlobStorageClient.GetBlob(Container, "a.txt", Nothing, "", ""))
        Assert.Contains("does not exist", ex.Message)
        ' Deleting an absent blob throws, and so does deleting the container a second time;
        ' ThrowsAny accepts a derived exception type there.
        Assert.Throws(Of Exception)(Sub() BlobStorageClient.DeleteBlob(Container, "a.txt", Nothing, "", ""))
        BlobStorageClient.DeleteContainer(Container, Nothing, "", "")
        Assert.ThrowsAny(Of Exception)(Sub() BlobStorageClient.DeleteContainer(Container, Nothing, "", ""))
    End Sub
End Class

' The reliable queue, through the local development store (azurite).
Public Class QueueStorageTests
    Public Class DocumentRequest
        Public Property WIID As Integer
        Public Property Title As String
    End Class

    ''' <summary>
    ''' This type has no parameterless constructor; the test expects Put to throw for it.
    ''' </summary>
    Public Class Unserialisable
        Public Sub New(ByVal stream As Stream)
        End Sub
    End Class

    ''' <summary>
    ''' A queue name for each test instance, for the same reason as the blob container.
    ''' </summary>
    Private ReadOnly QueueName As String = "d2-" & Guid.NewGuid().ToString("N")

    <Fact>
    Public Sub PutsCountsGetsAndDeletesMessages()
        Using queue As New QueueStorage(Of DocumentRequest)("", "", QueueName)
            queue.Put(New DocumentRequest With {.WIID = 7, .Title = "first"})
            queue.Put(New DocumentRequest With {.WIID = 8, .Title = "second"})
            Assert.Equal(2, queue.GetLength())

            ' The titles are sorted before comparing, so the test does not depend on the order in
            ' which the queue hands the messages back.
            Dim received As List(Of DocumentRequest) = queue.Get(5, 30)

            Assert.Equal({"first", "second"}, received.Select(Function(m) m.Title).OrderBy(Function(t) t))
            ' Received messages are not handed out again before they are deleted, so a second Get
            ' is empty.
            Assert.Empty(queue.Get())
            ' Delete takes the received object and reports success for each message; afterwards
            ' the queue length is 0.
            Assert.All(received, Sub(m) Assert.True(queue.Delete(m)))
            Assert.Equal(0, queue.GetLength())
        End Using
    End Sub

    <Fact>
    Public Sub RefusesWhatItCannotCarryOrDelete()
        Using queue As New QueueStorage(Of DocumentRequest)("", "", QueueName)
            ' A message that was never received from the queue cannot be deleted, and Delete
            ' reports this with False rather than throwing.
            Assert.False(queue.Delete(New DocumentRequest With {.WIID = 7}))
        End Using
        Using queue As New QueueStorage(Of Unserialisable)("", "", QueueName)
            Assert.ThrowsAny(Of Exception)(Sub() queue.Put(New Unserialisable(Stream.Null)))
        End Using
    End Sub
End Class

' The S3 store, through moto_server.
Public Class S3Tests
    Private ReadOnly Bucket As String = "d3-" & Guid.NewGuid().ToString("N")

    Public Sub New()
        ' The AWS SDK reads AWS_ENDPOINT_URL_S3 as the S3 endpoint. It defaults to the local
        ' server on port 5000 only when the environment has not already set it.
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable("AWS_ENDPOINT_URL_S3")) Then
            Environment.SetEnvironmentVariable("AWS_ENDPOINT_URL_S3", "http://127.0.0.1:5000")
        End If
    End Sub

    <Fact>
    Public Sub UploadsListsDownloadsAndDeletesAFile()
        Dim content As Byte() = Text.Encoding.UTF8.GetBytes("quarter one")
        Using store As New S3("test", "test", Bucket)
            ' The third argument is a folder that becomes the key prefix, so the object key is
            ' "reports/q1.pdf".
            store.UploadFile(content, "q1.pdf", "reports")

            ' ListFiles filters on the name start "q" within the folder and returns full keys.
            Assert.Equal({"reports/q1.pdf"}, store.ListFiles("q", "reports"))
            Assert.Equal(content, store.DownloadFile("q1.pdf", "reports"))
            store.DeleteFile("q1.pdf", "reports")
            Assert.Empty(store.ListFiles("q", "reports"))
        End Using
    End Sub

    <Fact>
    Public Sub ListsKeysBeyondTheFirstThousand()
        Using store As New S3("test", "test", Bucket)
            ' 1001 keys is one more than S3 returns in a single listing page, so the count shows
            ' that ListFiles follows continuation. The 0000 format makes key order match number
            ' order, which puts p1000 last.
            For i As Integer = 0 To 1000
                store.UploadFile({1}, "p" & i.ToString("0000") & ".pdf", "pages")
            Next

            Dim keys As List(Of String) = store.ListFiles("p", "pages")

            Assert.Equal(1001, keys.Count)
            Assert.Equal("pages/p1000.pdf", keys.Last())
        End Using
    End Sub

    <Fact>
    Public Sub ErrorPaths()
        Using store As New S3("test", "test", Bucket)
            ' Nothing for the content, or an empty name, is rejected with ArgumentException.
            Assert.Throws(Of ArgumentException)(Function() store.UploadFile(Nothing, "a.txt"))
            Assert.Throws(Of ArgumentException)(Function() store.DownloadFile(""))
            Assert.Throws(Of Amazon.S3.AmazonS3Exception)(Function() store.DownloadFile("missing.txt"))
            ' Deleting a key that does not exist does not throw.
            store.DeleteFile("missing.txt")
        End Using
        ' With a new bucket name and False as the last constructor argument, no bucket exists, and
        ' the upload fails with a message saying so.
        Using store As New S3("test", "test", "d3-none-" & Guid.NewGuid().ToString("N"), False)
            Dim ex = Assert.Throws(Of Exception)(Function() store.UploadFile({1}, "a.txt"))
            Assert.Contains("bucket does not exist", ex.Message)
        End Using
    End Sub
End Class

' The file-system store, under a temporary folder (given in place of the drive letter).
Public Class FileSystemTests
    <Fact>
    Public Sub StoresReadsAndDeletesABlob()
        ' The store builds its path as root & ":\workQStorage", using root where a drive letter
        ' would go. Here root is a folder under a unique temp directory.
        Dim root As String = Path.Combine(Path.GetTempPath(), "d4-" & Guid.NewGuid().ToString("N"), "D")
        Try
            ' A blob can be written only after CreateContainer has made the folder for that number
            ' and container.
            Assert.Throws(Of DirectoryNotFoundException)(Sub() FileSystem.CreateBlob("docs", "a.pdf", {1, 2}, 42, root))
            FileSystem.CreateContainer("docs", 42, root)
            FileSystem.CreateBlob("docs", "a.pdf", {1, 2}, 42, root)

            ' Files land at workQStorage\42\docs\a.pdf: the number first, then the container, then
            ' the blob name.
            Assert.True(File.Exists(Path.Combine(root & ":\workQStorage", "42", "docs", "a.pdf")))
            Assert.Equal(New Byte() {1, 2}, FileSystem.GetBlob("docs", "a.pdf", 42, root))
            FileSystem.DeleteBlob("docs", "a.pdf", 42, root)
            ' A second delete of the same blob does not throw, but reading the blob afterwards
            ' throws FileNotFoundException.
            FileSystem.DeleteBlob("docs", "a.pdf", 42, root)
            Assert.Throws(Of FileNotFoundException)(Function() FileSystem.GetBlob("docs", "a.pdf", 42, root))
        Finally
            ' Removing the root's parent deletes the unique temp folder and everything written
            ' under it.
            Directory.Delete(Path.GetDirectoryName(root), True)
        End Try
    End Sub
End Class

' Document.Upload reads its settings and routes by storage method; in Azure it stores in blob storage
' (credentials "/" give an empty account and key: the local development store, azurite).
Public Class DocumentTests
    ''' <summary>
    ''' Credentials are one string split on "/": "ann/secret/x" gives user "ann" and password
    ''' "secret", while "/" gives two empty parts.
    ''' </summary>
    Private Shared Function Settings(ByVal credentials As String) As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {
            {"AttachmentStorageURL", "http://127.0.0.1:10000/devstoreaccount1"},
            {"AttachmentStorageAppNameAndVer", "workQ-1.0"},
            {"AttachmentStorageCredentials", credentials},
            {"AttachmentStorageMethod", "Azure"}}
    End Function

    <Fact>
    Public Sub UploadTakesSettingsAndRoutesByMethod()
        Dim doc As New Document()
        ' Container and blob names are empty here; only the settings read into the document are
        ' checked, not whether anything was stored.
        doc.Upload(Settings("ann/secret/x"), {1}, "", "")

        Assert.Equal(Document.DocTypes.Azure, doc.DocType)
        Assert.Equal("ann", doc.UserName)
        Assert.Equal("secret", doc.Password)
        Assert.Equal("workQ-1.0", doc.AppNameAndVersion)
    End Sub

    <Fact>
    Public Sub UploadStoresTheBytesDeleteRemovesThemARefusedStoreFails()
        Dim container As String = "d5-" & Guid.NewGuid().ToString("N")
        Dim doc As New Document()
        BlobStorageClient.CreateContainer(container, False, Nothing, "", "")

        doc.Upload(Settings("/"), {4, 5, 6}, container, "contract.pdf")
        ' A successful store sets Status to Uploaded, and the bytes read back unchanged.
        Assert.Equal(Document.DocStatus.Uploaded, doc.Status)
        Assert.Equal(New Byte() {4, 5, 6}, BlobStorageClient.GetBlob(container, "contract.pdf", Nothing, "", ""))
        doc.Delete(Settings("/"), Nothing, container, "contract.pdf")
        Assert.Empty(BlobStorageClient.ListBlobs(container, Nothing, "", ""))
        BlobStorageClient.DeleteContainer(container, Nothing, "", "")

        ' The store refuses a blob in a container it does not have.
        doc.Upload(Settings("/"), {4}, container & "x", "contract.pdf")
        ' The container name with "x" appended was never created, so the store refuses the blob
        ' and Upload records Failed instead of throwing.
        Assert.Equal(Document.DocStatus.Failed, doc.Status)
    End Sub

    <Fact>
    Public Sub UploadRefusesMissingSettingsOrCredentials()
        Dim missing = Settings("ann/secret")
        missing.Remove("AttachmentStorageURL")
        ' A missing setting surfaces as the dictionary's KeyNotFoundException.
        Assert.Throws(Of KeyNotFoundException)(Sub() Call New Document().Upload(missing, {1}, "", ""))
        ' Credentials with no "/" have no password part, and Upload fails with
        ' IndexOutOfRangeException.
        Assert.Throws(Of IndexOutOfRangeException)(Sub() Call New Document().Upload(Settings("ann"), {1}, "", ""))
    End Sub
End Class
