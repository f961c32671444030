Imports System.ComponentModel
Imports System.Runtime.Serialization

''' <summary>HTML text edited in the HTML editor window (HTMLMarkupEditor).</summary>
<Serializable()> _
<workQTypeEditorAttribute(GetType(HTMLMarkupEditor))> _
<DataContract()> _
Public Class HTMLMarkup
    Inherits Observable

    ''' <summary>
    ''' Starts as "" so ToString reports "Not Set" until text is given.
    ''' </summary>
    Private mstrHTMLText As String = ""

    <DataMember()> <Browsable(False)> <SerialisableProperty(True)> _
    Public Property HTMLText() As String
        Get
            Return mstrHTMLText
        End Get
        Set(ByVal value As String)
            ' Assigned through Observable's SetNotify instead of directly, with "HTMLText" as the
            ' property name.
            SetNotify(mstrHTMLText, value, "HTMLText", True)
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' Nothing and "" both give "Not Set"; any other text gives "(HTML)", never the markup
        ' itself.
        If String.IsNullOrEmpty(HTMLText) Then Return "Not Set"
        Return "(HTML)"
    End Function

End Class
