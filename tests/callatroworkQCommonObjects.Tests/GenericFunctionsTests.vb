' Encryption, serialisation, compression and text helpers of GenericFunctions.
Public Class GenericFunctionsTests

    Private Const KEY As String = "a pass phrase"
    Private Const IV As String = "1234567812345678"

    <Fact>
    Public Sub TaskLinkParametersSurviveEncryptionAndTheUrl()
        ' The e-mail task link: encrypted and URL-escaped by the activity, decoded by the portal.
        Dim strPlain As String = "L.1!T.42!TA.6!TO.3"
        ' The final True asks for output that fits in a URL, which the next two asserts check has
        ' no '+' or '/'.
        Dim strLink As String = GenericFunctions.EncryptString(strPlain, KEY, IV, True)
        Assert.DoesNotContain("+", strLink)
        Assert.DoesNotContain("/", strLink)

        ' Unescaping imitates the portal reading the query string; the result must still decrypt
        ' to the original text.
        Dim strFromQuery As String = Uri.UnescapeDataString(strLink)
        Assert.Equal(strPlain, GenericFunctions.DecryptString(strFromQuery, KEY, IV, True))
        ' TA.6 is the submit action the task action pages parse back.
        Assert.Equal(Enums.ObjectAction._incat_TaskSubmit, [Enum].Parse(GetType(Enums.ObjectAction), "6"))
        ' Without the flag, encryption and decryption still round-trip.
        Assert.Equal(strPlain, GenericFunctions.DecryptString(GenericFunctions.EncryptString(strPlain, KEY, IV), KEY, IV))
    End Sub

    <Fact>
    Public Sub WrongKeyOrShortVectorFailsAsTraceableException()
        Dim strCipher As String = GenericFunctions.EncryptString("secret", KEY, IV)
        ' A wrong key is reported as a TraceableException whose MethodName names the decrypting
        ' method.
        Dim ex = Assert.Throws(Of TraceableException)(Function() GenericFunctions.DecryptString(strCipher, "another phrase", IV))
        Assert.Equal("DecryptString", ex.MethodName)
        Assert.Throws(Of TraceableException)(Function() GenericFunctions.EncryptString("secret", KEY, "short"))
    End Sub

    <Fact>
    Public Sub ObjectsRoundTripThroughXmlAndBinary()
        Dim sec As New TaskSecurity With {.ShowAllNotes = True, .HideAttachmentsFromParallelPaths = True}
        Dim back As TaskSecurity = GenericFunctions.DeSerialiseObjectFromXML(GenericFunctions.SerialiseObjectToXML(sec), GetType(TaskSecurity))
        Assert.True(back.ShowAllNotes)
        Assert.True(back.HideAttachmentsFromParallelPaths)
        ' A flag that was never set reads back False after the XML round trip.
        Assert.False(back.ShowAllAttachments)

        Dim field As New CustomObjectField With {.Name = "Amount", .NewValue = "12", .NewValidity = True}
        Dim fieldBack As CustomObjectField = GenericFunctions.DeSerialiseObjectFromBinary(GenericFunctions.SerialiseObjectToBinary(field))
        Assert.Equal("Amount", fieldBack.Name)
        Assert.Equal("12", fieldBack.NewValue)
        Assert.True(fieldBack.NewValidity)

        ' Bytes that are no serialised object fail as TraceableException rather than as a raw
        ' serializer error.
        Assert.Throws(Of TraceableException)(Function() GenericFunctions.DeSerialiseObjectFromBinary(New Byte() {1, 2, 3}))

        ' A queued document request, with everything it carries, reads back both ways; a stream
        ' that names a type this program does not store is refused.
        Dim lst As New KeyOpValueList
        lst.Add("Region", KeyOpValuePair.Operators.Equals, "North", KeyOpValuePair.AvailableDataTypes.Text)
        Dim tables As New DataSet
        tables.Tables.Add("Lines").Columns.Add("Qty", GetType(Integer))
        tables.Tables(0).Rows.Add(3)
        ' The message packs its ids, a WorkflowInfo, two document types, parameters, named ranges,
        ' tables, images and sections, and the environment into one byte array.
        Dim bytMessage As Byte() = QueueDocumentMessage.GetSerialisedMessage(5, "A1", 7, New WorkflowInfo With {.Business_ID = {4}, .ApplicationSettings = New Dictionary(Of String, String)}, Enums.DocumentType.Workbook, Enums.DocumentType.Document, lst,
            New Dictionary(Of String, String) From {{"Name", "Ann"}}, tables, New Dictionary(Of String, Byte()) From {{"Chart", {1}}}, New Dictionary(Of String, Boolean) From {{"Intro", True}}, TestEnvironment.Create("http://127.0.0.1"))
        ' The same bytes must read back through both the message's own reader and the general
        ' binary reader.
        For Each msg As QueueDocumentMessage In {QueueDocumentMessage.DeserialiseMessage(bytMessage), GenericFunctions.DeSerialiseObjectFromBinary(bytMessage)}
            Assert.Equal("North", msg.ManualParams.GetParamByName("Region").ParamValue)
            Assert.Equal({"Ann", "3"}, {msg.NamedRanges("Name"), msg.NamedTables.Tables(0).Rows(0)(0).ToString()})
            Assert.True(msg.NamedSections("Intro") AndAlso msg.WIO.Business_ID(0) = 4)
        Next
        ' A StringBuilder serialises fine, but both readers refuse it on the way back.
        Dim bytForeign As Byte() = GenericFunctions.SerialiseObjectToBinary(New Text.StringBuilder("x"))
        Assert.Throws(Of TraceableException)(Function() GenericFunctions.DeSerialiseObjectFromBinary(bytForeign))
        Assert.Throws(Of TraceableException)(Function() QueueDocumentMessage.DeserialiseMessage(bytForeign))
    End Sub

    <Fact>
    Public Sub TextDeflatesAndInflates()
        ' Fifty repeats of a 16-character phrase make 800 characters of highly repetitive text, so
        ' deflating must shrink it.
        Dim strText As String = String.Concat(Enumerable.Repeat("workQ task list ", 50))
        Dim bytDeflated As Byte() = GenericFunctions.DeflateString(strText)
        Assert.True(bytDeflated.Length < strText.Length)
        Assert.Equal(strText, GenericFunctions.InflateString(bytDeflated))
    End Sub

    <Fact>
    Public Sub AccentedTextDeflatesAndTheDeflatedStreamReadsBack()
        ' The two ChrW values are non-ASCII characters, so the string round trip must keep more
        ' than ASCII intact.
        Dim strText As String = "Zo" & ChrW(&HEB) & " M" & ChrW(&HFC) & "ller"
        Assert.Equal(strText, GenericFunctions.InflateString(GenericFunctions.DeflateString(strText)))

        Dim bytPlain As Byte() = System.Text.Encoding.UTF8.GetBytes(strText)
        ' The stream pair works on raw bytes, and the inflated stream must equal the UTF-8 input
        ' byte for byte.
        Dim msInflated As IO.MemoryStream = GenericFunctions.InflateStream(GenericFunctions.DeflateStreram(New IO.MemoryStream(bytPlain)))
        Assert.Equal(bytPlain, msInflated.ToArray())
    End Sub

    <Fact>
    Public Sub CastCopiesNullablesArraysDataSetsAndEmptyReferences()
        Dim source As New CastFrom.Order With {.Due = 7, .Lines = {New CastFrom.Line With {.Code = "A1"}}, .Data = New DataSet}
        source.Data.Tables.Add("Totals").Columns.Add("Sum", GetType(Integer))
        source.Data.Tables("Totals").Rows.Add(40)

        ' QCast copies between two different types, matching members by name: the nullable
        ' Integer, the array of Line, the DataSet, and the Parent left as Nothing.
        Dim target As CastTo.Order = GenericFunctions.QCast(source, New CastTo.Order, True)

        Assert.Equal(7, target.Due)
        Assert.Equal("A1", target.Lines.Single().Code)
        Assert.Equal(40, target.Data.Tables("Totals").Rows(0)("Sum"))
        ' A null reference in the source stays null in the target.
        Assert.Null(target.Parent)
    End Sub

    <Fact>
    Public Sub StrippedStringReplacesPunctuationExceptLegalCharacters()
        ' With Nothing as the legal characters, every punctuation mark becomes "_"; passing "."
        ' keeps the dots.
        Assert.Equal("a_b_c_d", GenericFunctions.StrippedString("a.b,c/d", "_", Nothing))
        Assert.Equal("a.b_c_d", GenericFunctions.StrippedString("a.b,c/d", "_", "."))
        ' Two lines with a trailing line feed are expected to measure 4 wide by 2 high.
        Assert.Equal(New Drawing.Size(4, 2), GenericFunctions.GetSizeOfStringInChars("ab" & vbLf & "cde" & vbLf))
    End Sub

End Class

' Two shapes of the same order, as QCast copies between types whose members share names.
Namespace CastFrom
    Public Class Line
        Public Property Code As String
    End Class
    ''' <summary>
    ''' Order refers to its own type through Parent, so a copy must handle a member of the type
    ''' being copied.
    ''' </summary>
    Public Class Order
        Public Property Due As Integer?
        Public Property Lines As Line()
        Public Property Data As DataSet
        Public Property Parent As Order
    End Class
End Namespace

Namespace CastTo
    Public Class Line
        Public Property Code As String
    End Class
    ''' <summary>
    ''' Same member names and types as CastFrom.Order, in a separate type, so only name matching can
    ''' connect them.
    ''' </summary>
    Public Class Order
        Public Property Due As Integer?
        Public Property Lines As Line()
        Public Property Data As DataSet
        Public Property Parent As Order
    End Class
End Namespace
