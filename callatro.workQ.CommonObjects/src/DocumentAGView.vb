#Region "Imports Statements"

Imports callatro.Common
Imports System.ServiceModel          'Needed for the Channel Factory to serve the Service Proxy
Imports System.Runtime.Serialization 'Needed for Data Contract support

#End Region 'Imports Statements

''' <summary>
''' Client-side view over document search results. Narrowing is done locally on View through
''' RowFilter, not by the server.
''' </summary>
<DataContract(), CLSCompliant(True)> _
Public Class DocumentAGView : Inherits ResultsView

#Region "Member Variables"


    Private mDocumentViewSTDS As DocumentViewSTDS
    Private mdvDataView As DataView
    Private mlstIDFilter As List(Of Integer)
    Private mstrSearchString As String

#End Region 'Member Variables

    '--------------------------------------------------------------------------------------------------------------
    '
#Region "Constructor(s)"

    Public Sub New()
        MyBase.New()
        Try
            'Populate the Dataset with the Document Table
            Me.DataCache = New DocumentViewSTDS
        Catch ex As Exception
            'This is a non-hosted constructor. 
            'Use the Agency Environment stored in the system
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

#End Region 'Constructor(s)

    '--------------------------------------------------------------------------------------------------------------
    '
#Region "Property(ies)"

    ''' <summary>
    ''' View can only be replaced by setting DataCache.
    ''' </summary>
    Public ReadOnly Property View() As DataView
        Get
            Return Me.mdvDataView
        End Get
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property DataCache() As DocumentViewSTDS
        Get
            Return mDocumentViewSTDS
        End Get
        Set(ByVal value As DocumentViewSTDS)
            Me.mDocumentViewSTDS = value
            ' OriginalRows shows rows as last accepted: rows added since then are hidden,
            ' deleted rows still show, and edited rows show their prior values. Setting
            ' DataCache rebuilds the view and drops any earlier RowFilter.
            Me.mdvDataView = New DataView(Me.DataCache.Tables(0), "", "", DataViewRowState.OriginalRows)
        End Set
    End Property

    Public Property IDFilter() As List(Of Integer)
        Get
            Return Me.mlstIDFilter
        End Get
        Set(ByVal value As List(Of Integer))
            mlstIDFilter = value
            Dim strBuildView As String = ""
            For Each recID As Integer In mlstIDFilter
                ' The first column is taken as the key. With a first column named ID and IDs 3
                ' and 7, the filter becomes "ID = 3 OR ID = 7".
                strBuildView = strBuildView & Me.DataCache.Tables(0).Columns(0).ColumnName & " = " & recID & " OR "
            Next
            ' Strips the trailing " OR " left by the loop; an empty list gives a filter that
            ' matches no rows.
            If strBuildView.Length = 0 Then strBuildView = "1 = 0" Else strBuildView = strBuildView.Remove(strBuildView.Length - 4)
            Me.mdvDataView.RowFilter = strBuildView
        End Set
    End Property

    Public Property SearchString() As String
        Get
            Return Me.mstrSearchString
        End Get
        Set(ByVal Value As String)
            Me.mstrSearchString = Value
            Dim strBuildView As String = ""
            ' Doubling single quotes keeps the term inside the quoted LIKE literal, so O'Brien
            ' becomes O''Brien; wildcards and brackets are bracketed so they match literally.
            Dim strEscapedSearch As String = EscapeLikeValue(mstrSearchString)
            For Each col As DataColumn In Me.DataCache.Tables(0).Columns
                ' Only string and integer columns whose names lack "_ID" are searched, so key
                ' columns never match the term.
                If (col.DataType Is GetType(String) Or col.DataType Is GetType(Integer)) And col.ColumnName.Contains("_ID") = False Then
                    strBuildView = strBuildView & "Convert([" & col.ColumnName & "], 'System.String') LIKE '%" & strEscapedSearch & "%' OR "
                End If
            Next
            strBuildView = strBuildView.Remove(strBuildView.Length - 4)
            Me.mdvDataView.RowFilter = strBuildView
        End Set
    End Property


#End Region 'Property(ies)

    '--------------------------------------------------------------------------------------------------------------
    '
#Region "Method(s)"

    ''' <summary>
    ''' The service returns only matching IDs, and the local view is narrowed to them. Rows not
    ''' already in DataCache cannot appear.
    ''' </summary>
    Public Sub Search(ByVal filter As Filter, ByVal env As workQEnvironment)
        Dim objService As IDocumentsAG = Nothing
        Try
            objService = ServiceFactory.GetHTTPService(Of IDocuments)(env.FrameworkURL & Constants.DOCUMENTS_SERVICE)
            Me.IDFilter = objService.SearchDocuments(filter, env)
            objService.Close()
        Catch ex As Exception
            If Not objService Is Nothing Then objService.Close()
            Throw New TraceableException(ex, env, Me, "Search")
        End Try
    End Sub

#End Region 'Method(s)

End Class 'DocumentAGView
