' Supplies the code editor with a syntax tree for a single method body whose namespace, class and
' method signature never appear in the text. ParseUnit takes the root, and ParseEmptyClass adds
' fixed namespace and class nodes named from the constructor strings. ParseEmptyMethod nests a
' method node under them, fills it with a parameter list built from the semicolon-separated
' parameter string, and then has the base parser read the actual body text. The made-up nodes
' start at (-1,-1) and end at Int32.MaxValue, so every position in the text falls inside them.
' CreateRepository passes the tree and the named-range dictionary to VBRuleRepository for code
' completion.
Imports HubOne
Imports QWhale.Syntax
Imports QWhale.Syntax.Parsers
Imports QWhale.Syntax.CodeCompletion
Imports System.Drawing
Imports QWhale.Editor

Public Class VBRuleParser(Of CustomTypeToOverride)
    Inherits VbParser
    ''' <summary>
    ''' These context strings are set once by the constructor and name the made-up nodes;
    ''' methodParameters holds declarations such as "String name;Integer count".
    ''' </summary>
    Private namespaceName As String = String.Empty
    Private className As String = String.Empty
    Private methodName As String = String.Empty
    Private methodParameters As String = String.Empty
    ''' <summary>
    ''' Named ranges keyed by document name; the parser itself never reads them but passes them on
    ''' to the completion repository.
    ''' </summary>
    Private mdictDocumentsNamedRanges As Dictionary(Of String, List(Of String))

    Sub New(ByVal namespaceName As String, ByVal className As String, ByVal methodName As String, ByVal methodParameters As String, ByVal DocumentsNamedRanges As Dictionary(Of String, List(Of String)))
        MyBase.New()
        Me.namespaceName = namespaceName
        Me.className = className
        Me.methodName = methodName
        Me.methodParameters = methodParameters
        mdictDocumentsNamedRanges = DocumentsNamedRanges
    End Sub
    ''' <summary>
    ''' Clamps the base parser's indent so it is never negative: -4 becomes 0, while 8 stays 8.
    ''' </summary>
    Protected Overrides Function GetSmartIndent(ByVal nodes As QWhale.Syntax.ISyntaxNodes, ByVal index As System.Int32, ByVal autoIndent As Boolean) As System.Int32
        Dim indent As Integer

        indent = MyBase.GetSmartIndent(nodes, index, autoIndent)
        indent = Math.Max(0, indent)

        Return indent
    End Function


    Protected Overrides Function ParseBlockStatement(ByVal tokens As System.Int32(), ByVal endToken As System.Int32) As Boolean
        Dim result As Boolean = True
        Dim node, attributeNode As ISyntaxNode
        Dim attribute As ISyntaxAttribute

        node = New SyntaxNode(Me.prevPosition, String.Empty, NetNodeType.StatementBlock)
        Me.AddNode(node)
        ' Pushing the block node makes nodes added during ParseBlock its children; the pop in
        ' Finally keeps the tree stack balanced even if ParseBlock throws.
        Me.SyntaxTree.Push(node)
        Try
            If Not Me.ParseBlock(tokens) Then
                result = False
            End If
        Finally
            Me.SyntaxTree.Pop()
        End Try
        node.Range.EndPoint = Me.prevPosition

        ' Definition-scope markers on the block node are added again through AddAttribute after
        ' the pop, so they also reach the node that is current outside the block.
        attribute = node.FindAttribute(SyntaxConsts.DefinitionScope)
        If attribute IsNot Nothing Then
            Me.AddAttribute(attribute)
        End If
        attribute = node.FindAttribute(SyntaxConsts.DefinitionScopeEnd)
        If attribute IsNot Nothing Then
            Me.AddAttribute(attribute)
        End If
        attribute = node.FindAttribute(SyntaxConsts.DefinitionScopeEndExpected)
        If attribute IsNot Nothing Then
            Me.AddAttribute(attribute)
        End If

        Return result

    End Function
#Region "Use for autocompletion"

    Protected Function ParseEmptyClass() As Boolean
        'class
        Dim partialNode As ISyntaxNode
        Dim classDefinitionNode As ISyntaxNode
        Dim HardCodedLocation As Point
        Dim result As Boolean = True


        ' namespace          
        HardCodedLocation = New Point(-1, -1)
        ' Namespace and class nodes sit at (-1,-1) with NoChildParsing and NoNameCompletion,
        ' because their names come from the constructor and have no text in the editor.
        partialNode = New SyntaxNode(HardCodedLocation, Me.TokenString, NetNodeType.NamespaceDefinition, SyntaxNodeOptions.NoChildParsing)
        partialNode.Name = Me.namespaceName
        partialNode.Options = partialNode.Options Or SyntaxNodeOptions.NoNameCompletion

        'class declaration
        classDefinitionNode = New SyntaxNode(HardCodedLocation, Me.TokenString, NetNodeType.ClassDefinition, SyntaxNodeOptions.NoChildParsing)
        classDefinitionNode.Name = Me.className
        classDefinitionNode.Options = classDefinitionNode.Options Or SyntaxNodeOptions.NoNameCompletion
        ' Marks the class as partial through a modifier attribute on the class node.
        classDefinitionNode.AddAttribute(New SyntaxAttribute(Me.TokenPosition, NetNodeType.ModifierPartial.ToString, "partial"))

        Me.AddNode(partialNode)
        ' Nesting order is namespace, then class, then method; each Finally pops exactly the node
        ' pushed before it, the class first and then the namespace.
        Me.SyntaxTree.Push(partialNode)
        Try
            Me.AddNode(classDefinitionNode)
            Me.SyntaxTree.Push(classDefinitionNode)

            Try
                If Not Me.ParseEmptyMethod Then
                    result = False
                End If

            Finally
                Me.SyntaxTree.Pop()
            End Try
            ' Int32.MaxValue end points make the class and namespace ranges cover any position, so
            ' GetNodeAt in ReparseBlock lands inside them wherever the caret is.
            classDefinitionNode.Range.EndPoint = New Point(Int32.MaxValue, Int32.MaxValue)
        Finally
            Me.SyntaxTree.Pop()
        End Try
        'always set end point of namespace node to the end of file 
        partialNode.Range.EndPoint = New Point(Int32.MaxValue, Int32.MaxValue)
        Return result
    End Function

#End Region

#Region "ParseParameterListDeclaration"
    ''' <summary>
    ''' Turns one "Type name" fragment into a ParameterList node. For example, "  Integer count " is
    ''' trimmed and split at its first space (index 7), giving type "Integer", stored as a
    ''' VariableDeclarationType attribute, and name "count".
    ''' </summary>
    Private Function ParseParamDeclaration(ByVal parameter As String) As Boolean

        Dim replacedParameter As String
        Dim index As Integer
        Dim result As Boolean = True
        Dim variableTypeName, variableName As String
        Dim paramListNode As ISyntaxNode
        replacedParameter = parameter.Trim
        index = replacedParameter.IndexOf(" ")


        paramListNode = New SyntaxNode(New Point(-1, -1), String.Empty, NetNodeType.ParameterList, SyntaxNodeOptions.NoNameCompletion)
        If index >= 0 Then

            variableTypeName = replacedParameter.Substring(0, index).Trim
            variableName = replacedParameter.Substring(index).Trim


            paramListNode.Name = variableName
            paramListNode.AddAttribute(New SyntaxAttribute(New Point(-1, -1), NetNodeType.VariableDeclarationType.ToString, variableTypeName))
            Me.AddNode(paramListNode)

        Else
            ' A fragment with no space adds no node and returns False; this includes the empty
            ' piece left by a trailing semicolon.
            result = False
        End If
        paramListNode.Range.EndPoint = New Point(-1, -1)
        Return result
    End Function


    Protected Overrides Function ParseParameterListDeclaration() As Boolean     'method
        Dim result As Boolean = True
        Dim parameterListNode As ISyntaxNode
        Dim params As String()

        parameterListNode = New SyntaxNode(New Point(-1, -1), String.Empty, NetNodeType.ParameterListDeclaration)
        Me.AddNode(parameterListNode)
        Me.SyntaxTree.Push(parameterListNode)
        Try
            ' Each semicolon-separated piece is parsed in turn. The results of
            ' ParseParamDeclaration are ignored, so this method returns True even when a piece is
            ' rejected.
            params = methodParameters.Split(";"c)
            For i As Integer = 0 To params.Length - 1
                ParseParamDeclaration(params(i))
            Next

        Finally
            Me.SyntaxTree.Pop()
        End Try
        parameterListNode.Range.EndPoint = New Point(-1, -1)
        Return result
    End Function
#End Region
#Region "Method body"
    ''' <summary>
    ''' Creates the method node at the current token, named from the constructor and flagged
    ''' NoContentCompletion and AllowBigObjects. Under that node it parses the made-up parameter
    ''' list and then the real body text.
    ''' </summary>
    Protected Function ParseEmptyMethod() As Boolean
        'body
        Dim methodDefinitionNode As ISyntaxNode
        Dim result As Boolean = True


        'not found here so this is the method
        'contains method code - (method definition)
        methodDefinitionNode = New SyntaxNode(Me.TokenPosition, String.Empty, NetNodeType.MethodDefinition, SyntaxNodeOptions.NoChildParsing)
        methodDefinitionNode.Name = Me.methodName
        methodDefinitionNode.Options = methodDefinitionNode.Options Or SyntaxNodeOptions.NoNameCompletion Or SyntaxNodeOptions.AllowBigObjects Or SyntaxNodeOptions.NoContentCompletion

        Me.AddNode(methodDefinitionNode)
        Me.SyntaxTree.Push(methodDefinitionNode)
        Try


            'parameter list
            If Not Me.ParseParameterListDeclaration Then
                result = False
            End If
            ' A failing step makes the whole result False but does not stop the next step from
            ' running.
            If Not Me.ParseMethodBody(methodDefinitionNode, 56) Then
                result = False
            End If
        Finally
            Me.SyntaxTree.Pop()
        End Try
        methodDefinitionNode.Range.EndPoint = New Point(Int32.MaxValue, Int32.MaxValue)
        Return result
    End Function

    ''' <summary>
    ''' Ignores the edited position and text and reparses the whole document. It returns True only
    ''' if a node exists at position, and passes that node back through node.
    ''' </summary>
    Public Overrides Function ReparseBlock(ByVal position As System.Drawing.Point, ByVal text As System.String, ByRef node As QWhale.Syntax.ISyntaxNode, ByVal completionType As QWhale.Syntax.CodeCompletionType) As System.Boolean
        Me.ReparseText()


        node = Me.GetNodeAt(position)


        Return node IsNot Nothing

    End Function


#End Region
    ''' <summary>
    ''' Entry point: the root becomes the Unit node at (0,0), and everything below it comes from
    ''' ParseEmptyClass.
    ''' </summary>
    Protected Overrides Function ParseUnit() As Boolean
        Dim result As Boolean = True
        Dim unitNode As ISyntaxNode

        unitNode = Me.SyntaxTree.Root
        unitNode.NodeType = NetNodeType.Unit
        unitNode.Position = Point.Empty

        result = Me.ParseEmptyClass


        Me.SyntaxTree.Root.Range.EndPoint = Me.prevPosition


        ' ClearStack and FixupRegions still run after a failed class parse, and either one failing
        ' also makes the result False.
        If Not Me.ClearStack() Then
            result = False
        End If
        If Not Me.FixupRegions(Me.SyntaxTree.Current) Then
            result = False
        End If

        Return result
    End Function

    ''' <summary>
    ''' VBRuleRepository receives this parser's syntax tree and the named-range dictionary given to
    ''' the constructor.
    ''' </summary>
    Public Overrides Function CreateRepository() As QWhale.Syntax.CodeCompletion.ICodeCompletionRepository
        Return New VBRuleRepository(Of CustomTypeToOverride)(Me.CaseSensitive, Me.SyntaxTree, mdictDocumentsNamedRanges)
    End Function

End Class
