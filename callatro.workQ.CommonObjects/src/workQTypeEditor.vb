''' <summary>
''' Base for the property editors. The environment is fixed by the constructor, and callers set
''' EditObject before calling ShowEditor, which subclasses cast to their own type. GetFormByName
''' searches loaded assemblies for the first whose name contains "workQ.Resources". It adds the
''' namespace prefix when missing and loads the type case-insensitively, throwing if it is absent.
''' It then picks a constructor: one whose argument count matches the given arguments, else a lone
''' workQEnvironment parameter, else none. The new object is cast to a WPF Window. Only the first
''' matching assembly is tried, and every failure is wrapped in TraceableException.
''' </summary>
Public MustInherit Class workQTypeEditor
    Implements IworkQTypeEditor

    Private mEditObject As Object
    Private mworkQENvironment As workQEnvironment

    Public MustOverride Sub ShowEditor() Implements IworkQTypeEditor.ShowEditor

    Sub New(ByVal Environment As workQEnvironment)
        mworkQENvironment = Environment
    End Sub

    Property EditObject As Object Implements IworkQTypeEditor.EditObject
        Get
            Return mEditObject
        End Get
        Set(value As Object)
            mEditObject = value
        End Set
    End Property

    Public ReadOnly Property Environment As workQEnvironment Implements IworkQTypeEditor.Environment
        Get
            Return mworkQENvironment
        End Get
    End Property

    Public Function GetFormByName(formName As String, workQEnvironment As workQEnvironment, ByVal ParamArray objParams() As Object) As Object
        Try
            For Each CurrentAssembly As System.Reflection.Assembly In System.AppDomain.CurrentDomain.GetAssemblies
                If CurrentAssembly.FullName.Contains("workQ.Resources") Then

                    If Not formName.Contains("callatro.workQ.Resources") Then
                        formName = "callatro.workQ.Resources." & formName
                    End If
                    Dim createdType = CurrentAssembly.GetType(formName, True, True)

                    Dim ctors = createdType.GetConstructors

                    If objParams IsNot Nothing AndAlso objParams.Length > 0 Then
                        'Constructor with perfect match
                        For Each ctor In ctors
                            Dim params = ctor.GetParameters
                            If params.Length = objParams.Length Then
                                Return CType(Activator.CreateInstance(createdType, objParams), Windows.Window)
                            End If
                        Next
                    End If

                    For Each ctor In ctors
                        Dim params = ctor.GetParameters
                        If params.Length = 1 AndAlso params(0).ParameterType Is GetType(workQEnvironment) Then
                            Return CType(Activator.CreateInstance(createdType, {workQEnvironment}), Windows.Window)
                        End If
                    Next

                    For Each ctor In ctors
                        Dim params = ctor.GetParameters
                        If params.Length = 0 Then
                            Return CType(Activator.CreateInstance(createdType), Windows.Window)
                        End If
                    Next

                    Throw New InvalidOperationException("Type editor could not find a matching constructor on type " & formName)

                End If
            Next

            Throw New InvalidOperationException("Type editor could not find the assembly containing resources")
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "GetFormByName")
        End Try
    End Function

End Class
