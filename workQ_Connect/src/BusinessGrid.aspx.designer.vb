Option Strict On
Option Explicit On

Partial Public Class BusinessGrid
End Class
