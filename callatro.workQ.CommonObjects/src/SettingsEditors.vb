#Region "Imports"

Imports System.Windows.Input

#End Region

''' <summary>
''' Property-grid editor for an EmailRecipients object. It opens the recipients form with the
''' current To, CC and BCC lists and their roles, and writes all six values back together only
''' if the user did not cancel.
''' </summary>
Public Class EmailRecipientsEditorworkQ
    Inherits workQTypeEditor
    Public Sub New(Environment As workQEnvironment)
        MyBase.New(Environment)
    End Sub

    Public Overrides Sub ShowEditor()

        ' The editor is declared As Object, so every member is resolved only at run time. A
        ' misspelled member name fails only when the dialog opens, and the error is wrapped in
        ' a TraceableException.
        Try
            ' Description : When user clicks the button with the ellipsis on the object property grid then launch a parameter selection form
            Mouse.OverrideCursor = Cursors.Wait
            ' set editor
            Dim objEditor As Object
            ' set email recipients list
            Dim mobjEmailRecipients As EmailRecipients = DirectCast(Me.EditObject, EmailRecipients)
            'create form
            objEditor = GetFormByName("frmEmailRecipients", Environment)
            objEditor.ContactColumnsToDisplay.Add("Title")
            objEditor.ContactColumnsToDisplay.Add("Contact Name")
            objEditor.ContactColumnsToDisplay.Add("Category")
            objEditor.UserColumnsToDisplay.Add("UserName")
            objEditor.UserColumnsToDisplay.Add("Office")
            objEditor.UserColumnsToDisplay.Add("Code")
            objEditor.Initialise(mobjEmailRecipients.ContactsDataCache, mobjEmailRecipients.UsersDataCache)
            'initialise rules, currently only one supported
            objEditor.To = mobjEmailRecipients.To
            objEditor.CC = mobjEmailRecipients.CC
            objEditor.BCC = mobjEmailRecipients.BCC
            objEditor.ToRole = mobjEmailRecipients.ToRole
            objEditor.CCRole = mobjEmailRecipients.CCRole
            objEditor.BCCRole = mobjEmailRecipients.BCCRole
            ' The wait cursor is cleared before ShowDialog. Otherwise it would stay over the
            ' modal form while the user works in it. The Finally block clears it again if an
            ' earlier step throws.
            Mouse.OverrideCursor = Nothing
            ' set start up location
            objEditor.WindowStartupLocation = Windows.WindowStartupLocation.CenterScreen
            ' shiw editor modally
            objEditor.ShowDialog()
            ' A canceled dialog leaves every recipient field unchanged. No partial update is
            ' written.
            If Not objEditor.UserCanceled Then
                mobjEmailRecipients.To = objEditor.To
                mobjEmailRecipients.CC = objEditor.CC
                mobjEmailRecipients.BCC = objEditor.BCC
                mobjEmailRecipients.ToRole = objEditor.ToRole
                mobjEmailRecipients.CCRole = objEditor.CCRole
                mobjEmailRecipients.BCCRole = objEditor.BCCRole
            End If

        Catch ex As Exception
            'return error
            Throw New TraceableException(ex, Me, "ShowEditor")
        Finally
            Mouse.OverrideCursor = Nothing

        End Try

    End Sub


End Class

''' <summary>
''' Edits a TaskPriority through the shared single-select list form in "Priority" mode.
''' </summary>
Public Class TaskPriorityEditor
    Inherits workQTypeEditor

    Public Sub New(Environment As workQEnvironment)
        MyBase.New(Environment)
    End Sub

    Public Overrides Sub ShowEditor()

        Try
            ' Description : When user clicks the button with the ellipsis on the object property grid then launch a parameter selection form
            Mouse.OverrideCursor = Cursors.Wait
            ' set editor
            Dim objEditor As Object
            ' set BR
            Dim mobjTaskPriority As TaskPriority = DirectCast(Me.EditObject, TaskPriority)
            'create form
            objEditor = GetFormByName("frmSelectionList", Environment)
            objEditor.mParamCollection = Nothing
            objEditor.mboolAllowMultiSelect = False
            objEditor.columnTobDisplayed = "Description"
            ' set start up location
            objEditor.WindowStartupLocation = Windows.WindowStartupLocation.CenterOwner
            objEditor.Topmost = True
            ' set type of property being edited
            objEditor.mstrPropertyCode = "Priority"
            ' Seeds the list with the current ID and description so the existing priority is
            ' the starting selection.
            objEditor.mstrIDs = mobjTaskPriority.PriorityID
            objEditor.mstrDescriptions = mobjTaskPriority.Priority
            Mouse.OverrideCursor = Nothing
            ' shiw editor modally
            objEditor.ShowDialog()
            ' An empty ID after the dialog closes means nothing was chosen, and the priority
            ' is left as it was. The ID and description are always copied together so they
            ' stay paired.
            If Not String.IsNullOrEmpty(objEditor.mstrIDs) Then
                mobjTaskPriority.PriorityID = objEditor.mstrIDs
                mobjTaskPriority.Priority = objEditor.mstrDescriptions
            End If

        Catch ex As Exception
            'return error
            Throw New TraceableException(ex, Environment, Me, "ShowEditor")
        Finally
            Mouse.OverrideCursor = Nothing

        End Try

    End Sub


End Class

''' <summary>
''' Edits the HTMLText of an HTMLMarkup in the HTML editor form.
''' </summary>
Public Class HTMLMarkupEditor
    Inherits workQTypeEditor


    Public Sub New(Environment As workQEnvironment)
        MyBase.New(Environment)
    End Sub

    Public Overrides Sub ShowEditor()
        Dim objEditor As Object
        Dim mobjMarkup As HTMLMarkup
        Dim strValue As String = ""
        Try
            ' This is an implicit conversion from EditObject. Any other type throws here and
            ' is rethrown as a TraceableException.
            mobjMarkup = Me.EditObject
            objEditor = GetFormByName("frmHTMLEditor", Environment)
            objEditor.BodyAsHTML = mobjMarkup.HTMLText
            objEditor.ShowDialog()
            mobjMarkup.HTMLText = objEditor.BodyAsHTML
        Catch ex As Exception
            Throw New TraceableException(ex, Environment, Me, "ShowEditor")
        End Try
    End Sub
End Class


''' <summary>
''' Edits a ClientStatus through the shared single-select list form in "ClientStatus" mode.
''' </summary>
Public Class ClientStatusEditor

    Inherits workQTypeEditor
    Public Sub New(Environment As workQEnvironment)
        MyBase.New(Environment)

    End Sub

    Public Overrides Sub ShowEditor()

        Try
            ' Description : When user clicks the button with the ellipsis on the object property grid then launch a parameter selection form
            Mouse.OverrideCursor = Cursors.Wait
            ' set editor
            Dim objEditor As Object
            ' set BR
            Dim mobjClientStatus As ClientStatus = DirectCast(Me.EditObject, ClientStatus)
            'create form
            objEditor = GetFormByName("frmSelectionList", Environment)
            objEditor.mParamCollection = Nothing
            objEditor.mboolAllowMultiSelect = False
            ' set start up location
            objEditor.WindowStartupLocation = Windows.WindowStartupLocation.CenterOwner
            objEditor.Topmost = True
            ' set type of property being edited
            objEditor.mstrPropertyCode = "ClientStatus"
            ' Seeds the list with the current status so it is the starting selection.
            objEditor.mstrIDs = mobjClientStatus.StatusID
            objEditor.mstrDescriptions = mobjClientStatus.Status
            Mouse.OverrideCursor = Nothing
            ' set editor modally
            objEditor.ShowDialog()
            ' An empty ID leaves the status unchanged. The ID and description are written as a
            ' pair.
            If Not String.IsNullOrEmpty(objEditor.mstrIDs) Then
                mobjClientStatus.StatusID = objEditor.mstrIDs
                mobjClientStatus.Status = objEditor.mstrDescriptions
            End If

        Catch ex As Exception
            'return error
            Throw New TraceableException(ex, Environment, Me, "ShowEditor")
        Finally
            Mouse.OverrideCursor = Nothing

        End Try

    End Sub


End Class

''' <summary>
''' Opens the shared single-select list form in "DocumentOutput" mode for a string-valued
''' setting.
''' </summary>
Public Class DocumentOutputEditor

    Inherits workQTypeEditor

    Public Sub New(Environment As workQEnvironment)
        MyBase.New(Environment)
    End Sub

    Public Overrides Sub ShowEditor()

        Try
            ' Description : When user clicks the button with the ellipsis on the object property grid then launch a parameter selection form
            Mouse.OverrideCursor = Cursors.Wait
            ' set editor
            Dim objEditor As Object
            ' set BR
            Dim mstrSelection As String = CStr(Me.EditObject)
            'create form
            objEditor = GetFormByName("frmSelectionList", Environment)
            objEditor.mParamCollection = Nothing
            objEditor.mboolAllowMultiSelect = False
            ' set start up location
            objEditor.WindowStartupLocation = Windows.WindowStartupLocation.CenterScreen
            objEditor.Topmost = True
            ' set type of property being edited
            objEditor.mstrPropertyCode = "DocumentOutput"
            objEditor.mstrIDs = "0"
            objEditor.mstrDescriptions = ""
            Mouse.OverrideCursor = Nothing
            ' set editor modally
            objEditor.ShowDialog()
            If Not String.IsNullOrEmpty(objEditor.mstrIDs) Then
                mstrSelection = objEditor.mstrDescriptions
                Me.EditObject = mstrSelection
            End If

        Catch ex As Exception
            'return error
            Throw New TraceableException(ex, Environment, Me, "ShowEditor")
        Finally
            Mouse.OverrideCursor = Nothing

        End Try

    End Sub


End Class

''' <summary>
''' Edits the code of a BusinessRule in the code editor. The rule type selects the base the code
''' inherits.
''' </summary>
Public Class CodeEditor

    Inherits workQTypeEditor
    Public Sub New(Environment As workQEnvironment)
        MyBase.New(Environment)
    End Sub

    Public Overrides Sub ShowEditor()

        Try
            ' Description : When user clicks the button with the ellipsis on the object property grid then launch a parameter selection form
            Mouse.OverrideCursor = Cursors.Wait
            ' set editor
            Dim objEditor As Object
            ' set the namespaces to import for use in the code editor
            Dim mlistImports As New List(Of String)
            ' This namespace is imported for the code typed in the editor, so its types can be
            ' used without full qualification.
            mlistImports.Add("callatro.workQ.BPM.Activities")
            ' set BR
            Dim mobjBusinessRule As BusinessRule = DirectCast(Me.EditObject, BusinessRule)
            'create form
            objEditor = GetFormByName("frmCodeEditor", Environment)
            objEditor.Imports = mlistImports
            'set available components
            objEditor.AvailableComponents = mobjBusinessRule.AvailableComponents
            'set additional components (a generic structure through which additional objects like named ranges are returned from the browser for binding later on)
            objEditor.AdditionalComponentsToRegister = mobjBusinessRule.DocumentsNamedRanges
            ' get existing code
            objEditor.Code = mobjBusinessRule.Code
            ' Rule types other than Decision and BusinessLogic leave InheritBase unset.
            If mobjBusinessRule.Type = Enums.RuleTypes.Decision Then
                ' inherit decision  interface
                objEditor.InheritBase = 1
            ElseIf mobjBusinessRule.Type = Enums.RuleTypes.BusinessLogic Then
                ' inherit activity
                objEditor.InheritBase = 2
            End If
            ' set start up location
            objEditor.WindowStartupLocation = Windows.WindowStartupLocation.CenterScreen
            ' shiw editor modally
            objEditor.Topmost = True
            Mouse.OverrideCursor = Nothing
            objEditor.ShowDialog()
            mobjBusinessRule.Code = objEditor.Code
        Catch ex As Exception
            'return error
            Throw New TraceableException(ex, Environment, Me, "ShowEditor")
        Finally
            Mouse.OverrideCursor = Nothing

        End Try

    End Sub


End Class

''' <summary>
''' Edits the parameter list of a DynamicMappingProvider in the dynamic settings form.
''' </summary>
Public Class DynamicMappingProviderEditor

    Inherits workQTypeEditor


    Public Sub New(Environment As workQEnvironment)
        MyBase.New(Environment)
    End Sub

    ''' <summary>
    ''' Shows the editor.
    ''' </summary>
    Public Overrides Sub ShowEditor()
        Dim objEditor As Object
        Dim mobjDynaMP As DynamicMappingProvider
        Dim mobjDynaMPParams As KeyOpValueList
        Dim mobjGlobalParamsTable As DataTable ' refers to LookupTable property of dynamic parameter
        Try
            Mouse.OverrideCursor = Cursors.Wait
            'set object
            mobjDynaMP = Me.EditObject
            mobjDynaMPParams = mobjDynaMP.Params
            'if there are global params then then populate and bind the LookupTable property of dynamic param, so that editor
            'can find these
            If Not mobjDynaMP.GlobalManualParams Is Nothing AndAlso mobjDynaMP.GlobalManualParams.Count > 0 Then
                mobjGlobalParamsTable = New DataTable
                mobjGlobalParamsTable.Columns.Add("Key")
                mobjGlobalParamsTable.Columns.Add("Value")
                For Each oManParam As KeyOpValuePair In mobjDynaMP.GlobalManualParams
                    mobjGlobalParamsTable.Rows.Add(oManParam.Key, oManParam.Key)
                Next
                ' Marks the new rows as unchanged, so each copy starts with no pending added
                ' rows.
                mobjGlobalParamsTable.AcceptChanges()
                For Each oDynaParam As KeyOpValuePair In mobjDynaMP.Params
                    'bind to autocomplete
                    'set binding flag
                    With oDynaParam
                        .IsBisndingInProgress = True
                        ' Each parameter gets its own copy of the table, so a change to one
                        ' parameter's table does not reach the others.
                        .LookupTable = mobjGlobalParamsTable.Copy
                        'unset binding flag
                        .IsBisndingInProgress = False
                    End With
                Next
            End If
            'create form
            objEditor = GetFormByName("frmDynamicSettings", Environment)
            'for new item add an empty param descriptor
            If mobjDynaMPParams.Count = 0 Then
                ' With no parameters, a single empty required parameter is added so the form
                ' has a row to edit. It is added to the list handed to the form, so it stays
                ' there even if the user enters nothing.
                Dim oEmptyParam As New KeyOpValuePair("", KeyOpValuePair.Operators.Equals, "", KeyOpValuePair.AvailableDataTypes.Unset)
                oEmptyParam.DefaultValue = ""
                oEmptyParam.IsRequired = True
                oEmptyParam.HasPassedValidation = True
                mobjDynaMPParams.Add(oEmptyParam)
            End If
            ' set initialisation flags
            'NOTE: this functionality is executed from this code and not from the parama gen form, some stuff is initliaised within this function
            'while some stuff is left to the parameter gen form 
            objEditor.Initialise(5, mobjDynaMPParams, Environment)
            ' set start up location
            objEditor.WindowStartupLocation = Windows.WindowStartupLocation.CenterScreen
            ' show editor modally
            objEditor.Topmost = True
            Mouse.OverrideCursor = Nothing
            objEditor.ShowDialog()
            objEditor.Dispose()
            ' Every parameter, including any empty one added above, is flagged as bound after
            ' the dialog closes, whatever way it was closed.
            For Each oDynaParam As KeyOpValuePair In mobjDynaMPParams
                oDynaParam.IsGlobalParameterBound = True
            Next
        Catch ex As Exception
            'return error
            Throw New TraceableException(ex, Environment, Me, "ShowEditor")
        Finally
            Mouse.OverrideCursor = Nothing

        End Try

    End Sub
End Class
