' Stand-in for the QWhale VB parser (namespace QWhale.Syntax.Parsers) that part 001's VBRuleParser derives
' from: the tree-building helpers and the overridable steps it calls or overrides. It reads no tokens: parsing
' the text builds an empty Unit root, and a method body or block parses as nothing. The completion
' repository is made on first use by the overridable CreateRepository.

Imports QWhale.Common
Imports QWhale.Syntax
Imports QWhale.Syntax.CodeCompletion
Imports QWhale.Syntax.Lexer

Namespace Global.QWhale.Syntax.Parsers

    Public Class VbParser
        Implements ILexer
        Private mSyntaxTree As New SyntaxTree
        Private mRepository As ICodeCompletionRepository
        ''' <summary>Where the last token read ended.</summary>
        Protected prevPosition As Point

        Public Sub New()
        End Sub

        ''' <summary>The source lines that ReparseText parses.</summary>
        Public Property Strings As StringList

        ''' <summary>VB is not case sensitive.</summary>
        Public ReadOnly Property CaseSensitive As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property SyntaxTree As ISyntaxTree
            Get
                Return mSyntaxTree
            End Get
        End Property

        Public ReadOnly Property CompletionRepository As ICodeCompletionRepository
            Get
                If mRepository Is Nothing Then mRepository = CreateRepository()
                Return mRepository
            End Get
        End Property

        Public Overridable Function CreateRepository() As ICodeCompletionRepository
            Return New ReflectionRepository(CaseSensitive, SyntaxTree)
        End Function

        Public Sub RegisterAllAssemblies()
            CompletionRepository.RegisterAllAssemblies()
        End Sub

        Public Sub RegisterAssembly(ByVal assemblyName As String)
            CompletionRepository.RegisterAssembly(assemblyName)
        End Sub

        Public Sub RegisterType(ByVal typeName As String, ByVal type As Type)
            CompletionRepository.RegisterType(typeName, type)
        End Sub

        ''' <summary>Parses the whole text again into a new tree; prevPosition is the end of Strings, as if every token were read.</summary>
        Public Sub ReparseText()
            mSyntaxTree.Clear()
            prevPosition = Point.Empty
            If Strings IsNot Nothing AndAlso Strings.Count > 0 Then
                prevPosition = New Point(Strings(Strings.Count - 1).Length, Strings.Count - 1)
            End If
            ParseUnit()
        End Sub

        ''' <summary>Parses the block at the position and gives the node there.</summary>
        Public Overridable Function ReparseBlock(ByVal position As Point, ByVal text As String, ByRef node As ISyntaxNode, ByVal completionType As CodeCompletionType) As Boolean
            node = GetNodeAt(position)
            Return node IsNot Nothing
        End Function

        ''' <summary>The innermost node whose range holds the position, or Nothing when the root does not.</summary>
        Public Function GetNodeAt(ByVal position As Point) As ISyntaxNode
            Return FindNodeAt(mSyntaxTree.Root, position)
        End Function

        Private Function FindNodeAt(ByVal node As ISyntaxNode, ByVal position As Point) As ISyntaxNode
            If Not node.Range.Contains(position) Then Return Nothing
            For Each child As ISyntaxNode In node.ChildList
                Dim found As ISyntaxNode = FindNodeAt(child, position)
                If found IsNot Nothing Then Return found
            Next
            Return node
        End Function

        Protected ReadOnly Property TokenString As String
            Get
                Return String.Empty
            End Get
        End Property

        ''' <summary>Where the current token starts; no token is read, so it is the start of the text.</summary>
        Protected ReadOnly Property TokenPosition As Point
            Get
                Return Point.Empty
            End Get
        End Property

        ''' <summary>Adds the node as a child of the current node.</summary>
        Protected Sub AddNode(ByVal node As ISyntaxNode)
            mSyntaxTree.Current.ChildList.Add(node)
        End Sub

        ''' <summary>Adds the attribute to the current node.</summary>
        Protected Sub AddAttribute(ByVal attribute As ISyntaxAttribute)
            mSyntaxTree.Current.AddAttribute(attribute)
        End Sub

        ''' <summary>Pops whatever is left pushed.</summary>
        Protected Function ClearStack() As Boolean
            While mSyntaxTree.Depth > 0
                mSyntaxTree.Pop()
            End While
            Return True
        End Function

        Protected Function FixupRegions(ByVal node As ISyntaxNode) As Boolean
            Return True
        End Function

        Protected Overridable Function ParseUnit() As Boolean
            Return ClearStack()
        End Function

        Protected Overridable Function ParseParameterListDeclaration() As Boolean
            Return True
        End Function

        Protected Function ParseMethodBody(ByVal node As ISyntaxNode, ByVal endToken As Integer) As Boolean
            Return True
        End Function

        Protected Overridable Function ParseBlockStatement(ByVal tokens As Integer(), ByVal endToken As Integer) As Boolean
            Return ParseBlock(tokens)
        End Function

        Protected Function ParseBlock(ByVal tokens As Integer()) As Boolean
            Return True
        End Function

        ''' <summary>The indent of the line at index; the stand-in keeps lines unindented.</summary>
        Protected Overridable Function GetSmartIndent(ByVal nodes As ISyntaxNodes, ByVal index As Integer, ByVal autoIndent As Boolean) As Integer
            Return 0
        End Function
    End Class

End Namespace
