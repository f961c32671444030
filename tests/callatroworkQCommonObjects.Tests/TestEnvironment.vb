Imports System.Runtime.Serialization

' The environment a signed-in user carries; its constructor is private, so tests make one the
' way the services do, from its data contract.
Friend Module TestEnvironment
    Function Create(strFrameworkURL As String) As workQEnvironment
        Dim env As workQEnvironment = DirectCast(FormatterServices.GetUninitializedObject(GetType(workQEnvironment)), workQEnvironment)
        env.FrameworkURL = strFrameworkURL
        env.User_ID = 3
        env.Licence_ID = 1
        Return env
    End Function
End Module
