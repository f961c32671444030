Option Strict Off
Option Explicit On
Imports System.Runtime.Serialization
<DataContract()> _
<CLSCompliant(True)> _
Public Class Client
    Inherits ClientAG

    Public Sub New(ByVal env As workQEnvironment)
        MyBase.New(env)

    End Sub

    Public Sub New()
        MyBase.New()
    End Sub


End Class
