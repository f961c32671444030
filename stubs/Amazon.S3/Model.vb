' Stand-in for the AWS SDK for .NET v1 S3 API (Amazon.S3.Model): the fluent requests and the responses, as
' part 003 calls them. The client in AmazonS3Client.vb hands them on to NuGet AWSSDK.S3.
Imports System.IO

Namespace Model

    Public Enum Protocol
        HTTP
        HTTPS
    End Enum

    ''' <summary>A bucket's region, as a number; this stand-in makes every bucket in the client's region.</summary>
    Public Enum S3Region
        ClientRegion = 0
    End Enum

    ''' <summary>A request on one bucket; each With* sets a value and returns the request itself.</summary>
    Public MustInherit Class S3Request(Of TRequest As S3Request(Of TRequest))
        Friend BucketName As String
        Friend Key As String

        Public Function WithBucketName(ByVal bucketName As String) As TRequest
            Me.BucketName = bucketName
            Return CType(Me, TRequest)
        End Function
    End Class

    ''' <summary>A request on one key of a bucket.</summary>
    Public MustInherit Class S3ObjectRequest(Of TRequest As S3ObjectRequest(Of TRequest))
        Inherits S3Request(Of TRequest)

        Public Function WithKey(ByVal key As String) As TRequest
            Me.Key = key
            Return CType(Me, TRequest)
        End Function
    End Class

    Public Class PutBucketRequest
        Inherits S3Request(Of PutBucketRequest)
        Friend BucketRegion As S3Region

        Public Function WithBucketRegion(ByVal bucketRegion As S3Region) As PutBucketRequest
            Me.BucketRegion = bucketRegion
            Return Me
        End Function
    End Class

    Public Class PutObjectRequest
        Inherits S3ObjectRequest(Of PutObjectRequest)
        Friend InputStream As Stream

        Public Function WithInputStream(ByVal inputStream As Stream) As PutObjectRequest
            Me.InputStream = inputStream
            Return Me
        End Function
    End Class

    Public Class GetObjectRequest
        Inherits S3ObjectRequest(Of GetObjectRequest)
    End Class

    Public Class DeleteObjectRequest
        Inherits S3ObjectRequest(Of DeleteObjectRequest)
    End Class

    Public Class ListObjectsRequest
        Inherits S3Request(Of ListObjectsRequest)
        Friend Prefix As String
        Public Property Marker As String

        Public Function WithPrefix(ByVal prefix As String) As ListObjectsRequest
            Me.Prefix = prefix
            Return Me
        End Function
    End Class

    ''' <summary>A response; S3 answers puts and deletes with an empty body, so ResponseXml is empty.</summary>
    Public Class S3Response
        Implements IDisposable

        Public ReadOnly Property ResponseXml As String = String.Empty
        Public Overridable ReadOnly Property ResponseStream As Stream

        Public Overridable Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class PutBucketResponse
        Inherits S3Response
    End Class

    Public Class PutObjectResponse
        Inherits S3Response
    End Class

    Public Class DeleteObjectResponse
        Inherits S3Response
    End Class

    ''' <summary>An object's content, read from ResponseStream; Dispose closes it.</summary>
    Public Class GetObjectResponse
        Inherits S3Response
        Private ReadOnly Served As IDisposable
        Private ReadOnly Content As Stream

        Friend Sub New(ByVal served As Object)
            Me.Served = CType(served, IDisposable)
            Content = CType(served.ResponseStream, Stream)
        End Sub

        Public Overrides ReadOnly Property ResponseStream As Stream
            Get
                Return Content
            End Get
        End Property

        Public Overrides Sub Dispose()
            Served.Dispose()
        End Sub
    End Class

    Public Class S3Bucket
        Public ReadOnly Property BucketName As String

        Friend Sub New(ByVal bucketName As String)
            Me.BucketName = bucketName
        End Sub
    End Class

    Public Class ListBucketsResponse
        Inherits S3Response
        Public ReadOnly Property Buckets As List(Of S3Bucket)

        Friend Sub New(ByVal buckets As List(Of S3Bucket))
            Me.Buckets = buckets
        End Sub
    End Class

    Public Class S3Object
        Public ReadOnly Property Key As String

        Friend Sub New(ByVal key As String)
            Me.Key = key
        End Sub
    End Class

    Public Class ListObjectsResponse
        Inherits S3Response
        Public ReadOnly Property S3Objects As List(Of S3Object)
        Public ReadOnly Property IsTruncated As Boolean

        Friend Sub New(ByVal s3Objects As List(Of S3Object), ByVal isTruncated As Boolean)
            Me.S3Objects = s3Objects
            Me.IsTruncated = isTruncated
        End Sub
    End Class

End Namespace
