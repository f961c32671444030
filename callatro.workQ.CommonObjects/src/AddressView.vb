Imports System.Runtime.Serialization

''' <summary>
''' Address search results (GetAddresss_View). IDFilter and SearchString each replace the whole
''' RowFilter over the first table of DataCache, as in the other result views.
''' </summary>
<DataContract()> <CLSCompliant(True)> _
Public Class AddressView
    Inherits ResultsView

    ''' <summary>
    ''' The view over the first cached table is rebuilt whenever DataCache is set. IDFilter and
    ''' SearchString each overwrite its RowFilter, so whichever is set last wins.
    ''' </summary>
    Private mAddressViewSTDS As AddressViewSTDS
    Private mdvDataView As DataView
    Private mlstIDFilter As List(Of Integer)
    Private mstrSearchString As String

    Public Sub New()
        MyBase.New()
        Try
            ' Assigning through the property rather than the field also creates the DataView, so
            ' View and both filter setters work right after construction.
            Me.DataCache = New AddressViewSTDS
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

    Public Sub Search(ByVal filter As Filter, ByVal env As workQEnvironment)
        Dim service As IAddresssAG = Nothing
        Try
            service = Common.ServiceFactory.GetHTTPService(Of IAddresss)(env.FrameworkURL & Constants.ADDRESSS_SERVICE)
            ' The service returns only matching IDs. Assigning them through IDFilter filters the
            ' rows already cached, so matches not in DataCache stay hidden. The service is closed
            ' on both the success and the failure path.
            Me.IDFilter = service.SearchAddresss(filter, env)
            service.Close()
        Catch ex As Exception
            If Not service Is Nothing Then service.Close()
            Throw New TraceableException(ex, env, Me, "Search")
        End Try
    End Sub

    Public ReadOnly Property View() As DataView
        Get
            Return mdvDataView
        End Get
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property DataCache() As AddressViewSTDS
        Get
            Return mAddressViewSTDS
        End Get
        Set(ByVal value As AddressViewSTDS)
            mAddressViewSTDS = value
            ' OriginalRows hides rows added locally and shows edited rows with their original
            ' values. The empty filter and sort start the view unfiltered.
            mdvDataView = New DataView(Me.DataCache.Tables(0), "", "", DataViewRowState.OriginalRows)
        End Set
    End Property

    Public Property IDFilter() As List(Of Integer)
        Get
            Return mlstIDFilter
        End Get
        Set(ByVal value As List(Of Integer))
            mlstIDFilter = value
            Dim strFilter As String = ""
            For Each intVal As Integer In mlstIDFilter
                ' The first column is taken to be the ID. For example, IDs 3 and 7 with a first
                ' column named Address_ID give "Address_ID = 3 OR Address_ID = 7 OR "; the next
                ' line trims the last " OR ".
                strFilter &= Me.DataCache.Tables(0).Columns(0).ColumnName & " = " & intVal & " OR "
            Next
            ' An empty list becomes "1 = 0", which hides every row rather than showing all of
            ' them.
            If strFilter.Length = 0 Then strFilter = "1 = 0" Else strFilter = strFilter.Remove(strFilter.Length - 4)
            mdvDataView.RowFilter = strFilter
        End Set
    End Property

    Public Property SearchString() As String
        Get
            Return mstrSearchString
        End Get
        Set(ByVal value As String)
            mstrSearchString = value
            Dim strFilter As String = ""
            For Each oColumn As DataColumn In Me.DataCache.Tables(0).Columns
                ' Only String and Integer columns whose names do not contain "_ID" are searched.
                ' At least one such column must exist, because the trim below needs a non-empty
                ' filter.
                If (oColumn.DataType Is GetType(String) Or oColumn.DataType Is GetType(Integer)) And Not oColumn.ColumnName.Contains("_ID") Then
                    ' Convert lets LIKE match integer columns as text. For example, "12" matches
                    ' 312.
                    strFilter &= "Convert([" & oColumn.ColumnName & "], 'System.String') LIKE '%" & EscapeLikeValue(mstrSearchString) & "%' OR "
                End If
            Next
            strFilter = strFilter.Remove(strFilter.Length - 4)
            mdvDataView.RowFilter = strFilter
        End Set
    End Property

End Class
