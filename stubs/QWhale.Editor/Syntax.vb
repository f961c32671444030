' Stand-in for the QWhale syntax model (namespaces QWhale.Common, QWhale.Syntax and QWhale.Syntax.Lexer):
' syntax nodes, attributes and the node tree that part 001's VB rule parser builds and its editor walks.

Namespace Global.QWhale.Common

    ''' <summary>Lines of source text.</summary>
    Public Class StringList
        Inherits List(Of String)
    End Class

End Namespace

Namespace Global.QWhale.Syntax.Lexer

    ''' <summary>What the editor takes as its lexer (a parser is one).</summary>
    Public Interface ILexer
    End Interface

End Namespace

Namespace Global.QWhale.Syntax

    ''' <summary>Options of a syntax node.</summary>
    <Flags()>
    Public Enum SyntaxNodeOptions
        None = 0
        NoChildParsing = 1
        NoNameCompletion = 2
        AllowBigObjects = 4
        NoContentCompletion = 8
    End Enum

    ''' <summary>Node types of the .NET language parsers.</summary>
    Public Enum NetNodeType
        Unit
        NamespaceDefinition
        ClassDefinition
        MethodDefinition
        ParameterListDeclaration
        ParameterList
        StatementBlock
        ArrayInvocation
        ModifierPartial
        VariableDeclarationType
    End Enum

    ''' <summary>Where code completion was asked for.</summary>
    Public Enum CodeCompletionScope
        None
    End Enum

    ''' <summary>What kind of code completion was asked for.</summary>
    Public Enum CodeCompletionType
        None
    End Enum

    ''' <summary>Names of the scope attributes a parser puts on nodes.</summary>
    Public NotInheritable Class SyntaxConsts
        Private Sub New()
        End Sub
        Public Const DefinitionScope As String = "DefinitionScope"
        Public Const DefinitionScopeEnd As String = "DefinitionScopeEnd"
        Public Const DefinitionScopeEndExpected As String = "DefinitionScopeEndExpected"
    End Class

    ''' <summary>A named value on a node.</summary>
    Public Interface ISyntaxAttribute
        ReadOnly Property Position As Point
        ReadOnly Property Name As String
        ReadOnly Property Value As String
    End Interface

    Public Class SyntaxAttribute
        Implements ISyntaxAttribute

        Public Sub New(ByVal position As Point, ByVal name As String, ByVal value As String)
            Me.Position = position
            Me.Name = name
            Me.Value = value
        End Sub

        Public ReadOnly Property Position As Point Implements ISyntaxAttribute.Position
        Public ReadOnly Property Name As String Implements ISyntaxAttribute.Name
        Public ReadOnly Property Value As String Implements ISyntaxAttribute.Value
    End Class

    ''' <summary>The text span of a node; points are (column, line).</summary>
    Public Class SyntaxRange
        Public Property StartPoint As Point
        Public Property EndPoint As Point

        ''' <summary>True when the point lies between start and end, comparing line first, then column.</summary>
        Public Function Contains(ByVal position As Point) As Boolean
            Return Compare(StartPoint, position) <= 0 AndAlso Compare(position, EndPoint) <= 0
        End Function

        Private Shared Function Compare(ByVal a As Point, ByVal b As Point) As Integer
            If a.Y <> b.Y Then Return a.Y.CompareTo(b.Y)
            Return a.X.CompareTo(b.X)
        End Function
    End Class

    Public Interface ISyntaxNodes
        Inherits IList(Of ISyntaxNode)
    End Interface

    Public Class SyntaxNodes
        Inherits List(Of ISyntaxNode)
        Implements ISyntaxNodes
    End Class

    Public Interface ISyntaxNode
        Property Name As String
        Property NodeType As Integer
        Property Position As Point
        ReadOnly Property Range As SyntaxRange
        Property Options As SyntaxNodeOptions
        ReadOnly Property HasChildren As Boolean
        ReadOnly Property ChildList As ISyntaxNodes
        ''' <summary>Errors the parser found in this node.</summary>
        ReadOnly Property Errors As ICollection
        Sub AddAttribute(ByVal attribute As ISyntaxAttribute)
        ''' <summary>The first attribute of that name, or Nothing.</summary>
        Function FindAttribute(ByVal name As String) As ISyntaxAttribute
    End Interface

    Public Class SyntaxNode
        Implements ISyntaxNode
        Private mAttributes As New List(Of ISyntaxAttribute)

        Public Sub New(ByVal position As Point, ByVal name As String, ByVal nodeType As Integer)
            Me.New(position, name, nodeType, SyntaxNodeOptions.None)
        End Sub

        Public Sub New(ByVal position As Point, ByVal name As String, ByVal nodeType As Integer, ByVal options As SyntaxNodeOptions)
            Range.StartPoint = position
            Range.EndPoint = position
            Me.Name = name
            Me.NodeType = nodeType
            Me.Options = options
        End Sub

        Public Property Name As String Implements ISyntaxNode.Name
        Public Property NodeType As Integer Implements ISyntaxNode.NodeType
        Public Property Options As SyntaxNodeOptions Implements ISyntaxNode.Options
        Public ReadOnly Property Range As New SyntaxRange Implements ISyntaxNode.Range
        Public ReadOnly Property ChildList As ISyntaxNodes = New SyntaxNodes Implements ISyntaxNode.ChildList
        Public ReadOnly Property Errors As ICollection = New ArrayList Implements ISyntaxNode.Errors

        Public Property Position As Point Implements ISyntaxNode.Position
            Get
                Return Range.StartPoint
            End Get
            Set(ByVal value As Point)
                Range.StartPoint = value
            End Set
        End Property

        Public ReadOnly Property HasChildren As Boolean Implements ISyntaxNode.HasChildren
            Get
                Return ChildList.Count > 0
            End Get
        End Property

        Public Sub AddAttribute(ByVal attribute As ISyntaxAttribute) Implements ISyntaxNode.AddAttribute
            mAttributes.Add(attribute)
        End Sub

        Public Function FindAttribute(ByVal name As String) As ISyntaxAttribute Implements ISyntaxNode.FindAttribute
            Return mAttributes.Find(Function(a) a.Name = name)
        End Function
    End Class

    ''' <summary>The parsed tree: its root and the stack of nodes being filled (Current is the top).</summary>
    Public Interface ISyntaxTree
        ReadOnly Property Root As ISyntaxNode
        ReadOnly Property Current As ISyntaxNode
        Sub Push(ByVal node As ISyntaxNode)
        Function Pop() As ISyntaxNode
    End Interface

    Public Class SyntaxTree
        Implements ISyntaxTree
        Private mRoot As ISyntaxNode
        Private mStack As New Stack(Of ISyntaxNode)

        Public Sub New()
            Clear()
        End Sub

        ''' <summary>Starts a new tree: a fresh root at (0,0) and an empty stack.</summary>
        Public Sub Clear()
            mRoot = New SyntaxNode(Point.Empty, String.Empty, NetNodeType.Unit)
            mStack.Clear()
        End Sub

        Public ReadOnly Property Root As ISyntaxNode Implements ISyntaxTree.Root
            Get
                Return mRoot
            End Get
        End Property

        Public ReadOnly Property Current As ISyntaxNode Implements ISyntaxTree.Current
            Get
                If mStack.Count = 0 Then Return mRoot
                Return mStack.Peek()
            End Get
        End Property

        Public Sub Push(ByVal node As ISyntaxNode) Implements ISyntaxTree.Push
            mStack.Push(node)
        End Sub

        Public Function Pop() As ISyntaxNode Implements ISyntaxTree.Pop
            Return mStack.Pop()
        End Function

        ''' <summary>How many nodes are pushed.</summary>
        Public ReadOnly Property Depth As Integer
            Get
                Return mStack.Count
            End Get
        End Property
    End Class

End Namespace
