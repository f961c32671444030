Option Strict On
Option Explicit On

Partial Public Class ProcessMonitor

End Class
