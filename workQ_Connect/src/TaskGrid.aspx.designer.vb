Option Strict On
Option Explicit On

Partial Public Class TaskGrid

End Class
