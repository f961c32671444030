Imports Microsoft.Win32
Imports Microsoft.WindowsAzure
Imports Microsoft.WindowsAzure.StorageClient
Imports System.IO


''' <summary>
''' Every method builds its own client from Account and SharedKey. If either is empty, it uses
''' the local development store instead, so a missing key silently targets the emulator.
''' </summary>
Public Class BlobStorageClient

    Private Shared BlobStore As CloudBlobClient

    ''' <summary>
    ''' Check azure Storage system for list of Containers
    ''' </summary>
    ''' <param name=""></param>
    ''' <returns>list of container names</returns>
    ''' <remarks></remarks>
    Shared Function ListContainers(ByVal BlobEndpoint As System.Uri, ByVal Account As String, ByVal SharedKey As String) As IEnumerable(Of CloudBlobContainer)
        Dim account_cloud As CloudStorageAccount = Nothing
        Dim BlobStore As CloudBlobClient = Nothing

        Try
            If Not String.IsNullOrEmpty(Account) AndAlso Not String.IsNullOrEmpty(SharedKey) Then
                ' The False argument selects HTTP rather than HTTPS endpoints for this
                ' account.
                account_cloud = New CloudStorageAccount(New StorageCredentialsAccountAndKey(Account, SharedKey), False)
                BlobStore = account_cloud.CreateCloudBlobClient()
            Else
                BlobStore = CloudStorageAccount.DevelopmentStorageAccount.CreateCloudBlobClient
            End If

            Dim lsContainers As IEnumerable(Of CloudBlobContainer) = Nothing
            ' Containers are listed for whichever account was chosen above, the real one or
            ' the development store.
            lsContainers = BlobStore.ListContainers()

            Return lsContainers
        Catch exe As UriFormatException
            Throw New UriFormatException
        Catch ex As Exception
            Throw New Exception(If(ex.InnerException IsNot Nothing, ex.InnerException.Message, ex.Message))
        End Try
    End Function

    ''' <summary>
    ''' Get a list of all my Blob files in storage under folder /FolderName
    ''' </summary>
    ''' <param name="ContainerName"></param>
    ''' <returns>List(Of IListBlobItem)</returns>
    Shared Function ListBlobs(ByVal ContainerName As String, ByVal BlobEndpoint As System.Uri, ByVal Account As String, ByVal SharedKey As String) As IEnumerable(Of IListBlobItem)
        Dim account_cloud As CloudStorageAccount = Nothing
        Dim BlobStore As CloudBlobClient = Nothing

        Try
            If Not String.IsNullOrEmpty(Account) AndAlso Not String.IsNullOrEmpty(SharedKey) Then
                account_cloud = New CloudStorageAccount(New StorageCredentialsAccountAndKey(Account, SharedKey), False)
                BlobStore = account_cloud.CreateCloudBlobClient()
            Else
                BlobStore = CloudStorageAccount.DevelopmentStorageAccount.CreateCloudBlobClient
            End If

            ' Getting a container reference makes no request. Any failure surfaces at the
            ' listing call.
            Dim container As CloudBlobContainer = BlobStore.GetContainerReference(ContainerName)
            ' On any failure this returns Nothing instead of throwing, so callers must check
            ' for Nothing before enumerating.
            Return container.ListBlobs()
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Create a new Container
    ''' ContainerName must be lowercase and start with letter or number, and can contain only letters, numbers and the distore character (n-character name not long than 63)
    ''' </summary>
    ''' <param name="ContainerName"></param>
    ''' <param name="IsPublic"></param>
    ''' <remarks></remarks>
    Shared Sub CreateContainer(ByVal ContainerName As String, _
                               ByVal IsPublic As Boolean, _
                                ByVal BlobEndpoint As System.Uri, _
                                ByVal Account As String, _
                                ByVal SharedKey As String)

        Dim account_cloud As CloudStorageAccount = Nothing
        Dim BlobStore As CloudBlobClient = Nothing

        Try
            If Not String.IsNullOrEmpty(Account) AndAlso Not String.IsNullOrEmpty(SharedKey) Then
                account_cloud = New CloudStorageAccount(New StorageCredentialsAccountAndKey(Account, SharedKey), False)
                BlobStore = account_cloud.CreateCloudBlobClient()
            Else
                BlobStore = CloudStorageAccount.DevelopmentStorageAccount.CreateCloudBlobClient
            End If

            ' An already existing container is not an error here; the call returns without
            ' changing it.
            BlobStore.GetContainerReference(ContainerName).CreateIfNotExist()
            account_cloud = Nothing
        Catch exe As StorageServerException
            Throw New StorageServerException()
        Catch ex As Exception
            Throw New Exception(If(ex.InnerException IsNot Nothing, ex.InnerException.Message, ex.Message))
        End Try
    End Sub
    ''' <summary>
    ''' Delete Container Based on Container Name
    ''' </summary>
    ''' <param name="ContainerName"></param>
    ''' <remarks></remarks>
    Shared Sub DeleteContainer(ByVal ContainerName As String, _
                                ByVal BlobEndPoint As System.Uri, _
                                ByVal Account As String, _
                                ByVal SharedKey As String)

        Dim account_cloud As CloudStorageAccount = Nothing
        Dim BlobStore As CloudBlobClient = Nothing

        ' There is no Try in this method, so storage exceptions reach the caller unchanged.
        If Not String.IsNullOrEmpty(Account) AndAlso Not String.IsNullOrEmpty(SharedKey) Then
            account_cloud = New CloudStorageAccount(New StorageCredentialsAccountAndKey(Account, SharedKey), False)
            BlobStore = account_cloud.CreateCloudBlobClient()
        Else
            BlobStore = CloudStorageAccount.DevelopmentStorageAccount.CreateCloudBlobClient
        End If

        ' Deleting a container also removes every blob it holds.
        BlobStore.GetContainerReference(ContainerName).Delete()
        account_cloud = Nothing

    End Sub

    ''' <summary>
    ''' Create a Blob
    ''' </summary>
    ''' <param name="ContainerName">The container.</param>
    ''' <param name="BlobName">The path to the blob, INCLUDING any file extension.</param>
    ''' <param name="bytFile">Byte array of data.</param>
    ''' <remarks></remarks>
    Shared Function CreateBlob(ByVal ContainerName As String, _
                               ByVal BlobName As String, _
                               ByVal bytFile() As Byte, _
                                ByVal BlobEndpoint As System.Uri, _
                                ByVal Account As String, _
                                ByVal SharedKey As String) As IListBlobItem

        Dim account_cloud As CloudStorageAccount = Nothing
        Dim BlobStore As CloudBlobClient = Nothing

        If Not String.IsNullOrEmpty(Account) AndAlso Not String.IsNullOrEmpty(SharedKey) Then
            account_cloud = New CloudStorageAccount(New StorageCredentialsAccountAndKey(Account, SharedKey), False)
            BlobStore = account_cloud.CreateCloudBlobClient()
        Else
            BlobStore = CloudStorageAccount.DevelopmentStorageAccount.CreateCloudBlobClient
        End If

        ' This is 0 hours, 10 minutes, 0 seconds. It applies only to this client and gives
        ' large uploads time to finish.
        BlobStore.Timeout = New TimeSpan(0, 10, 0)
        Dim objContainer As CloudBlobContainer = BlobStore.GetContainerReference(ContainerName)

        Try
            ' The blob URI is the container URI, "/" and BlobName, so ".../docs" plus
            ' "a/b.pdf" gives ".../docs/a/b.pdf". A BlobName that starts with "/" produces a
            ' doubled slash.
            Dim objBlob As New CloudBlockBlob(objContainer.Uri.ToString & "/" & BlobName, BlobStore)
            ' The language comes from the server's installed UI culture, such as "English
            ' (United States)", not from the document or the user.
            objBlob.Properties.ContentLanguage = My.Computer.Info.InstalledUICulture.EnglishName
            ' Uploading under an existing name replaces that blob's contents.
            objBlob.UploadByteArray(bytFile)
            account_cloud = Nothing
            Return objBlob
        Catch ex As Exception
            ' Callers get a plain Exception whose message is the original exception's full
            ' text, including its stack trace. The original type is not kept.
            Throw New Exception(ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Gets a blob's contents as a byte array.
    ''' </summary>
    ''' <param name="ContainerName"></param>
    ''' <param name="BlobName"></param>
    ''' <remarks></remarks>
    Shared Function GetBlob(ByVal ContainerName As String, _
                            ByVal BlobName As String, _
                            ByVal BlobEndpoint As System.Uri, _
                            ByVal Account As String, _
                            ByVal SharedKey As String) As Byte()

        Dim account_cloud As CloudStorageAccount = Nothing
        Dim BlobStore As CloudBlobClient = Nothing

        If Not String.IsNullOrEmpty(Account) AndAlso Not String.IsNullOrEmpty(SharedKey) Then
            account_cloud = New CloudStorageAccount(New StorageCredentialsAccountAndKey(Account, SharedKey), False)
            BlobStore = account_cloud.CreateCloudBlobClient()
        Else
            BlobStore = CloudStorageAccount.DevelopmentStorageAccount.CreateCloudBlobClient
        End If

        Dim fileContents As Byte() = Nothing

        Try
            Dim objContainer As CloudBlobContainer = BlobStore.GetContainerReference(ContainerName)
            Dim objBlob As New CloudBlob(objContainer.Uri.ToString & "/" & BlobName, BlobStore)
            ' The whole blob is loaded into memory, so very large blobs need matching free
            ' memory.
            fileContents = objBlob.DownloadByteArray
            Return fileContents
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Function
    ''' <summary>
    ''' Deletes a blob.
    ''' </summary>
    ''' <param name="ContainerName"></param>
    ''' <param name="BlobName"></param>
    ''' <remarks></remarks>
    Shared Sub DeleteBlob(ByVal ContainerName As String, _
                          ByVal BlobName As String, _
                          ByVal BlobEndpoint As System.Uri, _
                          ByVal Account As String, _
                          ByVal SharedKey As String)
        ' Every failure, including a missing container or blob, reaches the caller.
        Try
            Dim account_cloud As CloudStorageAccount = Nothing
            Dim BlobStore As CloudBlobClient = Nothing

            If Not String.IsNullOrEmpty(Account) AndAlso Not String.IsNullOrEmpty(SharedKey) Then
                account_cloud = New CloudStorageAccount(New StorageCredentialsAccountAndKey(Account, SharedKey), False)
                BlobStore = account_cloud.CreateCloudBlobClient()
            Else
                BlobStore = CloudStorageAccount.DevelopmentStorageAccount.CreateCloudBlobClient
            End If

            Dim objContainer As CloudBlobContainer = BlobStore.GetContainerReference(ContainerName)
            Dim objBlob As CloudBlob = objContainer.GetBlobReference(BlobName)
            objBlob.Delete()
            account_cloud = Nothing
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the Multipurpose Internet Mail Extensions Type (MIME Type) of a given file name.
    ''' MIME types can also be seen as below:
    ''' application/octet-stream 
    ''' application/x-zip-compresse
    ''' </summary>
    ''' <param name="fileName"></param>
    ''' <returns>string</returns>
    Shared Function getMimeType(ByVal fileName As String) As String
        ' This is returned when the extension has no registry entry or no "Content Type"
        ' value.
        Dim strMimeType As String = "application/unknown" 'default value

        'get extension of the file
        Dim extension As String = Path.GetExtension(fileName).ToLower()


        'access the windows registry and look for the corresponding value
        Dim regKey As RegistryKey = Registry.ClassesRoot.OpenSubKey(extension)

        ' The result depends on the registry of the machine running the code, so two servers
        ' can return different types for the same extension.
        If Not regKey Is Nothing AndAlso Not regKey.GetValue("Content Type") Is Nothing Then
            strMimeType = regKey.GetValue("Content Type").ToString
        End If
        If regKey IsNot Nothing Then regKey.Close()

        'return the mime type
        Return strMimeType
    End Function

    ''' <summary>
    ''' Creates the Default Blob endpoint based on a given Account Name
    ''' </summary>
    ''' <param name="AccountName"></param>
    ''' <returns>string</returns>
    Shared Function CreateBlobEndPointFromAccountName(ByVal AccountName As String) As String
        ' Null or empty input gives an empty string, not an endpoint.
        If String.IsNullOrEmpty(AccountName) Then
            Return String.Empty
        End If

        Dim strEndPoint As String = "http://" & AccountName & ".blob.core.windows.net"
        Return strEndPoint
    End Function
End Class
