' Shows a multi-select frmSelectionList for a task's assignment, seeded with either the current
' assignees or the current roles according to BPS_ID. After the dialog closes, the selection is
' copied back. The form's own BPS_ID then decides whether users or roles were chosen. The form is
' held as Object, so every member it is given is resolved late, at run time.
Imports System.Windows

Public Class TaskAssignmentEditor
    Inherits workQTypeEditor

    Sub New(environment As workQEnvironment)
        MyBase.New(environment)
    End Sub

    Public Overrides Sub ShowEditor()
        Try
            Dim objSelectionList As Object
            ' A one-element array, so GetUpperBound(0) is 0 and the @AM_ID parameter fills its
            ' only slot.
            Dim Param(0) As System.Data.SqlClient.SqlParameter
            Dim intAMIDParam As System.Data.SqlClient.SqlParameter
            Dim TaskAssignment As TaskAssignment
            Try
                Input.Mouse.OverrideCursor = Input.Cursors.Wait

                TaskAssignment = Me.EditObject
                intAMIDParam = New System.Data.SqlClient.SqlParameter("@AM_ID", System.Data.SqlDbType.Int)
                intAMIDParam.Value = TaskAssignment.AM_ID

                Param(Param.GetUpperBound(0)) = intAMIDParam

                objSelectionList = GetFormByName("frmSelectionList", Environment)
                objSelectionList.mintAMID = TaskAssignment.AM_ID
                objSelectionList.mParamCollection = Param
                objSelectionList.ShowInTaskbar = False
                objSelectionList.WindowStartupLocation = Windows.WindowStartupLocation.CenterOwner
                objSelectionList.Topmost = True
                objSelectionList.mboolAllowMultiSelect = True
                objSelectionList.columnTobDisplayed = "Description"

                objSelectionList.mintBPS_ID = TaskAssignment.BPS_ID
                objSelectionList.mstrPropertyCode = "AssignedTo"

                ' BPS_ID 10 or 0 seeds the form with assignees, and 11 with roles. Any other value
                ' seeds nothing.
                If TaskAssignment.BPS_ID = 10 Or TaskAssignment.BPS_ID = 0 Then
                    objSelectionList.mstrIDs = TaskAssignment.AssigneesIDs
                    objSelectionList.mstrDescriptions = TaskAssignment.Assignees
                ElseIf TaskAssignment.BPS_ID = 11 Then
                    objSelectionList.mstrIDs = TaskAssignment.AssignedRolesIDs
                    objSelectionList.mstrDescriptions = TaskAssignment.AssignedRoles
                End If

                Input.Mouse.OverrideCursor = Nothing

                objSelectionList.ShowDialog()

                ' The dialog may change mintBPS_ID. Its value after closing decides which pair is
                ' written, and the other pair is reset to "1" and "". Any other value throws
                ' before any field changes, so TaskAssignment is left as it was.
                If objSelectionList.mintBPS_ID = 10 Then
                    TaskAssignment.AssigneesIDs = objSelectionList.mstrIDs
                    TaskAssignment.Assignees = objSelectionList.mstrDescriptions
                    TaskAssignment.AssignedRolesIDs = "1"
                    TaskAssignment.AssignedRoles = ""
                ElseIf objSelectionList.mintBPS_ID = 11 Then
                    TaskAssignment.AssignedRolesIDs = objSelectionList.mstrIDs
                    TaskAssignment.AssignedRoles = objSelectionList.mstrDescriptions
                    TaskAssignment.AssigneesIDs = "1"
                    TaskAssignment.Assignees = ""
                Else
                    Throw New System.Exception("TaskAssignment mismatch. Returned tablename: " & objSelectionList.mstrActiveTable)
                End If
                ' BPS_ID is copied last, so it always matches the pair just written.
                TaskAssignment.BPS_ID = objSelectionList.mintBPS_ID

            Catch ex As Exception
                Throw New TraceableException(ex, Me, "ShowEditor")
            End Try
        Finally
            Input.Mouse.OverrideCursor = Nothing
        End Try
    End Sub
End Class
