Imports System.Runtime.Serialization

''' <summary>
''' Tag adds no state of its own, and each constructor only forwards its arguments to the matching
''' TagAG constructor.
''' </summary>
<DataContract()> <CLSCompliant(True)> _
Public Class Tag
    Inherits TagAG

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal env As workQEnvironment)
        MyBase.New(env)
    End Sub

    Public Sub New(ByVal filter As Filter, ByVal env As workQEnvironment)
        MyBase.New(filter, env)
    End Sub

End Class

''' <summary>
''' TagView adds no members, so all of its behaviour comes from TagAGView.
''' </summary>
<DataContract()> <CLSCompliant(True)> _
Public Class TagView
    Inherits TagAGView

End Class
