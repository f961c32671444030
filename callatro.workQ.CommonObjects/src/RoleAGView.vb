' Holds a local role result set and exposes it as a DataView. The view can be narrowed either to
' the role IDs the roles service returns for a filter, or to rows whose text or integer columns
' contain a search string. DataCache must be assigned first, because it builds the view that both
' filters write to, and whichever filter is set last replaces the other. The service channel is
' opened from the environment's FrameworkURL and closed after the search, and any error is
' rewrapped as a TraceableException.
Imports callatro.Common
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.ComponentModel

<DataContract(), CLSCompliant(True)> Public Class RoleAGView
    Inherits ResultsView

    Private mRoleViewSTDS As RoleViewSTDS
    Private mdvDataView As DataView
    Private mlstIDFilter As List(Of Integer)
    Private mstrSearchString As String

    Public Sub New()
        MyBase.New()
        Try
            DataCache = New RoleViewSTDS

        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

    Public ReadOnly Property View() As DataView
        Get
            Return mdvDataView
        End Get
    End Property

    <DataMember(isRequired:=True)> Public Property DataCache() As RoleViewSTDS
        Get
            Return mRoleViewSTDS
        End Get
        Set(ByVal Value As RoleViewSTDS)
            mRoleViewSTDS = Value
            ' Rows are listed by their original version, so rows added since the last
            ' AcceptChanges are hidden. A fresh view also discards any earlier RowFilter.
            mdvDataView = New DataView(DataCache.Tables(0), "", "", DataViewRowState.OriginalRows)
        End Set
    End Property

    Public Property IDFilter() As List(Of Integer)
        Get
            Return mlstIDFilter
        End Get
        Set(ByVal Value As List(Of Integer))
            mlstIDFilter = Value

            Dim strFilter As String = ""
            Dim intID As Integer
            For Each intID In mlstIDFilter
                ' IDs 2 and 7 give two equality tests on the first column, joined by one OR once
                ' the trailing four characters are removed. A Nothing list makes the loop throw.
                strFilter = strFilter & DataCache.Tables(0).Columns(0).ColumnName & " = " & intID & " OR "
            Next
            ' An empty ID list leaves the string empty, so a filter that matches no rows is used.
            If strFilter.Length = 0 Then strFilter = "1 = 0" Else strFilter = strFilter.Remove(strFilter.Length - 4)
            mdvDataView.RowFilter = strFilter
        End Set
    End Property

    Public Property SearchString() As String
        Get
            Return mstrSearchString
        End Get
        Set(ByVal Value As String)
            mstrSearchString = Value
            Dim strFilter As String = ""
            For Each dataColumn As DataColumn In DataCache.Tables(0).Columns
                ' Only String and Integer columns without "_ID" in the name are searched, and
                ' Integer values are compared through their string form.
                If (dataColumn.DataType Is GetType(String) Or dataColumn.DataType Is GetType(Integer)) And Not dataColumn.ColumnName.Contains("_ID") Then
                    strFilter = strFilter & "Convert([" & dataColumn.ColumnName & "], 'System.String') LIKE '%" & EscapeLikeValue(mstrSearchString) & "%' OR "
                End If
            Next
            ' Needs at least one qualifying column; otherwise the empty string makes Remove throw.
            strFilter = strFilter.Remove(strFilter.Length - 4)
            mdvDataView.RowFilter = strFilter
        End Set
    End Property

    ''' <summary>
    ''' Narrows the view to the IDs the service finds; rows missing from DataCache cannot appear.
    ''' </summary>
    Public Sub Search(ByVal filter As Filter, ByVal env As workQEnvironment)
        Dim objRoles As IRolesAG = Nothing
        Try
            objRoles = ServiceFactory.GetHTTPService(Of IRoles)(env.FrameworkURL & Constants.ROLES_SERVICE)
            Me.IDFilter = objRoles.SearchRoles(filter, env)
            objRoles.Close()
        Catch ex As Exception
            If Not objRoles Is Nothing Then objRoles.Close()
            Throw New TraceableException(ex, env, Me, "Search")
        End Try
    End Sub

End Class
