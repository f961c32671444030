' Shows a single-select frmSelectionList seeded with the review action's current WM_ID and
' WorkflowDescription. Whatever the form holds after it closes is written back unconditionally, so
' closing without a new choice keeps the seeded values. Failures are wrapped in
' TraceableException, and the Finally block restores the cursor.
Imports System.Windows

Public Class TaskReviewActionEditor
    Inherits workQTypeEditor

    Sub New(environment As workQEnvironment)
        MyBase.New(environment)
    End Sub

    Public Overrides Sub ShowEditor()
        Try
            Dim objSelectionList As Object
            Dim ReviewAction As TaskReviewAction

            Try
                Input.Mouse.OverrideCursor = Input.Cursors.Wait
                ReviewAction = EditObject
                objSelectionList = GetFormByName("frmSelectionList", Environment)
                objSelectionList.ShowInTaskbar = False
                objSelectionList.WindowStartupLocation = Windows.WindowStartupLocation.CenterOwner
                objSelectionList.Topmost = True
                objSelectionList.mboolAllowMultiSelect = False
                objSelectionList.columnTobDisplayed = "Description"
                objSelectionList.mstrPropertyCode = "TaskReviewAction"

                objSelectionList.mstrIDs = ReviewAction.WM_ID
                objSelectionList.mstrDescriptions = ReviewAction.WorkflowDescription

                ' The wait cursor is dropped before the modal dialog so the user gets a normal
                ' pointer while choosing.
                Input.Mouse.OverrideCursor = Nothing

                objSelectionList.ShowDialog()
                ReviewAction.WM_ID = objSelectionList.mstrIDs
                ReviewAction.WorkflowDescription = objSelectionList.mstrDescriptions

            Catch ex As Exception
                Throw New TraceableException(ex, Me, "ShowEditor")
            End Try

        Finally
            Input.Mouse.OverrideCursor = Nothing
        End Try
    End Sub
End Class
