Imports System.Runtime.Serialization
''' <summary>
''' Contains overall information on a Project.
''' </summary>
<DataContract()> _
<CLSCompliant(True)> _
Public Class ProjectView
    Inherits ProjectAGView
End Class
