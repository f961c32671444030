''' <summary>
''' Class attribute, allowed once per class and not inherited, that holds a System.Type read back
''' through TypeEditor. The Type constructor accepts only subclasses of workQTypeEditor; any other
''' type raises an ArgumentException, which is wrapped in TraceableException. The String constructor
''' resolves the name ignoring case and throws if the type isn't found, with no subclass check.
''' </summary>
<AttributeUsage(AttributeTargets.Class, AllowMultiple:=False, Inherited:=False)> _
Public Class workQTypeEditorAttribute
    Inherits Attribute

    Private mTypeEditor As System.Type = Nothing

    Public ReadOnly Property TypeEditor() As System.Type
        Get
            Return mTypeEditor
        End Get
    End Property

    Public Sub New(ByVal TypeEditor As System.Type)
        Try
            If TypeEditor.IsSubclassOf(GetType(workQTypeEditor)) Then
                mTypeEditor = TypeEditor
            Else
                Throw New ArgumentException("The argument supplied to the TypeEditor attribute has to implement IworkQTypeEditor interface", "TypeEditor")
            End If
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

    Public Sub New(ByVal TypeEditor As String)
        Try
            mTypeEditor = System.Type.GetType(TypeEditor, True, True)
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

End Class
