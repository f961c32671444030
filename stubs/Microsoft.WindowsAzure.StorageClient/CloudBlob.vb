' Stand-in for the Azure storage client library v1 (Microsoft.WindowsAzure.StorageClient): the blob client,
' containers and blobs, as part 003 calls them. The work is handed on to NuGet WindowsAzure.Storage.
Imports System.IO
Imports Pkg = Microsoft.WindowsAzure.Storage

''' <summary>A blob or a blob directory found by a listing.</summary>
Public Interface IListBlobItem
    ReadOnly Property Uri As Uri
End Interface

''' <summary>The server failed (status 5xx) or could not be reached.</summary>
Public Class StorageServerException
    Inherits Exception

    Public Sub New()
    End Sub

    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        MyBase.New(message, innerException)
    End Sub

    ''' <summary>Runs a storage call; a server fault comes back as StorageServerException, any other
    ''' failure as the storage library raised it.</summary>
    Friend Shared Function Run(Of T)(ByVal storageCall As Func(Of T)) As T
        Try
            Return storageCall()
        Catch ex As Pkg.StorageException When ex.RequestInformation Is Nothing OrElse ex.RequestInformation.HttpStatusCode >= 500 OrElse TypeOf ex.InnerException Is System.Net.WebException AndAlso CType(ex.InnerException, System.Net.WebException).Response Is Nothing
            Throw New StorageServerException(ex.Message, ex)
        End Try
    End Function
End Class

Public Class CloudBlobClient
    Friend ReadOnly Client As Pkg.Blob.CloudBlobClient

    Friend Sub New(ByVal client As Pkg.Blob.CloudBlobClient)
        Me.Client = client
    End Sub

    ''' <summary>How long one call of this client may take.</summary>
    Public Property Timeout As TimeSpan
        Get
            Return Client.DefaultRequestOptions.MaximumExecutionTime.GetValueOrDefault
        End Get
        Set(ByVal value As TimeSpan)
            Client.DefaultRequestOptions.MaximumExecutionTime = value
        End Set
    End Property

    Public Function ListContainers() As IEnumerable(Of CloudBlobContainer)
        Return StorageServerException.Run(Function() Client.ListContainers().Select(Function(c) New CloudBlobContainer(c)).ToList())
    End Function

    Public Function GetContainerReference(ByVal containerName As String) As CloudBlobContainer
        Return New CloudBlobContainer(Client.GetContainerReference(containerName))
    End Function
End Class

Public Class CloudBlobContainer
    Private ReadOnly Container As Pkg.Blob.CloudBlobContainer

    Friend Sub New(ByVal container As Pkg.Blob.CloudBlobContainer)
        Me.Container = container
    End Sub

    Public ReadOnly Property Uri As Uri
        Get
            Return Container.Uri
        End Get
    End Property

    ''' <summary>Creates the container unless it exists.</summary>
    Public Sub CreateIfNotExist()
        StorageServerException.Run(Function() Container.CreateIfNotExists())
    End Sub

    ''' <summary>Deletes the container and every blob in it.</summary>
    Public Sub Delete()
        StorageServerException.Run(Function()
                                       Container.Delete()
                                       Return True
                                   End Function)
    End Sub

    ''' <summary>The blobs at the top of the container, read at once.</summary>
    Public Function ListBlobs() As IEnumerable(Of IListBlobItem)
        Return StorageServerException.Run(Function() Container.ListBlobs().Select(Function(b) CType(New ListBlobItem(b.Uri), IListBlobItem)).ToList())
    End Function

    Public Function GetBlobReference(ByVal blobName As String) As CloudBlob
        Return New CloudBlob(Container.GetBlobReference(blobName))
    End Function

    Private Class ListBlobItem
        Implements IListBlobItem
        Private ReadOnly ItemUri As Uri

        Public Sub New(ByVal itemUri As Uri)
            Me.ItemUri = itemUri
        End Sub

        Public ReadOnly Property Uri As Uri Implements IListBlobItem.Uri
            Get
                Return ItemUri
            End Get
        End Property
    End Class
End Class

Public Class CloudBlob
    Implements IListBlobItem
    Protected ReadOnly Blob As Pkg.Blob.CloudBlob

    Friend Sub New(ByVal blob As Pkg.Blob.CloudBlob)
        Me.Blob = blob
    End Sub

    ''' <summary>The blob at an absolute address, reached through the client's account.</summary>
    Public Sub New(ByVal blobAddress As String, ByVal client As CloudBlobClient)
        Me.New(New Pkg.Blob.CloudBlob(New Uri(blobAddress), client.Client))
    End Sub

    Public ReadOnly Property Uri As Uri Implements IListBlobItem.Uri
        Get
            Return Blob.Uri
        End Get
    End Property

    Public Function DownloadByteArray() As Byte()
        Return StorageServerException.Run(Function()
                                              Using ms As New MemoryStream
                                                  Blob.DownloadToStream(ms)
                                                  Return ms.ToArray()
                                              End Using
                                          End Function)
    End Function

    Public Sub Delete()
        StorageServerException.Run(Function()
                                       Blob.Delete()
                                       Return True
                                   End Function)
    End Sub
End Class

Public Class CloudBlockBlob
    Inherits CloudBlob

    Public Sub New(ByVal blobAddress As String, ByVal client As CloudBlobClient)
        MyBase.New(New Pkg.Blob.CloudBlockBlob(New Uri(blobAddress), client.Client))
    End Sub

    Public ReadOnly Property Properties As Pkg.Blob.BlobProperties
        Get
            Return Blob.Properties
        End Get
    End Property

    ''' <summary>Uploads the bytes as the blob's whole content, replacing any content it had.</summary>
    Public Sub UploadByteArray(ByVal content As Byte())
        StorageServerException.Run(Function()
                                       CType(Blob, Pkg.Blob.CloudBlockBlob).UploadFromByteArray(content, 0, content.Length)
                                       Return True
                                   End Function)
    End Sub
End Class
