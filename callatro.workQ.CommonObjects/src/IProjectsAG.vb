' Declares the WCF contract for Project objects: update, search and two reads, each taking a
' workQEnvironment and declaring AuthenticationException as a typed fault; IProjects extends it.
Imports System.ServiceModel
Imports System.Security
Imports System.Security.Authentication

#Region "Interface"
<ServiceContract()> _
Public Interface IProjectsAG
    Inherits IContractBase
#Region "Standard Methods"

    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function UpdateProject(ByVal Project As Project, ByVal workQEnvironment As workQEnvironment) As Project

    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function SearchProjects(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer)

    ''' <summary>
    ''' One Project comes back despite the plural name; SearchProjects returns a List(Of Integer)
    ''' and GetProjectsView a ProjectView.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function GetProjects(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Project

    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function GetProjectsView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As ProjectView

#End Region

End Interface
#End Region
