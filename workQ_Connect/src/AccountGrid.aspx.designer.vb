Option Strict On
Option Explicit On

Partial Public Class AccountGrid
End Class
