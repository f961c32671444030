''' <summary>
''' Marker attribute with no data, allowed once per class and not inherited by subclasses.
''' </summary>
<AttributeUsage(AttributeTargets.Class, AllowMultiple:=False, Inherited:=False)> _
Public Class workQComboTypeEditorAttribute
    Inherits Attribute

    Public Sub New()
        Try

        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

End Class
