Imports System.Runtime.Serialization

''' <summary>
''' Derived from an abstract class, this class can store information about a security role
''' </summary>
<CLSCompliant(True), DataContract()> Public Class RoleView
    Inherits RoleAGView

End Class
