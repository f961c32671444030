' Stand-in for the AWS SDK for .NET v1 S3 API (Amazon.S3): the client, its configuration and its exception,
' as part 003 calls them. The work is handed on to NuGet AWSSDK.S3. The endpoint comes from the environment
' variable AWS_ENDPOINT_URL_S3 (a URL such as http://127.0.0.1:5000, addressing buckets by path); without it
' the client talks to Amazon S3 in us-east-1.
Imports System.Net
Imports Amazon.S3.Model

''' <summary>The client's settings: only the protocol of the default endpoint.</summary>
Public Class AmazonS3Config
    Friend CommunicationProtocol As Model.Protocol = Model.Protocol.HTTPS

    Public Function WithCommunicationProtocol(ByVal communicationProtocol As Model.Protocol) As AmazonS3Config
        Me.CommunicationProtocol = communicationProtocol
        Return Me
    End Function
End Class

''' <summary>S3 refused a request; the message is S3's.</summary>
Public Class AmazonS3Exception
    Inherits Exception

    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        MyBase.New(message, innerException)
    End Sub
End Class

Public Class AmazonS3Client
    Implements IDisposable

    ' The served client, known here by its interface (its own class name is this one's).
    Private ReadOnly Client As IAmazonS3

    Public Sub New(ByVal awsAccessKeyId As String, ByVal awsSecretAccessKey As String, ByVal config As AmazonS3Config)
        Dim served As Reflection.Assembly = GetType(IAmazonS3).Assembly
        Dim servedConfig As Object = Activator.CreateInstance(served.GetType("Amazon.S3.AmazonS3Config"))
        Dim clientConfig As Amazon.Runtime.ClientConfig = CType(servedConfig, Amazon.Runtime.ClientConfig)
        Dim serviceUrl As String = Environment.GetEnvironmentVariable("AWS_ENDPOINT_URL_S3")
        If String.IsNullOrEmpty(serviceUrl) Then
            clientConfig.RegionEndpoint = Amazon.RegionEndpoint.USEast1
            clientConfig.UseHttp = config.CommunicationProtocol = Model.Protocol.HTTP
        Else
            clientConfig.ServiceURL = serviceUrl
            servedConfig.ForcePathStyle = True
        End If
        Client = CType(Activator.CreateInstance(served.GetType("Amazon.S3.AmazonS3Client"), awsAccessKeyId, awsSecretAccessKey, servedConfig), IAmazonS3)
    End Sub

    ''' <summary>Runs a call of the served client; S3's refusal comes back as AmazonS3Exception, a
    ''' connection that failed as its WebException.</summary>
    Private Shared Function Run(Of T)(ByVal s3Call As Func(Of T)) As T
        Try
            Return s3Call()
        Catch ex As Amazon.Runtime.AmazonServiceException
            Dim connectionFault As WebException = TryCast(ex.InnerException, WebException)
            If connectionFault IsNot Nothing AndAlso connectionFault.Response Is Nothing Then Throw connectionFault
            Throw New AmazonS3Exception(ex.Message, ex)
        End Try
    End Function

    ''' <summary>The buckets these credentials own.</summary>
    Public Function ListBuckets() As ListBucketsResponse
        Return Run(Function() New ListBucketsResponse(Client.ListBuckets().Buckets.Select(Function(b) New S3Bucket(b.BucketName)).ToList()))
    End Function

    ''' <summary>Makes a bucket in the client's own region.</summary>
    Public Function PutBucket(ByVal request As PutBucketRequest) As PutBucketResponse
        Return Run(Function()
                       Client.PutBucket(request.BucketName)
                       Return New PutBucketResponse()
                   End Function)
    End Function

    Public Function PutObject(ByVal request As PutObjectRequest) As PutObjectResponse
        Return Run(Function()
                       Dim servedRequest As Object = Activator.CreateInstance(GetType(IAmazonS3).Assembly.GetType("Amazon.S3.Model.PutObjectRequest"))
                       servedRequest.BucketName = request.BucketName
                       servedRequest.Key = request.Key
                       servedRequest.InputStream = request.InputStream
                       servedRequest.AutoCloseStream = False
                       Client.PutObject(servedRequest)
                       Return New PutObjectResponse()
                   End Function)
    End Function

    Public Function GetObject(ByVal request As GetObjectRequest) As GetObjectResponse
        Return Run(Function() New GetObjectResponse(Client.GetObject(request.BucketName, request.Key)))
    End Function

    ''' <summary>Deletes a key; a key that doesn't exist is no error.</summary>
    Public Function DeleteObject(ByVal request As DeleteObjectRequest) As DeleteObjectResponse
        Return Run(Function()
                       Client.DeleteObject(request.BucketName, request.Key)
                       Return New DeleteObjectResponse()
                   End Function)
    End Function

    ''' <summary>One page (up to 1000) of the keys that start with the prefix, after the marker.</summary>
    Public Function ListObjects(ByVal request As ListObjectsRequest) As ListObjectsResponse
        Return Run(Function()
                       Dim servedRequest As Object = Activator.CreateInstance(GetType(IAmazonS3).Assembly.GetType("Amazon.S3.Model.ListObjectsRequest"))
                       servedRequest.BucketName = request.BucketName
                       servedRequest.Prefix = request.Prefix
                       servedRequest.Marker = request.Marker
                       Dim page As Object = CObj(Client).ListObjects(servedRequest)
                       Return New ListObjectsResponse(CType(page.S3Objects, IEnumerable(Of Object)).Select(Function(o) New S3Object(o.Key)).ToList(), CBool(page.IsTruncated))
                   End Function)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Client.Dispose()
    End Sub
End Class
