' Keeps a contact result cache and a DataView over its first table. The view is narrowed either to
' IDs returned by the contacts service or to rows that contain a search text. Search calls the
' service and passes the ID list to IDFilter. IDFilter and SearchString each overwrite the one
' RowFilter, and assigning DataCache makes a new view with no filter.
Imports System.Runtime.Serialization


<CLSCompliant(True)> <DataContract()> Public Class ContactAGView
    Inherits ResultsView

#Region "Declarations"

    Private mContactViewSTDS As ContactViewSTDS
    Private mdvDataView As System.Data.DataView
    Private mlstIDFilter As List(Of Integer)
    Private mstrSearchString As String

#End Region

#Region "Enums"

#End Region

#Region "Constructors"

    Public Sub New()
        Try
            DataCache = New ContactViewSTDS
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

#End Region

#Region "Public Methods"

    Public ReadOnly Property View() As System.Data.DataView
        Get
            Return mdvDataView
        End Get
    End Property

    Public Sub Search(ByVal filter As Filter, ByVal env As workQEnvironment)

        Dim objService As IContactsAG = Nothing

        Try

            objService = Common.ServiceFactory.GetHTTPService(Of IContacts)(env.FrameworkURL & Constants.CONTACTS_SERVICE)
            ' Only rows already in DataCache can be shown, because the server returns IDs, not
            ' rows.
            IDFilter = objService.SearchContacts(filter, env)
            objService.Close()

        Catch ex As Exception
            If objService IsNot Nothing Then objService.Close()
            Throw New TraceableException(ex, env, Me, "Search")
        End Try

    End Sub

#End Region

#Region "Properties"

    <DataMember(IsRequired:=True)> Public Overloads Property DataCache() As ContactViewSTDS
        Get
            Return mContactViewSTDS
        End Get
        Set(ByVal value As ContactViewSTDS)
            mContactViewSTDS = value
            ' OriginalRows leaves out rows that were added and not yet accepted.
            mdvDataView = New System.Data.DataView(DataCache.Tables(0), "", "", System.Data.DataViewRowState.OriginalRows)
        End Set
    End Property

    Public Property IDFilter() As List(Of Integer)
        Get
            Return mlstIDFilter
        End Get
        Set(ByVal value As List(Of Integer))
            mlstIDFilter = value
            Dim strRowFilter As String = ""

            ' For example, with a first column named Key and IDs 5 and 9, the loop builds "Key = 5
            ' OR Key = 9 OR ". The trailing " OR " is then cut, leaving "Key = 5 OR Key = 9".
            For Each item In mlstIDFilter
                strRowFilter &= DataCache.Tables(0).Columns(0).ColumnName & " = " & item & " OR "
            Next

            ' An empty list gives a filter that matches no rows.
            If strRowFilter.Length = 0 Then strRowFilter = "1 = 0" Else strRowFilter = strRowFilter.Remove(strRowFilter.Length - 4)
            mdvDataView.RowFilter = strRowFilter
        End Set
    End Property

    Public Property SearchString() As String
        Get
            Return mstrSearchString
        End Get
        Set(ByVal value As String)
            mstrSearchString = value

            Dim strRowFilter As String = ""
            ' Quotes are doubled to keep the text inside the LIKE literal, wildcards and
            ' brackets are bracketed so they match literally, and Nothing searches for '%%'.
            Dim strSafeSearch As String = EscapeLikeValue(mstrSearchString)

            For Each oColumn As System.Data.DataColumn In DataCache.Tables(0).Columns
                ' String and Integer columns are searched unless the name contains "_ID", checked
                ' case-sensitively. Integers are converted to text, so 12 matches 4123, and a row
                ' stays visible if any one column matches.
                If (oColumn.DataType Is GetType(String) Or oColumn.DataType Is GetType(Integer)) And Not oColumn.ColumnName.Contains("_ID") Then
                    strRowFilter &= "Convert([" & oColumn.ColumnName & "], 'System.String') LIKE '%" & strSafeSearch & "%' OR "
                End If
            Next

            strRowFilter = strRowFilter.Remove(strRowFilter.Length - 4)
            mdvDataView.RowFilter = strRowFilter
        End Set
    End Property

#End Region

End Class
