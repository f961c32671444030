Imports System.Runtime.Serialization

''' <summary>
''' Adds no members of its own; each constructor passes its arguments unchanged to the matching
''' AttachmentAG constructor.
''' </summary>
<DataContract()> <CLSCompliant(True)> _
Public Class Attachment
    Inherits AttachmentAG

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
''' Declares nothing beyond AttachmentAGView, which supplies all of its members.
''' </summary>
<DataContract()> <CLSCompliant(True)> _
Public Class AttachmentView
    Inherits AttachmentAGView

End Class
