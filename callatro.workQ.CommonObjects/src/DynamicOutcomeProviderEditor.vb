' Lets the user edit the weights that link outcomes to one activity. The outcomes are shaped into
' a Key/Value list, and the activity's existing outcome rows are loaded as key/weight pairs. Then
' frmDynamicSettings is shown. Afterwards each edited pair updates an existing Activity_Outcome
' row or adds a new one, and typed text that is not an ID first becomes a new Outcome_Master row.
Imports System.Windows

Public Class DynamicOutcomeProviderEditor
    Inherits workQTypeEditor

    Sub New(environment As workQEnvironment)
        MyBase.New(environment)
    End Sub

    Public Overrides Sub ShowEditor()
        Try
            Input.Mouse.OverrideCursor = Input.Cursors.Wait
            Dim DynamicOutcome As DynamicOutcomeProvider = Me.EditObject
            Dim ParamCollection As KeyOpValueList = DynamicOutcome.Params
            ' The editor works on a copy, so renaming and removing columns here leaves the
            ' provider's own Outcome_Master table untouched.
            Dim Outcome_Master As DataTable = DynamicOutcome.Outcome_Master.Copy
            Outcome_Master.Columns.Add("Key", GetType(String))
            For Each omRow As DataRow In Outcome_Master.Rows
                omRow("Key") = omRow("OM_ID")
            Next
            Outcome_Master.Columns("OutcomeDescription").ColumnName = "Value"
            ' A column that is part of the primary key cannot be removed, so the key is cleared
            ' before OM_ID is dropped.
            Outcome_Master.PrimaryKey = Nothing
            Outcome_Master.Columns.Remove("OM_ID")
            Outcome_Master.Columns.Remove("OutcomeCode")

            Dim DrArray = DynamicOutcome.Activity_Outcome.Select("AM_ID = " & DynamicOutcome.AM_ID)

            For Each DR_ActCase As DataRow In DrArray
                DynamicOutcome.Params.Add(DR_ActCase("OM_ID"), KeyOpValuePair.Operators.Equals, DR_ActCase("Weight"), KeyOpValuePair.AvailableDataTypes.Text)
            Next
            ' With no saved outcomes, one blank pair is added so the dialog has a row to edit. The
            ' check after the dialog treats that row, still blank, as "nothing entered".
            If DynamicOutcome.Params.Count = 0 Then DynamicOutcome.Params.Add("", KeyOpValuePair.Operators.Equals, "", KeyOpValuePair.AvailableDataTypes.Text)

            Dim FrmEditor = GetFormByName("frmDynamicSettings", Environment)

            FrmEditor.KeyOpValueLister.AvailableKeys.Merge(Outcome_Master)
            FrmEditor.KeyOpValueLister.AvailableValues.Merge(DynamicOutcome.OutcomeWeight)
            FrmEditor.Initialise(6, ParamCollection, Environment)


            FrmEditor.WindowStartupLocation = Windows.WindowStartupLocation.CenterOwner
            FrmEditor.Topmost = True
            Input.Mouse.OverrideCursor = Nothing
            FrmEditor.ShowDialog()
            FrmEditor.Dispose()
            'Determine and return result.
            If ParamCollection.Count = 1 AndAlso String.IsNullOrEmpty(ParamCollection(0).Key) AndAlso String.IsNullOrEmpty(ParamCollection(0).ParamValue) Then
                ParamCollection.Clear()
                Exit Sub
            End If


            For Each Param As KeyOpValuePair In ParamCollection

                Dim OmId = Param.Key
                Dim ReturnVal As Int32 = 0
                ' A key that does not parse as an integer is typed outcome text. It is added as a
                ' master row, with the text as both code and description. The key is then replaced
                ' by the OM_ID of that new last row, so "Callback" becomes that row's ID.
                If Not Int32.TryParse(OmId, ReturnVal) Then
                    DynamicOutcome.Outcome_Master.Rows.Add(Nothing, Param.Key, Param.Key)
                    Param.Key = DynamicOutcome.Outcome_Master.Rows(DynamicOutcome.Outcome_Master.Rows.Count - 1)("OM_ID")
                End If

                ' Each AM_ID/OM_ID pair is looked up, so a repeat updates the weight instead of
                ' adding a duplicate row.
                DrArray = DynamicOutcome.Activity_Outcome.Select("AM_ID = " & DynamicOutcome.AM_ID & " AND OM_ID = '" & Param.Key & "'")
                If DrArray.Length > 0 Then
                    DrArray(0)("Weight") = Param.ParamValue
                Else
                    DynamicOutcome.Activity_Outcome.Rows.Add(Nothing, DynamicOutcome.AM_ID, Param.Key, Param.ParamValue)
                End If

            Next

            ' The pairs are cleared so the next ShowEditor call starts from the saved rows alone.
            ParamCollection.Clear()

        Catch ex As Exception
            Throw New TraceableException(ex, Environment, Me, "ShowEditor")
        Finally
            ' Runs on every exit path, including the early return and exceptions, so the wait
            ' cursor never stays on.
            Input.Mouse.OverrideCursor = Nothing

        End Try
    End Sub

End Class
