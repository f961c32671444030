Imports callatro.workQ.CommonObjects

' The workQ database behind the SQL Server stand-in (stubs/SqlServer/service.sh start), and a
' signed-in user's environment (006's tests' TestEnvironment) that points at it.
Friend Module TestDatabase
    Public ReadOnly ConnectionString As String = If(Environment.GetEnvironmentVariable("WORKQ_DB_CONNECTION"),
        "Data Source=127.0.0.1,14330;Initial Catalog=workQ;User ID=workq;Password=workq")

    Function Env() As workQEnvironment
        Dim e As workQEnvironment = TestEnvironment.Create(Nothing)
        e.DatabaseConnection = ConnectionString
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

    ''' <summary>The name/value pairs given, then 0, False or now for each other column the typed table requires.</summary>
    Function Required(dt As DataTable, ParamArray values() As Object) As Object()
        Dim lstValues As New List(Of Object)(values)
        For Each col As DataColumn In dt.Columns
            If Not col.AllowDBNull AndAlso Not col.AutoIncrement AndAlso Not lstValues.Contains(col.ColumnName) Then
                lstValues.AddRange({col.ColumnName, If(col.DataType Is GetType(Boolean), CObj(False), If(col.DataType Is GetType(Date), CObj(Now), CObj(0)))})
            End If
        Next
        Return lstValues.ToArray()
    End Function
End Module
