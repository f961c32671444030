' Stand-in for the QWhale editor control (namespaces QWhale.Editor and QWhale.Editor.TextSource): a plain
' Windows Forms control with the gutter settings and lexer that part 001's rules editor sets, and a text
' source that keeps its text as lines. It draws nothing of its own.

Imports QWhale.Common
Imports QWhale.Syntax.Lexer

Namespace Global.QWhale.Editor

    <Flags()>
    Public Enum GutterOptions
        None = 0
    End Enum

    Public Class Gutter
        Public Property Visible As Boolean = True
        Public Property ShowBookmarkHints As Boolean = True
        Public Property Options As GutterOptions
    End Class

    ''' <summary>The code editor control; its text is the control's Text.</summary>
    Public Class SyntaxEdit
        Inherits System.Windows.Forms.Control
        Private mGutter As New Gutter

        Public ReadOnly Property Gutter As Gutter
            Get
                Return mGutter
            End Get
        End Property

        ''' <summary>The lexer (parser) that colours and completes the text.</summary>
        Public Property Lexer As ILexer
    End Class

End Namespace

Namespace Global.QWhale.Editor.TextSource

    ''' <summary>Text held as lines; setting Text splits it at line breaks.</summary>
    Public Class TextSource
        Private mLines As New StringList

        Public Sub New()
            mLines.Add(String.Empty)
        End Sub

        Public ReadOnly Property Lines As StringList
            Get
                Return mLines
            End Get
        End Property

        Public Property Text As String
            Get
                Return String.Join(Environment.NewLine, mLines)
            End Get
            Set(ByVal value As String)
                mLines.Clear()
                mLines.AddRange(If(value, String.Empty).Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None))
            End Set
        End Property
    End Class

End Namespace
