' Loads an assembly from bytes, creates an instance of wqDynamicCodeFragment and calls a public
' method on it by name with the given arguments, logging and swallowing any exception.
Imports System.Reflection
Public Class CodeExecutor
    Public Shared Function ExecuteCode(ByVal bytAssembly As Byte(), _
        ByVal strMethodName As String, ByVal ParamArray Params() As Object) As Object
        Dim returnValue As Object = Nothing
        Try
            Dim assembly1 As System.Reflection.Assembly
            assembly1 = System.Reflection.Assembly.Load(bytAssembly)
            Dim m1 As MethodInfo
            Dim o As Object
            ' If the assembly has no such type, this gives Nothing, so the GetType call throws
            ' into the Catch.
            o = assembly1.CreateInstance("wqDynamicCodeFragment")
            m1 = o.GetType().GetMethod(strMethodName)
            If Not m1 Is Nothing Then
                ' invoke the method and keep its return value
                returnValue = m1.Invoke(o, Params)
            End If
        Catch ex As Exception
            Util.LogFile.Error("Error executing dynamic code in ExecuteCode", ex)
        End Try
        ' Nothing here can mean a failure, an unknown method name or a method that returned
        ' Nothing.
        Return returnValue
    End Function


End Class
