''' <summary>
''' An HTML document produced by a workflow's document activity, handed to the web portal
''' (binary-serialised and Base64-encoded in the callback's HTMLDocContainer parameter).
''' </summary>
<Serializable()> _
Public Class HTMLDocContainer
    Public Property Name As String
    Public Property HTML As Byte()
End Class
