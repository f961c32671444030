Imports callatro.Common.BusinessRulesEditor

''' <summary>Code and decision activities compile their rule's VB code and run it against the diagram.</summary>
Public Class CodeActivityTests

    ''' <summary>
    ''' The rules below refer to this activity as Title1.
    ''' </summary>
    Private Shared Function NewTitle() As actTitle
        Return New actTitle("Title", "Title", "1", Nothing)
    End Function

    <Fact>
    Public Sub CodeActivityRunsItsRuleAgainstTheOtherActivities()
        Dim title As actTitle = NewTitle()
        Dim code As New actCode("Code", "Code", "1", Nothing)
        ' The rule is VB code run against the diagram. Code1.UniqueName evaluates to "Code1", so
        ' the title becomes "ApprovedCode1".
        code.DecisionRule.Code = "Title1.Title = ""Approved"" & Code1.UniqueName"
        ' The diagram has to be set before Execute, because the rule finds Title1 and Code1 among
        ' the diagram's nodes.
        code.InitDiagSurface(DiagramNode.HolderFor(title, code))

        code.Execute(Nothing)

        Assert.Equal("ApprovedCode1", title.Title)
        Assert.True(code.HasExecuted)
    End Sub

    <Fact>
    Public Sub DecisionRuleChoosesThePath()
        Dim title As actTitle = NewTitle()
        title.Title = "Approved"
        Dim decision As New actDecision("Decision", "Decision", "1", Nothing)
        ' The lines are joined with vbCrLf because a multi-line If needs each part on its own
        ' line. SetOutcomeY is expected to set ComputedOutput to Path2.
        decision.DecisionRule.Code = "If Title1.Title = ""Approved"" Then" & vbCrLf & "Decision1.SetOutcomeY()" & vbCrLf & "Else" & vbCrLf & "Decision1.SetOutcomeN()" & vbCrLf & "End If"
        decision.InitDiagSurface(DiagramNode.HolderFor(decision, title))

        decision.Execute(Nothing)

        Assert.Equal(actDecision.OutputPath.Path2, decision.ComputedOutput)
    End Sub

    <Fact>
    Public Sub RuleReadsAndWritesTheNamedRangesOfWordDocuments()
        Dim title As actTitle = NewTitle()
        Dim document As New actGenerateDocument("Doc", "Doc", "1", Nothing)
        document.DocumentOutputType = Enums.DocumentType.Document
        ' A String named range Total holding "12" on a Word-type document activity.
        document.NamedRanges = New List(Of XLNamedRange) From {New XLNamedRange("Total", GetType(String), "12")}
        Dim code As New actCode("Code", "Code", "1", Nothing)
        ' The rule uses Total as a plain variable. It reads "12" into the title, then writes "13"
        ' back into the named range.
        code.DecisionRule.Code = "Title1.Title = Total" & vbCrLf & "Total = ""13"""
        code.InitDiagSurface(DiagramNode.HolderFor(title, document, code))

        code.Execute(Nothing)

        Assert.Equal("12", title.Title)
        Assert.Equal("13", document.NamedRanges(0).Value)
    End Sub

    <Fact>
    Public Sub SyncCopiesAnActivitysPropertiesOntoTheOneOfThatNameInTheDiagram()
        Dim title As actTitle = NewTitle()
        Dim code As New actCode("Code", "Code", "1", Nothing)
        code.DecisionRule.Code = "Title1.SubTitle = ""Draft"""
        ' The code activity and the title share one diagram, which both the syncs and the rule's
        ' run use.
        code.InitDiagSurface(DiagramNode.HolderFor(title, code))
        Dim edited As actTitle = NewTitle()
        edited.Title = "Approved"

        ' Before a run the activity is found on the diagram; during and after one, in the run's cache.
        code.SyncActivityByUniqueName("Title1", edited)
        ' Before any run, the sync copies the edited properties onto the title node of the
        ' diagram.
        Assert.Equal("Approved", title.Title)
        ' The rule sets only SubTitle, so the Title value from the sync is left as it was.
        code.Execute(Nothing)
        edited.Title = "Declined"
        code.SyncActivityByUniqueName("Title1", edited)

        ' After the run, the sync still reaches the same title object that the diagram holds.
        Assert.Equal("Declined", title.Title)
    End Sub

    <Fact>
    Public Sub ActivityLookupByUnknownNameFails()
        Dim code As New actCode("Code", "Code", "1", Nothing)
        code.InitDiagSurface(DiagramNode.HolderFor(code))

        ' The lookup wraps ArgumentOutOfRangeException in a TraceableException.
        Dim ex As TraceableException = Assert.Throws(Of TraceableException)(Function() code.GetActivityByUniqueName("Missing1"))
        Assert.IsType(Of ArgumentOutOfRangeException)(ex.InnerException)
    End Sub

    <Fact>
    Public Sub RuleThatDoesNotCompileIsLoggedAndRuleWithoutCodeIsRefused()
        Dim title As actTitle = NewTitle()
        Dim code As New actCode("Code", "Code", "1", Nothing)
        ' This rule does not compile. Execute still finishes without throwing and marks the
        ' activity as executed, while the title stays Nothing.
        code.DecisionRule.Code = "Title1.Title = "
        code.InitDiagSurface(DiagramNode.HolderFor(title, code))

        code.Execute(Nothing)

        Assert.True(code.HasExecuted)
        Assert.Null(title.Title)
        Dim empty As New actCode("Code", "Code", "2", Nothing)
        empty.InitDiagSurface(DiagramNode.HolderFor(empty))
        ' A code activity with no rule code throws a TraceableException that wraps
        ' InvalidOperationException, and the activity is not marked as executed.
        Dim ex As TraceableException = Assert.Throws(Of TraceableException)(Sub() empty.Execute(Nothing))
        Assert.IsType(Of InvalidOperationException)(ex.InnerException)
        Assert.False(empty.HasExecuted)
    End Sub

    <Fact>
    Public Sub FormRuleCompilesToAnAssemblyThatWorksOnTheFields()
        ' Compiled as actCustomObjectBase does; run as the portal does (from the bytes, with no activity).
        Dim bytes As Byte() = CType(CodeFragmentCreator.CreateCodeFragment(Of IFormCodeFragment)(New List(Of String) From {"Form1"}, "Form1",
            "Total.NewValue = CStr(CInt(Amount.NewValue) * 2)" & vbCrLf & "Total.NewValidity = True", New Dictionary(Of String, List(Of String)),
            New List(Of String) From {"Amount", "Total"}, True), Byte())
        ' The assembly is loaded straight from the bytes. Its fragment class is named
        ' wqDynamicCodeFragment.
        Dim fragment As Object = Reflection.Assembly.Load(bytes).CreateInstance("wqDynamicCodeFragment")
        ' With Amount at "21", the rule sets Total to CStr(21 * 2), which is "42".
        Dim fields As New List(Of CustomObjectField) From {New CustomObjectField With {.Name = "Amount", .NewValue = "21"}, New CustomObjectField With {.Name = "Total"}}

        ' CalculateAndValidate is called through reflection with Nothing and the field list. The
        ' second field of the returned list is Total.
        Dim result As List(Of CustomObjectField) = CType(fragment.GetType.GetMethod("CalculateAndValidate").Invoke(fragment, New Object() {Nothing, fields}), List(Of CustomObjectField))

        Assert.Equal("42", result(1).NewValue)
        Assert.True(result(1).NewValidity)
    End Sub

End Class
