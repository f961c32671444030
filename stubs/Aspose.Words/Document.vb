' Stand-in for Aspose.Words (a paid Word-document library, not used here): the members part 005 calls to
' convert a document (docx) to PDF or HTML. Rendering is plain: the PDF is one empty page; the HTML holds
' the document's paragraphs as plain text.
Imports System.IO.Compression
Imports System.Xml.Linq

''' <summary>The library's licence. The stand-in is no paid product: there is nothing to unlock.</summary>
Public Class License
    Public Sub SetLicense(ByVal licenseName As String)
    End Sub
End Class

Public Enum SaveFormat
    Html
    Pdf
End Enum

Public Class Document
    Private ReadOnly mParagraphs As New List(Of String)

    Public Sub New(ByVal stream As Stream)
        Dim w As XNamespace = "http://schemas.openxmlformats.org/wordprocessingml/2006/main"
        Using zip As New ZipArchive(stream, ZipArchiveMode.Read, True)
            Using body As Stream = zip.GetEntry("word/document.xml").Open()
                For Each p As XElement In XDocument.Load(body).Descendants(w + "p")
                    mParagraphs.Add(String.Concat(p.Descendants(w + "t").Select(Function(t) t.Value)))
                Next
            End Using
        End Using
    End Sub

    Public Sub Save(ByVal stream As Stream, ByVal format As SaveFormat)
        Dim content As String
        If format = SaveFormat.Html Then
            content = "<html><body>" & String.Concat(mParagraphs.Select(Function(p) "<p>" & Net.WebUtility.HtmlEncode(p) & "</p>")) & "</body></html>"
        Else
            content = "%PDF-1.4" & vbLf & "1 0 obj<</Type/Catalog/Pages 2 0 R>>endobj" & vbLf &
                "2 0 obj<</Type/Pages/Kids[3 0 R]/Count 1>>endobj" & vbLf &
                "3 0 obj<</Type/Page/Parent 2 0 R/MediaBox[0 0 595 842]>>endobj" & vbLf &
                "trailer<</Root 1 0 R>>" & vbLf & "%%EOF" & vbLf
        End If
        Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(content)
        stream.Write(bytes, 0, bytes.Length)
    End Sub
End Class
