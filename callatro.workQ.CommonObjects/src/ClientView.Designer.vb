Option Strict Off
Option Explicit On
Imports System.Runtime.Serialization
<DataContract(), CLSCompliant(True)> _
Public Class ClientView
    Inherits ClientAGView


End Class
