' Wraps the notes web service for client code. NoteAGView keeps a local note result set in a
' DataView and narrows it either to IDs returned by the service's search or to rows that contain a
' search text. NoteAG holds one editable note table set and loads it, saves it and looks up
' related attachments through the same service. Every service call opens an HTTP channel from the
' environment's FrameworkURL plus the notes service path, closes it on success and on failure, and
' rewraps any error as a TraceableException. For NoteAGView, DataCache must be assigned before
' either filter, because both write the RowFilter of the view that DataCache creates, and the
' filter set last is the one in force.
Imports callatro.Common
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.ComponentModel

<CLSCompliant(True), DataContract()> Public Class NoteAGView
    Inherits ResultsView

    ''' <summary>
    ''' Result tables received from the service; replacing them through DataCache also rebuilds
    ''' mdvDataView.
    ''' </summary>
    Private mNoteViewSTDS As NoteViewSTDS
    ''' <summary>
    ''' View over the first table of the cache. Both filter setters write its RowFilter, so only the
    ''' most recent filter applies.
    ''' </summary>
    Private mdvDataView As DataView
    Private mlstIDFilter As List(Of Integer)
    Private mstrSearchString As String

    Public Sub New()
        MyBase.New()
        Try
            ' Assigning through the property rather than the field also creates the view, so
            ' IDFilter and SearchString can be set right after construction.
            DataCache = New NoteViewSTDS

        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

    Public ReadOnly Property View() As DataView
        Get
            Return mdvDataView
        End Get
    End Property

    <DataMember(isRequired:=True)> Public Property DataCache() As NoteViewSTDS
        Get
            Return mNoteViewSTDS
        End Get
        Set(ByVal Value As NoteViewSTDS)
            mNoteViewSTDS = Value
            ' The view lists rows by their original version (DataViewRowState.OriginalRows), so
            ' rows added since the last AcceptChanges are not shown. A new view is built on each
            ' assignment, which drops any RowFilter set on the previous one.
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
            ' The loop throws if Value is Nothing. Each ID becomes an equality test on the first
            ' column of the first table: with IDs 5 and 9 and a first column named C, the string
            ' grows to "C = 5 OR C = 9 OR " before trimming.
            For Each intID In mlstIDFilter
                strFilter = strFilter & DataCache.Tables(0).Columns(0).ColumnName & " = " & intID & " OR "
            Next
            ' This strips the trailing " OR " (4 characters). An empty list gets a filter
            ' that matches no row, so the view shows nothing.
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
                ' Integer columns are compared through their string form via Convert, so a search
                ' for 12 also matches 112 or 1200.
                If (dataColumn.DataType Is GetType(String) Or dataColumn.DataType Is GetType(Integer)) And Not dataColumn.ColumnName.Contains("_ID") Then
                    ' Quotes are doubled and * % [ ] bracketed so the text stays literal in the
                    ' expression. An empty search text yields '%%', which matches any non-null
                    ' value.
                    strFilter = strFilter & "Convert([" & dataColumn.ColumnName & "], 'System.String') LIKE '%" & EscapeLikeValue(mstrSearchString) & "%' OR "
                End If
            Next
            ' Trims the last " OR ". At least one column must qualify, because on an empty string
            ' the index is -4 and Remove throws ArgumentOutOfRangeException.
            strFilter = strFilter.Remove(strFilter.Length - 4)
            mdvDataView.RowFilter = strFilter
        End Set
    End Property

    ''' <summary>
    ''' Asks the service which note IDs match the filter and shows only those rows of the local
    ''' cache. Matching rows that are not already in DataCache cannot appear.
    ''' </summary>
    Public Sub Search(ByVal filter As Filter, ByVal env As workQEnvironment)
        Dim objNotes As INotesAG = Nothing
        Try
            objNotes = ServiceFactory.GetHTTPService(Of INotes)(env.FrameworkURL & Constants.NOTES_SERVICE)
            ' The returned list goes through IDFilter, so an empty result shows no rows.
            Me.IDFilter = objNotes.SearchNotes(filter, env)
            objNotes.Close()
        Catch ex As Exception
            ' The channel is also closed on failure, before the error is rewrapped with the
            ' environment and the method name.
            If Not objNotes Is Nothing Then objNotes.Close()
            Throw New TraceableException(ex, env, Me, "Search")
        End Try
    End Sub

End Class

''' <summary>
''' Holds one editable note table set together with the environment that routes its service calls.
''' Action and Tables are data contract members, so they travel with the object when Save passes Me
''' to the service.
''' </summary>
<CLSCompliant(True), DataContract()> Public Class NoteAG
    Inherits ObjectBase

    Private mNoteTables As NoteSTDS
    Private mNoteAction As Enums.ObjectAction
    Private mstrMasterTableName As String = "Note_Master"
    Private mworkQEnvironment As workQEnvironment

    Public Sub New()
        MyBase.New()
        Try
            ' Every constructor ends up here, so Tables is set before any other constructor work
            ' runs.
            Me.Tables = New NoteSTDS

        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

    ''' <summary>
    ''' Stores the environment without contacting the service; later calls build their address from
    ''' it.
    ''' </summary>
    Public Sub New(ByVal env As workQEnvironment)
        Me.New()
        Try
            Me.mworkQEnvironment = env
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

    Public Sub New(ByVal filter As Filter, ByVal env As workQEnvironment)
        ' Chains through New(env) so the environment is in place before GetNotes needs its
        ' FrameworkURL. A failed load makes the constructor throw.
        Me.New(env)
        Try
            Me.GetNotes(filter)
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the notes that match the filter from the service and replaces Tables with the returned
    ''' set. Returns True on success; a failure throws a TraceableException instead of returning
    ''' False.
    ''' </summary>
    Public Function GetNotes(ByVal filter As Filter) As Boolean
        Dim objNotes As INotes = Nothing

        Try
            objNotes = ServiceFactory.GetHTTPService(Of INotes)(Me.workQEnvironment.FrameworkURL & Constants.NOTES_SERVICE)

            Dim objActiveNote As Note = objNotes.GetNotes(filter, Me.workQEnvironment)
            ' The channel is closed as soon as the reply arrives, before the local tables are
            ' swapped.
            objNotes.Close()

            Me.Tables = objActiveNote.Tables
            Return True
        Catch ex As Exception
            If Not objNotes Is Nothing Then objNotes.Close()
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "GetNotes")
        End Try
    End Function

    ''' <summary>
    ''' Fetches a note results view for the filter. When the server reports more results than it
    ''' returned, a modal message box asks the user whether to fetch the rest, so this must run
    ''' where a UI can show one.
    ''' </summary>
    Public Shared Function GetView(ByVal filter As Filter, ByVal env As workQEnvironment) As NoteView
        Dim objNotes As INotesAG = Nothing
        Try
            objNotes = ServiceFactory.GetHTTPService(Of INotes)(env.FrameworkURL & Constants.NOTES_SERVICE)

            Dim objNoteView As NoteView = objNotes.GetNotesView(filter, env)
            If objNoteView.ResultsOverLimit Then
                ' Example: 1200 yielded and 500 returned gives a prompt offering the remaining
                ' 700.
                If MsgBox("Current Note search has yielded " & objNoteView.QtyResultsYielded & " results." & System.Environment.NewLine & objNoteView.QtyResultsReturned & " were returned." & System.Environment.NewLine & "Do you want to get the remaining " & objNoteView.QtyResultsYielded - objNoteView.QtyResultsReturned & " from the server?", vbQuestion + vbYesNo, "Search limit exceeded threshold") = vbYes Then
                    filter.ReturnAllResults = True
                    Try
                        ' The second request asks for everything, and its cache is merged into the
                        ' first; DataSet.Merge matches rows by primary key where the tables define
                        ' one.
                        objNoteView.DataCache.Merge(objNotes.GetNotesView(filter, env).DataCache)
                    Finally
                        ' Reset in Finally so the caller's filter object is not left asking for
                        ' all results, even when the second request fails.
                        filter.ReturnAllResults = False
                    End Try
                End If
            End If
            objNoteView.DataCache.Merge(objNoteView.DataCache)

            objNotes.Close()

            Return objNoteView
        Catch ex As Exception
            If Not objNotes Is Nothing Then objNotes.Close()
            Throw New TraceableException(ex, env, "Note", "GetView")
        End Try
    End Function

    ''' <summary>
    ''' Gets the attachments view of one note by filtering Attachment_Master on its NM_ID, passed as
    ''' text. Because this delegates to AttachmentAG.GetView, the over-limit prompt may appear
    ''' there.
    ''' </summary>
    Public Shared Function GetAttachmentsView(ByVal intNM_ID As Integer, ByVal env As workQEnvironment) As callatro.workQ.CommonObjects.AttachmentView
        Try
            Dim filter As New Filter
            filter.MasterTableName = "Attachment_Master"
            filter.Params.Add("Attachment_Master.NM_ID", KeyOpValuePair.Operators.Equals, CStr(intNM_ID), KeyOpValuePair.AvailableDataTypes.Text)

            Return AttachmentAG.GetView(filter, env)
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Note", "GetAttachmentsView")
        End Try
    End Function

    ''' <summary>
    ''' Uses the same filter as GetAttachmentsView but returns an Attachment object, built with the
    ''' same environment and loaded through GetAttachments, instead of a results view.
    ''' </summary>
    Public Shared Function GetAttachmentsObject(ByVal intNM_ID As Integer, ByVal env As workQEnvironment) As Attachment
        Try
            Dim filter As New Filter
            Dim objAttachment As New Attachment(env)
            filter.MasterTableName = "Attachment_Master"
            filter.Params.Add("Attachment_Master.NM_ID", KeyOpValuePair.Operators.Equals, CStr(intNM_ID), KeyOpValuePair.AvailableDataTypes.Text)

            objAttachment.GetAttachments(filter)
            Return objAttachment
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Note", "GetAttachmentsView")
        End Try
    End Function

    ''' <summary>
    ''' Sends the whole object, including Action and Tables, to UpdateNote and adopts the tables the
    ''' service returns.
    ''' </summary>
    Public Function Save() As Boolean
        Dim objNotes As INotesAG = Nothing
        Try
            objNotes = ServiceFactory.GetHTTPService(Of INotes)(Me.workQEnvironment.FrameworkURL & Constants.NOTES_SERVICE)

            Dim objActiveNote As Note = objNotes.UpdateNote(Me, Me.workQEnvironment)
            Me.Tables = objActiveNote.Tables
            ' AcceptChanges marks every returned row unchanged, so the next Save starts from the
            ' server's version with no pending edits.
            Me.Tables.AcceptChanges()

            objNotes.Close()
            Return True
        Catch ex As Exception
            ' GetState is checked so that a channel already closed is not closed again.
            If Not objNotes Is Nothing Then _
                If objNotes.GetState() <> CommunicationState.Closed Then objNotes.Close()
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "Save")
        End Try
    End Function


    <DataMember(isRequired:=True)> Public Property MasterTableName() As String
        Get
            Return mstrMasterTableName
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    <DataMember(isRequired:=True)> Public Property Action() As Enums.ObjectAction
        Get
            Return mNoteAction
        End Get
        Set(ByVal Value As Enums.ObjectAction)
            mNoteAction = Value
        End Set
    End Property

    ''' <summary>
    ''' Replaced wholesale by GetNotes and Save, so a caller holding the old NoteSTDS will not see
    ''' newly loaded data.
    ''' </summary>
    <DataMember(isRequired:=True)> Public Property Tables() As NoteSTDS
        Get
            Return mNoteTables
        End Get
        Set(ByVal Value As NoteSTDS)
            mNoteTables = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before any instance call, because its FrameworkURL forms the service address.
    ''' The parameterless constructor leaves it Nothing.
    ''' </summary>
    <DataMember(isRequired:=True)> Public Property workQEnvironment() As workQEnvironment
        Get
            Return Me.mworkQEnvironment
        End Get
        Set(ByVal value As workQEnvironment)
            Me.mworkQEnvironment = value
        End Set
    End Property

End Class
