''' <summary>
''' Holds one outcome as an integer ID and a description. Both values are required data members, so
''' the DataContract serializer rejects a payload that lacks either one instead of leaving the
''' missing value at its default.
''' </summary>
<Runtime.Serialization.DataContractAttribute()> Public Class ActivityOutcome

#Region " Private members "
    Private mintOutcomeID As Integer
    Private mstrOutcomeDescription As String

#End Region

    <Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> Public Property OutcomeID() As Integer
        Get
            Return Me.mintOutcomeID
        End Get
        Set(ByVal value As Integer)
            mintOutcomeID = value
        End Set
    End Property

    <Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> Public Property Description() As String
        Get
            Return mstrOutcomeDescription
        End Get
        Set(ByVal value As String)
            mstrOutcomeDescription = value
        End Set
    End Property

End Class
