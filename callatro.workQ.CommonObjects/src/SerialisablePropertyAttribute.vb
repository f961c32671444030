''' <summary>
''' Tags one property, at most once and without inheritance by derived classes, with a Boolean set
''' in the constructor and exposed read-only through Serialised.
''' </summary>
<AttributeUsage(AttributeTargets.Property, AllowMultiple:=False, Inherited:=False)>
Public Class SerialisablePropertyAttribute
  Inherits Attribute

  Private mboolSerialised As Boolean

  Public ReadOnly Property Serialised As Boolean
    Get
      Return mboolSerialised
    End Get
  End Property

  Public Sub New(Serialised As Boolean)
    ' constructor for Attribute instances
    Try
      mboolSerialised = Serialised
    Catch ex As Exception
      ' Wraps any failure with this instance and the method name.
      Throw New TraceableException(ex, Me, "New")
    End Try
  End Sub

End Class
