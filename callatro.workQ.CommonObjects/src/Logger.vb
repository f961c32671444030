Imports callatro.Common.ServiceFactory

''' <summary>
''' Sends client exceptions to the remote logging service at the environment's framework URL. It
''' holds no resources, and Dispose only marks the object as disposed.
''' </summary>
Public Class Logger
    Implements IDisposable

#Region " IDisposable Support "
    ' To detect redundant calls
    Private disposedValue As Boolean = False

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)

    End Sub
#End Region
#End Region


#Region "variables"
    Private mworkQEnvironment As workQEnvironment
#End Region


    ''' <summary>
    ''' Constructor. Keeps the environment that is used when errors are logged
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal workQEnvironment As workQEnvironment)
        mworkQEnvironment = workQEnvironment
    End Sub


    ''' <summary>
    ''' Log an error via the logger class
    ''' </summary>
    ''' <param name="exc"></param>
    ''' <remarks></remarks>
    Public Function LogError(ByVal exc As Exception) As Integer
        Dim logSeverity As Integer = 1
        Dim refId As Integer
        Dim logger As ILogger = Nothing
        Dim rootCauseMessage As String
        Dim StackTrace As String
        Dim methodName As String
        Dim moduleName As String
        Dim descConst As String
        Dim additionalinfo As String
        Dim ConstantID As Integer
        Dim auditDataTable As String

        ' Every failure in here is swallowed, so logging never throws back into the caller's own
        ' error handling.
        Try

            ' A TraceableException supplies the root cause plus the module and method recorded
            ' where it was thrown. Any other exception is logged with UNKNOWN for both.
            If TypeOf exc Is TraceableException Then
                rootCauseMessage = DirectCast(exc, TraceableException).RootException.Message
                StackTrace = DirectCast(exc, TraceableException).RootException.StackTrace
                moduleName = DirectCast(exc, TraceableException).ModName
                methodName = DirectCast(exc, TraceableException).MethodName
                descConst = ""
                ' The user id travels in the ConstantID slot of the logging call.
                ConstantID = mworkQEnvironment.User_ID
                auditDataTable = ""
            Else
                rootCauseMessage = exc.Message
                StackTrace = exc.StackTrace
                moduleName = "UNKNOWN"
                methodName = "UNKNOWN"
                descConst = ""
                ConstantID = mworkQEnvironment.User_ID
                auditDataTable = ""
            End If

            Debug.WriteLine(rootCauseMessage)

            ' if session expired error then do not try to log it (prevents a loop because the logger service will also fail logging and send another error message to client)
            Dim containsSession As Boolean = rootCauseMessage.IndexOf("session", StringComparison.OrdinalIgnoreCase) <> -1
            ' Both words may appear anywhere and in any case. "Your SESSION has Expired" is
            ' skipped, while "Session closed" is still logged.
            Dim containsExpired As Boolean = rootCauseMessage.IndexOf("expired", StringComparison.OrdinalIgnoreCase) <> -1
            If containsSession AndAlso containsExpired Then
                Exit Function
            End If


            ' otherwise log the error
            logger = GetHTTPService(Of ILogger)(mworkQEnvironment.FrameworkURL & Constants.LOGGER_SERVICE)

            refId = logger.LogMessage(rootCauseMessage, StackTrace, moduleName, methodName, descConst, ConstantID, auditDataTable, mworkQEnvironment)


            Return refId

        Catch ex As Exception
            ' Else, eat the error
            logSeverity = 1
        Finally
            ' Runs on every path, including the early exit for session errors and a failed service
            ' call.
            Close(logger)
        End Try
    End Function

End Class
