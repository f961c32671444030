Imports System.Drawing
Imports QWhale.Syntax
Imports QWhale.Syntax.CodeCompletion

''' <summary>The rule parser's fixed wrapper around the rule text, and its named-range completion.</summary>
Public Class RuleCompletionTests

    ''' <summary>
    ''' A minimal IListMembers that records each member FillMembers adds, so that names and data
    ''' types can be inspected.
    ''' </summary>
    Private Class MemberList
        Implements IListMembers
        Public ReadOnly Items As New List(Of IListMember)
        Public Sub Add(member As IListMember) Implements IListMembers.Add
            Items.Add(member)
        End Sub
    End Class

    ''' <summary>
    ''' The application, window and rule names become the namespace, class and method that the
    ''' parser wraps around the rule text.
    ''' </summary>
    Private Shared Function NewParser(parameters As String, namedRanges As Dictionary(Of String, List(Of String))) As VBRuleParser(Of List(Of XLNamedRange))
        Return New VBRuleParser(Of List(Of XLNamedRange))("Application1", "Window1", "Rule1", parameters, namedRanges)
    End Function

    <Fact>
    Public Sub RuleTextSitsInsideTheWrappedMethodWithItsParameters()
        ' Parameters are semicolon-separated "Type name" pairs; the doubled and trailing spaces
        ' around count must not reach the parsed names.
        Dim parser = NewParser("String name;Integer  count ;", New Dictionary(Of String, List(Of String)))
        parser.Strings = New QWhale.Common.StringList From {"If x Then", "    y = 1", "End If"}
        Dim node As ISyntaxNode = Nothing

        ' Point(6, 1) lies within the rule text; ReparseBlock hands back the enclosing node, which
        ' is the wrapped method.
        Assert.True(parser.ReparseBlock(New Point(6, 1), "", node, CodeCompletionType.None))

        Assert.Equal("Rule1", node.Name)
        Assert.Equal(CInt(NetNodeType.MethodDefinition), node.NodeType)
        Dim ns = parser.SyntaxTree.Root.ChildList(0)
        Dim cls = ns.ChildList(0)
        Assert.Equal({"Application1", "Window1"}, {ns.Name, cls.Name})
        ' The wrapping class is declared partial.
        Assert.Equal("partial", cls.FindAttribute(NetNodeType.ModifierPartial.ToString).Value)
        Dim params = node.ChildList(0).ChildList
        Assert.Equal({"name", "count"}, params.Select(Function(p) p.Name))
        Assert.Equal({"String", "Integer"}, params.Select(Function(p) p.FindAttribute(NetNodeType.VariableDeclarationType.ToString).Value))
    End Sub

    Private Shared Function ListFor(documentName As String, nested As Boolean) As List(Of IListMember)
        ' The document "Quote" has two named ranges; "1stQuarter" starts with a digit, and its
        ' listed name is expected to carry a NamedRange_ prefix.
        Dim ranges As New Dictionary(Of String, List(Of String)) From {{"Quote", New List(Of String) From {"1stQuarter", "Total"}}}
        Dim repository = DirectCast(NewParser("", ranges).CompletionRepository, VBRuleRepository(Of List(Of XLNamedRange)))
        ' The node shape mirrors an indexed expression: an outer ArrayInvocation over an inner one
        ' whose child names the document. With nested set to False, the document node hangs
        ' directly under the outer node and nothing is listed.
        Dim inner As New SyntaxNode(Point.Empty, "", NetNodeType.ArrayInvocation)
        inner.ChildList.Add(New SyntaxNode(Point.Empty, documentName, NetNodeType.Unit))
        Dim outer As New SyntaxNode(Point.Empty, "", NetNodeType.ArrayInvocation)
        outer.ChildList.Add(If(nested, inner, inner.ChildList(0)))
        Dim members As New MemberList
        repository.FillMembers(outer, Point.Empty, members, GetType(List(Of XLNamedRange)), "", CodeCompletionScope.None, 0)
        Return members.Items
    End Function

    <Fact>
    Public Sub NamedRangesOfTheIndexedDocumentAreListed()
        Dim items = ListFor("Quote", True)
        Assert.Equal({"NamedRange_1stQuarter", "Total"}, items.Select(Function(m) m.Name))
        Assert.All(items, Sub(m) Assert.Equal("string", m.DataType))
    End Sub

    <Fact>
    Public Sub UnknownDocumentOrNoDocumentIndexListsNothing()
        Assert.Empty(ListFor("Invoice", True))
        Assert.Empty(ListFor("Quote", False))
    End Sub
End Class
