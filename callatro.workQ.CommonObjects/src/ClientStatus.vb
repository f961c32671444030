''' <summary>
''' Holds a client status text and its ID as plain strings. Both start as empty strings, not
''' Nothing, so reading them on a new instance never yields Nothing unless a caller assigns it.
''' </summary>
<Serializable()> _
Public Class ClientStatus

#Region "Declarations"
    Private strStatus As String = ""
    Private strStatusID As String = ""
#End Region

    <ComponentModel.Description("Client Status")> _
    Public Property Status() As String
        Get
            Return Me.strStatus
        End Get
        Set(ByVal value As String)
            Me.strStatus = value
        End Set
    End Property

    <ComponentModel.Description("Client Status ID")> _
    <ComponentModel.Browsable(True)> _
    Public Property StatusID() As String
        Get
            Return Me.strStatusID
        End Get
        Set(ByVal value As String)
            Me.strStatusID = value
        End Set
    End Property

    Public Sub New()
    End Sub
End Class
