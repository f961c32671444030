' Instance helpers for GZip compression of byte arrays and for common file and directory work.
' CompressByteArray and DecompressByteArray both drain their stream through StreamToByteArray,
' whose Nothing result for a bad GZip header lets DecompressByteArray return non-GZip input
' unchanged. The file helpers keep no state between calls. DeleteFile and RenameFile answer with
' an integer code: -1 when the file is missing, 0 on success, 1 when it is read-only and 2 on an
' IOException.
Imports System.IO
Imports System.IO.Compression
Imports System.Security.Cryptography


Public Class FileHandling
    Private Const MOD_NAME As String = "FileHandling"


#Region "Public Members"


#Region "Compression"
    Public Function CompressByteArray(ByVal bytIn() As Byte) As Byte()
        Dim stmOut As New MemoryStream()
        ' leaveOpen True keeps stmOut readable after sw.Close, which must come first so GZip
        ' writes its final block and footer before the bytes are read back.
        Dim sw As New GZipStream(stmOut, CompressionMode.Compress, True)
        Dim bytCompressed() As Byte = Nothing
        Try
            sw.Write(bytIn, 0, bytIn.Length)
            sw.Close()
            stmOut.Position = 0
            ' The stream is rewound so the read starts at the first compressed byte rather than at
            ' the end.
            bytCompressed = StreamToByteArray(stmOut)
            stmOut.Position = 0
            sw.Dispose()
            stmOut.Close()
            stmOut.Dispose()
        Catch Ex As Exception
            sw.Close()
            sw.Dispose()
            stmOut.Close()
            stmOut.Dispose()
            Throw Ex
        End Try
        Return bytCompressed
    End Function

    ''' <summary>
    ''' Copies the input into a MemoryStream, rewinds it and reads it through a decompressing
    ''' GZipStream. When the GZip header is rejected, StreamToByteArray yields Nothing and the
    ''' original bytes are returned as they are, so plain data passes through.
    ''' </summary>
    Public Function DecompressByteArray(ByVal bytIn() As Byte) As Byte()
        Dim stmTemp = New MemoryStream()
        Dim sw = New BinaryWriter(stmTemp)
        Dim bytDecompressed() As Byte = Nothing
        Try
            sw.Write(bytIn, 0, bytIn.Length)
            sw.Flush()
            stmTemp.Position = 0
            Dim strm = New GZipStream(stmTemp, CompressionMode.Decompress)
            bytDecompressed = StreamToByteArray(strm)
            If bytDecompressed Is Nothing Then bytDecompressed = bytIn
            sw.Close()
            stmTemp.Close()
            stmTemp.Dispose()
        Catch Ex As Exception
            sw.Close()
            stmTemp.Close()
            stmTemp.Dispose()
            Throw Ex
        End Try
        Return bytDecompressed
    End Function


    ''' <summary>
    ''' Reads 100 bytes at a time into a buffer of 2,048,001 bytes, since a VB array bound is its
    ''' last index. Once 2,047,899 or more bytes have been read, the buffer grows by 512,000, so
    ''' each read still fits. The buffer is then cut to the bytes read.
    ''' </summary>
    Public Function StreamToByteArray(ByVal stmIn As System.IO.Stream) As Byte()

        Dim intTotalBytesRead As Integer = 0
        Dim intBytesRead As Integer = 0
        Dim intTotalBytesAllowed As Integer = 2048000
        Dim bytRead(intTotalBytesAllowed) As Byte
        Try
            Do
                If intBytesRead >= (intTotalBytesAllowed - 101) Then
                    ReDim Preserve bytRead(intTotalBytesAllowed + 512000)
                    intTotalBytesAllowed += 512000
                End If
                Dim intRead As Integer = stmIn.Read(bytRead, intTotalBytesRead, 100)
                If intRead = 0 Then Exit Do
                intTotalBytesRead += intRead
                intBytesRead += intRead
            Loop
            ' For an empty stream the bound is -1, which gives a zero-length array.
            ReDim Preserve bytRead(intBytesRead - 1)
        Catch ex As Exception
            ' Only an exception with exactly this message gives Nothing, which DecompressByteArray
            ' takes as non-GZip input; any other error is rethrown.
            If ex.Message = "The magic number in GZip header is not correct. Make sure you are passing in a GZip stream." Then
                Return Nothing
            End If
            Throw ex
        End Try
        Return bytRead
    End Function
#End Region

#Region "File System"

#Region "ReadFile"
    ''' <summary>
    ''' Returns the whole file in one array, or Nothing when it does not exist; an empty file gives
    ''' an empty array. A file longer than Integer.MaxValue bytes makes CInt throw
    ''' OverflowException.
    ''' </summary>
    Public Function ReadFile(ByVal strFile As String) As Byte()

        'Reads the file and loads it in a byte buffer
        Dim fleInfo As FileInfo
        Dim fleStream As FileStream = Nothing
        Dim binContents() As Byte = Nothing

        Try

            fleInfo = New FileInfo(strFile)

            If fleInfo.Exists Then

                fleStream = fleInfo.OpenRead()
                ReDim binContents(CInt(fleStream.Length) - 1)
                fleStream.Read(binContents, 0, CInt(fleStream.Length))
                fleStream.Close()

                Return binContents

            End If

        Catch Ex As Exception

            If fleStream IsNot Nothing Then fleStream.Close()
            Throw Ex
        End Try

        Return binContents
    End Function
#End Region

#Region "WriteFile"
    ''' <summary>
    ''' Writes buffer at byte lngOffset, creating the directory when needed. Offset 0 first
    ''' recreates the file empty, discarding old content. Later offsets overwrite from that point
    ''' and keep the rest, so chunks can follow in order: 4096 bytes at 0, then the next chunk at
    ''' 4096.
    ''' </summary>
    Public Sub WriteFile(ByVal buffer As Byte(), ByVal strFile As String, ByVal strDirectory As String, ByVal lngOffset As Long)

        Dim strFileString As String = Path.Combine(strDirectory, strFile)

        Try


            If Not Directory.Exists(strDirectory) Then Directory.CreateDirectory(strDirectory)
            If lngOffset = 0 Then
                File.Create(strFileString).Close()
            End If

            Using fleStream As New FileStream(strFileString, FileMode.OpenOrCreate)
                fleStream.Seek(lngOffset, SeekOrigin.Begin)
                fleStream.Write(buffer, 0, buffer.Length)
            End Using

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#Region "File Hash"
    ''' <summary>
    ''' MD5 of the file contents. FileShare.Read lets other readers keep the file open.
    ''' BitConverter.ToString gives 16 uppercase hex pairs joined by hyphens, 47 characters.
    ''' </summary>
    Public Function CreateFileHash(ByVal strFilePath As String) As String
        Dim bytHash() As Byte
        Dim cm As New MD5CryptoServiceProvider
        Using fs As New FileStream(strFilePath, FileMode.Open, FileAccess.Read, FileShare.Read, 4096)
            bytHash = cm.ComputeHash(fs)
        End Using
        Return (BitConverter.ToString(bytHash))
    End Function

#End Region

#Region "CopyFile"
    ''' <summary>
    ''' Copies or moves one file and returns the source's last write time. It returns Nothing, which
    ''' is Date.MinValue, when the destination directory is missing and may not be created, or when
    ''' the source does not exist. A copy never overwrites: CopyTo with False throws IOException if
    ''' the target exists.
    ''' </summary>
    Public Function CopyFile(ByVal strSourceDirectory As String, _
                             ByVal strDestinationDirectory As String, _
                             ByVal strSourceFileName As String, _
                             ByVal strDestFileName As String, _
                             ByVal boolCreateDirectory As Boolean, _
                             ByVal boolMoveFile As Boolean) As Date

        Dim fleDestination As DirectoryInfo
        Dim dteModified As Date = Nothing

        fleDestination = New DirectoryInfo(strDestinationDirectory)

        If Not fleDestination.Exists Then
            If boolCreateDirectory Then
                fleDestination.Create()
            Else
                Return dteModified
            End If
        End If

        Dim fleSource As New FileInfo(Path.Combine(strSourceDirectory, strSourceFileName))

        If fleSource.Exists Then
            If boolMoveFile Then
                fleSource.MoveTo(Path.Combine(strDestinationDirectory, strDestFileName))
            Else
                fleSource.CopyTo(Path.Combine(strDestinationDirectory, strDestFileName), False)
            End If
            ' After MoveTo, fleSource refers to the moved file.
            dteModified = fleSource.LastWriteTime
        End If

        Return dteModified
    End Function
#End Region

#Region "DeleteFile"
    ''' <summary>
    ''' A read-only file is left in place. Exceptions other than IOException, such as
    ''' UnauthorizedAccessException, propagate to the caller.
    ''' </summary>
    Public Function DeleteFile(ByVal strFile As String) As Integer
        Dim intResult As Integer = -1
        Try
            Dim fleInfo As FileInfo = New FileInfo(strFile)
            If fleInfo.Exists Then
                If fleInfo.IsReadOnly Then
                    intResult = 1
                Else
                    fleInfo.Delete()
                    intResult = 0
                End If
            End If
        Catch ex As IOException
            'Invalid Path
            intResult = 2
        End Try

        Return intResult
    End Function

#End Region

#Region "RenameFile"
    Public Function RenameFile(ByVal strFileNameFull As String, ByVal strFileNameNew As String) As Integer
        Dim intResult As Integer = -1
        Try
            Dim fleInfo As FileInfo = New FileInfo(strFileNameFull)
            If fleInfo.Exists Then
                If fleInfo.IsReadOnly Then
                    intResult = 1
                Else
                    ' This RenameFile takes a bare name and keeps the file in its folder; a new
                    ' name containing a path raises ArgumentException, which the IOException catch
                    ' does not handle.
                    Microsoft.VisualBasic.FileIO.FileSystem.RenameFile(strFileNameFull, strFileNameNew)
                    intResult = 0
                End If
            End If
        Catch ex As IOException
            'Invalid Path
            intResult = 2
        End Try

        Return intResult
    End Function

#End Region

#Region "FileStatus"

    Public Enum EnumFileStatus
        IsInvalid
        IsExists
        IsReadOnly
        IsOthers
    End Enum

    ''' <summary>
    ''' A missing file gives IsOthers, and IsInvalid comes only from an IOException. A read-only
    ''' file reports IsReadOnly rather than IsExists.
    ''' </summary>
    Public Function FileStatus(ByVal strFile As String) As EnumFileStatus
        Dim e As EnumFileStatus = EnumFileStatus.IsInvalid
        Try
            Dim fleInfo As FileInfo = New FileInfo(strFile)
            If fleInfo.Exists Then
                e = EnumFileStatus.IsExists
                If fleInfo.IsReadOnly Then
                    e = EnumFileStatus.IsReadOnly
                End If
            Else
                e = EnumFileStatus.IsOthers
            End If
        Catch ex As IOException
            e = EnumFileStatus.IsInvalid
        End Try

        Return e

    End Function
#End Region

#Region "CreateDirectory"
    Public Sub CreateDirectory(ByVal strDirectory As String)
        Dim dirInfo As DirectoryInfo = New DirectoryInfo(strDirectory)
        If Not dirInfo.Exists Then
            ' DirectoryInfo.Create also builds any missing parent directories.
            dirInfo.Create()
        End If
    End Sub
#End Region

#Region "CopyDirectory"
    ''' <summary>
    ''' Copies every file under strSourceDirectory, at any depth, into the same relative folder
    ''' under strDestinationDirectory, overwriting files of the same name. With boolClearContents an
    ''' existing destination is emptied first. Only folders that hold files are recreated, because
    ''' the walk is over files.
    ''' </summary>
    Public Sub CopyDirectory(ByVal strSourceDirectory As String, _
                             ByVal strDestinationDirectory As String, ByVal boolClearContents As Boolean)

        Try

            If Not Directory.Exists(strDestinationDirectory) Then
                Directory.CreateDirectory(strDestinationDirectory)
            Else
                If boolClearContents Then
                    Dim dirInfo As DirectoryInfo = New DirectoryInfo(strDestinationDirectory)
                    Dim aryInfo() As FileInfo = dirInfo.GetFiles()
                    For Each fileinfo As FileInfo In aryInfo
                        fileinfo.Delete()
                    Next
                    Dim arySubDirectories As DirectoryInfo() = dirInfo.GetDirectories()
                    For Each subDirectory In arySubDirectories
                        subDirectory.Delete(True)
                    Next
                End If
            End If

            Dim strSourceFile As String
            Dim strDestinationFile As String
            Dim strDestinationSubDirectory As String
            Dim strSourceSubDirectory As String

            If Not strSourceDirectory.EndsWith(Path.DirectorySeparatorChar) Then strSourceDirectory += Path.DirectorySeparatorChar

            Dim fleInfo As New DirectoryInfo(strSourceDirectory)
            Dim aryFiles() As FileInfo = fleInfo.GetFiles("*", SearchOption.AllDirectories)

            For Each flle As FileInfo In aryFiles

                strSourceSubDirectory = flle.Directory.FullName

                If Not strSourceSubDirectory.EndsWith(Path.DirectorySeparatorChar) Then strSourceSubDirectory += Path.DirectorySeparatorChar

                ' Removing the source prefix leaves the relative folder. With source C:\src\, a
                ' file in C:\src\a\b gives "a\b\", and a top-level file gives "" and lands in the
                ' destination root. The trailing separators added above make the prefix match.
                strSourceSubDirectory = strSourceSubDirectory.Replace(strSourceDirectory, "")
                strDestinationSubDirectory = Path.Combine(strDestinationDirectory, strSourceSubDirectory)

                If Not Directory.Exists(strDestinationSubDirectory) Then
                    Directory.CreateDirectory(strDestinationSubDirectory)
                End If

                strSourceFile = flle.FullName
                strDestinationFile = Path.Combine(strDestinationSubDirectory, flle.Name)
                File.Copy(strSourceFile, strDestinationFile, True)
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#End Region

#End Region

End Class
