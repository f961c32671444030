' Declares the WCF contract for logging: recording a message with its stack trace and context,
' writing a log line, creating a named log and listing logs. Each operation takes a
' workQEnvironment, and none declares a typed fault.
Imports System.ServiceModel
Imports System.Security
Imports System.Security.Authentication

#Region "Public Enumerations"

#End Region

#Region "Interface"
<ServiceContract()> _
Public Interface ILogger
    Inherits IContractBase

#Region "Standard Methods"
    <OperationContract()> _
    Function LogMessage(ByVal strMessage As String, ByVal strStackTrace As String, ByVal strModuleName As String, ByVal strMethodName As String, ByVal strXmlAppState As String, ByVal intUserID As Integer, ByVal strwQVersion As String, ByVal workQEnvironment As workQEnvironment) As Integer
#End Region

    ''' <summary>
    ''' Regions only group source, so the three operations outside the region belong to the contract
    ''' just as LogMessage does.
    ''' </summary>
    <OperationContract()> Function WriteLog(ByVal strMessage As String, ByVal strModuleName As String, ByVal strRoutineName As String, ByVal workQEnvironment As workQEnvironment) As Boolean
    <OperationContract()> Function CreateNewLog(ByVal strLogName As String, ByVal workQEnvironment As workQEnvironment) As Boolean
    <OperationContract()> Function GetAvailableLogs(ByVal workQEnvironment As workQEnvironment) As DataSet

End Interface
#End Region
