' Holds address rows in a typed DataSet and moves them to and from the address HTTP service. An
' instance loads through GetAddresss, either directly or through the filter constructor. It writes
' back through Save, which strips the Address_Type and Country lookup tables before sending and
' restores them afterwards. Shared helpers fetch result views and ask the user whether to fetch
' rows beyond the server limit; others build filters for notes and attachments keyed on an address
' ID. Methods that call the address service close the proxy whether the call succeeds or throws,
' and failures are rethrown wrapped in a TraceableException.
Imports System.Runtime.Serialization

<Global.System.CLSCompliant(True)> _
<DataContract()> _
Public Class AddressAG
	Inherits ObjectBase
	Private mAddressTables As AddressSTDS
	Private mAddressAction As Enums.ObjectAction
	''' <summary>
	''' Fixed name of the master table; the MasterTableName setter is empty, so this stays
	''' "Address".
	''' </summary>
	Private mstrMasterTableName As String = "Address"
	Private mworkQEnvironment As workQEnvironment

	Public Sub New()
		Try
			' Every constructor chains to here, so Tables holds an empty DataSet before anything
			' else runs; the environment is still unset at this point, so the catch passes Nothing
			' for it.
			Tables = New AddressSTDS
		Catch ex As Exception
			Throw New TraceableException(ex, workQEnvironment, Me, "New")
		End Try
    End Sub
    Public Sub New(ByVal env As workQEnvironment)
	    ' Chained so the empty DataSet exists before the environment is stored.
	    Me.New()
	    Try
		    mworkQEnvironment = env
		Catch ex As Exception
			Throw New TraceableException(ex, workQEnvironment, Me, "New")
		End Try
	End Sub
	
	Public Sub New(ByVal filter As Filter, ByVal env As workQEnvironment)
		' The environment must be stored first because GetAddresss builds the service URL from
		' Me.workQEnvironment.
		Me.New(env)
		Try
			GetAddresss(filter)
		Catch ex As Exception
			Throw New TraceableException(ex, workQEnvironment, Me, "New")
		End Try
	End Sub

	''' <summary>
	''' Replaces Tables with the DataSet the service returns for the filter. The proxy is closed
	''' before the assignment, and if the call throws, Tables keeps its old contents. The result is
	''' True on success; failures surface as exceptions, never as False.
	''' </summary>
	Public Function GetAddresss(filter As Filter) As Boolean
		Dim service As IAddresss = Nothing
		Try
			service = Common.ServiceFactory.GetHTTPService(Of IAddresss)(Me.workQEnvironment.FrameworkURL & Constants.ADDRESSS_SERVICE)
			Dim _Address As Address = service.GetAddresss(filter, Me.workQEnvironment)
			service.Close
			Tables = _Address.Tables
			Return True
		Catch ex As Exception
			If Not service Is Nothing Then service.Close
			Throw New TraceableException(ex, workQEnvironment, Me, "GetAddresss")
		End Try
	End Function

	''' <summary>
	''' Fetches a results view for the filter. When the server reports that it capped the results, a
	''' Yes/No dialog blocks until the user answers. For example, with 1200 yielded and 500
	''' returned, it asks about the remaining 700. On Yes it repeats the call with ReturnAllResults
	''' set and merges the full result into the first view's DataCache.
	''' </summary>
	Public Shared Function GetView(filter As Filter, env As workQEnvironment) As AddressView
		Dim service As IAddresssAG = Nothing
		Try
			service = Common.ServiceFactory.GetHTTPService(Of IAddresss)(env.FrameworkURL & Constants.ADDRESSS_SERVICE)
			GetView = service.GetAddresssView(filter, env)

			If GetView.ResultsOverLimit Then
				If MsgBox("Current Address search has yielded " & GetView.QtyResultsYielded & " results." & Environment.NewLine & _
						GetView.QtyResultsReturned & " were returned." & Environment.NewLine & _
						"Do you want to get the remaining " & GetView.QtyResultsYielded - GetView.QtyResultsReturned & " from the server?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Search limit exceeded threshold") = MsgBoxResult.Yes Then
				    'get rest of results and merge
				    filter.ReturnAllResults = True
				    ' ReturnAllResults is set on the caller's filter for this one call and cleared
				    ' straight after, even if the call throws, so later searches with the same
				    ' filter keep the server limit.
				    Try
				        GetView.DataCache.Merge(service.GetAddresssView(filter, env).DataCache)
				    Finally
				        filter.ReturnAllResults = False
				    End Try
				End If
			End If
			GetView.DataCache.Merge(GetView.DataCache)
			service.Close
		Catch ex As Exception
			If Not service Is Nothing Then service.Close
			Throw New TraceableException(ex, env, "Address", "GetView")
		End Try
	End Function

	Public Shared Function GetNotesView(intAddress_ID As Integer, env As workQEnvironment) As NoteView
		Try
			Dim filter As New Filter
			filter.MasterTableName = "Note_Master"
			' Filters notes on this address's ID; the integer is passed with the Text data type.
			filter.Params.Add("Note_Master.Address_ID", KeyOpValuePair.Operators.Equals, intAddress_ID, KeyOpValuePair.AvailableDataTypes.Text)
			GetNotesView = NoteAG.GetView(filter, env)
		Catch ex As Exception
			Throw New TraceableException(ex, env, "Address", "GetNotesView")
		End Try
	End Function

	''' <summary>
	''' Builds the same Note_Master filter as GetNotesView, but loads the rows into a new Note
	''' created with env instead of returning a view, so the returned object holds the environment.
	''' </summary>
	Public Shared Function GetNotesObject(intAddress_ID As Integer, env As workQEnvironment) As Note
		Try
			Dim filter As New Filter
			GetNotesObject = New Note(env)
			filter.MasterTableName = "Note_Master"
			filter.Params.Add("Note_Master.Address_ID", KeyOpValuePair.Operators.Equals, intAddress_ID, KeyOpValuePair.AvailableDataTypes.Text)
			GetNotesObject.GetNotes(filter)
		Catch ex As Exception
			Throw New TraceableException(ex, env, "Address", "GetNotesView")
		End Try
	End Function

	''' <summary>
	''' Mirrors GetNotesView for attachments, filtering Attachment_Master on the address ID.
	''' </summary>
	Public Shared Function GetAttachmentsView(intAddress_ID As Integer, env As workQEnvironment) As AttachmentView
		Try
			Dim filter As New Filter
			filter.MasterTableName = "Attachment_Master"
			filter.Params.Add("Attachment_Master.Address_ID", KeyOpValuePair.Operators.Equals, intAddress_ID, KeyOpValuePair.AvailableDataTypes.Text)
			GetAttachmentsView = AttachmentAG.GetView(filter, env)
		Catch ex As Exception
			Throw New TraceableException(ex, env, "Address", "GetAttachmentsView")
		End Try
	End Function

	''' <summary>
	''' Mirrors GetNotesObject for attachments: a new Attachment built with env is filled through
	''' its own GetAttachments.
	''' </summary>
	Public Shared Function GetAttachmentsObject(intAddress_ID As Integer, env As workQEnvironment) As Attachment
		Try
			Dim filter As New Filter
			GetAttachmentsObject = New Attachment(env)
			filter.MasterTableName = "Attachment_Master"
			filter.Params.Add("Attachment_Master.Address_ID", KeyOpValuePair.Operators.Equals, intAddress_ID, KeyOpValuePair.AvailableDataTypes.Text)
			GetAttachmentsObject.GetAttachments(filter)
		Catch ex As Exception
			Throw New TraceableException(ex, env, "Address", "GetAttachmentsView")
		End Try
	End Function


	''' <summary>
	''' Sends the whole object, including Action, to UpdateAddress and adopts the DataSet the server
	''' returns as the new Tables.
	''' </summary>
	Public Function Save() As Boolean
		Dim service As IAddresssAG = Nothing
		Try
			service = Common.ServiceFactory.GetHTTPService(Of IAddresss)(Me.workQEnvironment.FrameworkURL & Constants.ADDRESSS_SERVICE)

			'remove unmodifyable data in objects returned to client
			Dim dtTempAddress_Type As DataTable = Tables.Address_Type.Copy
			Tables.Address_Type.Clear
			Dim dtTempCountry As DataTable = Tables.Country.Copy
			Tables.Country.Clear

			Try
				Dim _address As Address = service.UpdateAddress(Me, Me.workQEnvironment)
				Tables = _address.Tables
			Finally
				' The returned DataSet has replaced the local one, so the saved lookup copies are
				' merged into it only after the assignment.
				' Runs when the update throws too, and then puts the rows back into the cleared tables.
				Tables.Address_Type.Merge(dtTempAddress_Type)
				Tables.Country.Merge(dtTempCountry)
			End Try
			' Runs after the lookup rows are merged back, so every row, lookups included, is
			' marked Unchanged and the next Save starts with no pending edits.
			Tables.AcceptChanges
			service.Close
			Return True
		Catch ex As Exception
			' The state check avoids closing a proxy that is already closed.
			If Not service Is Nothing AndAlso service.GetState <> System.ServiceModel.CommunicationState.Closed Then service.Close
			Throw New TraceableException(ex, workQEnvironment, Me, "Save")
		End Try
	End Function

	''' <summary>
	''' The empty setter discards incoming values, so after deserialization the name still reads
	''' "Address".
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
			Return mAddressAction
		End Get
		Set
			mAddressAction = Value
		End Set
	End Property

	''' <summary>
	''' Serialized with the object, so Save ships the full typed DataSet to the service.
	''' </summary>
	<DataMember(IsRequired:=True)> _
	Public Property Tables As AddressSTDS
		Get
			Return mAddressTables
		End Get
		Set
			mAddressTables = Value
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

	Enum FilterColumns
		Country_ID
		Email
		Fax
		Mobile
		Phone
		StreetName
		AddType_ID
	End Enum
End Class
