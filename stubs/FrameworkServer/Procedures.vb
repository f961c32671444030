' Part of the stand-in for the workQ framework server (see Program.vb): runs one of the workQ
' database's procedures (callatro.workQ/db) with its parameters by name.
Imports System.Data.SqlClient

Friend Module Procedures

    ''' <summary>The rows the procedure selects, in table 0 (named after it).</summary>
    Function ExecProc(strName As String, env As workQEnvironment, ParamArray namesAndValues() As Object) As DataSet
        Dim ds As New DataSet(strName)
        Using con As New SqlConnection(TableHandlers.GetConnectionString(env))
            Dim cmd As New SqlCommand(strName, con) With {.CommandType = CommandType.StoredProcedure}
            For i As Integer = 0 To namesAndValues.Length - 1 Step 2
                cmd.Parameters.AddWithValue("@" & CStr(namesAndValues(i)), namesAndValues(i + 1))
            Next
            Call New SqlDataAdapter(cmd).Fill(ds, strName)
        End Using
        Return ds
    End Function

    ''' <summary>Column 0 of every row the procedure selects.</summary>
    Function ExecProcColumn(Of T)(strName As String, env As workQEnvironment, ParamArray namesAndValues() As Object) As List(Of T)
        Return ExecProc(strName, env, namesAndValues).Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) CType(r(0), T)).ToList()
    End Function

End Module
