Imports System.Runtime.Serialization

''' <summary>
''' Adds no members; it is UserAGView under its own contract type.
''' </summary>
<DataContract()> <CLSCompliant(True)> _
Public Class UserView
    Inherits UserAGView

End Class
