Imports System.IO
Imports System.Net

Imports Amazon.S3
Imports Amazon.S3.Model


''' <summary>
''' Each instance holds one AmazonS3Client bound to one bucket. Dispose it to release the
''' client.
''' </summary>
Public Class S3
    Implements IDisposable

    Dim mstrAccessKeyID As String
    Dim mstrSecretAccessKeyID As String
    Dim mstrBucketName As String
    Dim mClient As AmazonS3Client

    ''' <summary>
    ''' Constructor that initializes our AmazonS3Client.
    ''' </summary>
    ''' <param name="AccessKeyID">The AWS Access Key ID used for communication with Amazon S3 services</param>
    ''' <param name="SecretAccessKeyID">The AWS Secret Access Key ID used for communication with Amazon S3 services</param>
    ''' <param name="BucketName">The only require true parameter. THe name of the S3 bucket on which we will create, copy, delete, and list "objects"</param>
    ''' <param name="CreateBucketIfNotExist">Should an "explicit Root" bucket be created. AWS S3 buckets are seperate 'firewalled' storage accounts and all exist 'under' the AWS S3 URL</param>
    ''' <remarks>Bucket names must be unique.</remarks>
    Public Sub New(ByVal AccessKeyID As String, _
                   ByVal SecretAccessKeyID As String, _
                   ByVal BucketName As String, _
                   Optional ByVal CreateBucketIfNotExist As Boolean = True)


        ' The lambda below compares against this local copy.
        Dim _BucketName As String = BucketName

        mstrAccessKeyID = AccessKeyID
        mstrSecretAccessKeyID = SecretAccessKeyID
        mstrBucketName = _BucketName

        ' All requests from this client use HTTPS.
        mClient = New AmazonS3Client(mstrAccessKeyID, _
                                     mstrSecretAccessKeyID, _
                                     New AmazonS3Config().WithCommunicationProtocol(Model.Protocol.HTTPS))

        ' ListBuckets returns only buckets owned by these credentials. A bucket with the same
        ' name owned by another account is not found here, so creation is attempted.
        Try
            If CreateBucketIfNotExist Then

                'First, check if our bucket exists. (If it does, great, no need to create it)
                Dim response As ListBucketsResponse = mClient.ListBuckets()
                ' The name comparison is exact and case-sensitive.
                If Not response.Buckets.Any(Function(bucket) bucket.BucketName = _BucketName) Then
                    ' Any failure to create the bucket is swallowed, so the constructor still
                    ' succeeds. Later calls are where a missing or foreign bucket shows up.
                    Try
                        Dim request As New PutBucketRequest()
                        request.WithBucketName(_BucketName).WithBucketRegion(CType(5, S3Region))
                        mClient.PutBucket(request)
                    Catch
                        'If it exists but we just dont own it, then the correct exception should be thrown in standard S3 domain based requests (not our case)
                    End Try
                End If

            End If
        Catch
            mClient.Dispose()
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Uploads a file, either by folder/container or via the "FileName" based indexing method.
    ''' 
    ''' All keys on AWS are file like keys. A folder path is combined with the key using a "/" separator.
    ''' </summary>
    ''' <param name="binFile"></param>
    ''' <param name="key"></param>
    ''' <returns>Returns the response XML. This can be processed by a user to see if there are errors. A failure to write absolutelly triggers an expection however</returns>
    ''' <remarks></remarks>
    Public Function UploadFile(ByVal binFile As Byte(), _
                               ByVal key As String, _
                               Optional ByVal folderPath As String = "") As String

        ' Only Nothing is rejected. A zero-length array uploads an empty object.
        If binFile Is Nothing Then
            Throw New ArgumentException("Parameter cannot be empty/null.", "binFile")
        End If
        If String.IsNullOrEmpty(key) Then
            Throw New ArgumentException("Parameter cannot be empty/null.", "key")
        End If

        Dim strResponse As String = ""


        Dim rs As S3Response = Nothing
        Dim fs As System.IO.MemoryStream = Nothing

        Try

            ' The folder and key are joined with a "/" separator, so "reports" plus "q1.pdf"
            ' becomes "reports/q1.pdf". A key that starts with "/", "\" or a drive such as "C:" counts as rooted, so the
            ' key alone is used and the folder is dropped.
            If Not String.IsNullOrEmpty(folderPath) Then key = JoinKey(folderPath, key)

            fs = New System.IO.MemoryStream(binFile)

            Dim request As New PutObjectRequest()
            request.WithBucketName(mstrBucketName).WithKey(key).WithInputStream(fs)
            rs = mClient.PutObject(request)

            ' The XML is read here because the response is disposed in Finally.
            strResponse = rs.ResponseXml
        Catch ex As AmazonS3Exception
            ' Only the S3 error message is kept. The error code and status are not passed on.
            Throw New Exception(ex.Message)
        Catch nre As NullReferenceException
            Throw New NullReferenceException("Problems connecting to web server.")
        Catch wex As WebException
            Throw New Exception("Unable to connect to web server.")
        Finally
            ' Both the stream and the response are disposed on success and on failure.
            If Not fs Is Nothing Then
                fs.Dispose()
            End If

            If Not rs Is Nothing Then
                rs.Dispose()
            End If
        End Try

        Return strResponse
    End Function

    ''' <summary>
    ''' Downloads a given file or folder specified on a list request. 
    ''' URL or key based system that has slash breakers that specify how much of the name is considered a folder vs file
    ''' 
    ''' Files are considered objects keys and folders are just long prefixes.
    ''' Folders/containers are NOT first class in AWS.
    ''' </summary>
    ''' <param name="key"></param>
    ''' <param name="folderPath"></param>
    ''' <returns>A byte array</returns>
    ''' <remarks></remarks>
    Public Function DownloadFile(ByVal key As String, Optional ByVal folderPath As String = "") As Byte()
        If String.IsNullOrEmpty(key) Then
            Throw New ArgumentException("Parameter cannot be empty/null.", "key")
        End If

        Dim bin As Byte() = Nothing
        Dim rs As S3Response = Nothing

        Try

            If Not String.IsNullOrEmpty(folderPath) Then key = JoinKey(folderPath, key)
            Dim request As GetObjectRequest = New GetObjectRequest().WithBucketName(mstrBucketName).WithKey(key)
            rs = mClient.GetObject(request)


            Using ms As New MemoryStream
                Dim chunk As Integer = 4096
                Dim buffer(chunk - 1) As Byte
                Dim bytesRead As Integer
                Dim input As Stream = rs.ResponseStream
                ' This starts non-zero so the loop runs at least once.
                bytesRead = 1

                While bytesRead <> 0
                    ' Read can return fewer than 4096 bytes before the end, so only bytesRead
                    ' bytes are written. A return of 0 means the end of the stream.
                    bytesRead = input.Read(buffer, 0, chunk)
                    If bytesRead = 0 Then Exit While
                    ms.Write(buffer, 0, bytesRead)
                End While

                input.Close()
                ms.Close()
                ' MemoryStream.ToArray still works after Close, so calling it after closing is
                ' valid.
                bin = ms.ToArray
            End Using
        Catch nre As NullReferenceException
            Throw New NullReferenceException("Problems connecting to web server.")
        Catch wex As WebException
            Throw New Exception("Unable to connect to web server.")
        Finally
            If Not rs Is Nothing Then
                rs.Dispose()
            End If
        End Try

        Return bin
    End Function

    ''' <summary>
    ''' Deletes a file, optionally under a folder path.
    ''' </summary>
    ''' <param name="key"></param>
    ''' <param name="folderPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteFile(ByVal key As String, _
                               Optional ByVal folderPath As String = "") As String
        If String.IsNullOrEmpty(key) Then
            Throw New ArgumentException("Parameter cannot be empty/null.", "key")
        End If

        Dim strResponse As String = ""
        Dim rs As DeleteObjectResponse = Nothing

        Try
            If Not String.IsNullOrEmpty(folderPath) Then key = JoinKey(folderPath, key)
            Dim request As New DeleteObjectRequest
            request.WithBucketName(mstrBucketName).WithKey(key)

            ' S3 reports success when deleting a key that does not exist, so a missing file
            ' does not raise an error.
            rs = mClient.DeleteObject(request)
            strResponse = rs.ResponseXml

        Catch nre As NullReferenceException
            Throw New NullReferenceException("Problems connecting to web server.")
        Catch wex As WebException
            Throw New Exception("Unable to connect to web server.")
        Finally
            If Not rs Is Nothing Then
                rs.Dispose()
            End If
        End Try

        Return strResponse
    End Function

    ''' <summary>
    ''' Lists the keys of the files whose key starts with the given prefix.
    ''' </summary>
    ''' <param name="key"></param>
    ''' <param name="folderPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ListFiles(ByVal key As String, _
                              Optional ByVal folderPath As String = "") As List(Of String)
        If String.IsNullOrEmpty(key) Then
            Throw New ArgumentException("Parameter cannot be empty/null.", "key")
        End If

        Try

            If Not String.IsNullOrEmpty(folderPath) Then key = JoinKey(folderPath, key)

            Dim request As New ListObjectsRequest
            ' This is a plain prefix match. "rep" matches both "reports/q1.pdf" and
            ' "report.txt".
            request.WithBucketName(mstrBucketName).WithPrefix(key)

            ' S3 returns at most 1000 keys per page, so pages are read until a response is
            ' no longer truncated.
            Dim _objectsDetailsToSpeciallyHandledByUser = New List(Of String)
            Do
                Using rs As ListObjectsResponse = mClient.ListObjects(request)

                    For Each o As S3Object In rs.S3Objects
                        _objectsDetailsToSpeciallyHandledByUser.Add(o.Key)
                    Next

                    If Not rs.IsTruncated OrElse rs.S3Objects.Count = 0 Then Return _objectsDetailsToSpeciallyHandledByUser
                    request.Marker = rs.S3Objects(rs.S3Objects.Count - 1).Key
                End Using
            Loop

        Catch nre As NullReferenceException
            Throw New NullReferenceException("Problems connecting to web server.")
        Catch wex As WebException
            Throw New Exception("Unable to connect to web server.")
        End Try
    End Function


    Private Shared Function JoinKey(ByVal folderPath As String, ByVal key As String) As String
        If key.StartsWith("/") OrElse key.StartsWith("\") OrElse (key.Length >= 2 AndAlso key(1) = ":"c) Then Return key.Replace("\", "/")
        If folderPath.EndsWith("/") OrElse folderPath.EndsWith("\") OrElse folderPath.EndsWith(":") Then Return (folderPath & key).Replace("\", "/")
        Return (folderPath & "/" & key).Replace("\", "/")
    End Function

    Private disposedValue As Boolean

    ''' <summary>
    ''' The flag makes repeated Dispose calls harmless. The client is disposed only on the
    ''' Dispose() path, not from finalization.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                mClient.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
