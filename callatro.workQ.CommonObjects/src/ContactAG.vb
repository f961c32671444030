Imports callatro.Common
Imports System.Runtime.Serialization 'Needed for Data Contract support
Imports System.ServiceModel          'Needed for the Channel Factory to serve the Service Proxy

''' <summary>
''' Contact data object sent to the contacts service as a data contract. Every DataMember is
''' marked IsRequired, so a serialized instance missing any of them fails to deserialize.
''' </summary>
<DataContract(), CLSCompliant(True)> _
Public Class ContactAG : Inherits ObjectBase

#Region "Member Variables"

    Private mContactTables As ContactSTDS
    Private mContactAction As Enums.ObjectAction
    ''' <summary>
    ''' Fixed master table name. The MasterTableName setter never changes it.
    ''' </summary>
    Private mstrMasterTableName As String = "Contact_Master"
    Private mworkQEnvironment As workQEnvironment

#End Region 'Member Variables

#Region "Constructor(s)"

    ''' <summary>
    ''' Creates an empty typed dataset, so Tables is never Nothing before a load or a Save.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try
            'Populate the Dataset with the Contact Table
            Me.Tables = New ContactSTDS
        Catch ex As Exception
            'This is a non-hosted constructor. 
            'Use the Agency Environment stored in the system
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

    ''' <summary>
    ''' Chains to the parameterless constructor first, so the empty dataset exists before the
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
    ''' The environment must be stored before loading, because GetContacts builds the service
    ''' URL from it.
    ''' </summary>
    Public Sub New(ByVal filter As Filter, ByVal env As workQEnvironment)
        Me.New(env)
        Try
            'Get the requested Contacts
            Me.GetContacts(filter)
        Catch ex As Exception
            'This is a hosted constructor. 
            'Use the Agency Environment passed in
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

#End Region 'Constructor(s)

#Region "Method(s)"

#Region "Public Shared Method(s)"

    ''' <summary>
    ''' Replaces Tables wholesale with the service result, so any unsaved local edits are
    ''' discarded.
    ''' </summary>
    Public Function GetContacts(ByVal filter As Filter) As Boolean
        Dim objService As IContacts = Nothing
        Try
            'Create the HTTP Service based on the Contact Service Contract
            objService = ServiceFactory.GetHTTPService(Of IContacts)(Me.workQEnvironment.FrameworkURL & Constants.CONTACTS_SERVICE)
            'Pass the current Contact object to the Service and have the service return a dataset that is 
            'populated by the requested Contacts
            Dim dsReturned As Contact = objService.GetContacts(filter, Me.workQEnvironment)
            'Clean up
            objService.Close()
            'Replace the current Contact object with the dataset returned by the service
            Me.Tables = dsReturned.Tables
            Return True
        Catch ex As Exception
            ' Close on the failure path too, so a failed call does not leave the channel open.
            If Not objService Is Nothing Then objService.Close()
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "GetContacts")
        End Try
    End Function

    ''' <summary>
    ''' Fetches a search view. When the server reports more matches than it returned, it asks
    ''' the user whether to fetch the rest. The message box blocks until the user answers.
    ''' </summary>
    Public Shared Function GetView(ByVal filter As Filter, ByVal env As workQEnvironment) As ContactView
        Dim objService As IContactsAG = Nothing
        Try
            objService = ServiceFactory.GetHTTPService(Of IContacts)(env.FrameworkURL & Constants.CONTACTS_SERVICE)
            Dim dvReturnedView As ContactView = objService.GetContactsView(filter, env)
            'Despite our best efforts to limit search returns, some searches will have result sets that exceed our 
            'quantity treshold because we haven't yet thought of filtering those searches
            If dvReturnedView.ResultsOverLimit = True Then
                ' For example, 1500 yielded and 500 returned asks about the remaining 1000.
                If MsgBox("Current Contact search has yielded " & dvReturnedView.QtyResultsYielded & " results." & System.Environment.NewLine & _
                       dvReturnedView.QtyResultsReturned & " were returned." & System.Environment.NewLine & _
                       "Do you want to get the remaining " & dvReturnedView.QtyResultsYielded - dvReturnedView.QtyResultsReturned & " from the server?", _
                       vbQuestion + vbYesNo, "Search limit exceeded threshold") = MsgBoxResult.Yes Then
                    ' The flag is set only for the second request and then reset, because the
                    ' filter belongs to the caller and later searches should stay limited.
                    filter.ReturnAllResults = True
                    ' The full result is merged into the partial cache. Whether overlapping
                    ' rows collapse or duplicate depends on the primary keys defined on the
                    ' view tables.
                    Try
                        dvReturnedView.DataCache.Merge(objService.GetContactsView(filter, env).DataCache)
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
            Throw New TraceableException(ex, env, "Contact", "GetView")
        End Try
    End Function

    ''' <summary>
    ''' Builds a filter matching Address.Contact_ID to the given contact and returns the address
    ''' search view.
    ''' </summary>
    Public Overridable Function GetAddresssView(ByVal intContact_ID As Integer, ByVal env As workQEnvironment) As AddressView
        Try
            'Create a filter for addresss related to the current Contact
            Dim filter As Filter
            filter = New Filter
            filter.MasterTableName = "Address"

            filter.Params.Add("Address.Contact_ID", KeyOpValuePair.Operators.Equals, intContact_ID, KeyOpValuePair.AvailableDataTypes.Text)

            Return AddressAG.GetView(filter, env)
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Contact", "GetAddresssView")
        End Try
    End Function

    ''' <summary>
    ''' Unlike GetAddresssView, this loads a full Address object through its own GetAddresss
    ''' call.
    ''' </summary>
    Public Overridable Function GetAddresssObject(ByVal intContact_ID As Integer, ByVal env As workQEnvironment) As Address
        Try
            'Create a filter for addresss related to the current Contact
            Dim filter As Filter
            Dim objAddresss As Address
            filter = New Filter
            objAddresss = New Address(env)
            filter.MasterTableName = "Address"

            filter.Params.Add("Address.Contact_ID", KeyOpValuePair.Operators.Equals, intContact_ID, KeyOpValuePair.AvailableDataTypes.Text)

            objAddresss.GetAddresss(filter)
            Return objAddresss
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Contact", "GetAddressObjects")
        End Try
    End Function

    ''' <summary>
    ''' Filters Note_Master on the contact's ID and returns the notes search view.
    ''' </summary>
    Public Shared Function GetNotesView(ByVal intContact_ID As Integer, ByVal env As workQEnvironment) As NoteView
        Try
            'Create a filter for notes related to the current Contact
            Dim filter As Filter
            filter = New Filter
            filter.MasterTableName = "Note_Master"

            filter.Params.Add("Note_Master.Contact_ID", KeyOpValuePair.Operators.Equals, intContact_ID, KeyOpValuePair.AvailableDataTypes.Text)

            Return NoteAG.GetView(filter, env)
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Contact", "GetNotesView")
        End Try
    End Function

    ''' <summary>
    ''' Loads a full Note object for the contact rather than a search view.
    ''' </summary>
    Public Shared Function GetNotesObject(ByVal intContact_ID As Integer, ByVal env As workQEnvironment) As Note
        Try
            'Create a filter for notes related to the current Contact
            Dim filter As Filter = New Filter
            Dim objNotes As Note = New Note(env)
            filter.MasterTableName = "Note_Master"

            filter.Params.Add("Note_Master.Contact_ID", KeyOpValuePair.Operators.Equals, intContact_ID, KeyOpValuePair.AvailableDataTypes.Text)

            objNotes.GetNotes(filter)
            Return objNotes
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Contact", "GetNotesView")
        End Try
    End Function

    ''' <summary>
    ''' Filters Attachment_Master on the contact's ID and returns the attachment search view.
    ''' </summary>
    Public Shared Function GetAttachmentsView(ByVal intContact_ID As Integer, ByVal env As workQEnvironment) As AttachmentView
        Try
            'Create a filter for attachments related to the current Contact
            Dim filter As Filter
            filter = New Filter
            filter.MasterTableName = "Attachment_Master"

            filter.Params.Add("Attachment_Master.Contact_ID", KeyOpValuePair.Operators.Equals, intContact_ID, KeyOpValuePair.AvailableDataTypes.Text)

            Return AttachmentAG.GetView(filter, env)
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Contact", "GetAttachmentsView")
        End Try
    End Function

    ''' <summary>
    ''' Loads a full Attachment object for the contact rather than a search view.
    ''' </summary>
    Public Shared Function GetAttachmentsObject(ByVal intContact_ID As Integer, ByVal env As workQEnvironment) As Attachment
        Try
            'Create a filter for attachments related to the current Contact
            Dim objAttachments As Attachment
            Dim filter As Filter = New Filter
            objAttachments = New Attachment(env)
            filter.MasterTableName = "Attachment_Master"

            filter.Params.Add("Attachment_Master.Contact_ID", KeyOpValuePair.Operators.Equals, intContact_ID, KeyOpValuePair.AvailableDataTypes.Text)

            objAttachments.GetAttachments(filter)
            Return objAttachments
        Catch ex As Exception
            Throw New TraceableException(ex, env, "Contact", "GetAttachmentsView")
        End Try
    End Function

#End Region 'Public Shared Method(s)

#Region "Public Method(s)"

    ''' <summary>
    ''' Sends this object to the service and adopts the dataset it returns. The lookup tables
    ''' are stripped before sending and restored afterwards.
    ''' </summary>
    Public Function Save() As Boolean
        Dim objService As IContactsAG = Nothing
        Try
            'Create the HTTP Service based on the Contact Service Contract
            objService = ServiceFactory.GetHTTPService(Of IContacts)(Me.workQEnvironment.FrameworkURL & Constants.CONTACTS_SERVICE)

            'Clear our Ancillary Detail Tables so we don't send the entire ancillary tables back to the server
            'This is being done because Silverlight is sent the server dataset whether it's needed or not. In WinForms
            'the user control would only be sent those parts of the dataset it really needs. 
            'However, this example uses Silverlight and therefore a lot of useless data is being passed back to the server
            Dim dtBusiness_Cat As DataTable = Me.Tables.Business_Category.Copy()
            ' Copy must come before Clear, because the copies are the only place the lookup
            ' rows survive the round trip. Clear removes rows without marking them Deleted, so
            ' no deletions go to the server.
            Me.Tables.Business_Category.Clear()
            Dim dtClient_Cat As DataTable = Me.Tables.Client_Category.Copy()
            Me.Tables.Client_Category.Clear()
            Dim dtUser_Master As DataTable = Me.Tables.User_Master.Copy()
            Me.Tables.User_Master.Clear()
            Dim dtContact_Methods As DataTable = Me.Tables.Contact_Methods.Copy()
            Me.Tables.Contact_Methods.Clear()
            Dim dtGender As DataTable = Me.Tables.Gender.Copy()
            Me.Tables.Gender.Clear()
            Dim dtTitle As DataTable = Me.Tables.Title.Copy()
            Me.Tables.Title.Clear()
            Dim dtSource As DataTable = Me.Tables.Source.Copy()
            Me.Tables.Source.Clear()
            Dim dtBusiness As DataTable = Me.Tables.Business_Master.Copy()
            Me.Tables.Business_Master.Clear()
            Dim dtGroup_Master As DataTable = Me.Tables.Group_Master.Copy()
            Me.Tables.Group_Master.Clear()
            Dim dtRole_Master As DataTable = Me.Tables.Role_Master.Copy()
            Me.Tables.Role_Master.Clear()


            'Pass the current Contact object to the Service and have the service return a dataset that is 
            'updated with the new or existing Contact
            Try
                Dim dsReturned As Contact = objService.UpdateContact(Me, Me.workQEnvironment)
                'Replace the current Contact object with the dataset returned by the service
                Me.Tables = dsReturned.Tables
            Finally
                'Repopulate the Ancillary tables with all available values
                ' Runs when the update throws too, and then puts the rows back into the cleared tables.
                Me.Tables.Business_Category.Merge(dtBusiness_Cat)
                ' These merges must run after Tables is replaced above. Merged into the old
                ' dataset, the restored rows would be discarded with it.
                Me.Tables.Client_Category.Merge(dtClient_Cat)
                Me.Tables.User_Master.Merge(dtUser_Master)
                Me.Tables.Contact_Methods.Merge(dtContact_Methods)
                Me.Tables.Gender.Merge(dtGender)
                Me.Tables.Title.Merge(dtTitle)
                Me.Tables.Source.Merge(dtSource)
                Me.Tables.Business_Master.Merge(dtBusiness)
                Me.Tables.Group_Master.Merge(dtGroup_Master)
                Me.Tables.Role_Master.Merge(dtRole_Master)
            End Try

            'Accept any changes the server has made to the dataset
            Me.Tables.AcceptChanges()

            ' AcceptChanges has already run after the merges, so the restored lookup rows are
            ' marked Unchanged too.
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

#Region "Property(ies)"

    ''' <summary>
    ''' The setter discards the value. A DataMember property needs a setter for serialization,
    ''' and the table name stays fixed.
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
            Return mContactAction
        End Get
        Set(ByVal value As Enums.ObjectAction)
            mContactAction = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the live dataset, so callers edit it in place before Save.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property Tables() As ContactSTDS
        Get
            Return Me.mContactTables
        End Get
        Set(ByVal value As ContactSTDS)
            Me.mContactTables = value
        End Set
    End Property

    ''' <summary>
    ''' Supplies FrameworkURL for every service call. It must be set before GetContacts or Save.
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

    Enum FilterColumns
        BusinessCat_ID
        Business_ID
        BusinessName
        CCat_ID
        Contact_ID
        FullName
        PrefContact_ID
        Gender_ID
        Role_ID
        Source_ID
        Title_ID
        UserFullName
        GroupDesc
    End Enum

End Class 'ContactAG
