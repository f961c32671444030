' Keeps blobs as files under a per-licence folder tree on a chosen local drive, mirroring a
' container/blob layout. Every method builds the same path,
' drive:\workQStorage\licence\container\blob, so CreateContainer has to run before CreateBlob can
' write into a new container.
Imports System.IO

Public Class FileSystem
    Private Const mstrworkQStorageDirectory As String = "workQStorage"
    Public Shared Sub CreateContainer(ByVal ContainerName As String, ByVal intLicenceID As Integer, ByVal strDriveLetter As String)
        Try
            ' Drive "D", licence 42 and container "inv" give D:\workQStorage\42\inv; an existing
            ' folder is left as is.
            Dim strPath As String = Path.Combine(strDriveLetter & ":\" & mstrworkQStorageDirectory, CStr(intLicenceID), ContainerName)
            If Not Directory.Exists(strPath) Then Directory.CreateDirectory(strPath)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Shared Sub CreateBlob(ByVal ContainerName As String, ByVal BlobName As String, ByVal bytFile() As Byte, ByVal intLicenceID As Integer, ByVal strDriveLetter As String)
        Try
            ' WriteAllBytes overwrites an existing blob but creates no folders, so a missing
            ' container directory throws DirectoryNotFoundException.
            File.WriteAllBytes(Path.Combine(strDriveLetter & ":\" & mstrworkQStorageDirectory, CStr(intLicenceID), ContainerName, BlobName), bytFile)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Shared Function GetBlob(ByVal ContainerName As String, ByVal BlobName As String, ByVal intLicenceID As Integer, ByVal strDriveLetter As String) As Byte()
        Dim bytData() As Byte = Nothing
        Try
            ' A missing file throws and is rethrown, so callers never get Nothing back.
            bytData = File.ReadAllBytes(Path.Combine(strDriveLetter & ":\" & mstrworkQStorageDirectory, CStr(intLicenceID), ContainerName, BlobName))
        Catch ex As Exception
            Throw ex
        End Try
        Return bytData
    End Function
    Public Shared Sub DeleteBlob(ByVal ContainerName As String, ByVal BlobName As String, ByVal intLicenceID As Integer, ByVal strDriveLetter As String)
        Try
            ' A blob that does not exist is ignored rather than raising an error.
            If File.Exists(Path.Combine(strDriveLetter & ":\" & mstrworkQStorageDirectory, CStr(intLicenceID), ContainerName, BlobName)) Then
                File.Delete(Path.Combine(strDriveLetter & ":\" & mstrworkQStorageDirectory, CStr(intLicenceID), ContainerName, BlobName))
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
