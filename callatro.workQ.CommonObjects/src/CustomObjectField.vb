''' <summary>
''' One field of a custom-object form as the form's business logic sees it: the value and
''' validity before and after the logic ran, and the message the logic gives the user.
''' </summary>
<Serializable()> _
Public Class CustomObjectField
    Public Property Name As String
    Public Property CurrentValue As String
    Public Property CurrentValidity As Boolean
    Public Property NewValue As String
    Public Property NewValidity As Boolean
    Public Property ValidationMessage As String
End Class
