' Hosts a code editor for writing business rule code and generates the Visual Basic class skeleton
' that the rule code is parsed against. Callers fill Imports, WindowComponents,
' ValidationFunctionNames and AdditionalComponentsToRegister, then call InitialiseCodeEditor. That
' method builds a namespace and class skeleton in codeSourceTop, creates the rules parser as the
' editor's lexer, and parses the skeleton with partialParser, whose tree it hands to the rules
' parser's completion repository. It then registers assemblies and a type with the rules parser.
' Edited text leaves through the OutputCode dependency property, and HasErrors rescans the rules
' parser's syntax tree on every read.
Imports QWhale.Common, QWhale.Editor, QWhale.Syntax, QWhale.Syntax.Lexer, QWhale.Syntax.Parsers, QWhale.Syntax.TokenReader
Imports System.Windows
Imports System.Windows.Input
Imports System.Reflection
Imports System.ComponentModel
Imports System.Windows.Data
Imports QWhale.Editor.TextSource
Imports System.Windows.Controls
Imports HubOne.Core.Classes
Imports HubOne

Partial Class RulesEditor
    Inherits System.Windows.Controls.UserControl
    Implements System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' Selects which Inherits line InitialiseCodeEditor writes into the generated class skeleton.
    ''' </summary>
    Public Enum InheritBase
        WPFWIndow = 0
        DecisionActivity = 1
        CustomObjectForm = 2
    End Enum
#Region "Global Variables"
    ''' <summary>
    ''' Stays Nothing until InitialiseCodeEditor runs, so HasErrors and InitialiseCodeErrors need
    ''' that call first.
    ''' </summary>
    Dim rulesParser As VBRuleParser(Of List(Of XLNamedRange))
    ''' <summary>
    ''' Parses only the generated skeleton; its syntax tree is registered with the rules parser's
    ''' completion repository in UpdateSource.
    ''' </summary>
    Dim partialParser As New VbParser
    ''' <summary>
    ''' Holds the generated skeleton text; InitialiseCodeEditor clears and rebuilds it on every
    ''' call.
    ''' </summary>
    Dim codeSourceTop As New QWhale.Editor.TextSource.TextSource
    Dim codeSourceBottom As New QWhale.Editor.TextSource.TextSource
    Dim mstrAppName, mstrFormName, mstrCurrentRuleName As String
    Dim mstrImports, mstrValidationFunctionNames, mstrProcessingFunctionNames As List(Of String)
    Dim mdictWindowComponents As Dictionary(Of String, Type)
    Dim mdictAdditionalComponentsToRegister As Dictionary(Of String, List(Of String))
    Dim mboolHasErrors As Boolean
#End Region
#Region "INotifyPropertyChanged Members"

    Public Event PropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs) Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

#End Region
#Region "Properties"
    ''' <summary>
    ''' An empty or Nothing value is replaced by "Application1" on read and stored, so after setting
    ''' "" a read returns "Application1" and later reads keep it.
    ''' </summary>
    Public Property ApplicationName As String
        Get
            If String.IsNullOrEmpty(mstrAppName) Then
                mstrAppName = "Application1"
            End If
            Return mstrAppName
        End Get
        Set(value As String)
            mstrAppName = value
        End Set
    End Property

    Public Property FormName As String
        Get
            If String.IsNullOrEmpty(mstrFormName) Then
                mstrFormName = "Window1"
            End If
            Return mstrFormName
        End Get
        Set(value As String)
            mstrFormName = value
        End Set
    End Property

    ''' <summary>
    ''' Falls back to "_____RuntimeMethod" the same way and is passed to the rules parser when it is
    ''' created.
    ''' </summary>
    Public Property CurrentRuleName As String
        Get
            If String.IsNullOrEmpty(mstrCurrentRuleName) Then
                mstrCurrentRuleName = "_____RuntimeMethod"
            End If
            Return mstrCurrentRuleName
        End Get
        Set(value As String)
            mstrCurrentRuleName = value
        End Set
    End Property

    Public Property [Imports] As List(Of String)
        Get
            Return mstrImports
        End Get
        Set(value As List(Of String))
            mstrImports = value
        End Set
    End Property

    Public Property ValidationFunctionNames As List(Of String)
        Get
            Return mstrValidationFunctionNames
        End Get
        Set(value As List(Of String))
            mstrValidationFunctionNames = value
        End Set
    End Property

    Public Property ProcessingFunctionNames As List(Of String)
        Get
            Return mstrProcessingFunctionNames
        End Get
        Set(value As List(Of String))
            mstrProcessingFunctionNames = value
        End Set
    End Property

    Public Property WindowComponents As Dictionary(Of String, Type)
        Get
            Return mdictWindowComponents
        End Get
        Set(value As Dictionary(Of String, Type))
            mdictWindowComponents = value
        End Set
    End Property
    Public Property AdditionalComponentsToRegister As Dictionary(Of String, List(Of String))
        Get
            Return mdictAdditionalComponentsToRegister
        End Get
        Set(value As Dictionary(Of String, List(Of String)))
            mdictAdditionalComponentsToRegister = value
        End Set
    End Property

    ''' <summary>
    ''' Registered so that hosts can bind to the editor text; the constructor ties it two-way to
    ''' syntEdit.Text.
    ''' </summary>
    Public Shared ReadOnly OutputCodeProperty As DependencyProperty = DependencyProperty.Register("OutputCode", GetType(String), GetType(RulesEditor))
    Public Property OutputCode As String
        Get
            Return CStr(GetValue(OutputCodeProperty))
        End Get
        Set(value As String)
            SetValue(OutputCodeProperty, value)
        End Set
    End Property

    ''' <summary>
    ''' Each read recomputes the flag by walking the syntax tree through InitialiseCodeErrors, which
    ''' stores the result through this property's setter.
    ''' </summary>
    Public Property HasErrors As Boolean
        Get
            InitialiseCodeErrors()
            Return mboolHasErrors
        End Get
        Set(value As Boolean)
            mboolHasErrors = value
        End Set
    End Property
#End Region
#Region "Constructor"
    Public Sub New()
        Try
            Me.InitializeComponent()
            ' Hides the editor's gutter, including bookmark hints and gutter options.
            syntEdit.Gutter.Visible = False
            syntEdit.Gutter.ShowBookmarkHints = False
            syntEdit.Gutter.Options = GutterOptions.None
            ' The collections are created here so InitialiseCodeEditor can enumerate them even
            ' when a caller never assigns them.
            Me.[Imports] = New List(Of String)
            Me.ValidationFunctionNames = New List(Of String)
            Me.ProcessingFunctionNames = New List(Of String)
            Me.WindowComponents = New Dictionary(Of String, Type)
            Me.AdditionalComponentsToRegister = New Dictionary(Of String, List(Of String))

            ' Bind the output code property to the syntax edit text property so that the Output Code property can be bound as a two way dependency
            Dim bind As New Binding()
            bind.Source = syntEdit
            bind.Path = New PropertyPath("Text")
            bind.Mode = BindingMode.TwoWay
            bind.UpdateSourceTrigger = UpdateSourceTrigger.PropertyChanged
            Me.SetBinding(OutputCodeProperty, bind)
        Catch ex As Exception
            ' Any failure during construction surfaces as this exception, with the original kept
            ' as the inner exception.
            Throw New Exception("Could not instantiate business rules editor", ex)
        End Try
    End Sub
#End Region
#Region "Initialise Code Editor"
    Public Sub InitialiseCodeEditor(baseType As InheritBase)
        Try
            ' Reset first so that repeated calls rebuild the skeleton instead of appending to the
            ' previous one.
            codeSourceTop.Text = ""
            For Each strImport As String In Me.[Imports]
                codeSourceTop.Text &= "Imports " & strImport & Environment.NewLine
            Next
            codeSourceTop.Text = codeSourceTop.Text & "Public Namespace " & Me.ApplicationName & Environment.NewLine
            codeSourceTop.Text = codeSourceTop.Text & vbTab & "Public Partial Class " & Me.FormName & Environment.NewLine
            ' Exactly one Inherits line is written for each of the three enum values.
            If baseType = InheritBase.WPFWIndow Then
                codeSourceTop.Text = codeSourceTop.Text & vbTab & vbTab & "Inherits System.Windows.Window" & Environment.NewLine
            ElseIf baseType = InheritBase.DecisionActivity Then
                codeSourceTop.Text = codeSourceTop.Text & vbTab & vbTab & "Inherits callatro.workQ.BPM.Activities.actCode" & Environment.NewLine
            ElseIf baseType = InheritBase.CustomObjectForm Then
                codeSourceTop.Text = codeSourceTop.Text & vbTab & vbTab & "Inherits callatro.workQ.BPM.Activities.actCustomObjectBase" & Environment.NewLine
            End If

            ' Each entry becomes a private field named by the key and typed by the full type name,
            ' for example txtName mapped to TextBox gives "Private txtName As
            ' System.Windows.Controls.TextBox".
            For Each item As KeyValuePair(Of String, Type) In Me.WindowComponents
                codeSourceTop.Text = codeSourceTop.Text & vbTab & vbTab & "Private " & item.Key & " As " & item.Value.FullName & Environment.NewLine
            Next
            ' Every name is emitted. For {"A","B"} the skeleton gets "Public Function A()
            ' As Boolean" and "Public Function B() As Boolean".
            For Each strFunctionName As String In Me.ValidationFunctionNames
                codeSourceTop.Text = codeSourceTop.Text & vbTab & vbTab & "Public Function " & strFunctionName & "() As Boolean" & Environment.NewLine
                codeSourceTop.Text = codeSourceTop.Text & vbTab & vbTab & "End Function" & Environment.NewLine
            Next
            codeSourceTop.Text = codeSourceTop.Text & vbTab & "End Class" & Environment.NewLine
            codeSourceTop.Text = codeSourceTop.Text & "End Namespace" & Environment.NewLine

            ' A new parser replaces any parser from an earlier call; the fourth argument is passed
            ' as an empty string.
            Me.rulesParser = New VBRuleParser(Of List(Of XLNamedRange))(Me.ApplicationName,
                                                                        Me.FormName,
                                                                        Me.CurrentRuleName,
                                                                        "",
                                                                        Me.AdditionalComponentsToRegister)
            ' partialParser.Strings is only created here, so UpdatePartialParser depends on this
            ' line having run.
            partialParser.Strings = New StringList
            ' The skeleton is parsed and registered before any assemblies are registered with the
            ' new parser.
            Me.UpdateSource()
            Me.rulesParser.RegisterAllAssemblies()
            Me.rulesParser.RegisterAssembly("callatro.workQ.workQWindowDesigner")
            Me.rulesParser.RegisterAssembly("callatro.workQ.CommonObjects")
            Me.rulesParser.RegisterAssembly("callatro.Common.Documents")
            Me.rulesParser.RegisterAssembly("Microsoft.WindowsAzure.StorageClient")
            Me.rulesParser.RegisterAssembly("LumenWorks.Framework.IO")
            Me.rulesParser.RegisterAssembly(GetType(HubOne.HubOne.Clients).Assembly.FullName)
            ' Registers XLNamedRange under this full name so that rule code can refer to it by
            ' that name.
            Me.rulesParser.RegisterType("callatro.Common.BusinessRulesEditor.XLNamedRange", GetType(XLNamedRange))
        Catch ex As Exception
            Throw New Exception("Could not initialise code editor", ex)
        End Try
    End Sub
#End Region
#Region "Initialise Code Errors"
    ''' <summary>
    ''' Depth-first walk that appends the errors of this node, then those of each child, into the
    ''' shared list.
    ''' </summary>
    Private Sub ProcessError(ByVal node As QWhale.Syntax.ISyntaxNode, ByRef errors As System.Collections.ArrayList)
        errors.AddRange(node.Errors)
        If node.HasChildren Then
            For Each child As ISyntaxNode In node.ChildList
                ProcessError(child, errors)
            Next
        End If
    End Sub
    Public Sub InitialiseCodeErrors()
        Dim errors As New ArrayList
        ' Scans the rules parser's tree for the editor text, not the skeleton parsed by
        ' partialParser.
        ProcessError(rulesParser.SyntaxTree.Root, errors)
        Me.HasErrors = errors.Count > 0
    End Sub
#End Region
#Region "Update Gui Background"
    Public Sub UpdateBackground()
        Try
            ' Reapplies the Windows Forms host's mapping for the Background property.
            Me.windowsFormsHost.PropertyMap.Apply("Background")
        Catch ex As Exception
            Throw New Exception("Could not update background", ex)
        End Try
    End Sub
#End Region
#Region "Syntax Edit Code Handling"
    Private Sub UpdateSource()
        Try
            Me.syntEdit.Lexer = rulesParser
            ' The old skeleton tree is removed before reparsing so that the repository never holds
            ' two copies of it.
            rulesParser.CompletionRepository.UnregisterSyntaxTree(partialParser.SyntaxTree)
            Try
                UpdatePartialParser()
            Finally
                ' Runs even if reparsing fails, so the repository always gets a skeleton tree back
                ' before any exception is wrapped.
                rulesParser.CompletionRepository.RegisterSyntaxTree(partialParser.SyntaxTree)
            End Try
        Catch ex As Exception
            Throw New Exception("Could not update source on business rules editor", ex)
        End Try
    End Sub
    Private Sub UpdatePartialParser()
        Try
            ' Cleared first so that repeated updates do not accumulate lines from earlier
            ' skeletons.
            partialParser.Strings.Clear()
            For i As Integer = 0 To codeSourceTop.Lines.Count - 1
                partialParser.Strings.Add(codeSourceTop.Lines(i))
            Next
            partialParser.ReparseText()
        Catch ex As Exception
            Throw New Exception("COuld not update partial parser in business rules editor", ex)
        End Try
    End Sub
#End Region
#Region "Key Up Code"
    Private Sub syntEdit_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            ' Notifies INotifyPropertyChanged listeners that OutputCode may have changed after
            ' each key release, alongside the dependency property binding.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("OutputCode"))
        Catch ex As Exception
            Throw New Exception("Could not process key up event in business rules editor", ex)
        End Try
    End Sub
#End Region
End Class
