Imports callatro.Common
Imports System.Runtime.Serialization 'Needed for Data Contract support
Imports System.ServiceModel          'Needed for the Channel Factory to serve the Service Proxy

''' <summary>
''' Group data object sent to the groups service as a data contract. Every DataMember is
''' IsRequired, so a serialized instance missing any of them fails to deserialize.
''' </summary>
<CLSCompliant(True), DataContract()> _
Public Class GroupAG : Inherits ObjectBase

#Region "Member Variables"

    Private mGroupTables As GroupSTDS
    Private mGroupAction As Enums.ObjectAction
    ''' <summary>
    ''' Fixed master table name. The MasterTableName setter never changes it.
    ''' </summary>
    Private mstrMasterTableName As String = "Group_Master"
    Private mworkQEnvironment As workQEnvironment

#End Region 'Member Variables

#Region "Constructor(s)"

    ''' <summary>
    ''' Creates an empty typed dataset, so Tables is never Nothing before a load or a Save.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try
            'Populate the Dataset with the Group Table
            Me.Tables = New GroupSTDS
        Catch ex As Exception
            'This is a non-hosted constructor. 
            'Use the Agency Environment stored in the system
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

    ''' <summary>
    ''' Chains to the parameterless constructor first, so the dataset exists before the
    ''' environment is stored.
    ''' </summary>
    Public Sub New(ByVal env As workQEnvironment)
        Me.New()
        Try
            'Set the Agency Environment
            Me.mworkQEnvironment = env
        Catch ex As Exception
            'This is a hosted constructor. 
            'Use the Agency Environment passed in
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

    ''' <summary>
    ''' The environment must be stored before loading, because GetGroups builds the service URL
    ''' from it.
    ''' </summary>
    Public Sub New(ByVal filter As Filter, ByVal env As workQEnvironment)
        Me.New(env)
        Try
            'Get the requested Groups
            Me.GetGroups(filter)
        Catch ex As Exception
            'This is a hosted constructor. 
            'Use the Agency Environment passed in
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

#End Region 'Constructor(s)

#Region "Property(ies)"

    ''' <summary>
    ''' The setter discards the value. A DataMember property needs a setter for serialization.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property MasterTableName() As String
        Get
            Return mstrMasterTableName
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Action() As Enums.ObjectAction
        Get
            Return mGroupAction
        End Get
        Set(ByVal value As Enums.ObjectAction)
            mGroupAction = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Tables() As GroupSTDS
        Get
            Return Me.mGroupTables
        End Get
        Set(ByVal value As GroupSTDS)
            Me.mGroupTables = value
        End Set
    End Property

    ''' <summary>
    ''' Supplies FrameworkURL for every service call. It must be set before GetGroups or Save.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property workQEnvironment() As workQEnvironment
        Get
            Return Me.mworkQEnvironment
        End Get
        Set(ByVal value As workQEnvironment)
            Me.mworkQEnvironment = value
        End Set
    End Property

#End Region 'Property(ies)

#Region "Method(s)"

#Region "Public Method(s)"

    ''' <summary>
    ''' Replaces Tables wholesale with the service result, discarding unsaved local edits.
    ''' </summary>
    Public Function GetGroups(ByVal filter As Filter) As Boolean
        Dim objService As IGroups = Nothing
        Try
            'Create the HTTP Service based on the Group Service Contract
            objService = ServiceFactory.GetHTTPService(Of IGroups)(Me.workQEnvironment.FrameworkURL & Constants.GROUPS_SERVICE)
            'Pass the current Group object to the Service and have the service return a dataset that is 
            'populated by the requested Groups
            Dim dsReturned As Group = objService.GetGroups(filter, Me.workQEnvironment)
            'Clean up
            objService.Close()
            'Replace the current Group object with the dataset returned by the service
            Me.Tables = dsReturned.Tables
            Return True
        Catch ex As Exception
            ' Close on the failure path too, so a failed call does not leave the channel open.
            If Not objService Is Nothing Then objService.Close()
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "GetGroups")
        End Try
    End Function

    ''' <summary>
    ''' Same over-limit flow as the other views. For example, 300 yielded and 100 returned asks
    ''' about the remaining 200.
    ''' </summary>
    Public Shared Function GetView(ByVal filter As Filter, ByVal env As workQEnvironment) As GroupView
        Dim objService As IGroupsAG = Nothing
        Try
            objService = ServiceFactory.GetHTTPService(Of IGroups)(env.FrameworkURL & Constants.GROUPS_SERVICE)
            Dim dvReturnedView As GroupView = objService.GetGroupsView(filter, env)
            'Despite our best efforts to limit search returns, some searches will have result sets that exceed our 
            'quantity treshold because we haven't yet thought of filtering those searches
            If dvReturnedView.ResultsOverLimit = True Then
                If MsgBox("Current Group search has yielded " & dvReturnedView.QtyResultsYielded & " results." & System.Environment.NewLine & _
                       dvReturnedView.QtyResultsReturned & " were returned." & System.Environment.NewLine & _
                       "Do you want to get the remaining " & dvReturnedView.QtyResultsYielded - dvReturnedView.QtyResultsReturned & " from the server?", _
                       vbQuestion + vbYesNo, "Search limit exceeded threshold") = MsgBoxResult.Yes Then
                    ' Set only for the second request and reset afterwards, because the filter
                    ' belongs to the caller.
                    filter.ReturnAllResults = True
                    Try
                        dvReturnedView.DataCache.Merge(objService.GetGroupsView(filter, env).DataCache)
                    Finally
                        filter.ReturnAllResults = False
                    End Try
                End If
            End If

            dvReturnedView.DataCache.Merge(dvReturnedView.DataCache)
            objService.Close()
            Return dvReturnedView
        Catch ex As Exception
            If Not objService Is Nothing Then objService.Close()
            Throw New TraceableException(ex, env, "Group", "GetView")
        End Try
    End Function

    ''' <summary>
    ''' Unlike the contact and document Save, no tables are stripped, so the whole dataset goes
    ''' to the service. AcceptChanges then marks the returned rows Unchanged.
    ''' </summary>
    Public Function Save() As Boolean
        Dim objService As IGroupsAG = Nothing
        Try
            'Create the HTTP Service based on the Group Service Contract
            objService = ServiceFactory.GetHTTPService(Of IGroups)(Me.workQEnvironment.FrameworkURL & Constants.GROUPS_SERVICE)
            'Pass the current Group object to the Service and have the service return a dataset that is 
            'updated with the new or existing Group
            Dim dsReturned As Group = objService.UpdateGroup(Me, Me.workQEnvironment)
            'Replace the current Group object with the dataset returned by the service
            Me.Tables = dsReturned.Tables
            'Accept any changes the server has made to the dataset
            Me.Tables.AcceptChanges()
            'Clean up
            objService.Close()
            Return True
        Catch ex As Exception
            If Not objService Is Nothing Then
                ' The state check avoids closing a channel that is already closed.
                If Not objService.GetState = ServiceModel.CommunicationState.Closed Then objService.Close()
            End If
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "Save")
        End Try
    End Function

#End Region 'Public Method(s)

#End Region 'Method(s)

    Enum FilterColumns
        GroupDesc
    End Enum
End Class
