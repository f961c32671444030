' Stand-in for the reliable Azure queue framework (Contoso.Cloud.Integration): the reliable queue and its
' overflow stores, as part 003 calls them. Queues and blobs are handed on to NuGet WindowsAzure.Storage; the
' caching service can't be had here, so its overflow store keeps items in this process.
Imports System.Collections.Concurrent
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports Microsoft.WindowsAzure.Storage
Imports Microsoft.WindowsAzure.Storage.Queue
Imports Contoso.Cloud.Integration.Framework
Imports Contoso.Cloud.Integration.Framework.Configuration

Namespace Azure.Services.Framework.Storage

    ''' <summary>Where a message too large for the queue is kept; the queue message then carries its key.</summary>
    Public MustInherit Class ReliableCloudStorage
        Implements IDisposable

        Friend MustOverride Sub PutItem(ByVal key As String, ByVal content As Byte())
        Friend MustOverride Function GetItem(ByVal key As String) As Byte()
        Friend MustOverride Sub DeleteItem(ByVal key As String)

        Public Overridable Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Overflow kept as blobs in the container "queue-overflow" of the account.</summary>
    Public Class ReliableCloudBlobStorage
        Inherits ReliableCloudStorage
        Private ReadOnly Container As Blob.CloudBlobContainer

        Public Sub New(ByVal account As StorageAccountInfo)
            Me.New(account, Nothing)
        End Sub

        Public Sub New(ByVal account As StorageAccountInfo, ByVal retryPolicy As RetryPolicy)
            Dim client As Blob.CloudBlobClient = account.CreateAccount().CreateCloudBlobClient()
            If retryPolicy IsNot Nothing Then client.DefaultRequestOptions.RetryPolicy = retryPolicy.Policy
            Container = client.GetContainerReference("queue-overflow")
        End Sub

        Friend Overrides Sub PutItem(ByVal key As String, ByVal content As Byte())
            Container.CreateIfNotExists()
            Container.GetBlockBlobReference(key).UploadFromByteArray(content, 0, content.Length)
        End Sub

        Friend Overrides Function GetItem(ByVal key As String) As Byte()
            Using ms As New MemoryStream
                Container.GetBlockBlobReference(key).DownloadToStream(ms)
                Return ms.ToArray()
            End Using
        End Function

        Friend Overrides Sub DeleteItem(ByVal key As String)
            Container.GetBlockBlobReference(key).DeleteIfExists()
        End Sub
    End Class

    ''' <summary>Overflow kept in this process, one store per caching-service namespace.</summary>
    Public Class ReliableCloudCacheStorage
        Inherits ReliableCloudStorage
        Private Shared ReadOnly Caches As New ConcurrentDictionary(Of String, ConcurrentDictionary(Of String, Byte()))
        Private ReadOnly Cache As ConcurrentDictionary(Of String, Byte())

        Public Sub New(ByVal endpoint As CachingServiceEndpointInfo)
            Me.New(endpoint, Nothing)
        End Sub

        Public Sub New(ByVal endpoint As CachingServiceEndpointInfo, ByVal retryPolicy As RetryPolicy)
            ' The retryPolicy argument and the endpoint's AuthenticationToken are ignored here,
            ' because nothing is sent over the network. The caching service, by contrast, is a
            ' remote store reached with that token. All stores in this process built with the same
            ' ServiceNamespace share one dictionary, so an overflowed message can be read back
            ' only by code in the same process, and its items are lost when the process ends.
            Cache = Caches.GetOrAdd(endpoint.ServiceNamespace, Function(ns) New ConcurrentDictionary(Of String, Byte()))
        End Sub

        Friend Overrides Sub PutItem(ByVal key As String, ByVal content As Byte())
            Cache(key) = content
        End Sub

        Friend Overrides Function GetItem(ByVal key As String) As Byte()
            Return Cache(key)
        End Function

        Friend Overrides Sub DeleteItem(ByVal key As String)
            Dim content As Byte() = Nothing
            Cache.TryRemove(key, content)
        End Sub
    End Class

    ''' <summary>Queues of typed messages. A message is kept as its DataContract XML; one larger than a
    ''' queue message can hold goes to the overflow store.</summary>
    Public Class ReliableCloudQueueStorage
        Implements IDisposable
        Private Const InlineLimit As Integer = 48 * 1024 - 1
        Private ReadOnly Client As CloudQueueClient
        Private ReadOnly Overflow As ReliableCloudStorage
        Private ReadOnly Queues As New ConcurrentDictionary(Of String, CloudQueue)
        Private ReadOnly Received As New ConditionalWeakTable(Of Object, ReceivedMessage)

        Private Class ReceivedMessage
            Public Queue As CloudQueue
            Public Message As CloudQueueMessage
            Public OverflowKey As String
        End Class

        Public Sub New(ByVal account As StorageAccountInfo, ByVal overflowStorage As ReliableCloudStorage)
            Me.New(account, Nothing, overflowStorage)
        End Sub

        Public Sub New(ByVal account As StorageAccountInfo, ByVal retryPolicy As RetryPolicy, ByVal overflowStorage As ReliableCloudStorage)
            Client = account.CreateAccount().CreateCloudQueueClient()
            If retryPolicy IsNot Nothing Then Client.DefaultRequestOptions.RetryPolicy = retryPolicy.Policy
            Overflow = overflowStorage
        End Sub

        Private Function GetQueue(ByVal queueName As String) As CloudQueue
            Return Queues.GetOrAdd(queueName, Function(name)
                                                  Dim queue As CloudQueue = Client.GetQueueReference(name)
                                                  queue.CreateIfNotExists()
                                                  Return queue
                                              End Function)
        End Function

        ''' <summary>Adds a message; one whose type can't be serialised throws.</summary>
        Public Sub Put(Of T)(ByVal queueName As String, ByVal message As T)
            Dim content As Byte()
            Using ms As New MemoryStream
                ms.WriteByte(0)
                Dim serializer As New DataContractSerializer(GetType(T))
                serializer.WriteObject(ms, message)
                content = ms.ToArray()
            End Using
            If content.Length > InlineLimit Then
                Dim key As String = Guid.NewGuid().ToString("N")
                content(0) = 1
                Overflow.PutItem(key, content)
                content = {CByte(1)}.Concat(Text.Encoding.UTF8.GetBytes(key)).ToArray()
            End If
            GetQueue(queueName).AddMessage(New CloudQueueMessage(content))
        End Sub

        ''' <summary>Receives up to count messages, each hidden from other receivers for visibilityTimeout.</summary>
        Public Function [Get](Of T)(ByVal queueName As String, ByVal count As Integer, ByVal visibilityTimeout As TimeSpan) As IEnumerable(Of T)
            Dim queue As CloudQueue = GetQueue(queueName)
            Dim messages As New List(Of T)
            For Each queueMessage As CloudQueueMessage In queue.GetMessages(count, visibilityTimeout)
                Dim content As Byte() = queueMessage.AsBytes
                Dim overflowKey As String = Nothing
                If content(0) = 1 Then
                    overflowKey = Text.Encoding.UTF8.GetString(content, 1, content.Length - 1)
                    content = Overflow.GetItem(overflowKey)
                End If
                Dim message As T
                Using ms As New MemoryStream(content, 1, content.Length - 1)
                    message = CType(New DataContractSerializer(GetType(T)).ReadObject(ms), T)
                End Using
                Received.Add(message, New ReceivedMessage With {.Queue = queue, .Message = queueMessage, .OverflowKey = overflowKey})
                messages.Add(message)
            Next
            Return messages
        End Function

        ''' <summary>Deletes a message that Get returned; False for any other.</summary>
        Public Function Delete(Of T)(ByVal message As T) As Boolean
            Dim receivedMessage As ReceivedMessage = Nothing
            If message Is Nothing OrElse Not Received.TryGetValue(message, receivedMessage) Then Return False
            receivedMessage.Queue.DeleteMessage(receivedMessage.Message)
            If receivedMessage.OverflowKey IsNot Nothing Then Overflow.DeleteItem(receivedMessage.OverflowKey)
            Received.Remove(message)
            Return True
        End Function

        ''' <summary>The approximate number of messages in the queue.</summary>
        Public Function GetCount(ByVal queueName As String) As Integer
            Dim queue As CloudQueue = GetQueue(queueName)
            queue.FetchAttributes()
            Return queue.ApproximateMessageCount.GetValueOrDefault()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
