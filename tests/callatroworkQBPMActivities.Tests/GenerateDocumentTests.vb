Imports ClosedXML.Excel

''' <summary>The generate-document activity, from its template to the document it records.</summary>
Public Class GenerateDocumentTests

    ''' <summary>A workbook whose named range Total is twice its named range Amount.</summary>
    Private Shared Function QuoteTemplate() As Byte()
        ' Builds an in-memory Excel template with 1 in B1 and the formula B1*2 in B2, each under a
        ' defined name. ToArray is called inside the Using, so the bytes are taken before the
        ' stream and workbook are disposed.
        Using book As New XLWorkbook(), stream As New IO.MemoryStream()
            Dim sheet As IXLWorksheet = book.AddWorksheet("Quote")
            sheet.Cell("B1").Value = 1
            sheet.Cell("B2").FormulaA1 = "B1*2"
            book.DefinedNames.Add("Amount", "Quote!$B$1")
            book.DefinedNames.Add("Total", "Quote!$B$2")
            book.SaveAs(stream)
            Return stream.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub WorkbookIsFilledFromItsTemplateAndRecordedAsADocument()
        Dim env As workQEnvironment = TestEnvironment.SignedIn()
        Dim binTemplate As Byte() = QuoteTemplate()
        ' The template row is stored under a unique name with its binary. Its ID is what both
        ' activities point at through Template_ID.
        Dim intTemplate_ID As Integer = TestDatabase.Insert("Template_Master", "Template_Name", TestDatabase.Unique("Quote"), "Template_Type", "Excel", "Template_Binary", binTemplate)
        ' Grouping "5" on the start's workflow group is what the recorded document's GM_ID is
        ' expected to carry (5).
        Dim start As New actStart("Start", "Start", env) With {.WorkflowGroup = New ChosenGroupingByTable() With {.Grouping = "5"}}
        Dim quote As New actGenerateDocument("Quote", "Document", "1", env) With {.AM_ID = Workflow.NewActivity(""), .Template_ID = intTemplate_ID, .DocumentOutputType = Enums.DocumentType.Workbook}
        Workflow.Diagram(start, quote)
        ' InitProps runs after Diagram and is expected to fill NamedRanges from the template,
        ' because Amount is looked up right after. Single throws if that name is missing or
        ' repeated.
        quote.InitProps()
        quote.NamedRanges.Single(Function(r) r.Name = "Amount").Value = 21

        ' Execute comes first; the completion call that follows is what is expected to record the
        ' document and fill ProducedDocumentIDs.
        quote.Execute(env)
        ' The document producer (a host, not rebuilt) hands back the workbook made from the template.
        quote.ProcessDocumentCompletion(binTemplate)

        Assert.True(quote.HasExecuted)
        Assert.Equal(Enums.DocumentType.Workbook, quote.DocumentInputType)
        ' Amount was set to 21, so Total is expected to be 21 × 2 = 42.0, read through DblValue.
        Assert.Equal(42.0, quote.NamedRanges.Single(Function(r) r.Name = "Total").DblValue)
        Dim document As New Document(env)
        Dim filter As New Filter With {.MasterTableName = "Document"}
        ' The filter selects the Document row by the single ID the activity produced; Single fails
        ' if none or several were produced.
        filter.Params.Add("Document_ID", KeyOpValuePair.Operators.Equals, CStr(quote.ProducedDocumentIDs.Single()), KeyOpValuePair.AvailableDataTypes.Number)
        document.GetDocuments(filter)
        Dim row As DocumentSTDS.DocumentRow = document.Tables.Document.Single()
        ' Without a contact binding, the workbook is recorded as a Document whose filename starts
        ' with "Report " and ends with the workbook extension.
        Assert.StartsWith("Report ", row.Filename)
        Assert.EndsWith(".xlsx", row.Filename)
        Assert.Equal(5, row.GM_ID)

        ' Bound to a contact, the workbook is kept as the contact's attachment, named after the activity.
        Dim invoice As New actGenerateDocument("Invoice", "Document", "1", env) With {.AM_ID = Workflow.NewActivity(""), .Template_ID = intTemplate_ID, .DocumentOutputType = Enums.DocumentType.Workbook,
                                                                                     .GlobalBinding = Enums.GlobalBinding.Contact, .Contact_ID = {Workflow.NewContact("Invoice")}}
        ' The same start is wired into a fresh diagram with the second activity, and InitProps
        ' follows as before.
        Workflow.Diagram(start, invoice)
        invoice.InitProps()
        invoice.Execute(env)
        invoice.ProcessDocumentCompletion(binTemplate)

        Dim attachment As New Attachment(env)
        Dim atmFilter As New Filter With {.MasterTableName = "Attachment_Master"}
        atmFilter.Params.Add("ATM_ID", KeyOpValuePair.Operators.Equals, CStr(invoice.ProducedDocumentIDs.Single()), KeyOpValuePair.AvailableDataTypes.Number)
        attachment.GetAttachments(atmFilter)
        Dim atm As AttachmentSTDS.Attachment_MasterRow = attachment.Tables.Attachment_Master.Single()
        ' Comparing the three values as one array checks the filename (activity name plus .xlsx),
        ' the extension and the owning contact together.
        Assert.Equal({"Invoice.xlsx", ".xlsx", CStr(invoice.Contact_ID(0))}, {atm.Filename, atm.Extension, CStr(atm.Contact_ID)})
    End Sub

End Class
