Imports System.IO

' FileHandling on the local file system.
Public Class FileHandlingTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own GUID-named folder under the temp path, so tests never share
    ''' files.
    ''' </summary>
    Private ReadOnly mstrDir As String = Path.Combine(Path.GetTempPath(), "wq006-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly fh As New FileHandling

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls Dispose after each test, and the folder is removed with everything under it.
        If Directory.Exists(mstrDir) Then Directory.Delete(mstrDir, True)
    End Sub

    <Fact>
    Public Sub FilesAreWrittenInChunksCopiedRenamedAndDeleted()
        Dim strSub As String = Path.Combine(mstrDir, "in")
        ' The last argument is the write offset. Offset 0 creates the folder and the file; offset
        ' 3 writes right after the first three bytes.
        fh.WriteFile(New Byte() {1, 2, 3}, "doc.bin", strSub, 0)
        fh.WriteFile(New Byte() {4, 5}, "doc.bin", strSub, 3)
        Dim strFile As String = Path.Combine(strSub, "doc.bin")
        Assert.Equal(New Byte() {1, 2, 3, 4, 5}, fh.ReadFile(strFile))
        ' Offset 0 starts the file again.
        fh.WriteFile(New Byte() {9}, "doc.bin", strSub, 0)
        Assert.Equal(New Byte() {9}, fh.ReadFile(strFile))

        Dim strOut As String = Path.Combine(mstrDir, "out")
        ' The fifth argument (True) lets CopyFile create the missing destination folder. A result
        ' other than Nothing means the copy succeeded.
        Assert.NotEqual(Nothing, fh.CopyFile(strSub, strOut, "doc.bin", "copy.bin", True, False))
        ' Equal hashes of the source and the copy show the bytes arrived unchanged.
        Assert.Equal(fh.CreateFileHash(strFile), fh.CreateFileHash(Path.Combine(strOut, "copy.bin")))
        ' A missing destination directory is not created unless asked.
        Assert.Equal(Nothing, fh.CopyFile(strSub, Path.Combine(mstrDir, "none"), "doc.bin", "x.bin", False, False))

        ' RenameFile and DeleteFile report 0 on success, and deleting a file that is already gone
        ' gives -1.
        Assert.Equal(0, fh.RenameFile(strFile, "renamed.bin"))
        ' The old path no longer exists, so its status is IsOthers rather than IsExists.
        Assert.Equal(FileHandling.EnumFileStatus.IsOthers, fh.FileStatus(strFile))
        Assert.Equal(FileHandling.EnumFileStatus.IsExists, fh.FileStatus(Path.Combine(strSub, "renamed.bin")))
        Assert.Equal(0, fh.DeleteFile(Path.Combine(strSub, "renamed.bin")))
        Assert.Equal(-1, fh.DeleteFile(Path.Combine(strSub, "renamed.bin")))
        ' Reading a missing file returns Nothing instead of throwing.
        Assert.Null(fh.ReadFile(strFile))
    End Sub

    <Fact>
    Public Sub DirectoriesAreCopiedWithTheirSubdirectories()
        Dim strSrc As String = Path.Combine(mstrDir, "src")
        fh.WriteFile(New Byte() {1}, "a.txt", strSrc, 0)
        ' Writing into src\sub creates the nested folder, which gives CopyDirectory a subdirectory
        ' to follow.
        fh.WriteFile(New Byte() {2}, "b.txt", Path.Combine(strSrc, "sub"), 0)
        Dim strDst As String = Path.Combine(mstrDir, "dst")

        fh.CopyDirectory(strSrc, strDst, False)

        Assert.Equal(New Byte() {1}, File.ReadAllBytes(Path.Combine(strDst, "a.txt")))
        Assert.Equal(New Byte() {2}, File.ReadAllBytes(Path.Combine(strDst, "sub", "b.txt")))
    End Sub

    <Fact>
    Public Sub BytesCompressAndDecompress()
        ' The 5000 bytes cycle through 0 to 6 and so compress well: the zipped form must be
        ' shorter and must decompress to the same bytes.
        Dim bytData As Byte() = Enumerable.Range(0, 5000).Select(Function(i) CByte(i Mod 7)).ToArray()
        Dim bytZip As Byte() = fh.CompressByteArray(bytData)
        Assert.True(bytZip.Length < bytData.Length)
        Assert.Equal(bytData, fh.DecompressByteArray(bytZip))
    End Sub

End Class
