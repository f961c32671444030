' Client-side results view for businesses: DataCache holds a typed view DataSet, and a DataView
' over its first table shows either the rows whose IDs Search got from the business service or
' rows containing SearchString in any String or Integer column not named with _ID. Setting either
' filter replaces the other's RowFilter, and assigning DataCache builds a new DataView with no
' filter.
Imports System.Runtime.Serialization

<DataContract()> _
<Global.System.CLSCompliant(True)> _
Public Class BusinessAGView
	Inherits ResultsView
	Private mBusinessViewSTDS As BusinessViewSTDS
	Private mdvDataView As DataView
	Private mlstIDFilter As List(Of Integer)
	Private mstrSearchString As String

	Public Sub New()
		Try
			DataCache = New BusinessViewSTDS
		Catch ex As Exception
			Throw New TraceableException(ex, Me, "New")
		End Try
    End Sub

    ReadOnly Property View As DataView
        Get
            Return mdvDataView
        End Get
    End Property

	<DataMember(IsRequired:=True)> _
	Public Property DataCache As BusinessViewSTDS
		Get
			Return mBusinessViewSTDS
		End Get
		Set
			mBusinessViewSTDS = Value
			' OriginalRows shows unchanged and deleted rows but leaves out added ones.
			mdvDataView = New DataView(DataCache.Tables(0), "", "", DataViewRowState.OriginalRows)
		End Set
	End Property

	Public Property IDFilter As List(Of Integer)
		Get
			Return mlstIDFilter
		End Get
		Set
			mlstIDFilter = Value
			Dim strFilter As String = ""
			' Assumes the first column holds the ID. An empty list shows no rows; otherwise Remove
			' cuts the trailing " OR ".
			For Each i As Integer In mlstIDFilter
				strFilter &= DataCache.Tables(0).Columns(0).ColumnName & " = " & i & " OR "
			Next
			If strFilter.Length = 0 Then strFilter = "1 = 0" Else strFilter = strFilter.Remove(strFilter.Length - 4)
			mdvDataView.RowFilter = strFilter
		End Set
	End Property

	Public Property SearchString As String
		Get
			Return mstrSearchString
		End Get
		Set
			mstrSearchString = Value
			Dim strFilter As String = ""
			Dim strSafeSearch As String = EscapeLikeValue(mstrSearchString)
			For Each dc As DataColumn In DataCache.Tables(0).Columns
				' Convert lets an Integer value such as 1200 match the search text 12.
				If (dc.DataType Is GetType(String) Or dc.DataType Is GetType(Integer)) And Not dc.ColumnName.Contains("_ID") Then
					strFilter &= "Convert([" & dc.ColumnName & "], 'System.String') LIKE '%" & strSafeSearch & "%' OR "
				End If
			Next
			strFilter = strFilter.Remove(strFilter.Length - 4)
			mdvDataView.RowFilter = strFilter
		End Set
	End Property

	Public Sub Search(filter As Filter, env As workQEnvironment)
		Dim service As IBusinesssAG = Nothing
		Try
			service = Common.ServiceFactory.GetHTTPService(Of IBusinesss)(env.FrameworkURL & Constants.BUSINESSS_SERVICE)
			' The server does the matching and returns IDs; only rows already cached in DataCache
			' can show.
			IDFilter = service.SearchBusinesss(filter, env)
			service.Close
		Catch ex As Exception
			If Not service Is Nothing Then service.Close
			Throw New TraceableException(ex, env, Me, "Search")
		End Try
	End Sub

End Class
