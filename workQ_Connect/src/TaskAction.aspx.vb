Imports callatro.workQ.CommonObjects

Public Class TaskAction
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim _wqenv As workQEnvironment = Nothing
        Dim _t As Task = Nothing

        ' Work happens only when a query string exists and carries a non-empty ReqID; otherwise
        ' both labels are left unset.
        If Not String.IsNullOrEmpty(Me.ClientQueryString) AndAlso Request.QueryString("ReqID") <> "" Then

            ' ReqID packs the request's parameters into one value; the keys read below are U, P,
            ' T, TA and TO.
            Dim _ReqParams As Dictionary(Of String, String) = Util.DecodeParams(Request.QueryString("ReqID"))

            ' Both U and P must be present before any login or task work; if either is missing,
            ' the page does nothing.
            If _ReqParams.Keys.Contains("U") AndAlso _ReqParams.Keys.Contains("P") Then

                ' Logs in with U and P as the user's credentials, so the actions below are
                ' recorded against that user's User_ID.
                _wqenv = Util.LogIn(_ReqParams("U"), _ReqParams("P"))

                ' Kept in session state so later requests in the same session can reuse the
                ' logged-in environment.
                Session("wqenv") = _wqenv


                If _ReqParams.Keys.Contains("T") Then
                    'Initialise the session
                    'Load the task
                    _t = New Task(_wqenv)

                    With _t
                        Dim _filter As New Filter
                        _filter.MasterTableName = "Task_Master"
                        ' Limits the query to the Task_Master row whose TaskMast_ID equals T.
                        _filter.Params = New KeyOpValueList({New KeyOpValuePair("TaskMast_ID", KeyOpValuePair.Operators.Equals, _ReqParams("T"))})

                        .GetTasks(_filter)

                        If .Tables.Task_Master.Rows.Count > 0 Then
                            ' Only a detail row in this state is acted on; any other OM_ID gives
                            ' the already-actioned message.
                            If .Tables.Task_Detail(0)("OM_ID") = 1 Then 'Current
                                Me.lblTaskSubject.Text = "Thankyou. Confirming that the action you have chosen "

                                If _ReqParams.Keys.Contains("TA") Then
                                    '####################################################
                                    'Incoming Critical Response
                                    '####################################################
                                    Dim ra As Enums.ObjectAction = [Enum].Parse(GetType(Enums.ObjectAction), _ReqParams("TA"))

                                    Select Case ra
                                        Case Enums.ObjectAction._incat_TaskAccept
                                            .Accept(.Tables.Task_Detail(0).TaskDtl_ID, _wqenv.User_ID)
                                            Me.lblTaskStatus.Text = "has been successfully accepted."

                                        Case Enums.ObjectAction._incat_TaskReject
                                            .Reject(.Tables.Task_Detail(0).TaskDtl_ID, 1, _wqenv.User_ID)
                                            Me.lblTaskStatus.Text = "has been successfully rejected."

                                        Case Enums.ObjectAction._incat_TaskSubmit

                                            If _ReqParams.Keys.Contains("TO") Then

                                                ' Submit needs TO: the detail is accepted, then
                                                ' closed with TO; without TO nothing is called and
                                                ' lblTaskStatus stays unset.
                                                .Accept(.Tables.Task_Detail(0).TaskDtl_ID, _wqenv.User_ID)

                                                .Close(.Tables.Task_Detail(0).TaskDtl_ID, CInt(_ReqParams("TO")), _wqenv.User_ID)
                                                Me.lblTaskStatus.Text = "has been successfully submitted."

                                            End If

                                        Case Else

                                            Me.lblTaskStatus.Text = "has no applicable action associated with it."
                                    End Select

                                End If
                            Else

                                'Task already actioned
                                Me.lblTaskStatus.Text = "This task has already been actioned. No further action has been taken."

                            End If
                        End If
                    End With

                End If

            End If

        End If

    End Sub

End Class
