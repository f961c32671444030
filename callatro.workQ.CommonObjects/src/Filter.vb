' These four editors each show a modal dialog for the object in EditObject and write the user's
' choice back to it. FilterEditor builds a data object that matches the filter's AppliesToType and
' passes it, with the filter, to a filter form loaded by name. ActivityChooser and
' EmailBodyDocumentTypeEditor fill an in-memory DataSet from the diagram's nodes and show a
' selection list. EmailBodyTemplateTypeEditor shows the same list, driven by a SQL parameter and a
' property code instead. Each one sets a wait cursor, clears it before the dialog opens and clears
' it again in Finally, and wraps any exception in a TraceableException tagged "ShowEditor".
Imports callatro.Common.ServiceFactory
Imports System.Reflection
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Data



''' <summary>
''' Edits a Filter through the filter form, or through the key/operator/value list editor when the
''' filter is a manual parameter mapping.
''' </summary>
Public Class FilterEditor
    Inherits workQTypeEditor

    Public Sub New(ByVal Environment As workQEnvironment)
        MyBase.New(Environment)
    End Sub
    Public Overrides Sub ShowEditor()
        Try
            System.Windows.Input.Mouse.OverrideCursor = System.Windows.Input.Cursors.Wait

            Dim retFrm
            Dim theFilter As Filter
            If EditObject Is Nothing Then
                ' With no EditObject, a new Filter is built for the current user, and that filter
                ' is what the form edits.
                theFilter = New Filter(False, True, Environment.User_ID)
            Else
                theFilter = CType(EditObject, Filter)
            End If
            ' Makes sure the filter reaches the form with at least one parameter: an unset,
            ' text-typed entry with empty key and value.
            If theFilter.Params.Count = 0 Then theFilter.Params.Add("", KeyOpValuePair.Operators.Unset, "", KeyOpValuePair.AvailableDataTypes.Text)
            Dim theObj As New Object
            ' Both the full and the short type name select a branch, so "Client" and
            ' "callatro.workQ.CommonObjects.Client" both load clients. CustomObject matches only
            ' on its full name.
            Select Case theFilter.AppliesToType
                Case "callatro.workQ.CommonObjects.Business", "Business"
                    theObj = New business(Environment)
                    ' The list is loaded with a fresh Filter, not with theFilter, so the object
                    ' being edited does not shape what is fetched.
                    CType(theObj, business).GetBusinesss(New Filter(False, True, Environment.User_ID))
                Case "callatro.workQ.CommonObjects.Client", "Client"
                    theObj = New Client(Environment)
                    CType(theObj, Client).GetClients(New Filter(False, True, Environment.User_ID))
                Case "callatro.workQ.CommonObjects.Contact", "Contact"
                    theObj = New Contact(Environment)
                    CType(theObj, Contact).GetContacts(New Filter(False, True, Environment.User_ID))
                Case "callatro.workQ.CommonObjects.User", "User"
                    theObj = New User(New Filter(False, True, Environment.User_ID), Environment)
                Case "callatro.workQ.CommonObjects.TaskTime", "TaskTime"
                    theObj = New TaskTime(Environment)
                Case "callatro.workQ.CommonObjects.CustomObject"
                    ' The lookup criteria copy only ObjectName from the edited filter, which
                    ' chooses which custom object gets loaded.
                    Dim newCustObjCriteria As New Filter
                    newCustObjCriteria.ObjectName = theFilter.ObjectName
                    theObj = New CustomObject(Environment)
                    CType(theObj, CustomObject).GetCustomObject(newCustObjCriteria)
                ' This branch edits Params in place and leaves early. No filter form is shown and
                ' EditObject is not reassigned.
                Case "ManualParameterMapping"
                    ' special case 
                    Dim frmMSd As New KeyOpValueListEditor(Environment)
                    frmMSd.EditObject = DirectCast(EditObject, Filter).Params
                    Dim blockEditor As KeyOpValueListEditor = frmMSd
                    blockEditor.ShowEditor()
                    blockEditor = Nothing
                    Exit Sub
                Case Else
                    ' Any other AppliesToType, empty included, lands here, and the Catch below
                    ' wraps this exception in a TraceableException.
                    Throw New ArgumentException("The global binding has not been set on the filter, check binding for the workflow", "filter.ID")
            End Select


            ' Create and default properties on the filter form
            retFrm = GetFormByName("frmFilter", Environment, New Object() {theObj, theFilter, Environment, Environment.User_ID})
            retFrm.Title = "Workflow Trigger Filter"
            retFrm.WindowStartupLocation = WindowStartupLocation.CenterScreen
            retFrm.Topmost = True

            ' Stop the mouse from flickering between busy/not busy
            Mouse.OverrideCursor = Nothing
            retFrm.ShowDialog()
            ' The result is read from the form's Filter property after the dialog closes and
            ' replaces EditObject.
            EditObject = retFrm.Filter

        Catch ex As Exception
            Throw New TraceableException(ex, Environment, Me, "ShowEditor")
        Finally
            ' Stop the mouse from flickering between busy/not busy
            Mouse.OverrideCursor = Nothing
        End Try
    End Sub


End Class

''' <summary>
''' Lets the user pick one activity from the diagram whose type matches CreatorActivityType, then
''' connects it to the selected diagram element.
''' </summary>
Public Class ActivityChooser
    Inherits workQTypeEditor

    Private eventSelChanged As Reflection.EventInfo

    Public Sub New(ByVal Environment As workQEnvironment)
        MyBase.New(Environment)


    End Sub
    Public Overrides Sub ShowEditor()
        Try
            System.Windows.Input.Mouse.OverrideCursor = System.Windows.Input.Cursors.Wait
            ' EditObject has to be a ChosenActivity. A failed cast ends up in the Catch like any
            ' other error.
            Dim theChosenActivity As ChosenActivity = CType(EditObject, ChosenActivity)
            Dim activitySelectDs As New DataSet
            activitySelectDs.Tables.Add("Documents")
            activitySelectDs.Tables(0).Columns.Add("Rec_ID")  ' Activity UniqueName
            activitySelectDs.Tables(0).Columns.Add("Description") ' Activiy Name
            activitySelectDs.Tables(0).Columns.Add("BPS_ID") ' Object value
            ' The match is on a substring of the node data's full type name. For example, a
            ' CreatorActivityType of "actX" also matches a type ending in "actXExtended". BPS_ID
            ' is fixed at 1 for every row.
            For Each activity In theChosenActivity.DiagramSurfaceHolder.FlowDiag.Nodes
                If activity.Data.GetType.FullName.IndexOf(theChosenActivity.CreatorActivityType) <> -1 Then
                    activitySelectDs.Tables(0).Rows.Add(activity.Data.UniqueName, activity.Data.Name, 1)
                End If
            Next
            ' AcceptChanges marks the added rows unchanged before the form receives the DataSet.
            activitySelectDs.AcceptChanges()
            ' Create and default properties on the selection form

            Dim retFrm As Object = GetFormByName("frmSelectionList", Environment)
            ' Rec_ID holds each activity's UniqueName, so the list shows unique names rather than
            ' display names.
            retFrm.columnTobDisplayed = "Rec_ID"
            retFrm.mboolAllowMultiSelect = False
            retFrm.WindowStartupLocation = WindowStartupLocation.CenterScreen
            retFrm.Topmost = True
            retFrm.mstrDescriptions = ""
            retFrm.InitDataSet = activitySelectDs
            ' Stop the mouse from flickering between busy/not busy
            Mouse.OverrideCursor = Nothing
            retFrm.ShowDialog()
            ' A null or empty mstrIDs means nothing was picked, and ChosenActivity keeps its
            ' old value.
            If Not String.IsNullOrEmpty(retFrm.mstrIDs) Then
                theChosenActivity.ChosenActivity = retFrm.mstrIDs
                ' The connection runs from the chosen activity to the element currently selected
                ' on the diagram surface, in that argument order.
                Dim NodeData = theChosenActivity.DiagramSurfaceHolder.DiagSurface.SelectedElement.Node.Data.UniqueName
                ' Without a ProcessModellerHost, only ChosenActivity is set and no connection
                ' is drawn.
                If theChosenActivity.DiagramSurfaceHolder.ProcessModellerHost IsNot Nothing Then
                    theChosenActivity.DiagramSurfaceHolder.ProcessModellerHost.ConnectTwoActivities(theChosenActivity.ChosenActivity, NodeData)
                End If
            End If

        Catch ex As Exception
            Throw New TraceableException(ex, Environment, Me, "ShowEditor")
        Finally
            ' Stop the mouse from flickering between busy/not busy
            Mouse.OverrideCursor = Nothing
        End Try
    End Sub

End Class

''' <summary>
''' Picks an email body template from a list that the selection form loads using the template's
''' global binding.
''' </summary>
Public Class EmailBodyTemplateTypeEditor
    Inherits workQTypeEditor

    Public Sub New(ByVal Environment As workQEnvironment)
        MyBase.New(Environment)
    End Sub
    Public Overrides Sub ShowEditor()
        Try
            System.Windows.Input.Mouse.OverrideCursor = System.Windows.Input.Cursors.Wait
            Dim theEmailBodyTemplate As EmailBodyTemplate = CType(EditObject, EmailBodyTemplate)
            Dim frmSelectionList As Object = GetFormByName("frmSelectionList", Environment)
            ' A single Int parameter, @GBinding_ID, carries the template's GBinding_ID. Together
            ' with the property code "EMAILBODY" it tells the form what to list.
            Dim parameters(0) As System.Data.SqlClient.SqlParameter
            parameters(0) = New System.Data.SqlClient.SqlParameter("@GBinding_ID", SqlDbType.Int)
            parameters(0).Value = theEmailBodyTemplate.GBinding_ID
            frmSelectionList.mParamCollection = parameters
            frmSelectionList.mboolAllowMultiSelect = False
            frmSelectionList.WindowStartupLocation = WindowStartupLocation.CenterScreen
            frmSelectionList.Topmost = True
            frmSelectionList.mstrPropertyCode = "EMAILBODY"
            frmSelectionList.columnTobDisplayed = "Description"
            ' mstrIDs is seeded with the current TM_ID before the dialog and read back afterwards,
            ' so one property carries both the current and the chosen value.
            frmSelectionList.mstrIDs = theEmailBodyTemplate.TM_ID
            frmSelectionList.mstrDescriptions = ""
            ' Stop the mouse from flickering between busy/not busy
            Mouse.OverrideCursor = Nothing
            frmSelectionList.ShowDialog()
            If Not String.IsNullOrEmpty(frmSelectionList.mstrIDs) Then
                ' Both the ID and the description from the form are copied, keeping TM_ID and
                ' TemplateName in step.
                theEmailBodyTemplate.TM_ID = frmSelectionList.mstrIDs
                theEmailBodyTemplate.TemplateName = frmSelectionList.mstrDescriptions
            End If
        Catch ex As Exception
            Throw New TraceableException(ex, Environment, Me, "ShowEditor")
        Finally
            ' Stop the mouse from flickering between busy/not busy
            Mouse.OverrideCursor = Nothing
        End Try
    End Sub

End Class

''' <summary>
''' Picks a document-generating activity from the diagram as the email body source and stores its
''' identifier in TemplateName.
''' </summary>
Public Class EmailBodyDocumentTypeEditor
    Inherits workQTypeEditor

    Public Sub New(ByVal Environment As workQEnvironment)
        MyBase.New(Environment)
    End Sub
    Public Overrides Sub ShowEditor()
        Try
            System.Windows.Input.Mouse.OverrideCursor = System.Windows.Input.Cursors.Wait
            Dim theEmailBodyTemplate As EmailBodyTemplate = CType(EditObject, EmailBodyTemplate)
            Dim activitySelectDs As New DataSet
            activitySelectDs.Tables.Add("Documents")
            activitySelectDs.Tables(0).Columns.Add("Rec_ID")  ' Activity UniqueName
            activitySelectDs.Tables(0).Columns.Add("Description") ' Activiy Name
            activitySelectDs.Tables(0).Columns.Add("BPS_ID") ' Object value
            ' A node is listed only when its data's type name contains "actGenerateDocument" and
            ' its DocumentInputType is WordDocument. Other document types are skipped.
            For Each activity In theEmailBodyTemplate.DiagSurfaceHolder.FlowDiag.Nodes
                If activity.Data.GetType.FullName.IndexOf("actGenerateDocument") <> -1 Then
                    If activity.Data.DocumentInputType = Enums.DocumentType.WordDocument Then
                        activitySelectDs.Tables(0).Rows.Add(activity.Data.UniqueName, activity.Data.Name, 1)
                    End If
                End If
            Next
            activitySelectDs.AcceptChanges()
            ' Create and default properties on the selection form

            Dim frmSelectionList As Object = GetFormByName("frmSelectionList", Environment)
            ' As in ActivityChooser, the displayed column is Rec_ID, which holds the activity's
            ' UniqueName.
            frmSelectionList.columnTobDisplayed = "Rec_ID"
            frmSelectionList.mboolAllowMultiSelect = False
            frmSelectionList.WindowStartupLocation = WindowStartupLocation.CenterScreen
            frmSelectionList.Topmost = True
            frmSelectionList.mstrDescriptions = ""
            frmSelectionList.InitDataSet = activitySelectDs
            ' Stop the mouse from flickering between busy/not busy
            Mouse.OverrideCursor = Nothing
            frmSelectionList.ShowDialog()
            If Not String.IsNullOrEmpty(frmSelectionList.mstrIDs) Then
                ' Only TemplateName is set, from the form's mstrIDs. TM_ID is left as it was,
                ' unlike in EmailBodyTemplateTypeEditor.
                theEmailBodyTemplate.TemplateName = frmSelectionList.mstrIDs
            End If
        Catch ex As Exception
            Throw New TraceableException(ex, Environment, Me, "ShowEditor")
        Finally
            ' Stop the mouse from flickering between busy/not busy
            Mouse.OverrideCursor = Nothing
        End Try
    End Sub

End Class
