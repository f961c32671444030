Imports callatro.workQ.CommonObjects

Namespace LoggingService

    ''' <summary>
    ''' How serious a message written to the server log is. Callers pass Info, or its value 1.
    ''' </summary>
    Public Enum LogSeverity
        Info = 1
    End Enum

    ''' <summary>
    ''' Server-side logging: each message becomes one row of the Log table, written through the
    ''' Log table handlers in a transaction of its own.
    ''' </summary>
    Public Class LoggingDBProviders

        ''' <summary>
        ''' Writes one Log row for the user of workQEnvironment and returns its Log_ID. The Log
        ''' table has no severity column, so Severity is not stored. Like the client Logger, a
        ''' failure to log is swallowed (0 is returned), so logging from inside an error handler
        ''' never throws back into it.
        ''' </summary>
        Public Shared Function LogMessage(ByVal strMessage As String, ByVal strStackTrace As String, ByVal strModuleName As String, ByVal strMethodName As String, ByVal strXmlAppState As String, ByVal Severity As LogSeverity, ByVal strwQVersion As String, ByVal workQEnvironment As workQEnvironment) As Integer
            Try
                Dim ds As New DataSet("Log")
                Dim tblLog As DataTable = ds.Tables.Add("Log")
                tblLog.Columns.Add("Log_ID", GetType(Integer))
                tblLog.Columns.Add("LogMessage", GetType(String))
                tblLog.Columns.Add("StackTrace", GetType(String))
                tblLog.Columns.Add("ModuleName", GetType(String))
                tblLog.Columns.Add("MethodName", GetType(String))
                tblLog.Columns.Add("AppState", GetType(String))
                tblLog.Columns.Add("User_ID", GetType(Integer))
                tblLog.Columns.Add("workQVersion", GetType(String))
                tblLog.Columns.Add("CreateDate", GetType(DateTime))

                Dim rowLog As DataRow = tblLog.NewRow()
                rowLog("Log_ID") = -1
                rowLog("LogMessage") = strMessage
                rowLog("StackTrace") = strStackTrace
                rowLog("ModuleName") = strModuleName
                rowLog("MethodName") = strMethodName
                rowLog("AppState") = strXmlAppState
                rowLog("User_ID") = workQEnvironment.User_ID
                rowLog("workQVersion") = strwQVersion
                rowLog("CreateDate") = Now
                tblLog.Rows.Add(rowLog)

                Return workQDBProviders.ApplyLog(ds, "", "", workQEnvironment)
            Catch ex As Exception
                Debug.WriteLine(ex.Message)
                Return 0
            End Try
        End Function

    End Class

End Namespace
