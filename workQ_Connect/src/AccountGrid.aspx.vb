''' <summary>
''' Web Forms page whose load handler is empty, so it runs no logic on load.
''' </summary>
Public Class AccountGrid
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
