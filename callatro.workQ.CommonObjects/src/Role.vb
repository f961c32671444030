Imports System.Data.SqlClient
Imports System.Runtime.Serialization
Imports callatro.workQ.CommonObjects.Constants
Imports callatro.workQ.ServiceInterfaces


''' <summary>
''' This class defines a security role that can be stored in the DB ; it is derived from an abstract
''' base class.
''' Any compulsory items from the parent MUST be implemented in the derived class for it to be constructable
''' </summary>
<CLSCompliant(True), DataContract()> Public Class Role
    Inherits RoleAG

#Region " constructors "
    Public Sub New(ByVal env As workQEnvironment)
    MyBase.new(env)

  End Sub
  Public Sub New()
    MyBase.new()
  End Sub
#End Region

End Class
