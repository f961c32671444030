' Declares the WCF contract for custom objects: the usual update, search and two reads, plus a
' derivation lookup by object name, the user's applications as a String-to-String dictionary, and
' a delete by object name and ID. Every member declares both AuthenticationException and
' InvalidOperationException as typed faults, so clients can catch either as FaultException of that
' type.
Imports System.ServiceModel
Imports System.Security
Imports System.Security.Authentication

#Region "Interface"
<ServiceContract()> _
Public Interface ICustomObjects
    Inherits IContractBase

#Region "Standard Methods"
    <FaultContract(GetType(AuthenticationException))> _
    <FaultContract(GetType(System.InvalidOperationException))> _
    <OperationContract()> _
    Function UpdateCustomObject(ByVal [CustomObject] As CustomObject, ByVal workQEnvironment As workQEnvironment) As [CustomObject]

    <FaultContract(GetType(AuthenticationException))> _
    <FaultContract(GetType(System.InvalidOperationException))> _
    <OperationContract()> _
    Function SearchCustomObjects(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer)

    <FaultContract(GetType(AuthenticationException))> _
    <FaultContract(GetType(System.InvalidOperationException))> _
    <OperationContract()> _
    Function GetCustomObjects(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As [CustomObject]

    <FaultContract(GetType(AuthenticationException))> _
    <FaultContract(GetType(System.InvalidOperationException))> _
    <OperationContract()> _
    Function GetCustomObjectsView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As CustomObjectView

#End Region

#Region "Other Methods"

    ''' <summary>
    ''' The derivation comes back as a single String for the given object name.
    ''' </summary>
    <FaultContract(GetType(AuthenticationException))> _
    <FaultContract(GetType(System.InvalidOperationException))> _
    <OperationContract()> _
    Function GetObjectDerivation(ByVal strObjectName As String, ByVal workQEnvironment As workQEnvironment) As String

    <FaultContract(GetType(AuthenticationException))> _
    <FaultContract(GetType(System.InvalidOperationException))> _
    <OperationContract()> _
    Function GetUserApplications(ByVal workQEnvironment As workQEnvironment) As Dictionary(Of String, String)

    ''' <summary>
    ''' Deletion needs the object name as well as the Integer ID, and only True or False comes back.
    ''' </summary>
    <FaultContract(GetType(AuthenticationException))> _
    <FaultContract(GetType(System.InvalidOperationException))> _
    <OperationContract()> _
    Function DeleteCustomObject(ByVal strObjectName As String, ByVal intID As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean

#End Region

End Interface
#End Region
