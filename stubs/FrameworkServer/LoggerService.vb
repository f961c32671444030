' Part of the stand-in for the workQ framework server (see Program.vb): the /workQBase.svc/Logger endpoint.
' Operations that no code of the project calls throw NotSupportedException.

Public Class LoggerService
    Implements ILogger

    Public Function LogMessage(ByVal strMessage As String, ByVal strStackTrace As String, ByVal strModuleName As String, ByVal strMethodName As String, ByVal strXmlAppState As String, ByVal intUserID As Integer, ByVal strwQVersion As String, ByVal workQEnvironment As workQEnvironment) As Integer Implements ILogger.LogMessage
        Return LoggingService.LoggingDBProviders.LogMessage(strMessage, strStackTrace, strModuleName, strMethodName, strXmlAppState, LoggingService.LogSeverity.Info, strwQVersion, workQEnvironment)
    End Function

    Public Function WriteLog(ByVal strMessage As String, ByVal strModuleName As String, ByVal strRoutineName As String, ByVal workQEnvironment As workQEnvironment) As Boolean Implements ILogger.WriteLog
        Throw New NotSupportedException()
    End Function

    Public Function CreateNewLog(ByVal strLogName As String, ByVal workQEnvironment As workQEnvironment) As Boolean Implements ILogger.CreateNewLog
        Throw New NotSupportedException()
    End Function

    Public Function GetAvailableLogs(ByVal workQEnvironment As workQEnvironment) As DataSet Implements ILogger.GetAvailableLogs
        Throw New NotSupportedException()
    End Function

End Class
