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

    ''' <summary>A signed-in user's environment pointing at the framework and SQL Server stand-ins.</summary>
    Function SignedIn() As workQEnvironment
        Dim env As workQEnvironment = Create("http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("WORKQ_FRAMEWORK_PORT"), "8091"))
        env.DatabaseConnection = If(Environment.GetEnvironmentVariable("WORKQ_DB_CONNECTION"),
            "Data Source=127.0.0.1,14330;Initial Catalog=workQ;User ID=workq;Password=workq")
        Return env
    End Function
End Module
