' Extends reflection-based code completion so that a List(Of XLNamedRange) member lists the named
' ranges of one document instead of its reflected members. Every other member goes to the base
' repository. The document name is read from the syntax tree and looked up in the dictionary
' passed in by VBRuleParser.
Imports HubOne
Imports QWhale.Syntax
Imports QWhale.Syntax.CodeCompletion
Imports QWhale.Common

Public Class VBRuleRepository(Of CustomTypeToOverride)
    Inherits ReflectionRepository
    Private mdictDocumentsNamedRnages As Dictionary(Of String, List(Of String))
    Sub New(ByVal caseSensitive As Boolean, ByVal syntaxTree As ISyntaxTree, ByVal DocumentsNamedRanges As Dictionary(Of String, List(Of String)))
        MyBase.New(caseSensitive, syntaxTree)
        mdictDocumentsNamedRnages = DocumentsNamedRanges
    End Sub

    Public Overrides Sub FillMembers(ByVal node As QWhale.Syntax.ISyntaxNode, ByVal position As System.Drawing.Point, ByVal members As QWhale.Syntax.CodeCompletion.IListMembers, ByVal member As Object, ByVal name As System.String, ByVal scope As QWhale.Syntax.CodeCompletionScope, ByRef selIndex As Int32)
        ' The test compares against the Type object itself, so only a member that is exactly this
        ' generic list type takes this path.
        If member Is GetType(List(Of XLNamedRange)) Then
            Dim lstrDocumentName As String = Nothing
            ' The document name is the name of the first child's first child, and is read only
            ' when both the node and that child are ArrayInvocation nodes with children; in any
            ' other shape the name stays Nothing.
            If node IsNot Nothing AndAlso node.HasChildren AndAlso node.NodeType = NetNodeType.ArrayInvocation Then
                Dim lnodeChild As ISyntaxNode = node.ChildList.Item(0)
                If lnodeChild IsNot Nothing AndAlso lnodeChild.HasChildren AndAlso lnodeChild.NodeType = NetNodeType.ArrayInvocation Then
                    lstrDocumentName = lnodeChild.ChildList.Item(0).Name
                End If
            End If

            ' An unknown or missing document name adds no members, and the base FillMembers is not
            ' called in that case either.
            If Not String.IsNullOrEmpty(lstrDocumentName) AndAlso mdictDocumentsNamedRnages.ContainsKey(lstrDocumentName) Then
                Dim llstNamedRanges As List(Of String) = mdictDocumentsNamedRnages.Item(lstrDocumentName)
                For Each lNamedRange As String In llstNamedRanges
                    ' A range named "2020Sales" is offered as "NamedRange_2020Sales", while
                    ' "Sales2020" is offered unchanged; every entry is typed string.
                    Dim codeCompletionProvider As IListMember = New VbListMember()
                    Dim tmedValue As Integer = 0
                    '' here we test whether created name can be used (variables must not start with figure and also ,donot try to overwrite  default biz variables) 
                    If Integer.TryParse(lNamedRange(0), tmedValue) = True Then
                        ' cannot start with figure
                        codeCompletionProvider.Name = "NamedRange_" & lNamedRange
                    Else
                        codeCompletionProvider.Name = lNamedRange
                    End If
                    codeCompletionProvider.DataType = "string"
                    codeCompletionProvider.ImageIndex = 11
                    members.Add(codeCompletionProvider)
                Next
            End If
        Else
            Call MyBase.FillMembers(node, position, members, member, name, scope, selIndex)
        End If

    End Sub
End Class
