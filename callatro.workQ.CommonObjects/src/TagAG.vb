' Provides two classes for tags. TagAGView keeps a cached TagViewSTDS and a DataView over its
' first table, which can be narrowed to a list of IDs or to rows containing free text. TagAG holds
' full tag tables and loads, views and saves them through the tags HTTP service. In TagAGView,
' setting DataCache builds a new, unfiltered view, so IDFilter or SearchString must be set after
' the cache is loaded; Search asks the service for matching IDs and applies them through IDFilter.
' TagAG gets a proxy at FrameworkURL plus the tags service path for each call, closes it on
' success and on failure, and wraps errors in TraceableException.
Imports callatro.workQ.CommonObjects.Extensions.CommonExtensions

'------------------------------------------------------------
<CLSCompliant(True)> _
<Runtime.Serialization.DataContract()> _
Public Class TagAGView
    Inherits ResultsView

#Region "Property Values"
    Private mTagViewSTDS As TagViewSTDS
    ''' <summary>
    ''' Built over the first table of the cache and replaced each time DataCache is set, so any row
    ''' filter on the old view is lost.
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
            ' Assigning through the DataCache property rather than the field also creates the
            ' DataView, so View and both filters work from construction onward.
            Me.DataCache = New TagViewSTDS
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub
#End Region
#Region "Methods"
    '------------------------------------------------------------
    Public Sub Search(ByVal filter As Filter, ByVal env As workQEnvironment)
        ' Used for returning a list of IDs that can be used in applying a filter
        Dim obj As ITagsAG = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of ITags)(env.FrameworkURL & Constants.TAGS_SERVICE)
            ' The service returns only IDs. Assigning them to IDFilter filters rows already in
            ' DataCache, so an ID whose row is not in the cache shows nothing.
            Me.IDFilter = obj.SearchTags(filter, env)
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
    <Runtime.Serialization.DataMember(IsRequired:=True)> Public Property DataCache() As TagViewSTDS
        Get
            Return mTagViewSTDS
        End Get
        Set(ByVal value As TagViewSTDS)
            mTagViewSTDS = value
            ' OriginalRows shows rows as they stood at the last AcceptChanges. Added rows are
            ' hidden, deleted rows still appear, and modified rows show their old values.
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
                ' The first column of the first table is taken as the ID column. With first column
                ' X and IDs 3 and 7, the loop builds "X = 3 OR X = 7 OR ", which the trim below
                ' turns into "X = 3 OR X = 7".
                strFilter &= Me.DataCache.Tables(0).Columns(0).ColumnName & " = " & intVal & " OR "
            Next
            ' Removes the trailing " OR " (4 characters). An empty list leaves strFilter empty, so
            ' a filter that matches no row is used instead; a Nothing list throws
            ' earlier, in the loop.
            If strFilter.Length = 0 Then strFilter = "1 = 0" Else strFilter = strFilter.Remove(strFilter.Length - 4)
            ' This replaces any filter set through SearchString; the two filters are never
            ' combined.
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
                ' Only String and Integer columns are searched, and the "_ID" test is
                ' case-sensitive. Converting each column to text lets integer columns match on
                ' their digits.
                If (oColumn.DataType Is GetType(String) Or oColumn.DataType Is GetType(Integer)) And Not oColumn.ColumnName.Contains("_ID") Then
                    ' Single quotes are doubled so the text stays inside one LIKE literal: O'Brien
                    ' becomes O''Brien. * % [ ] are bracketed so they match as plain text.
                    strFilter = strFilter & "Convert([" & oColumn.ColumnName & "], 'System.String') LIKE '%" & EscapeLikeValue(mstrSearchString) & "%' OR "
                End If
            Next
            ' Drops the final " OR ". For a single searched column Name and text ab, the result is
            ' "Convert([Name], 'System.String') LIKE '%ab%'".
            strFilter = strFilter.Remove(strFilter.Length - 4)
            mdvDataView.RowFilter = strFilter
        End Set
    End Property
#End Region
End Class
'------------------------------------------------------------
<CLSCompliant(True)> _
<Runtime.Serialization.DataContract()> _
Public Class TagAG
    Inherits ObjectBase

#Region "Property Values"
    Private mTagTables As TagSTDS
    Private mTagAction As Enums.ObjectAction
    Private mstrMasterTableName As String = ("Tag")
    Private mworkQEnvironment As workQEnvironment
#End Region
#Region "Constructors"
    '------------------------------------------------------------
    Public Sub New()
        MyBase.New()
        Try
            ' Starts with an empty TagSTDS so Tables can be read or edited before any load.
            Me.Tables = New TagSTDS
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
        ' Going through New(env) first sets the environment before GetTags reads FrameworkURL from
        ' it.
        Me.New(env)
        Try
            GetTags(filter)
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub
#End Region
#Region "Methods"
    '------------------------------------------------------------
    Public Function GetTags(ByVal filter As Filter) As Boolean
        Dim obj As ITags = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of ITags)(Me.workQEnvironment.FrameworkURL & Constants.TAGS_SERVICE)
            Dim MastObj As Tag = obj.GetTags(filter, Me.workQEnvironment)
            ' The proxy is closed before the returned Tag's tables replace the current ones, so a
            ' failed close leaves the old tables in place.
            obj.Close()
            Me.Tables = MastObj.Tables
            ' True is the only value returned; all failures are rethrown as TraceableException.
            Return True
        Catch ex As Exception
            If Not obj Is Nothing Then Extensions.Close(obj)
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "GetTags")
        End Try
    End Function
    '------------------------------------------------------------
    Public Shared Function GetView(ByVal filter As Filter, ByVal env As workQEnvironment) As TagView
        Dim obj As ITagsAG = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of ITags)(env.FrameworkURL & Constants.TAGS_SERVICE)
            Dim View As TagView = obj.GetTagsView(filter, env)
            ' A truncated result prompts the user. For example, 250 yielded and 100 returned
            ' offers the remaining 150. Yes reruns the query with ReturnAllResults and merges the
            ' full result into View.DataCache; No returns the first 100 rows.
            If View.ResultsOverLimit Then
                If MsgBox("Current Tag search has yielded " & View.QtyResultsYielded & " results." & Environment.NewLine & _
                View.QtyResultsReturned & " were returned." & Environment.NewLine & _
                "Do you want to get the remaining " & View.QtyResultsYielded - View.QtyResultsReturned & " from the server?", _
                MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Search limit exceeded threshold") = MsgBoxResult.Yes Then
                    ' The flag is raised only around the follow-up call and lowered in Finally, so
                    ' the caller's filter is left as it was even if that call throws.
                    filter.ReturnAllResults = True
                    Try
                        View.DataCache.Merge(obj.GetTagsView(filter, env).DataCache)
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
            Throw New TraceableException(ex, env, "Tag", "GetView")
        End Try
    End Function
    '------------------------------------------------------------
    Public Function Save() As Boolean
        Dim obj As ITagsAG = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of ITags)(Me.workQEnvironment.FrameworkURL & Constants.TAGS_SERVICE)
            ' The service receives this whole object and returns the saved state, whose tables
            ' replace the ones held here.
            Dim oTag As Tag = obj.UpdateTag(Me, Me.workQEnvironment)
            Me.Tables = oTag.Tables
            ' After AcceptChanges every row is Unchanged, so a later Save does not send the same
            ' edits again.
            Me.Tables.AcceptChanges()
            Extensions.Close(obj)
            Return True
        Catch ex As Exception
            ' Cleanup closes the proxy only if it exists and does not already report Closed.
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
            ' Returns the fixed name "Tag" from field initialization; the setter keeps nothing.
            Return mstrMasterTableName
        End Get
        Set(ByVal value As String)
        End Set
    End Property
    '------------------------------------------------------------
    <Runtime.Serialization.DataMember(isRequired:=True)> _
    Public Property Action() As callatro.workQ.CommonObjects.Enums.ObjectAction
        Get
            Return mTagAction
        End Get
        Set(ByVal value As callatro.workQ.CommonObjects.Enums.ObjectAction)
            mTagAction = value
        End Set
    End Property
    '------------------------------------------------------------
    <Runtime.Serialization.DataMember(IsRequired:=True)> _
    Public Property Tables() As TagSTDS
        Get
            Return mTagTables
        End Get
        Set(ByVal value As TagSTDS)
            mTagTables = value
        End Set
    End Property
    '------------------------------------------------------------
    <Runtime.Serialization.DataMember(IsRequired:=True)> _
    Public Property workQEnvironment() As workQEnvironment
        Get
            Return mworkQEnvironment
        End Get
        Set(ByVal value As workQEnvironment)
            mworkQEnvironment = value
        End Set
    End Property
#End Region
End Class
'------------------------------------------------------------
