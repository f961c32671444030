''' <summary>
''' On first load only, this redirects to Error.aspx unless the session flag UserHasProcMonLicence
''' is True; postbacks skip the check, and Redirect's False lets the request finish.
''' </summary>
Public Class ProcessMonitor
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If IsPostBack = False Then
            If Session("UserHasProcMonLicence") Is Nothing OrElse
                Not CBool(Session("UserHasProcMonLicence")) Then
                Response.Redirect("Error.aspx?Message=Current user is not licenced for process monitor. Please contact Callatro support for further enquiries", False)
            End If
        End If

    End Sub

End Class
