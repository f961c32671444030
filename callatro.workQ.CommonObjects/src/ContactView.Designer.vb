Imports System.Runtime.Serialization
<DataContract()> _
<CLSCompliant(True)> _
Public Class ContactView
    Inherits ContactAGView

End Class
