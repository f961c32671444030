' Wraps the projects web service for client code, following the same pattern as the notes wrapper.
' ProjectAGView holds a local project result set and narrows its DataView either to IDs from the
' service's search or to rows containing a search text. ProjectAG holds one editable project table
' set; it loads and saves it and fetches the notes and attachments tied to a project's PM_ID. Save
' sends the project without its Project_Category rows and restores them locally afterwards. Each
' service channel comes from the environment's FrameworkURL, is closed on both paths, and any
' failure is rewrapped as a TraceableException.
Imports callatro.Common
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.ComponentModel

''' <summary>
''' Keeps a local project result set and narrows its DataView either to IDs returned by the projects
''' service or to rows that contain a search text.
''' </summary>
<CLSCompliant(True), DataContract()> Public Class ProjectAGView
    Inherits ResultsView

    Private mProjectViewSTDS As ProjectViewSTDS
    ''' <summary>
    ''' Rebuilt whenever DataCache is assigned; the filter setters act on whichever view exists at
    ''' that moment.
    ''' </summary>
    Private mdvDataView As DataView
    Private mlstIDFilter As List(Of Integer)
    Private mstrSearchString As String

    Public Sub New()
        MyBase.New()
        Try
            ' Goes through the property so the view exists before any filter is applied.
            DataCache = New ProjectViewSTDS

        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

    Public ReadOnly Property View() As DataView
        Get
            Return mdvDataView
        End Get
    End Property

    <DataMember(isRequired:=True)> Public Property DataCache() As ProjectViewSTDS
        Get
            Return mProjectViewSTDS
        End Get
        Set(ByVal Value As ProjectViewSTDS)
            mProjectViewSTDS = Value
            ' OriginalRows shows the original version of each row, so rows added since the last
            ' AcceptChanges stay hidden. The new view has no RowFilter, so any earlier filter is
            ' lost when the cache is swapped.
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
            ' The loop throws on a Nothing list. Each ID becomes an equality test on the first
            ' column, joined by OR: IDs 3, 4 and 8 give three tests and two ORs after trimming.
            For Each intID In mlstIDFilter
                strFilter = strFilter & DataCache.Tables(0).Columns(0).ColumnName & " = " & intID & " OR "
            Next
            ' This removes the trailing " OR ". An empty ID list leaves nothing to remove, so
            ' a filter that matches no rows is used instead.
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
                ' Only String and Integer columns whose names lack "_ID" are searched. Quotes
                ' in the text are doubled and * % [ ] bracketed so the text matches as written.
                If (dataColumn.DataType Is GetType(String) Or dataColumn.DataType Is GetType(Integer)) And Not dataColumn.ColumnName.Contains("_ID") Then
                    strFilter = strFilter & "Convert([" & dataColumn.ColumnName & "], 'System.String') LIKE '%" & EscapeLikeValue(mstrSearchString) & "%' OR "
                End If
            Next
            ' Drops the final " OR ". With no qualifying column the string is empty, so Remove
            ' gets index -4 and throws. The table therefore needs at least one String or Integer
            ' column without "_ID" in its name.
            strFilter = strFilter.Remove(strFilter.Length - 4)
            mdvDataView.RowFilter = strFilter
        End Set
    End Property

    ''' <summary>
    ''' Asks the service for the IDs of matching projects and limits the view to them; only rows
    ''' already in DataCache can show.
    ''' </summary>
    Public Sub Search(ByVal filter As Filter, ByVal env As workQEnvironment)
        Dim objProjects As IProjectsAG = Nothing
        Try
            objProjects = ServiceFactory.GetHTTPService(Of IProjects)(env.FrameworkURL & Constants.PROJECTS_SERVICE)
            Me.IDFilter = objProjects.SearchProjects(filter, env)
            objProjects.Close()
        Catch ex As Exception
            ' Closes the channel on the error path too, before rewrapping.
            If Not objProjects Is Nothing Then objProjects.Close()
            Throw New TraceableException(ex, env, Me, "Search")
        End Try
    End Sub

End Class

''' <summary>
''' Holds one editable project table set and its environment. Action and Tables are contract
''' members, so they go to the service with the object on Save.
''' </summary>
<DataContract(), CLSCompliant(True)> Public Class ProjectAG
    Inherits ObjectBase

    ''' <summary>
    ''' Member values follow declaration order, so Role_ID is 2.
    ''' </summary>
    Public Enum FilterColumns
        Business_ID ' 0
        BusinessName ' 1
        Role_ID
    End Enum

    Private mProjectTables As ProjectSTDS
    Private mProjectAction As Enums.ObjectAction
    Private mstrMasterTableName As String = "Project_Master"
    Private mworkQEnvironment As workQEnvironment

    Public Sub New()
        Try
            ' All constructors pass through here, so Tables exists before anything else runs.
            Me.Tables = New ProjectSTDS

        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

    ''' <summary>
    ''' Stores the environment only; no service call happens until GetProjects, GetView or Save.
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
        ' Loads immediately. New(env) runs first so the environment is in place for the service
        ' address.
        Me.New(env)
        Try
            Me.GetProjects(filter)
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces Tables with the project data the service returns for the filter. Returns True on
    ''' success and throws, rather than returning False, on failure.
    ''' </summary>
    Public Function GetProjects(ByVal filter As Filter) As Boolean
        Dim objProjects As IProjects = Nothing

        Try
            objProjects = ServiceFactory.GetHTTPService(Of IProjects)(Me.workQEnvironment.FrameworkURL & Constants.PROJECTS_SERVICE)

            Dim objActiveProject As Project = objProjects.GetProjects(filter, Me.workQEnvironment)
            objProjects.Close()

            Me.Tables = objActiveProject.Tables
            Return True
        Catch ex As Exception
            If Not objProjects Is Nothing Then objProjects.Close()
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "GetProjects")
        End Try
    End Function

    ''' <summary>
    ''' Shared lookup that returns a results view. An over-limit reply triggers a modal Yes/No
    ''' prompt, so callers need an interactive UI.
    ''' </summary>
    Public Shared Function GetView(ByVal filter As Filter, ByVal env As workQEnvironment) As ProjectView
        Dim objProjects As IProjectsAG = Nothing
        Try
            objProjects = ServiceFactory.GetHTTPService(Of IProjects)(env.FrameworkURL & Constants.PROJECTS_SERVICE)

            Dim objProjectView As ProjectView = objProjects.GetProjectsView(filter, env)
            If objProjectView.ResultsOverLimit Then
                ' With 900 yielded and 250 returned, the prompt offers the remaining 650.
                If MsgBox("Current Project search has yielded " & objProjectView.QtyResultsYielded & " results." & System.Environment.NewLine & objProjectView.QtyResultsReturned & " were returned." & System.Environment.NewLine & "Do you want to get the remaining " & objProjectView.QtyResultsYielded - objProjectView.QtyResultsReturned & " from the server?", vbQuestion + vbYesNo, "Search limit exceeded threshold") = vbYes Then
                    filter.ReturnAllResults = True
                    Try
                        ' The full result set is merged into the first view's cache; rows are
                        ' matched by primary key where the tables define one.
                        objProjectView.DataCache.Merge(objProjects.GetProjectsView(filter, env).DataCache)
                    Finally
                        ' Cleared in Finally so the caller's filter object does not keep asking
                        ' for all results after this call, even on failure.
                        filter.ReturnAllResults = False
                    End Try
                End If
            End If
            objProjectView.DataCache.Merge(objProjectView.DataCache)
            objProjects.Close()

            Return objProjectView
        Catch ex As Exception
            If Not objProjects Is Nothing Then objProjects.Close()
            Throw New TraceableException(ex, env, "Project", "GetView")
        End Try
    End Function

    ''' <summary>
    ''' Gets the notes view for one project by filtering Note_Master on PM_ID, passed as text,
    ''' through NoteAG.GetView, which can show the same over-limit prompt.
    ''' </summary>
    Public Shared Function GetNotesView(ByVal intPM_ID As Integer, ByVal env As workQEnvironment) As callatro.workQ.CommonObjects.NoteView
        Try
            Dim filter As New Filter
            filter.MasterTableName = "Note_Master"
            filter.Params.Add("Note_Master.PM_ID", KeyOpValuePair.Operators.Equals, CStr(intPM_ID), KeyOpValuePair.AvailableDataTypes.Text)

            Return NoteAG.GetView(filter, env)
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Project", "GetNotesView")
        End Try
    End Function

    ''' <summary>
    ''' Returns a Note object built with the environment and loaded through its GetNotes for the
    ''' same PM_ID filter.
    ''' </summary>
    Public Shared Function GetNotesObject(ByVal intPM_ID As Integer, ByVal env As workQEnvironment) As Note
        Try
            Dim filter As New Filter
            Dim objNote As New Note(env)
            filter.MasterTableName = "Note_Master"
            filter.Params.Add("Note_Master.PM_ID", KeyOpValuePair.Operators.Equals, CStr(intPM_ID), KeyOpValuePair.AvailableDataTypes.Text)

            objNote.GetNotes(filter)
            Return objNote
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Project", "GetNotesView")
        End Try
    End Function

    ''' <summary>
    ''' Attachments view for one project, filtered on Attachment_Master.PM_ID and fetched through
    ''' AttachmentAG.GetView.
    ''' </summary>
    Public Shared Function GetAttachmentsView(ByVal intPM_ID As Integer, ByVal env As workQEnvironment) As callatro.workQ.CommonObjects.AttachmentView
        Try
            Dim filter As New Filter
            filter.MasterTableName = "Attachment_Master"
            filter.Params.Add("Attachment_Master.PM_ID", KeyOpValuePair.Operators.Equals, CStr(intPM_ID), KeyOpValuePair.AvailableDataTypes.Text)

            Return AttachmentAG.GetView(filter, env)
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Project", "GetAttachmentsView")
        End Try
    End Function

    ''' <summary>
    ''' Uses the same filter as GetAttachmentsView but returns an Attachment object loaded through
    ''' GetAttachments.
    ''' </summary>
    Public Shared Function GetAttachmentsObject(ByVal intPM_ID As Integer, ByVal env As workQEnvironment) As Attachment
        Try
            Dim filter As New Filter
            Dim objAttachment As New Attachment(env)
            filter.MasterTableName = "Attachment_Master"
            filter.Params.Add("Attachment_Master.PM_ID", KeyOpValuePair.Operators.Equals, CStr(intPM_ID), KeyOpValuePair.AvailableDataTypes.Text)

            objAttachment.GetAttachments(filter)
            Return objAttachment
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Project", "GetAttachmentsView")
        End Try
    End Function

    ''' <summary>
    ''' Sends the project to UpdateProject with its Project_Category table emptied, adopts the
    ''' returned tables, then restores the categories.
    ''' </summary>
    Public Function Save() As Boolean
        Dim objProjects As IProjectsAG = Nothing
        Try
            objProjects = ServiceFactory.GetHTTPService(Of IProjects)(Me.workQEnvironment.FrameworkURL & Constants.PROJECTS_SERVICE)

            ' Copy keeps the category rows and their row states in a separate table, so they
            ' survive both the Clear below and the replacement of Tables.
            Dim objTempPC As DataTable = Me.Tables.Project_Category.Copy
            ' Clear removes the rows outright, so the serialized object sent to the service
            ' carries no category rows.
            Me.Tables.Project_Category.Clear()

            Try
                Dim objActiveProject As Project = objProjects.UpdateProject(Me, Me.workQEnvironment)
                Me.Tables = objActiveProject.Tables
            Finally
                ' The saved category rows are merged back into the returned tables. This must
                ' follow the Tables assignment, or the rows would be lost with the old set.
                ' Runs when the update throws too, and then puts the rows back into the cleared tables.
                Me.Tables.Project_Category.Merge(objTempPC)
            End Try
            ' Marks all rows, the restored categories included, as unchanged so no edits appear
            ' pending after the save. This is skipped if the update throws.
            Me.Tables.AcceptChanges()

            objProjects.Close()
            Return True
        Catch ex As Exception
            ' The GetState check keeps an already closed channel from being closed again.
            If Not objProjects Is Nothing Then _
                If objProjects.GetState() <> CommunicationState.Closed Then objProjects.Close()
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
            Return mProjectAction
        End Get
        Set(ByVal Value As Enums.ObjectAction)
            mProjectAction = Value
        End Set
    End Property

    ''' <summary>
    ''' Swapped as a whole by GetProjects and Save, so references to the previous ProjectSTDS go
    ''' stale.
    ''' </summary>
    <DataMember(isRequired:=True)> Public Property Tables() As ProjectSTDS
        Get
            Return mProjectTables
        End Get
        Set(ByVal Value As ProjectSTDS)
            mProjectTables = Value
        End Set
    End Property

    ''' <summary>
    ''' Needed before any instance call, because its FrameworkURL builds the service address. The
    ''' parameterless constructor leaves it Nothing.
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
