' Holds a group view dataset and a DataView over its first table, whose row filter is rebuilt from
' either a list of record IDs or a free-text search. The DataCache setter must run first, as the
' constructor does, because the IDFilter and SearchString setters both read the cache's first
' table and write to that DataView. Each of these two setters replaces the RowFilter outright, so
' only the most recent one takes effect. Search asks the groups HTTP service for matching IDs and
' passes them to IDFilter.
Imports callatro.Common
Imports System.ServiceModel          'Needed for the Channel Factory to serve the Service Proxy
Imports System.Runtime.Serialization 'Needed for Data Contract support

<CLSCompliant(True), DataContract()> _
Public Class GroupAGView : Inherits ResultsView

#Region "Member Variables"

    Private mGroupViewSTDS As GroupViewSTDS
    Private mdvDataView As DataView
    Private mlstIDFilter As List(Of Integer)
    Private mstrSearchString As String

#End Region 'Member Variables

#Region "Constructor(s)"

    Public Sub New()
        MyBase.New()
        Try
            'Populate the Dataset with the Group Table
            Me.DataCache = New GroupViewSTDS
        Catch ex As Exception
            'This is a non-hosted constructor. 
            'Use the Agency Environment stored in the system
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

#End Region 'Constructor(s)

#Region "Property(ies)"

    Public ReadOnly Property View() As DataView
        Get
            Return Me.mdvDataView
        End Get
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property DataCache() As GroupViewSTDS
        Get
            Return mGroupViewSTDS
        End Get
        Set(ByVal value As GroupViewSTDS)
            Me.mGroupViewSTDS = value
            ' The view is rebuilt whenever the cache is replaced, which drops any earlier
            ' RowFilter. OriginalRows leaves out rows added since the last AcceptChanges.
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
                ' The first column is taken as the record ID. For example, IDs 3 and 7 give
                ' "<first column> = 3 OR <first column> = 7".
                strBuildView = strBuildView & Me.DataCache.Tables(0).Columns(0).ColumnName & " = " & recID & " OR "
            Next
            ' Removing four characters strips the trailing " OR ". An empty list becomes "1 = 0",
            ' which shows no rows.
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
            ' Doubling single quotes keeps the term inside the quoted LIKE literal, and bracketing
            ' the LIKE wildcards and brackets makes them match as plain text.
            Dim strEscapedSearch As String = EscapeLikeValue(mstrSearchString)
            For Each col As DataColumn In Me.DataCache.Tables(0).Columns
                ' Only string and integer columns whose names lack "_ID" are searched. Convert
                ' turns the integers into text so that LIKE can match them.
                If (col.DataType Is GetType(String) Or col.DataType Is GetType(Integer)) And col.ColumnName.Contains("_ID") = False Then
                    strBuildView = strBuildView & "Convert([" & col.ColumnName & "], 'System.String') LIKE '%" & strEscapedSearch & "%' OR "
                End If
            Next
            strBuildView = strBuildView.Remove(strBuildView.Length - 4)
            Me.mdvDataView.RowFilter = strBuildView
        End Set
    End Property


#End Region 'Property(ies)

#Region "Method(s)"

    Public Sub Search(ByVal filter As Filter, ByVal env As workQEnvironment)
        Dim objService As IGroupsAG = Nothing
        Try
            objService = ServiceFactory.GetHTTPService(Of IGroups)(env.FrameworkURL & Constants.GROUPS_SERVICE)
            ' The returned IDs replace any search-string filter on the view.
            Me.IDFilter = objService.SearchGroups(filter, env)
            objService.Close()
        Catch ex As Exception
            If Not objService Is Nothing Then objService.Close()
            Throw New TraceableException(ex, env, Me, "Search")
        End Try
    End Sub

#End Region 'Method(s)

End Class
