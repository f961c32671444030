' Pairs a client-side results view for attachments with the attachment business object.
' AttachmentAGView wraps a typed view DataSet in a DataView over its first table. Search asks the
' service for matching IDs and IDFilter narrows the DataView to them, while SearchString filters
' the same cached rows locally with LIKE across text and number columns. AttachmentAG loads
' attachment rows through GetAttachments, writes them back through Save and offers the over-limit
' prompt in GetView. DataCache must be set before either filter, since both read its first table
' and the DataView built from it.
Imports System.Runtime.Serialization
Imports Microsoft.VisualBasic

<Global.System.CLSCompliant(True)> _
<DataContract()> _
Public Class AttachmentAGView
	Inherits ResultsView
	Private mAttachmentViewSTDS As AttachmentViewSTDS
	Private mdvDataView As DataView
	Private mlstIDFilter As List(Of Integer)
	Private mstrSearchString As String

	Public Sub New()
		Try
			DataCache = New AttachmentViewSTDS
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
	Public Property DataCache As AttachmentViewSTDS
		Get
			Return mAttachmentViewSTDS
		End Get
		Set
			mAttachmentViewSTDS = Value

			' Each assignment builds a new DataView, dropping any RowFilter set earlier, so
			' callers must re-read View and reapply filters. OriginalRows shows unchanged and
			' deleted rows but not added ones.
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
			' Assumes the first column holds the ID. IDs 3 and 7 give "Col = 3 OR Col = 7 OR ",
			' and Remove then cuts the last four characters, the trailing " OR ". An empty list
			' shows no rows.
			For Each i As Integer In mlstIDFilter
				strFilter &= DataCache.Tables(0).Columns(0).ColumnName & " = " & i & " OR "
			Next
			If strFilter.Length = 0 Then strFilter = "1 = 0" Else strFilter = strFilter.Remove(strFilter.Length - 4)
			' Setting RowFilter replaces any filter that SearchString set; the two filters never
			' combine.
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
			' Doubling quotes keeps the text inside the literal, so O'Neil becomes '%O''Neil%',
			' and wildcards and brackets are bracketed so they match literally.
			Dim strSafeSearch As String = EscapeLikeValue(mstrSearchString)
			For Each dc As DataColumn In DataCache.Tables(0).Columns
				' Only String and Integer columns whose names don't contain _ID are searched.
				' Convert lets an Integer value such as 1200 match the text 12.
				If (dc.DataType Is GetType(String) Or dc.DataType Is GetType(Integer)) And Not dc.ColumnName.Contains("_ID") Then
					strFilter &= "Convert([" & dc.ColumnName & "], 'System.String') LIKE '%" & strSafeSearch & "%' OR "
				End If
			Next
			' Leaves a chain of LIKE tests joined by OR, so a row shows when any searched column
			' contains the text.
			strFilter = strFilter.Remove(strFilter.Length - 4)
			mdvDataView.RowFilter = strFilter
		End Set
	End Property

	''' <summary>
	''' The server does the matching and returns only IDs. Because IDFilter filters the local view,
	''' only rows already in DataCache can appear.
	''' </summary>
	Public Sub Search(filter As Filter, env As workQEnvironment)
		Dim service As IAttachmentsAG = Nothing
		Try
			service = Common.ServiceFactory.GetHTTPService(Of IAttachments)(env.FrameworkURL & Constants.ATTACHMENTS_SERVICE)
			IDFilter = service.SearchAttachments(filter, env)
			service.Close
		Catch ex As Exception
			If Not service Is Nothing Then service.Close
			Throw New TraceableException(ex, env, Me, "Search")
		End Try
	End Sub

End Class

<Global.System.CLSCompliant(True)> _
<DataContract()> _
Public Class AttachmentAG
	Inherits ObjectBase
	Private mAttachmentTables As AttachmentSTDS
	Private mAttachmentAction As Enums.ObjectAction
	''' <summary>
	''' Fixed name; the MasterTableName setter discards assigned values.
	''' </summary>
	Private mstrMasterTableName As String = "Attachment_Master"
	Private mworkQEnvironment As workQEnvironment

	Public Sub New()
		Try
			' Every constructor chains here first, so Tables is an empty DataSet before the
			' environment is set or any load runs.
			Tables = New AttachmentSTDS
		Catch ex As Exception
			Throw New TraceableException(ex, workQEnvironment, Me, "New")
		End Try
    End Sub
    Public Sub New(ByVal env As workQEnvironment)
	    Me.New()
	    Try
		    mworkQEnvironment = env
		Catch ex As Exception
			Throw New TraceableException(ex, workQEnvironment, Me, "New")
		End Try
	End Sub
	
	Public Sub New(ByVal filter As Filter, ByVal env As workQEnvironment)
		' The environment is stored before GetAttachments, which reads its FrameworkURL.
		Me.New(env)
		Try
			GetAttachments(filter)
		Catch ex As Exception
			Throw New TraceableException(ex, workQEnvironment, Me, "New")
		End Try
	End Sub

	''' <summary>
	''' Closes the proxy before replacing Tables, so a failed call leaves Tables as it was. Returns
	''' True on success; otherwise an exception is thrown.
	''' </summary>
	Public Function GetAttachments(filter As Filter) As Boolean
		Dim service As IAttachments = Nothing
		Try
			service = Common.ServiceFactory.GetHTTPService(Of IAttachments)(Me.workQEnvironment.FrameworkURL & Constants.ATTACHMENTS_SERVICE)
			Dim _Attachment As Attachment = service.GetAttachments(filter, Me.workQEnvironment)
			service.Close
			Tables = _Attachment.Tables
			Return True
		Catch ex As Exception
			If Not service Is Nothing Then service.Close
            Throw New TraceableException(ex, workQEnvironment, Me, "GetAttachments")
		End Try
	End Function

    ''' <summary>
    ''' Prompts with a Yes/No dialog when the server capped the results. On Yes it repeats the query
    ''' with ReturnAllResults set and merges the full result into the first view. The flag is reset
    ''' in Finally, so the caller's filter keeps the server limit for later searches even if the
    ''' second call throws.
    ''' </summary>
    Public Shared Function GetView(ByVal filter As Filter, ByVal env As workQEnvironment) As AttachmentView
		Dim service As IAttachmentsAG = Nothing
		Try
			service = Common.ServiceFactory.GetHTTPService(Of IAttachments)(env.FrameworkURL & Constants.ATTACHMENTS_SERVICE)
			GetView = service.GetAttachmentsView(filter, env)

			If GetView.ResultsOverLimit Then
				If MsgBox("Current Attachment search has yielded " & GetView.QtyResultsYielded & " results." & Environment.NewLine & _
						GetView.QtyResultsReturned & " were returned." & Environment.NewLine & _
						"Do you want to get the remaining " & GetView.QtyResultsYielded - GetView.QtyResultsReturned & " from the server?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Search limit exceeded threshold") = MsgBoxResult.Yes Then
				    'get rest of results and merge
				    filter.ReturnAllResults = True
				    Try
				        GetView.DataCache.Merge(service.GetAttachmentsView(filter, env).DataCache)
				    Finally
				        filter.ReturnAllResults = False
				    End Try
				End If
			End If
			GetView.DataCache.Merge(GetView.DataCache)
			service.Close
		Catch ex As Exception
			If Not service Is Nothing Then service.Close
			Throw New TraceableException(ex, env, "Attachment", "GetView")
		End Try
	End Function

	''' <summary>
	''' Sends every table as it is, lookups included, and adopts the server's returned DataSet.
	''' AcceptChanges then marks all rows Unchanged, so the next Save starts with no pending edits.
	''' </summary>
	Public Function Save() As Boolean
		Dim service As IAttachmentsAG = Nothing
		Try
			service = Common.ServiceFactory.GetHTTPService(Of IAttachments)(Me.workQEnvironment.FrameworkURL & Constants.ATTACHMENTS_SERVICE)
			Dim _attachment As Attachment = service.UpdateAttachment(Me, Me.workQEnvironment)
			Tables = _attachment.Tables
			Tables.AcceptChanges
			service.Close
			Return True
		Catch ex As Exception
			' The state check skips closing a proxy that is already closed.
			If Not service Is Nothing AndAlso service.GetState <> System.ServiceModel.CommunicationState.Closed Then service.Close
			Throw New TraceableException(ex, workQEnvironment, Me, "Save")
		End Try
	End Function

	''' <summary>
	''' The empty setter discards incoming values, so the name always reads "Attachment_Master".
	''' </summary>
	<DataMember(IsRequired:=True)> _
	Public Property MasterTableName As String
		Get
			Return mstrMasterTableName
		End Get
		Set
		End Set
	End Property

	<DataMember(IsRequired:=True)> _
	Public Property Action As Enums.ObjectAction
		Get
			Return mAttachmentAction
		End Get
		Set
			mAttachmentAction = Value
		End Set
	End Property

	''' <summary>
	''' Serialized with the object, so Save ships the full typed DataSet to the service.
	''' </summary>
	<DataMember(IsRequired:=True)> _
	Public Property Tables As AttachmentSTDS
		Get
			Return mAttachmentTables
		End Get
		Set
			mAttachmentTables = Value
		End Set
	End Property

	<DataMember(IsRequired:=True)> _
	Public Property workQEnvironment As workQEnvironment
		Get
			Return mworkQEnvironment
		End Get
		Set
			mworkQEnvironment = Value
		End Set
	End Property

End Class
