Option Strict On
Option Explicit On

Partial Public Class TeamGrid

End Class
