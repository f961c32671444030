Imports System.Web.SessionState
Imports System.Timers

Public Class Global_asax
    Inherits System.Web.HttpApplication

    Public Shared lstSessions As Dictionary(Of String, HttpSessionState)
    Public Shared tTimer As Timer


    Sub Application_Start(ByVal sender As Object, ByVal e As EventArgs)

        lstSessions = New Dictionary(Of String, HttpSessionState)

        tTimer = New Timer
        tTimer.Interval = 5000

        ''Add event handler for entire workQ
        AddHandler tTimer.Elapsed, AddressOf TimerTick
        tTimer.Start()
        ' Fires when the application is started
    End Sub

    Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)

        Diagnostics.Trace.WriteLine("Session started")


    End Sub

    Sub Application_BeginRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires at the beginning of each request
    End Sub

    Sub Application_AuthenticateRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires upon attempting to authenticate the use
    End Sub

    Sub Application_Error(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when an error occurs
    End Sub

    Sub Application_End(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when the application ends
    End Sub


    Private Shared Sub TimerTick(bg As Object, eT As System.Timers.ElapsedEventArgs)

        Diagnostics.Trace.WriteLine("Timer tick")

    End Sub
End Class
