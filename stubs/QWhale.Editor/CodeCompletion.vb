' Stand-in for the QWhale code-completion repository (namespace QWhale.Syntax.CodeCompletion): the list
' members it offers, and the reflection repository that part 001's VBRuleRepository derives from. It keeps
' the assemblies, types and syntax trees registered with it; it lists no members of its own.

Imports System.Reflection

Namespace Global.QWhale.Syntax.CodeCompletion

    ''' <summary>One entry of a completion list.</summary>
    Public Interface IListMember
        Property Name As String
        Property DataType As String
        Property ImageIndex As Integer
    End Interface

    ''' <summary>The completion list being filled.</summary>
    Public Interface IListMembers
        Sub Add(ByVal member As IListMember)
    End Interface

    Public Class VbListMember
        Implements IListMember
        Public Property Name As String Implements IListMember.Name
        Public Property DataType As String Implements IListMember.DataType
        Public Property ImageIndex As Integer Implements IListMember.ImageIndex
    End Class

    ''' <summary>Where a parser looks up the members it offers for completion.</summary>
    Public Interface ICodeCompletionRepository
        Sub RegisterSyntaxTree(ByVal syntaxTree As ISyntaxTree)
        Sub UnregisterSyntaxTree(ByVal syntaxTree As ISyntaxTree)
        Sub RegisterAllAssemblies()
        Sub RegisterAssembly(ByVal assemblyName As String)
        Sub RegisterType(ByVal typeName As String, ByVal type As Type)
    End Interface

    Public Class ReflectionRepository
        Implements ICodeCompletionRepository
        Private mboolCaseSensitive As Boolean
        Private mSyntaxTree As ISyntaxTree
        Private mlstTrees As New List(Of ISyntaxTree)
        Private mlstAssemblies As New List(Of String)
        Private mdictTypes As New Dictionary(Of String, Type)

        Public Sub New(ByVal caseSensitive As Boolean, ByVal syntaxTree As ISyntaxTree)
            mboolCaseSensitive = caseSensitive
            mSyntaxTree = syntaxTree
        End Sub

        ''' <summary>Fills the completion list for a member at a node. The stand-in lists nothing.</summary>
        Public Overridable Sub FillMembers(ByVal node As ISyntaxNode, ByVal position As Point, ByVal members As IListMembers, ByVal member As Object, ByVal name As String, ByVal scope As CodeCompletionScope, ByRef selIndex As Integer)
        End Sub

        Public Sub RegisterSyntaxTree(ByVal syntaxTree As ISyntaxTree) Implements ICodeCompletionRepository.RegisterSyntaxTree
            If Not mlstTrees.Contains(syntaxTree) Then mlstTrees.Add(syntaxTree)
        End Sub

        Public Sub UnregisterSyntaxTree(ByVal syntaxTree As ISyntaxTree) Implements ICodeCompletionRepository.UnregisterSyntaxTree
            mlstTrees.Remove(syntaxTree)
        End Sub

        Public Sub RegisterAllAssemblies() Implements ICodeCompletionRepository.RegisterAllAssemblies
            For Each objAssembly As Assembly In AppDomain.CurrentDomain.GetAssemblies()
                RegisterAssembly(objAssembly.FullName)
            Next
        End Sub

        ''' <summary>Registers an assembly by (full or short) name; it is not loaded.</summary>
        Public Sub RegisterAssembly(ByVal assemblyName As String) Implements ICodeCompletionRepository.RegisterAssembly
            If Not mlstAssemblies.Contains(assemblyName) Then mlstAssemblies.Add(assemblyName)
        End Sub

        Public Sub RegisterType(ByVal typeName As String, ByVal type As Type) Implements ICodeCompletionRepository.RegisterType
            mdictTypes(typeName) = type
        End Sub
    End Class

End Namespace
