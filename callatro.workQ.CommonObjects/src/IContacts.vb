' Extends IContactsAG, so a service bound to this contract exposes the inherited contact
' operations plus CreateLoginForContact.
Imports System.ServiceModel
Imports System.Security
Imports System.Security.Authentication

#Region "Public Enumerations"

#End Region

#Region "Interface"
<ServiceContract()> _
Public Interface IContacts
    Inherits IContactsAG

#Region "Standard Methods"

    ''' <summary>
    ''' Besides AuthenticationException, two licence-limit faults are declared, which clients can
    ''' catch as FaultException of that type.
    ''' </summary>
    <FaultContract(GetType(AuthenticationException))> _
    <FaultContract(GetType(StudioLicenceExceededException))> _
    <FaultContract(GetType(ProcMonitorLicenceExceededException))> _
    <OperationContract()> _
    Function CreateLoginForContact(ByVal intContact_ID As Integer, ByVal strUserName As String, ByVal strPassword As String, ByVal workQEnvironment As workQEnvironment) As Integer

#End Region

#Region "Other Methods"

#End Region

End Interface
#End Region
