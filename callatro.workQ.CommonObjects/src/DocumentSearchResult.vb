' Holds a DocumentSearchResultSTDS dataset and a DataView over its first table, and narrows that
' view to a list of IDs or to rows containing a search text. Assigning DataCache builds a new view
' and discards any earlier filter; the constructor assigns an empty dataset so the view exists
' before a filter is set. IDFilter and SearchString each replace RowFilter outright, so whichever
' was set last wins.
Imports System.Runtime.Serialization
<CLSCompliant(True)> _
<DataContract()> _
Public Class DocumentSearchResult
    Inherits ResultsView

    Private mDocumentSearchResultSTDS As DocumentSearchResultSTDS
    Private mdvDataView As DataView
    Private mlstIDFilter As List(Of Integer)
    Private mstrSearchString As String

    Public Sub New()
        MyBase.New()
        Try
            Me.DataCache = New DocumentSearchResultSTDS
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

    Public ReadOnly Property View() As DataView
        Get
            Return mdvDataView
        End Get
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property DataCache() As DocumentSearchResultSTDS
        Get
            Return mDocumentSearchResultSTDS
        End Get
        Set(ByVal Value As DocumentSearchResultSTDS)
            mDocumentSearchResultSTDS = Value
            ' OriginalRows shows each row in its original version, so rows added to the table and
            ' not yet accepted do not appear in the view.
            mdvDataView = New DataView(Me.DataCache.Tables(0), "", "", DataViewRowState.OriginalRows)
        End Set
    End Property

    Public Property IDFilter() As List(Of Integer)
        Get
            Return mlstIDFilter
        End Get
        Set(ByVal Value As List(Of Integer))
            mlstIDFilter = Value
            Dim strFilter As String = ""
            For Each nID As Integer In mlstIDFilter
                ' The first column is taken as the ID column: IDs 3 and 7 with a first column
                ' named Doc_ID give 'Doc_ID = 3 OR Doc_ID = 7 OR ' before trimming.
                strFilter +=
                     Me.DataCache.Tables(0).Columns.Item(0).ColumnName +
                     " = " + CType(nID, String) + " OR "
            Next
            ' This removes the trailing " OR ". An empty list gives a filter that matches no
            ' rows. A Nothing list fails in the loop above.
            If strFilter.Length = 0 Then strFilter = "1 = 0" Else strFilter = strFilter.Remove(strFilter.Length - 4)
            mdvDataView.RowFilter = (strFilter)
        End Set
    End Property

    Public Property SearchString() As String
        Get
            Return mstrSearchString
        End Get
        Set(ByVal Value As String)
            mstrSearchString = Value
            Dim strFilter As String = ""
            ' The text goes through EscapeLikeValue before it is placed between the % wildcards.
            Dim strEscaped As String = EscapeLikeValue(mstrSearchString)
            For Each col As DataColumn In Me.DataCache.Tables(0).Columns
                ' Only String and Integer columns without '_ID' in their names are searched, each
                ' converted to text; 'ab' adds Convert([Title], 'System.String') LIKE '%ab%' OR
                ' for a Title column, and a search for 12 also matches an integer 512.
                If (col.DataType Is GetType(String) Or col.DataType Is GetType(Integer)) _
                  And Not col.ColumnName.Contains("_ID") Then
                    strFilter += "Convert([" + col.ColumnName +
                    "], 'System.String') LIKE '%" + strEscaped + "%' OR "
                End If
            Next
            ' Dropping four characters removes the trailing ' OR '; if no column qualifies, the
            ' string is empty and Remove throws.
            strFilter = strFilter.Remove(strFilter.Length - 4)
            mdvDataView.RowFilter = (strFilter)
        End Set
    End Property

End Class
