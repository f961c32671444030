' Stand-in for the reliable Azure queue framework (Contoso.Cloud.Integration): the account, caching-service
' endpoint and retry policy, as part 003 calls them. The work is handed on to NuGet WindowsAzure.Storage.
Imports Microsoft.WindowsAzure.Storage

Namespace Framework.Configuration

    ''' <summary>A storage account by name and key; an empty name or key means the local development store
    ''' (the emulator at 127.0.0.1, blobs on port 10000, queues on 10001).</summary>
    Public Class StorageAccountInfo
        Public Property AccountName As String
        Public Property AccountKey As String

        Public Sub New(ByVal accountName As String, ByVal accountKey As String)
            Me.AccountName = accountName
            Me.AccountKey = accountKey
        End Sub

        Friend Function CreateAccount() As CloudStorageAccount
            If String.IsNullOrEmpty(AccountName) OrElse String.IsNullOrEmpty(AccountKey) Then
                Return CloudStorageAccount.DevelopmentStorageAccount
            End If
            Return New CloudStorageAccount(New Auth.StorageCredentials(AccountName, AccountKey), True)
        End Function
    End Class

    ''' <summary>A caching-service namespace and its authentication token.</summary>
    Public Class CachingServiceEndpointInfo
        Public Property ServiceNamespace As String
        Public Property AuthenticationToken As String

        Public Sub New(ByVal serviceNamespace As String, ByVal authenticationToken As String)
            Me.ServiceNamespace = serviceNamespace
            Me.AuthenticationToken = authenticationToken
        End Sub
    End Class

End Namespace

Namespace Framework

    ''' <summary>Retries a failed storage call up to retryCount times, interval apart.</summary>
    Public Class RetryPolicy
        Friend ReadOnly Policy As RetryPolicies.IRetryPolicy

        Public Sub New(ByVal retryCount As Integer, ByVal interval As TimeSpan)
            Policy = New RetryPolicies.LinearRetry(interval, retryCount)
        End Sub
    End Class

End Namespace
