' Stand-in for Aspose.Cells (a paid spreadsheet library, not used here): the members part 005 calls to
' fill a workbook template, calculate it and read its named ranges back. Reading the workbook, named
' ranges, cell values and formula calculation hand on to ClosedXML. Chart images and PDF output are
' rendering: plain (a blank image, an empty PDF page). Charts are listed by name from the workbook's
' drawings (DocumentFormat.OpenXml, which ClosedXML uses).
Imports System.Globalization
Imports ClosedXML.Excel
Imports DocumentFormat.OpenXml.Packaging

''' <summary>The library's licence. The stand-in is no paid product: there is nothing to unlock.</summary>
Public Class License
    Public Sub SetLicense(ByVal licenseName As String)
    End Sub
End Class

Public Enum SaveFormat
    Pdf
End Enum

Public Enum CellValueType
    IsNull
    IsBool
    IsNumeric
    IsString
    IsDateTime
    IsError
End Enum

''' <summary>A workbook read from a stream (xlsx).</summary>
Public Class Workbook
    Private ReadOnly mBook As XLWorkbook
    Private ReadOnly mSheets As WorksheetCollection

    Public Sub New(ByVal stream As Stream)
        ' The bytes are read twice: by ClosedXML and for the chart names.
        Dim bytes As New MemoryStream
        stream.CopyTo(bytes)
        bytes.Position = 0
        mBook = New XLWorkbook(bytes)
        bytes.Position = 0
        mSheets = New WorksheetCollection(mBook, ReadChartNames(bytes))
    End Sub

    Public ReadOnly Property Worksheets As WorksheetCollection
        Get
            Return mSheets
        End Get
    End Property

    Public Sub CalculateFormula()
        mBook.RecalculateAllFormulas()
    End Sub

    ''' <summary>Rendering: the PDF written is one empty page.</summary>
    Public Sub Save(ByVal stream As Stream, ByVal format As SaveFormat)
        Dim pdf As Byte() = Text.Encoding.ASCII.GetBytes("%PDF-1.4" & vbLf &
            "1 0 obj<</Type/Catalog/Pages 2 0 R>>endobj" & vbLf &
            "2 0 obj<</Type/Pages/Kids[3 0 R]/Count 1>>endobj" & vbLf &
            "3 0 obj<</Type/Page/Parent 2 0 R/MediaBox[0 0 595 842]>>endobj" & vbLf &
            "trailer<</Root 1 0 R>>" & vbLf & "%%EOF" & vbLf)
        stream.Write(pdf, 0, pdf.Length)
    End Sub

    ''' <summary>Names of the charts drawn on each sheet, by sheet name.</summary>
    Private Shared Function ReadChartNames(ByVal stream As Stream) As Dictionary(Of String, List(Of String))
        Dim result As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
        Using doc As SpreadsheetDocument = SpreadsheetDocument.Open(stream, False)
            For Each sheet As DocumentFormat.OpenXml.Spreadsheet.Sheet In doc.WorkbookPart.Workbook.Descendants(Of DocumentFormat.OpenXml.Spreadsheet.Sheet)()
                Dim names As New List(Of String)
                Dim part As WorksheetPart = TryCast(doc.WorkbookPart.GetPartById(sheet.Id.Value), WorksheetPart)
                If part IsNot Nothing AndAlso part.DrawingsPart IsNot Nothing Then
                    For Each frame In part.DrawingsPart.WorksheetDrawing.Descendants(Of DocumentFormat.OpenXml.Drawing.Spreadsheet.GraphicFrame)()
                        If frame.Descendants(Of DocumentFormat.OpenXml.Drawing.Charts.ChartReference)().Any() Then
                            names.Add(frame.NonVisualGraphicFrameProperties.NonVisualDrawingProperties.Name.Value)
                        End If
                    Next
                End If
                result(sheet.Name.Value) = names
            Next
        End Using
        Return result
    End Function
End Class

''' <summary>The sheets of a workbook and its named ranges.</summary>
Public Class WorksheetCollection
    Private ReadOnly mBook As XLWorkbook
    Private ReadOnly mSheets As New List(Of Worksheet)

    Friend Sub New(ByVal book As XLWorkbook, ByVal chartNames As Dictionary(Of String, List(Of String)))
        mBook = book
        For Each sheet As IXLWorksheet In book.Worksheets
            Dim names As List(Of String) = Nothing
            If Not chartNames.TryGetValue(sheet.Name, names) Then names = New List(Of String)
            mSheets.Add(New Worksheet(sheet, names))
        Next
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return mSheets.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal index As Integer) As Worksheet
        Get
            Return mSheets(index)
        End Get
    End Property

    ''' <summary>The range a name refers to (workbook names first, then sheet names); Nothing when there is none.</summary>
    Public Function GetRangeByName(ByVal name As String) As Range
        Return AllNames().FirstOrDefault(Function(r) String.Equals(r.Name, name, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>Every name that refers to a range. Names whose reference is broken are left out.</summary>
    Public Function GetNamedRanges() As Range()
        Return AllNames().ToArray()
    End Function

    Private Iterator Function AllNames() As IEnumerable(Of Range)
        Dim scopes As New List(Of IXLDefinedNames) From {mBook.DefinedNames}
        scopes.AddRange(mBook.Worksheets.Select(Function(s) s.DefinedNames))
        For Each scope As IXLDefinedNames In scopes
            For Each definedName As IXLDefinedName In scope
                Dim target As IXLRange = If(definedName.IsValid, definedName.Ranges.FirstOrDefault(), Nothing)
                If target IsNot Nothing Then
                    Yield New Range(definedName.Name, target, mSheets.First(Function(s) s.Name = target.Worksheet.Name))
                End If
            Next
        Next
    End Function
End Class

Public Class Worksheet
    Private ReadOnly mSheet As IXLWorksheet
    Private ReadOnly mCharts As New List(Of Charts.Chart)

    Friend Sub New(ByVal sheet As IXLWorksheet, ByVal chartNames As List(Of String))
        mSheet = sheet
        For Each chartName As String In chartNames
            mCharts.Add(New Charts.Chart(chartName))
        Next
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return mSheet.Name
        End Get
    End Property

    Public ReadOnly Property Cells As Cells
        Get
            Return New Cells(mSheet)
        End Get
    End Property

    Public ReadOnly Property Charts As List(Of Charts.Chart)
        Get
            Return mCharts
        End Get
    End Property
End Class

''' <summary>The cells of a sheet, by A1 name.</summary>
Public Class Cells
    Private ReadOnly mSheet As IXLWorksheet

    Friend Sub New(ByVal sheet As IXLWorksheet)
        mSheet = sheet
    End Sub

    Default Public ReadOnly Property Item(ByVal cellName As String) As Cell
        Get
            Return New Cell(mSheet.Cell(cellName))
        End Get
    End Property
End Class

Public Class Cell
    Private ReadOnly mCell As IXLCell

    Friend Sub New(ByVal cell As IXLCell)
        mCell = cell
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return mCell.Address.ToStringRelative()
        End Get
    End Property

    ''' <summary>Nothing for an empty cell; Boolean, Double, String or Date; an error as its text (e.g. "#REF!").</summary>
    Public Property Value As Object
        Get
            Dim v As XLCellValue = mCell.Value
            Select Case v.Type
                Case XLDataType.Blank : Return Nothing
                Case XLDataType.Boolean : Return v.GetBoolean()
                Case XLDataType.Number : Return v.GetNumber()
                Case XLDataType.Text : Return v.GetText()
                Case XLDataType.DateTime : Return v.GetDateTime()
                Case XLDataType.TimeSpan : Return v.GetTimeSpan()
                Case Else : Return v.ToString(CultureInfo.InvariantCulture)
            End Select
        End Get
        Set(ByVal value As Object)
            mCell.Value = XLCellValue.FromObject(value, CultureInfo.InvariantCulture)
        End Set
    End Property

    Public ReadOnly Property Type As CellValueType
        Get
            Select Case mCell.Value.Type
                Case XLDataType.Blank : Return CellValueType.IsNull
                Case XLDataType.Boolean : Return CellValueType.IsBool
                Case XLDataType.Number, XLDataType.TimeSpan : Return CellValueType.IsNumeric
                Case XLDataType.Text : Return CellValueType.IsString
                Case XLDataType.DateTime : Return CellValueType.IsDateTime
                Case Else : Return CellValueType.IsError
            End Select
        End Get
    End Property

    Friend ReadOnly Property FormattedText As String
        Get
            Return mCell.GetFormattedString(CultureInfo.InvariantCulture)
        End Get
    End Property
End Class

''' <summary>A named range of cells.</summary>
Public Class Range
    Private ReadOnly mName As String
    Private ReadOnly mRange As IXLRange
    Private ReadOnly mSheet As Worksheet

    Friend Sub New(ByVal name As String, ByVal range As IXLRange, ByVal sheet As Worksheet)
        mName = name
        mRange = range
        mSheet = sheet
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return mName
        End Get
    End Property

    Public ReadOnly Property Worksheet As Worksheet
        Get
            Return mSheet
        End Get
    End Property

    Public ReadOnly Property RowCount As Integer
        Get
            Return mRange.RowCount()
        End Get
    End Property

    Public ReadOnly Property ColumnCount As Integer
        Get
            Return mRange.ColumnCount()
        End Get
    End Property

    ''' <summary>The cell at a zero-based offset in the range.</summary>
    Public Function GetCellOrNull(ByVal row As Integer, ByVal column As Integer) As Cell
        If row >= RowCount OrElse column >= ColumnCount Then Return Nothing
        Return New Cell(mRange.Cell(row + 1, column + 1))
    End Function

    ''' <summary>One cell: its value. More: the values as a two-dimensional array.</summary>
    Public ReadOnly Property Value As Object
        Get
            If RowCount = 1 AndAlso ColumnCount = 1 Then Return GetCellOrNull(0, 0).Value
            Dim values(RowCount - 1, ColumnCount - 1) As Object
            For r As Integer = 0 To RowCount - 1
                For c As Integer = 0 To ColumnCount - 1
                    values(r, c) = GetCellOrNull(r, c).Value
                Next
            Next
            Return values
        End Get
    End Property

    ''' <summary>The range as text: columns Column1..ColumnN, one row per range row.</summary>
    Public Function ExportDataTableAsString() As DataTable
        Dim table As New DataTable
        For c As Integer = 1 To ColumnCount
            table.Columns.Add("Column" & c, GetType(String))
        Next
        For r As Integer = 0 To RowCount - 1
            Dim row As DataRow = table.NewRow()
            For c As Integer = 0 To ColumnCount - 1
                row(c) = GetCellOrNull(r, c).FormattedText
            Next
            table.Rows.Add(row)
        Next
        Return table
    End Function
End Class

Namespace Charts
    ''' <summary>A chart drawn on a sheet. Rendering is plain: its image is blank.</summary>
    Public Class Chart
        Private ReadOnly mName As String

        Friend Sub New(ByVal name As String)
            mName = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return mName
            End Get
        End Property

        Public Function ToImage(ByVal options As Rendering.ImageOrPrintOptions) As System.Drawing.Bitmap
            Dim img As New System.Drawing.Bitmap(480, 288)
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(img)
                g.Clear(System.Drawing.Color.White)
            End Using
            Return img
        End Function
    End Class
End Namespace

Namespace Rendering
    Public Class ImageOrPrintOptions
        Public Property ImageFormat As System.Drawing.Imaging.ImageFormat
        Public Property Quality As Integer
        Public Property HorizontalResolution As Integer
        Public Property VerticalResolution As Integer
    End Class
End Namespace
