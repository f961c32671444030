' Declares the WCF contract for licences and sessions: turning a login into a workQEnvironment,
' validating or checking that environment, reading licence counts and connector sync data, and
' adding licences and logins. Only GetLicenceEnvironment and ValidateSession declare
' AuthenticationException as a typed fault.
Imports System.ServiceModel
Imports System.Security
Imports System.Security.Authentication

#Region "Interface"
<ServiceContract()> _
Public Interface ILicence
    Inherits IContractBase

#Region "Standard Methods"
    ''' <summary>
    ''' Takes credentials and the calling assembly name but no environment, and returns a
    ''' workQEnvironment.
    ''' </summary>
    <FaultContract(GetType(AuthenticationException))> _
    <OperationContract()> _
    Function GetLicenceEnvironment(ByVal strLoginName As String, ByVal strPassword As String, ByVal strCallingExecutingAssembly As String) As workQEnvironment

    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function ValidateSession(ByVal wQEnvironment As workQEnvironment) As workQEnvironment

    ''' <summary>
    ''' Answers only True or False, where ValidateSession returns a workQEnvironment, and declares
    ''' no typed fault.
    ''' </summary>
    <OperationContract()> _
    Function CheckSession(ByVal wQEnvironment As workQEnvironment) As Boolean

    <OperationContract()> _
    Function GetAvailableLicences(ByVal intLM_ID As Integer, ByVal wQEnvironment As workQEnvironment) As DataSet

    <OperationContract()> _
    Function GetAuxLicenceCount(ByVal intLM_ID As Integer, ByVal wQEnvironment As workQEnvironment) As DataSet

    ''' <summary>
    ''' Neither this operation nor GetConnectorSyncList takes any parameter.
    ''' </summary>
    <OperationContract()> _
    Function GetAllValidworkQLicences() As DataSet

    <OperationContract()> _
    Function GetConnectorSyncList() As DataSet

    <OperationContract()> _
    Function UpdateConnectorSyncDate(ByVal intLicence_ID As Integer, ByVal strConnectorAssembly As String, ByVal dteDateLastSynced As Date, ByVal wQEnvironment As workQEnvironment) As Boolean

    ''' <summary>
    ''' Takes no workQEnvironment; all licence details come in as parameters, and a DataSet is
    ''' returned.
    ''' </summary>
    <OperationContract()> _
    Function AddworkQLicence(ByVal strKey As String, ByVal strLicenceName As String, ByVal strLicenceTypeCode As String, ByVal dteStartDate As Date, _
                            ByVal dteExpiryDate As Date, ByVal boolPerpetual As Boolean, ByVal intStudioCnt As Integer, _
                            ByVal intMonitorCnt As Integer, ByVal strLoginName As String, ByVal strLastName As String) As DataSet

    <OperationContract()> _
    Function AddworkQLogin(ByVal strUserName As String, ByVal strPassword As String, ByVal workQEnvironment As workQEnvironment) As Integer
#End Region

End Interface
#End Region
