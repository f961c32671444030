' Provides task data in two forms. TaskAGView keeps a cached TaskViewSTDS with a DataView over its
' first table, which can be narrowed by IDs from a service search or by free text. TaskAG holds
' the task tables with their related lookup tables and loads, views and saves them through the
' tasks HTTP service. TaskAG also builds filters on TaskMast_ID to fetch a task's notes and
' attachments, as views through NoteAG and AttachmentAG or as loaded Note and Attachment objects.
' Each service method gets a proxy at FrameworkURL plus the tasks service path, closes it on
' success and failure, and wraps errors in TraceableException. Setting DataCache discards any view
' filter, so filters go after loading.
Imports callatro.workQ.CommonObjects.Extensions.CommonExtensions

'------------------------------------------------------------
<CLSCompliant(True)> _
<Runtime.Serialization.DataContract()> _
Public Class TaskAGView
    Inherits ResultsView

#Region "Property Values"
    Private mTaskViewSTDS As TaskViewSTDS
    ''' <summary>
    ''' Rebuilt whenever DataCache is set, so a filter applied before a reload is lost.
    ''' </summary>
    Private mdvDataView As DataView
    Private mlstIDFilter As List(Of Integer)
    Private mstrSearchString As String
#End Region
#Region "Constructors"
    '------------------------------------------------------------
    Public Sub New()
        MyBase.New()
        Try
            ' Going through the DataCache setter also creates the DataView, so View is never
            ' Nothing after construction.
            Me.DataCache = New TaskViewSTDS
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub
#End Region
#Region "Methods"
    '------------------------------------------------------------
    Public Sub Search(ByVal filter As Filter, ByVal env As workQEnvironment)
        ' Used for returning a list of IDs that can be used in applying a filter
        Dim obj As ITasksAG = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of ITasks)(env.FrameworkURL & Constants.TASKS_SERVICE)
            ' Search loads no rows. The returned IDs only filter rows already in DataCache, so the
            ' cache must be filled first.
            Me.IDFilter = obj.SearchTasks(filter, env)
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
    <Runtime.Serialization.DataMember(IsRequired:=True)> Public Property DataCache() As TaskViewSTDS
        Get
            Return mTaskViewSTDS
        End Get
        Set(ByVal value As TaskViewSTDS)
            mTaskViewSTDS = value
            ' OriginalRows keeps rows as of the last AcceptChanges: new rows are excluded, deleted
            ' rows remain visible, and edited rows show their prior values.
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
                ' The first column of the first table is used as the ID column. A single ID 12
                ' with first column X gives "X = 12 OR ", which is trimmed to "X = 12".
                strFilter &= Me.DataCache.Tables(0).Columns(0).ColumnName & " = " & intVal & " OR "
            Next
            ' With no IDs the filter matches no rows.
            If strFilter.Length = 0 Then strFilter = "1 = 0" Else strFilter = strFilter.Remove(strFilter.Length - 4)
            ' Overwrites any free-text filter set through SearchString; only the last filter set
            ' is in force.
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
                ' Integer columns are converted to text so they match on their digits. The "_ID"
                ' check is case-sensitive, so a column named with "_Id" would still be searched.
                If (oColumn.DataType Is GetType(String) Or oColumn.DataType Is GetType(Integer)) And Not oColumn.ColumnName.Contains("_ID") Then
                    ' Doubling single quotes keeps the search text a single LIKE literal; * % [ ]
                    ' are bracketed so they match as plain text.
                    strFilter = strFilter & "Convert([" & oColumn.ColumnName & "], 'System.String') LIKE '%" & EscapeLikeValue(mstrSearchString) & "%' OR "
                End If
            Next
            ' Removes the " OR " left after the last column clause. For columns A and B and text
            ' x, this gives two LIKE clauses joined by a single OR.
            strFilter = strFilter.Remove(strFilter.Length - 4)
            mdvDataView.RowFilter = strFilter
        End Set
    End Property
#End Region
End Class
'------------------------------------------------------------
<Serializable()> _
<CLSCompliant(True)> _
<Runtime.Serialization.DataContract()> _
Public Class TaskAG
    Inherits ObjectBase

#Region "Enums"
    Public Enum FilterColumns
        AM_ID
        Business_ID
        BusinessName
        Contact_ID
        FullName
        AssignedFrom_ID
        AssignedTo_ID
        Status
        UserFullName
    End Enum
#End Region
#Region "Property Values"
    Private mTaskTables As TaskSTDS
    Private mTaskAction As Enums.ObjectAction
    Private mstrMasterTableName As String = ("Task_Master")
    Private mworkQEnvironment As workQEnvironment
#End Region
#Region "Constructors"
    '------------------------------------------------------------
    Public Sub New()
        MyBase.New()
        Try
            ' Starts with an empty TaskSTDS so Tables, and the lookup tables that Save copies,
            ' exist before any load.
            Me.Tables = New TaskSTDS
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub
    '------------------------------------------------------------
    Public Sub New(ByVal env As workQEnvironment)
        Me.New()
        Try
            mworkQEnvironment = env
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub
    '------------------------------------------------------------
    Public Sub New(ByVal filter As Filter, ByVal env As workQEnvironment)
        ' New(env) runs first so the environment is in place before GetTasks reads FrameworkURL
        ' from it.
        Me.New(env)
        Try
            GetTasks(filter)
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub
#End Region
#Region "Methods"
    '------------------------------------------------------------
    Public Function GetTasks(ByVal filter As Filter) As Boolean
        Dim obj As ITasks = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of ITasks)(Me.workQEnvironment.FrameworkURL & Constants.TASKS_SERVICE)
            Dim MastObj As Task = obj.GetTasks(filter, Me.workQEnvironment)
            obj.Close()
            ' The tables from the returned Task replace the current ones only after the proxy has
            ' been closed.
            Me.Tables = MastObj.Tables
            ' Success is the only way to return, always with True; failures surface as
            ' TraceableException.
            Return True
        Catch ex As Exception
            If Not obj Is Nothing Then Extensions.Close(obj)
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "GetTasks")
        End Try
    End Function
    '------------------------------------------------------------
    Public Shared Function GetView(ByVal filter As Filter, ByVal env As workQEnvironment) As TaskView
        Dim obj As ITasksAG = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of ITasks)(env.FrameworkURL & Constants.TASKS_SERVICE)
            Dim View As TaskView = obj.GetTasksView(filter, env)
            ' When the service cut the result short, the user chooses whether to fetch the rest.
            ' For example, 800 yielded and 300 returned offers the remaining 500; Yes merges the
            ' full rerun into View.DataCache.
            If View.ResultsOverLimit Then
                If MsgBox("Current Task search has yielded " & View.QtyResultsYielded & " results." & Environment.NewLine & _
                View.QtyResultsReturned & " were returned." & Environment.NewLine & _
                "Do you want to get the remaining " & View.QtyResultsYielded - View.QtyResultsReturned & " from the server?", _
                MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Search limit exceeded threshold") = MsgBoxResult.Yes Then
                    ' ReturnAllResults is raised for the follow-up call only and lowered after,
                    ' even if that call throws, leaving the caller's filter as it was.
                    filter.ReturnAllResults = True
                    Try
                        View.DataCache.Merge(obj.GetTasksView(filter, env).DataCache)
                    Finally
                        filter.ReturnAllResults = False
                    End Try
                End If
            End If
            View.DataCache.Merge(View.DataCache)
            obj.Close()
            Return View
        Catch ex As Exception
            If Not obj Is Nothing Then Extensions.Close(obj)
            Throw New TraceableException(ex, env, "Task", "GetView")
        End Try
    End Function
    '------------------------------------------------------------
    Public Shared Function GetNotesView(ByVal intTaskMast_ID As Integer, ByVal env As workQEnvironment) As NoteView
        ' Builds a filter on Note_Master whose TaskMast_ID equals the given task ID and returns
        ' whatever NoteAG.GetView produces for it.
        Try
            Dim MyFilter As New Filter
            MyFilter.MasterTableName = "Note_Master"
            MyFilter.Params.Add("Note_Master.TaskMast_ID", KeyOpValuePair.Operators.Equals, intTaskMast_ID, KeyOpValuePair.AvailableDataTypes.Text)
            Dim view As NoteView = NoteAG.GetView(MyFilter, env)
            Return view
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Task", "GetNotesView")
        End Try
    End Function
    '------------------------------------------------------------
    Public Shared Function GetNotesObject(ByVal intTaskMast_ID As Integer, ByVal env As workQEnvironment) As Note
        ' Uses the same TaskMast_ID filter as GetNotesView, but returns a Note built with env and
        ' filled by GetNotes instead of a view.
        Try
            Dim MyFilter As New Filter
            Dim objNote As New Note(env)
            MyFilter.MasterTableName = "Note_Master"
            MyFilter.Params.Add("Note_Master.TaskMast_ID", KeyOpValuePair.Operators.Equals, intTaskMast_ID, KeyOpValuePair.AvailableDataTypes.Text)
            objNote.GetNotes(MyFilter)
            Return objNote
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Task", "GetNotesView")
        End Try
    End Function
    '------------------------------------------------------------
    Public Shared Function GetAttachmentsView(ByVal intTaskMast_ID As Integer, ByVal env As workQEnvironment) As AttachmentView
        ' Filters Attachment_Master on TaskMast_ID equal to the given ID and returns the view from
        ' AttachmentAG.GetView.
        Try
            Dim MyFilter As New Filter
            MyFilter.MasterTableName = "Attachment_Master"
            MyFilter.Params.Add("Attachment_Master.TaskMast_ID", KeyOpValuePair.Operators.Equals, intTaskMast_ID, KeyOpValuePair.AvailableDataTypes.Text)
            Dim view As AttachmentView = AttachmentAG.GetView(MyFilter, env)
            Return view
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Task", "GetAttachmentsView")
        End Try
    End Function
    '------------------------------------------------------------
    Public Shared Function GetAttachmentsObject(ByVal intTaskMast_ID As Integer, ByVal env As workQEnvironment) As Attachment
        ' Returns an Attachment built with env and filled by GetAttachments through the same
        ' TaskMast_ID filter, rather than a view.
        Try
            Dim MyFilter As New Filter
            Dim objAttachment As New Attachment(env)
            MyFilter.MasterTableName = "Attachment_Master"
            MyFilter.Params.Add("Attachment_Master.TaskMast_ID", KeyOpValuePair.Operators.Equals, intTaskMast_ID, KeyOpValuePair.AvailableDataTypes.Text)
            objAttachment.GetAttachments(MyFilter)
            Return objAttachment
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Task", "GetAttachmentsView")
        End Try
    End Function
    '------------------------------------------------------------
    Public Function Save() As Boolean
        Dim obj As ITasksAG = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of ITasks)(Me.workQEnvironment.FrameworkURL & Constants.TASKS_SERVICE)
            ' First - clear all contained tables so we are sending only new data
            Dim dtClient As DataTable = Me.Tables.Client_Master.Copy
            ' Copy keeps each row with its row state, and Clear removes rows outright rather than
            ' marking them Deleted. As a result, these nine tables carry no rows or deletions to
            ' the service, and the local copies hold what must be restored.
            Me.Tables.Client_Master.Clear()
            Dim dtOutcome As DataTable = Me.Tables.Outcome_Master.Copy
            Me.Tables.Outcome_Master.Clear()
            Dim dtReasons As DataTable = Me.Tables.Task_Reasons.Copy
            Me.Tables.Task_Reasons.Clear()
            Dim dtGlobalBindings As DataTable = Me.Tables.Global_Bindings.Copy
            Me.Tables.Global_Bindings.Clear()
            Dim dtPriority As DataTable = Me.Tables.Priority.Copy
            Me.Tables.Priority.Clear()
            Dim dtBusiness As DataTable = Me.Tables.Business_Master.Copy
            Me.Tables.Business_Master.Clear()
            Dim dtUsers As DataTable = Me.Tables.User_Master.Copy
            Me.Tables.User_Master.Clear()
            Dim dtStatus As DataTable = Me.Tables.Activity_Master.Copy
            Me.Tables.Activity_Master.Clear()
            Dim dtContact As DataTable = Me.Tables.Contact_Master.Copy
            Me.Tables.Contact_Master.Clear()
            ' Only the task rows go to the service. If UpdateTask throws, the copies are merged
            ' back into the cleared tables before the exception propagates.
            Try
                Dim oTask As Task = obj.UpdateTask(Me, Me.workQEnvironment)
                ' On success the merges below go into the tables returned by the service, so the
                ' lookup rows reappear next to the saved task rows.
                Me.Tables = oTask.Tables
            Finally
                ' Now merge in the return objects and preserve all the new data set above
                ' Runs when the update throws too, and then puts the rows back into the cleared tables.
                Me.Tables.Client_Master.Merge(dtClient)
                Me.Tables.Outcome_Master.Merge(dtOutcome)
                Me.Tables.Task_Reasons.Merge(dtReasons)
                Me.Tables.Global_Bindings.Merge(dtGlobalBindings)
                Me.Tables.Priority.Merge(dtPriority)
                Me.Tables.Business_Master.Merge(dtBusiness)
                Me.Tables.User_Master.Merge(dtUsers)
                Me.Tables.Activity_Master.Merge(dtStatus)
                Me.Tables.Contact_Master.Merge(dtContact)
            End Try
            ' Reached only when UpdateTask succeeded, and after the merges, so the restored lookup
            ' rows are marked Unchanged as well.
            Me.Tables.AcceptChanges()
            Extensions.Close(obj)
            Return True
        Catch ex As Exception
            ' The proxy is closed here only when it exists and is not already reported as Closed.
            If Not obj Is Nothing Then If obj.GetState <> ServiceModel.CommunicationState.Closed Then Extensions.Close(obj)
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "Save")
        End Try
    End Function
#End Region
#Region "Properties"
    '------------------------------------------------------------
    <Runtime.Serialization.DataMember(isRequired:=True)> _
    Public Property MasterTableName() As String
        Get
            ' Always gives "Task_Master", the value set at field initialization; assignments are
            ' not kept.
            Return mstrMasterTableName
        End Get
        Set(ByVal value As String)
        End Set
    End Property
    '------------------------------------------------------------
    <Runtime.Serialization.DataMember(isRequired:=True)> _
    Public Property Action() As callatro.workQ.CommonObjects.Enums.ObjectAction
        Get
            Return mTaskAction
        End Get
        Set(ByVal value As callatro.workQ.CommonObjects.Enums.ObjectAction)
            mTaskAction = value
        End Set
    End Property
    '------------------------------------------------------------
    <Runtime.Serialization.DataMember(IsRequired:=True)> _
    Public Property Tables() As TaskSTDS
        Get
            ' Marked IsRequired, so data-contract deserialization rejects a payload without this
            ' member.
            Return mTaskTables
        End Get
        Set(ByVal value As TaskSTDS)
            mTaskTables = value
        End Set
    End Property
    '------------------------------------------------------------
    <Runtime.Serialization.DataMember(IsRequired:=True)> _
    Public Property workQEnvironment() As callatro.workQ.CommonObjects.workQEnvironment
        Get
            Return mworkQEnvironment
        End Get
        Set(ByVal value As callatro.workQ.CommonObjects.workQEnvironment)
            mworkQEnvironment = value
        End Set
    End Property
#End Region
End Class
'------------------------------------------------------------
