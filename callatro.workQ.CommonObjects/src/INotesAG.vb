' Declares the WCF contract for Note objects: update, search and two reads, each taking a
' workQEnvironment and declaring AuthenticationException as a typed fault.
Imports System.ServiceModel
Imports System.Security
Imports System.Security.Authentication

#Region "Public Enumerations"

#End Region

#Region "Interface"
<ServiceContract()> _
Public Interface INotesAG
    Inherits IContractBase

#Region "Standard Methods"
    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function UpdateNote(ByVal Note As Note, ByVal workQEnvironment As workQEnvironment) As Note

    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function SearchNotes(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer)

    ''' <summary>
    ''' One Note comes back despite the plural name; SearchNotes returns a List(Of Integer) and
    ''' GetNotesView a NoteView.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function GetNotes(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As Note

    <OperationContract()> _
    <FaultContract(GetType(AuthenticationException))> _
    Function GetNotesView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As NoteView

#End Region

#Region "Other Methods"

#End Region

End Interface

#End Region
