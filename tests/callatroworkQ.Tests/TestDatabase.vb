Imports System.Runtime.Serialization
Imports callatro.workQ.CommonObjects

' The workQ database behind the SQL Server stand-in (stubs/SqlServer/service.sh start), and a
' signed-in user's environment that points at it; its constructor is private, so tests make one
' the way the services do, from its data contract.
Friend Module TestDatabase
    Public ReadOnly ConnectionString As String = If(Environment.GetEnvironmentVariable("WORKQ_DB_CONNECTION"),
        "Data Source=127.0.0.1,14330;Initial Catalog=workQ;User ID=workq;Password=workq")

    Function Env() As workQEnvironment
        Dim e As workQEnvironment = DirectCast(FormatterServices.GetUninitializedObject(GetType(workQEnvironment)), workQEnvironment)
        e.DatabaseConnection = ConnectionString
        e.User_ID = 3
        e.Licence_ID = 1
        Return e
    End Function

    ''' <summary>A name no earlier run has used.</summary>
    Function Unique(strPrefix As String) As String
        Return strPrefix & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    ''' <summary>Saves one new row of a table through the named-table save and returns its key.</summary>
    Function Insert(strTable As String, ParamArray values() As Object) As Integer
        Dim ds As DataSet = GenericDBProvider.SelectNamedTablesByID(New Dictionary(Of String, Integer) From {{strTable, 0}}, True, Env())
        Dim row As DataRow = ds.Tables(strTable).NewRow()
        For i As Integer = 0 To values.Length - 1 Step 2
            row(CStr(values(i))) = values(i + 1)
        Next
        ds.Tables(strTable).Rows.Add(row)
        Return GenericDBProvider.ApplyNamedTablesToDB(ds, Env())
    End Function
End Module
