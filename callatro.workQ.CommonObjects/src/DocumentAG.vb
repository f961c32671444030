#Region "Imports Statements"

Imports callatro.Common
Imports System.ServiceModel          'Needed for the Channel Factory to serve the Service Proxy
Imports System.Runtime.Serialization 'Needed for Data Contract support

#End Region 'Imports Statements

''' <summary>
''' Document data object sent to the documents service as a data contract. Every DataMember is
''' IsRequired, so a serialized instance missing any of them fails to deserialize.
''' </summary>
<DataContract(), CLSCompliant(True)> _
Public Class DocumentAG : Inherits ObjectBase

    '--------------------------------------------------------------------------------------------------------------
    '
#Region "Member Variables"

    Private mDocumentTables As DocumentSTDS
    Private mDocumentAction As Enums.ObjectAction
    ''' <summary>
    ''' Fixed master table name. The MasterTableName setter never changes it.
    ''' </summary>
    Private mstrMasterTableName As String = "Document"
    Private mworkQEnvironment As workQEnvironment

#End Region 'Member Variables

    '--------------------------------------------------------------------------------------------------------------
    '
#Region "Constructor(s)"

    ''' <summary>
    ''' Creates an empty typed dataset, so Tables is never Nothing before a load or a Save.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try
            'Populate the Dataset with Document Table
            Me.Tables = New DocumentSTDS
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
    ''' The environment must be stored before loading, because GetDocuments builds the service
    ''' URL from it.
    ''' </summary>
    Public Sub New(ByVal filter As Filter, ByVal env As workQEnvironment)
        Me.New(env)
        Try
            'Get the requested documents
            Me.GetDocuments(filter)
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
            Return mDocumentAction
        End Get
        Set(ByVal value As Enums.ObjectAction)
            mDocumentAction = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Tables() As DocumentSTDS
        Get
            Return Me.mDocumentTables
        End Get
        Set(ByVal value As DocumentSTDS)
            Me.mDocumentTables = value
        End Set
    End Property

    ''' <summary>
    ''' Supplies FrameworkURL for every service call. It must be set before GetDocuments or
    ''' Save.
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

    '--------------------------------------------------------------------------------------------------------------
    '
#Region "Method(s)"

    ''' <summary>
    ''' Replaces Tables wholesale with the service result, discarding unsaved local edits.
    ''' </summary>
    Public Function GetDocuments(ByVal filter As Filter) As Boolean

        Dim objService As IDocuments = Nothing
        Try
            'Create the HTTP Service based on the Document Service Contract
            objService = ServiceFactory.GetHTTPService(Of IDocuments)(Me.workQEnvironment.FrameworkURL & Constants.DOCUMENTS_SERVICE)
            'Pass the current Document object to the Service and have the service return a dataset that is 
            'populated by the requested Documents
            Dim dsReturned As Document = objService.GetDocuments(filter, Me.workQEnvironment)
            'Clean up
            objService.Close()
            'Replace the current Document object with the dataset returned by the service
            Me.Tables = dsReturned.Tables
            Return True
        Catch ex As Exception
            ' Close on the failure path too, so a failed call does not leave the channel open.
            If Not objService Is Nothing Then objService.Close()
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "GetDocuments")
        End Try

    End Function

    ''' <summary>
    ''' Same over-limit flow as the other views. For example, 800 yielded and 200 returned asks
    ''' about the remaining 600.
    ''' </summary>
    Public Shared Function GetView(ByVal filter As Filter, ByVal env As workQEnvironment) As DocumentView
        Dim objService As IDocumentsAG = Nothing
        Try
            objService = ServiceFactory.GetHTTPService(Of IDocuments)(env.FrameworkURL & Constants.DOCUMENTS_SERVICE)
            Dim dvReturnedView As DocumentView = objService.GetDocumentsView(filter, env)
            'Despite our best efforts to limit search returns, some searches will have result sets that exceed our 
            'quantity treshold because we haven't yet thought of filtering those searches
            If dvReturnedView.ResultsOverLimit = True Then
                If MsgBox("Current Document search has yielded " & dvReturnedView.QtyResultsYielded & " results." & System.Environment.NewLine & _
                       dvReturnedView.QtyResultsReturned & " were returned." & System.Environment.NewLine & _
                       "Do you want to get the remaining " & dvReturnedView.QtyResultsYielded - dvReturnedView.QtyResultsReturned & " from the server?", _
                       vbQuestion + vbYesNo, "Search limit exceeded threshold") = MsgBoxResult.Yes Then
                    ' Set only for the second request and reset afterwards, because the filter
                    ' belongs to the caller.
                    filter.ReturnAllResults = True
                    Try
                        dvReturnedView.DataCache.Merge(objService.GetDocumentsView(filter, env).DataCache)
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
            Throw New TraceableException(ex, env, "Document", "GetView")
        End Try
    End Function


    ''' <summary>
    ''' Only Group_Master is stripped before sending, and it is restored after the service's
    ''' dataset replaces Tables.
    ''' </summary>
    Public Function Save() As Boolean
        Dim objService As IDocumentsAG = Nothing

        Try

            'Create the HTTP Service based on the Document Service Contract
            objService = ServiceFactory.GetHTTPService(Of IDocuments)(Me.workQEnvironment.FrameworkURL & Constants.DOCUMENTS_SERVICE)


            'Clear our Ancillary Detail Tables so we don't send the entire ancillary tables back to the server
            'This is being done because Silverlight is sent the server dataset whether it's needed or not. In WinForms
            'the user control would only be sent those parts of the dataset it really needs. 
            'However, this example uses Silverlight and therefore a lot of useless data is being passed back to the server
            Dim dtGroup_Master As DataTable = Me.Tables.Group_Master.Copy()
            ' Copy must come before Clear. Clear removes rows without marking them Deleted, so
            ' the server sees no deletions.
            Me.Tables.Group_Master.Clear()


            'Pass the current Document object to the Service and have the service return a dataset that is 
            'updated with the new or existing Document
            Try
                Dim dsReturned As Document = objService.UpdateDocument(Me, Me.workQEnvironment)
                'Replace the current Document object with the dataset returned by the service
                Me.Tables = dsReturned.Tables
            Finally
                'Repopulate the Ancillary tables with all available values
                ' Runs when the update throws too, and then puts the rows back into the cleared tables.
                Me.Tables.Group_Master.Merge(dtGroup_Master)
            End Try


            'Accept any changes the server has made to the dataset
            Me.Tables.AcceptChanges()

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

#End Region 'Method(s)

    Enum FilterColumns
        GroupDesc
    End Enum

End Class
