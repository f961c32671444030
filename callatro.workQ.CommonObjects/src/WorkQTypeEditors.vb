' Type editors that open modal WPF dialogs to edit the object in EditObject: a key/operator/value
' list, or the set of email attachments chosen from generate-document steps in a workflow diagram.
' Each dialog is looked up by name through GetFormByName and driven late-bound. Each ShowEditor
' wraps errors in a TraceableException that names the method, and clears any override cursor in
' Finally.
Imports System.Windows
Imports callatro.Common.ServiceFactory

#Region "KeyOpValueListEditor"
Public Class KeyOpValueListEditor
    Inherits workQTypeEditor

    Public Sub New(ByVal Environment As workQEnvironment)

        MyBase.New(Environment)

    End Sub

    Public Overrides Sub ShowEditor()
        Try
            Dim objForm As Object
            Dim objKeyopList As KeyOpValueList
            Dim objKeyOpItem As KeyOpValuePair

            objKeyopList = Me.EditObject
            objForm = Me.GetFormByName("frmDynamicSettings", Me.Environment)

            ' An empty list gets one blank, required pair with an Unset data type, so the dialog
            ' opens with a row to fill in. The pair is added to the edited list itself.
            If objKeyopList.Count = 0 Then
                objKeyOpItem = New KeyOpValuePair("", KeyOpValuePair.Operators.Equals, "", KeyOpValuePair.AvailableDataTypes.Unset)
                objKeyOpItem.DefaultValue = ""
                objKeyOpItem.IsRequired = True
                objKeyOpItem.HasPassedValidation = True

                objKeyopList.Add(objKeyOpItem)
            End If

            objForm.Initialise(1, objKeyopList, Me.Environment)

            objForm.WindowStartupLocation = WindowStartupLocation.CenterScreen
            objForm.Topmost = True

            ' ShowDialog blocks until the form closes; nothing is read back from the form here.
            objForm.ShowDialog()

            objForm.Dispose()
        Catch ex As Exception
            Throw New TraceableException(ex, Me.Environment, Me, "ShowEditor")
        Finally
            System.Windows.Input.Mouse.OverrideCursor = Nothing
        End Try
    End Sub
End Class
#End Region

#Region "EmailAttachmentsTypeEditor"

Public Class EmailAttachmentsTypeEditor
    Inherits workQTypeEditor

    Public Sub New(ByVal Environment As workQEnvironment)

        MyBase.New(Environment)

    End Sub

    Public Overrides Sub ShowEditor()
        Try
            Dim objForm As Object
            Dim objemailAttachments As EmailAttachments
            Dim objNode As Object
            Dim objData As DataSet
            Dim arrSelectedAttachments() As String
            Dim strValue As String

            ' The wait cursor covers the scan of the diagram. It is cleared before the dialog
            ' opens, and again in Finally if an error occurs.
            System.Windows.Input.Mouse.OverrideCursor = System.Windows.Input.Cursors.Wait

            objemailAttachments = Me.EditObject

            objData = New DataSet
            objData.Tables.Add("Documents")
            objData.Tables(0).Columns.Add("Rec_ID")
            objData.Tables(0).Columns.Add("Description")
            objData.Tables(0).Columns.Add("BPS_ID")

            'Find any generate documents in the workflow
            For Each objNode In objemailAttachments.DiagSurfaceHolder.FlowDiag.Nodes
                ' A node counts as a generated document when the full type name of its data
                ' contains actGenerateDocument. Its UniqueName becomes Rec_ID, its Name becomes
                ' the Description, and BPS_ID is always 1.
                If objNode.Data.GetType.FullName.IndexOf("actGenerateDocument") <> -1 Then
                    objData.Tables(0).Rows.Add(objNode.Data.UniqueName, objNode.Data.Name, 1)
                End If
            Next

            ' AcceptChanges marks the added rows as unchanged before the set is handed to the
            ' form.
            objData.AcceptChanges()

            objForm = Me.GetFormByName("frmSelectionList", Me.Environment)


            objForm.columnTobDisplayed = "Rec_ID"
            objForm.mboolAllowMultiSelect = True
            objForm.WindowStartupLocation = WindowStartupLocation.CenterScreen
            objForm.Topmost = True
            objForm.mstrDescriptions = ""

            objForm.InitDataSet = objData

            System.Windows.Input.Mouse.OverrideCursor = Nothing

            objForm.ShowDialog()

            ' Items that have been selected from the source list are 
            ' returned in mstrIDs for multiselect
            If Not String.IsNullOrEmpty(objForm.mstrIDs) Then
                ' Break apart the mstrIDs into an array            
                arrSelectedAttachments = objForm.mstrIDs.Split(",")
                ' mstrIDs is comma-separated, so "n1,n2" adds n1 and then n2. No duplicate check
                ' is made here.
                For Each strValue In arrSelectedAttachments
                    objemailAttachments.Add(strValue)
                Next
            End If

        Catch ex As Exception
            Throw New TraceableException(ex, Me.Environment, Me, "ShowEditor")
        Finally
            System.Windows.Input.Mouse.OverrideCursor = Nothing
        End Try
    End Sub
End Class
#End Region
