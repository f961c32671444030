''' <summary>
''' Class attribute, allowed once per class and not inherited, that takes one Boolean in its
''' constructor and exposes it read-only as Expandable.
''' </summary>
<AttributeUsage(AttributeTargets.Class, AllowMultiple:=False, Inherited:=False)> _
Public Class workQExpandablePropertyAttribute
    Inherits Attribute

    Private mboolExpandable As Boolean

    Public ReadOnly Property Expandable() As Boolean
        Get
            Return mboolExpandable
        End Get
    End Property

    Public Sub New(ByVal Expandable As Boolean)
        Try
            mboolExpandable = Expandable
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

End Class
