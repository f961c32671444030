' Stand-in for the Azure storage client library v1 (Microsoft.WindowsAzure.StorageClient): the account and
' its credentials, as part 003 calls them. The work is handed on to NuGet WindowsAzure.Storage.

Namespace Global.Microsoft.WindowsAzure

    ''' <summary>An account name and its shared key.</summary>
    Public Class StorageCredentialsAccountAndKey
        Friend ReadOnly Credentials As Storage.Auth.StorageCredentials

        Public Sub New(ByVal accountName As String, ByVal key As String)
            Credentials = New Storage.Auth.StorageCredentials(accountName, key)
        End Sub
    End Class

    ''' <summary>A storage account: the real one by name and key, or the local development store
    ''' (the emulator at 127.0.0.1, blobs on port 10000).</summary>
    Public Class CloudStorageAccount
        Private ReadOnly Account As Storage.CloudStorageAccount

        Private Sub New(ByVal account As Storage.CloudStorageAccount)
            Me.Account = account
        End Sub

        Public Sub New(ByVal credentials As StorageCredentialsAccountAndKey, ByVal useHttps As Boolean)
            Me.New(New Storage.CloudStorageAccount(credentials.Credentials, useHttps))
        End Sub

        Public Shared ReadOnly Property DevelopmentStorageAccount As CloudStorageAccount
            Get
                Return New CloudStorageAccount(Storage.CloudStorageAccount.DevelopmentStorageAccount)
            End Get
        End Property

        Public Function CreateCloudBlobClient() As StorageClient.CloudBlobClient
            Return New StorageClient.CloudBlobClient(Account.CreateCloudBlobClient())
        End Function
    End Class

End Namespace
