' Keeps a cached UserViewSTDS and a DataView over its first table, which a caller narrows either
' to a list of user IDs or to rows containing free text. Search asks the users HTTP service for
' matching IDs and applies them through IDFilter. It loads no rows, so the cache must already hold
' them. Setting DataCache builds a new, unfiltered view, so filters must be set after the cache.
Imports callatro.workQ.CommonObjects.Extensions.CommonExtensions

'------------------------------------------------------------
<Runtime.Serialization.DataContract()> <CLSCompliant(True)> _
Public Class UserAGView
    Inherits ResultsView

#Region "Property Values"
    Private mUserViewSTDS As UserViewSTDS
    Private mdvDataView As DataView
    Private mlstIDFilter As List(Of Integer)
    Private mstrSearchString As String
#End Region
#Region "Constructors"
    '------------------------------------------------------------
    Public Sub New()
        MyBase.New()
        Try
            ' The DataCache setter also builds the DataView, so View exists from construction.
            Me.DataCache = New UserViewSTDS
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub
#End Region
#Region "Methods"
    '------------------------------------------------------------
    Public Sub Search(ByVal filter As Filter, ByVal env As workQEnvironment)
        ' Used for returning a list of IDs that can be used in applying a filter
        Dim obj As IUsersAG = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of IUsers)(env.FrameworkURL & Constants.USERS_SERVICE)
            ' IDFilter is assigned before the proxy is closed, so if applying the IDs throws, the
            ' catch below still closes the open proxy.
            Me.IDFilter = obj.SearchUsers(filter, env)
            obj.Close()
        Catch ex As Exception
            If Not obj Is Nothing Then Extensions.Close(obj)
            Throw New TraceableException(ex, env, Me, "Search")
        End Try
    End Sub
#End Region
#Region "Properties"
    '------------------------------------------------------------
    Public ReadOnly Property View() As DataView
        Get
            Return mdvDataView
        End Get
    End Property
    '------------------------------------------------------------
    <Runtime.Serialization.DataMember(IsRequired:=True)> _
    Public Property DataCache() As UserViewSTDS
        Get
            Return mUserViewSTDS
        End Get
        Set(ByVal value As UserViewSTDS)
            mUserViewSTDS = value
            ' OriginalRows shows rows as of the last AcceptChanges: added rows are hidden, deleted
            ' rows stay visible, and changed rows show old values.
            mdvDataView = New DataView(Me.DataCache.Tables(0), "", "", DataViewRowState.OriginalRows)
        End Set
    End Property
    '------------------------------------------------------------
    Public Property IDFilter() As List(Of Integer)
        Get
            Return mlstIDFilter
        End Get
        Set(ByVal value As List(Of Integer))
            mlstIDFilter = value
            Dim strFilter As String = ""
            For Each intVal As Integer In mlstIDFilter
                ' The first column of the first table serves as the ID column. IDs 4 and 9 with
                ' first column X give "X = 4 OR X = 9" after the trim.
                strFilter &= Me.DataCache.Tables(0).Columns(0).ColumnName & " = " & intVal & " OR "
            Next
            ' Trims the last " OR "; an empty ID list yields a filter that matches no rows.
            If strFilter.Length = 0 Then strFilter = "1 = 0" Else strFilter = strFilter.Remove(strFilter.Length - 4)
            ' Replaces any filter set through SearchString; the two filters do not combine.
            mdvDataView.RowFilter = strFilter
        End Set
    End Property
    '------------------------------------------------------------
    Public Property SearchString() As String
        Get
            Return mstrSearchString
        End Get
        Set(ByVal value As String)
            mstrSearchString = value
            Dim strFilter As String = ""
            For Each oColumn As DataColumn In Me.DataCache.Tables(0).Columns
                ' Integer columns are converted to text so their digits can match, and the "_ID"
                ' test is case-sensitive.
                If (oColumn.DataType Is GetType(String) Or oColumn.DataType Is GetType(Integer)) And Not oColumn.ColumnName.Contains("_ID") Then
                    ' Quotes are doubled and * % [ ] bracketed to keep the LIKE literal intact;
                    ' "_ID" columns are skipped.
                    strFilter = strFilter & "Convert([" & oColumn.ColumnName & "], 'System.String') LIKE '%" & EscapeLikeValue(mstrSearchString) & "%' OR "
                End If
            Next
            ' Strips the " OR " after the last clause. One searched column Name with text ab
            ' leaves "Convert([Name], 'System.String') LIKE '%ab%'".
            strFilter = strFilter.Remove(strFilter.Length - 4)
            mdvDataView.RowFilter = strFilter
        End Set
    End Property
#End Region
End Class
'------------------------------------------------------------
