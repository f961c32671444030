Option Strict Off
Option Explicit On
Imports System.Runtime.Serialization
<CLSCompliant(True)> _
<DataContract()> _
Public Class BusinessView
    Inherits BusinessAGView

End Class
