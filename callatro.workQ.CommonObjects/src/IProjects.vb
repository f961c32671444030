' Extends IProjectsAG, so the inherited project operations and GetProjectRoles, which takes an
' Integer and returns a DataSet, form one contract.
Imports System.ServiceModel
Imports System.Security
Imports System.Security.Authentication

#Region "Enumerations"

#End Region

#Region "Interface"
<ServiceContract()> _
Public Interface IProjects
    Inherits IProjectsAG

#Region "Standard Methods"

#End Region

#Region "Other Methods"

    <FaultContract(GetType(AuthenticationException))> _
    <OperationContract()> _
    Function GetProjectRoles(ByVal intPMID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet

#End Region

End Interface
#End Region
