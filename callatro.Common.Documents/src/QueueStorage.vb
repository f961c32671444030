Imports Contoso.Cloud.Integration
Imports Contoso.Cloud.Integration.Framework
Imports Contoso.Cloud.Integration.Framework.Configuration
Imports Contoso.Cloud.Integration.Azure.Services
Imports Contoso.Cloud.Integration.Azure.Services.Framework.Storage

''' <summary>
''' Typed wrapper over ReliableCloudQueueStorage for messages of T, with the overflow store chosen
''' in the constructor. Dispose releases both stores.
''' </summary>
Public Class QueueStorage(Of T As Class)
    Implements IDisposable

#Region " IDisposable Support "
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Me.QueueStorage.Dispose()
                ' OverflowStorage holds either cache or blob storage, so it is typed Object and
                ' cast here.
                CType(Me.OverflowStorage, IDisposable).Dispose()
                Me.QueueStorage = Nothing
                Me.OverflowStorage = Nothing
                Me.BlobStorageAccount = Nothing
                Me.QueueSorageAccount = Nothing
                Me.CachingServiceEndpoint = Nothing
            End If
        End If
        ' Set outside the disposing check, so any second call does nothing.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    Public Property BlobStorageAccount As StorageAccountInfo
    Public Property QueueSorageAccount As StorageAccountInfo
    Public Property CachingServiceEndpoint As CachingServiceEndpointInfo
    Public Property QueueName As [String]
    Private Property QueueStorage() As ReliableCloudQueueStorage
    Private Property OverflowStorage As Object
    Public Property QueueRetryPolicy() As RetryPolicy
    Public Property OverflowRetryPolicy() As RetryPolicy

    ''' <summary>
    ''' One account name and key serve both the blob and queue accounts, and the queue is built on
    ''' BlobStorageAccount. A retry policy left as Nothing selects the overload without a policy.
    ''' </summary>
    Public Sub New(ByVal strAccountName As String, ByVal strAccountKey As String, ByVal strQueueName As String, Optional ByVal strCacheNamespace As String = "", Optional ByVal strCacheAuthToken As String = "", Optional ByVal QueueRetryPolicy As RetryPolicy = Nothing, Optional ByVal OverflowRetryPolicy As RetryPolicy = Nothing)
        BlobStorageAccount = New StorageAccountInfo(strAccountName, strAccountKey)
        QueueSorageAccount = New StorageAccountInfo(strAccountName, strAccountKey)
        QueueName = strQueueName
        Me.QueueRetryPolicy = QueueRetryPolicy
        Me.OverflowRetryPolicy = OverflowRetryPolicy

        'If Caching Service namespace is supplied and Authentication Token then use a Reliable Cloud Cache Queue.
        If Not String.IsNullOrEmpty(strCacheNamespace) AndAlso Not String.IsNullOrEmpty(strCacheAuthToken) Then
            CachingServiceEndpoint = New CachingServiceEndpointInfo(strCacheNamespace, strCacheAuthToken)

            If OverflowRetryPolicy IsNot Nothing Then
                OverflowStorage = New ReliableCloudCacheStorage(CachingServiceEndpoint, OverflowRetryPolicy)
            Else
                OverflowStorage = New ReliableCloudCacheStorage(CachingServiceEndpoint)
            End If

            If QueueRetryPolicy IsNot Nothing Then
                ' The cast to the concrete type picks the constructor overload for that overflow
                ' store.
                QueueStorage = New ReliableCloudQueueStorage(BlobStorageAccount, QueueRetryPolicy, CType(OverflowStorage, ReliableCloudCacheStorage))
            Else
                QueueStorage = New ReliableCloudQueueStorage(BlobStorageAccount, CType(OverflowStorage, ReliableCloudCacheStorage))
            End If

            'If caching Service namespace or Authentication Token is NOT supplied then use a Reliable Cloud Blob Queue.
        Else
            If OverflowRetryPolicy IsNot Nothing Then
                OverflowStorage = New ReliableCloudBlobStorage(BlobStorageAccount, OverflowRetryPolicy)
            Else
                OverflowStorage = New ReliableCloudBlobStorage(BlobStorageAccount)
            End If

            If QueueRetryPolicy IsNot Nothing Then
                QueueStorage = New ReliableCloudQueueStorage(BlobStorageAccount, QueueRetryPolicy, CType(OverflowStorage, ReliableCloudBlobStorage))
            Else
                QueueStorage = New ReliableCloudQueueStorage(BlobStorageAccount, CType(OverflowStorage, ReliableCloudBlobStorage))
            End If
        End If
    End Sub

    ''' <summary>
    ''' I use a shim to put because of a defect in 1.5 SDK where Exception is not thrown if a non-serializable Object is put on Queue
    ''' </summary>
    Public Sub Put(ByVal msg As T)
        QueueStorage.Put(Of T)(QueueName, msg)
    End Sub

    ''' <summary>
    ''' Gets up to specified number of messages from the queue, calling ReliableCloudQueueStorage.Get
    ''' </summary>
    Public Function [Get](Optional ByVal intCount As Integer = 1, Optional ByVal intVisibilityTimeout As Integer = 30) As List(Of T)
        ' intCount is a maximum and intVisibilityTimeout is in seconds. A received message stays
        ' hidden for that long and can be received again if not deleted by then.
        Return QueueStorage.Get(Of T)(QueueName, intCount, New TimeSpan(0, 0, intVisibilityTimeout)).ToList
    End Function

    ''' <summary>
    ''' Deletes the message, calling ReliableCloudQueueStorage.Delete
    ''' </summary>
    Public Function Delete(ByVal msg As T) As Boolean
        ' Expects a message instance returned by Get.
        Return QueueStorage.Delete(Of T)(msg)
    End Function

    ''' <summary>
    ''' Get an approximate count of the number of messages present on the Queue, calling ReliableCloudQueueStorage.GetCount
    ''' </summary>
    Public Function GetLength() As Integer
        ' The count is approximate and can differ from what Get then returns.
        Return QueueStorage.GetCount(QueueName)
    End Function

End Class
