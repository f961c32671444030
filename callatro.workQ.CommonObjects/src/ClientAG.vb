' Two classes share one pattern here. ClientAGView keeps a client result cache and exposes a
' DataView over its first table. Search asks the clients service for matching IDs and narrows the
' view to them, and SearchString narrows it by text across the readable columns. ClientAG works as
' BusinessAG does, but for clients: typed tables are loaded and saved through the clients service,
' a shared view loader has an over-limit prompt, and shared helpers look up addresses, notes and
' attachments by Client_ID. IDFilter and SearchString both write the same RowFilter, so whichever
' ran last decides what View shows, and assigning DataCache builds a fresh view with no filter.
Imports System.Runtime.Serialization

<CLSCompliant(True)> <DataContract()> Public Class ClientAGView
    Inherits ResultsView

#Region "Declarations"

    Private mClientViewSTDS As ClientViewSTDS
    ''' <summary>
    ''' Rebuilt by every DataCache assignment. IDFilter and SearchString only change its RowFilter,
    ''' so they need a DataCache to have been set first, which the constructor does.
    ''' </summary>
    Private mdvDataView As System.Data.DataView
    Private mlstIDFilter As List(Of Integer)
    Private mstrSearchString As String

#End Region

#Region "Enums"

#End Region

#Region "Constructors"

    Public Sub New()
        Try
            DataCache = New ClientViewSTDS
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Returns the same DataView object until DataCache is replaced. Holders of it see filter
    ''' changes at once, but they must read View again after a new DataCache.
    ''' </summary>
    Public ReadOnly Property View() As System.Data.DataView
        Get
            Return mdvDataView
        End Get
    End Property

    ''' <summary>
    ''' Runs the search on the server and applies the returned ID list through IDFilter. Only rows
    ''' already in DataCache whose first-column value is in the list stay visible. The server
    ''' supplies IDs, not rows.
    ''' </summary>
    Public Sub Search(ByVal filter As Filter, ByVal env As workQEnvironment)

        Dim objService As IClientsAG = Nothing

        Try

            objService = Common.ServiceFactory.GetHTTPService(Of IClients)(env.FrameworkURL & Constants.CLIENTS_SERVICE)
            IDFilter = objService.SearchClients(filter, env)
            objService.Close()

        Catch ex As Exception
            If objService IsNot Nothing Then objService.Close()
            Throw New TraceableException(ex, env, Me, "Search")
        End Try

    End Sub

#End Region

#Region "Properties"

    <DataMember(IsRequired:=True)> Public Overloads Property DataCache() As ClientViewSTDS
        Get
            Return mClientViewSTDS
        End Get
        Set(ByVal value As ClientViewSTDS)
            mClientViewSTDS = value
            ' DataViewRowState.OriginalRows shows unchanged rows plus the original versions of
            ' modified and deleted rows. Rows added to the cache and not yet accepted do not
            ' appear.
            mdvDataView = New System.Data.DataView(DataCache.Tables(0), "", "", System.Data.DataViewRowState.OriginalRows)
        End Set
    End Property

    Public Property IDFilter() As List(Of Integer)
        Get
            Return mlstIDFilter
        End Get
        Set(ByVal value As List(Of Integer))
            mlstIDFilter = value
            Dim strRowFilter As String = ""

            ' Each ID becomes an equality test on the first column of the first table. For
            ' example, with that column named Key and IDs 3 and 7, the loop builds "Key = 3 OR Key
            ' = 7 OR " and the trim leaves "Key = 3 OR Key = 7". A duplicate ID just repeats a
            ' term.
            For Each item In mlstIDFilter
                strRowFilter &= DataCache.Tables(0).Columns(0).ColumnName & " = " & item & " OR "
            Next

            ' This strips the trailing " OR " (4 characters). An empty list gives a filter
            ' that matches no rows.
            If strRowFilter.Length = 0 Then strRowFilter = "1 = 0" Else strRowFilter = strRowFilter.Remove(strRowFilter.Length - 4)
            mdvDataView.RowFilter = strRowFilter
        End Set
    End Property

    Public Property SearchString() As String
        Get
            Return mstrSearchString
        End Get
        Set(ByVal value As String)
            mstrSearchString = value

            Dim strRowFilter As String = ""
            ' Quotes are doubled so the text stays inside the LIKE literal, and wildcards and
            ' brackets are bracketed so they match literally. Nothing counts as empty and gives
            ' '%%', which matches every non-null value.
            Dim strSafeSearch As String = EscapeLikeValue(mstrSearchString)

            For Each oColumn As System.Data.DataColumn In DataCache.Tables(0).Columns
                ' Only String and Integer columns are searched, and any column whose name contains
                ' "_ID" is skipped. Contains is case-sensitive, so a name with "_id" in lower case
                ' is still searched. Convert turns integer values into text, so searching 12
                ' matches 4123.
                If (oColumn.DataType Is GetType(String) Or oColumn.DataType Is GetType(Integer)) And Not oColumn.ColumnName.Contains("_ID") Then
                    strRowFilter &= "Convert([" & oColumn.ColumnName & "], 'System.String') LIKE '%" & strSafeSearch & "%' OR "
                End If
            Next

            ' Cuts the final " OR " so the terms join into one expression. A row passes when any
            ' searched column contains the text.
            strRowFilter = strRowFilter.Remove(strRowFilter.Length - 4)
            mdvDataView.RowFilter = strRowFilter
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Same flow as BusinessAG, with Client_Category in place of Business_Category and the clients
''' service constant in place of the businesses one.
''' </summary>
<CLSCompliant(True)> <DataContract()> Public Class ClientAG
    Inherits ObjectBase


#Region "Declarations"

    Private mClientTables As ClientSTDS
    Private mClientAction As Enums.ObjectAction

    Private mstrMasterTableName As String = "Client_Master"
    Private mworkQEnvironment As workQEnvironment

#End Region

#Region "Enums"

    Public Enum FilterColumns As Integer
        CCat_ID
        GroupDesc
    End Enum

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Creates empty tables. The environment stays Nothing until New(env) or the property sets it,
    ''' and both GetClients and Save read it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        Try
            Tables = New ClientSTDS
        Catch ex As Exception
            Throw New TraceableException(ex, workQEnvironment, Me, "New")
        End Try
    End Sub

    Public Sub New(ByVal env As workQEnvironment)
        Me.New()
        Try
            mworkQEnvironment = env
        Catch ex As Exception
            Throw New TraceableException(ex, workQEnvironment, Me, "New")
        End Try
    End Sub

    ''' <summary>
    ''' Loads immediately, so service errors come out of the constructor as a TraceableException.
    ''' </summary>
    Public Sub New(ByVal filter As Filter, ByVal env As workQEnvironment)

        Me.New(env)

        Try
            GetClients(filter)
        Catch ex As Exception
            Throw New TraceableException(ex, workQEnvironment, Me, "New")
        End Try

    End Sub

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Overwrites Tables with the service result and discards unsaved edits. It returns True or
    ''' throws, and never returns False.
    ''' </summary>
    Public Function GetClients(ByVal filter As Filter) As Boolean

        Dim objService As IClients = Nothing

        Try

            objService = Common.ServiceFactory.GetHTTPService(Of IClients)(workQEnvironment.FrameworkURL & Constants.CLIENTS_SERVICE)
            Dim retValue = objService.GetClients(filter, workQEnvironment)
            objService.Close()

            Me.Tables = retValue.Tables
            Return True

        Catch ex As Exception
            If objService IsNot Nothing Then objService.Close()
            Throw New TraceableException(ex, workQEnvironment, Me, "GetClients")
        End Try


    End Function

    ''' <summary>
    ''' Fetches in two steps. When ResultsOverLimit is set, a Yes/No box reports the yielded and
    ''' returned counts. For example, 800 yielded and 500 returned asks about the remaining 300.
    ''' Answering Yes fetches the uncapped result and merges it into the first cache.
    ''' </summary>
    Public Shared Function GetView(ByVal filter As Filter, ByVal env As workQEnvironment) As ClientView

        Dim objService As IClientsAG = Nothing


        Try

            objService = Common.ServiceFactory.GetHTTPService(Of IClients)(env.FrameworkURL & Constants.CLIENTS_SERVICE)

            Dim dvReturnedView As ClientView = objService.GetClientsView(filter, env)

            If dvReturnedView.ResultsOverLimit = True Then
                Dim ans As Int32 = MsgBox("Current Client search has yielded " & dvReturnedView.QtyResultsYielded & " results." & Environment.NewLine & _
                                          dvReturnedView.QtyResultsReturned & " were returned." & Environment.NewLine & _
                                          "Do you want to get the remaining " & dvReturnedView.QtyResultsYielded - dvReturnedView.QtyResultsReturned & " from the server?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Search limit exceeded threshold")

                If ans = MsgBoxResult.Yes Then
                    ' The caller's filter is uncapped only for the second request, even if that
                    ' request throws.
                    filter.ReturnAllResults = True
                    Try
                        ' Merge matches rows by primary key where the cache tables define one,
                        ' updating existing rows and appending new ones.
                        dvReturnedView.DataCache.Merge(objService.GetClientsView(filter, env).DataCache)
                    Finally
                        filter.ReturnAllResults = False
                    End Try
                End If

            End If

            dvReturnedView.DataCache.Merge(dvReturnedView.DataCache)

            objService.Close()

            Return dvReturnedView

        Catch ex As Exception
            If objService IsNot Nothing Then objService.Close()
            Throw New TraceableException(ex, env, "Client", "GetView")
        End Try

    End Function

    ''' <summary>
    ''' Uses only its arguments, and the client ID goes into the filter with the Text data type.
    ''' </summary>
    Public Overridable Function GetAddresssView(ByVal intClient_ID As Integer, ByVal env As workQEnvironment) As AddressView
        Try

            Dim fltr As New Filter
            fltr.MasterTableName = "Address"
            fltr.Params.Add("Address.Client_ID", KeyOpValuePair.Operators.Equals, intClient_ID, KeyOpValuePair.AvailableDataTypes.Text)

            Return AddressAG.GetView(fltr, env)

        Catch ex As Exception
            Throw New TraceableException(ex, env, "Client", "GetAddresssView")
        End Try
    End Function

    Public Overridable Function GetAddresssObject(ByVal intClient_ID As Integer, ByVal env As workQEnvironment) As Address
        Try

            Dim fltr As New Filter
            ' The Address is built with env first, and GetAddresss then fills that same object
            ' before it is returned.
            Dim oReturn As New Address(env)

            fltr.MasterTableName = "Address"
            fltr.Params.Add("Address.Client_ID", KeyOpValuePair.Operators.Equals, intClient_ID, KeyOpValuePair.AvailableDataTypes.Text)
            oReturn.GetAddresss(fltr)

            Return oReturn

        Catch ex As Exception
            Throw New TraceableException(ex, env, "Client", "GetAddressObjects")
        End Try
    End Function

    ''' <summary>
    ''' The note and attachment helpers repeat the address pair on their master tables, keyed on
    ''' Client_ID. The View form returns the loader's view, and the Object form builds an object
    ''' with env and loads it in place.
    ''' </summary>
    Public Shared Function GetNotesView(ByVal intClient_ID As Integer, ByVal env As workQEnvironment) As NoteView
        Try

            Dim fltr As New Filter
            fltr.MasterTableName = "Note_Master"
            fltr.Params.Add("Note_Master.Client_ID", KeyOpValuePair.Operators.Equals, intClient_ID, KeyOpValuePair.AvailableDataTypes.Text)

            Return NoteAG.GetView(fltr, env)

        Catch ex As Exception
            Throw New TraceableException(ex, env, "Client", "GetNotesView")
        End Try
    End Function

    Public Shared Function GetNotesObject(ByVal intClient_ID As Integer, ByVal env As workQEnvironment) As Note
        Try

            Dim fltr As New Filter
            Dim oReturn As New Note(env)

            fltr.MasterTableName = "Note_Master"
            fltr.Params.Add("Note_Master.Client_ID", KeyOpValuePair.Operators.Equals, intClient_ID, KeyOpValuePair.AvailableDataTypes.Text)
            oReturn.GetNotes(fltr)

            Return oReturn

        Catch ex As Exception
            Throw New TraceableException(ex, env, "Client", "GetNotesView")
        End Try
    End Function


    Public Shared Function GetAttachmentsView(ByVal intClient_ID As Integer, ByVal env As workQEnvironment) As AttachmentView
        Try

            Dim fltr As New Filter
            fltr.MasterTableName = "Attachment_Master"
            fltr.Params.Add("Attachment_Master.Client_ID", KeyOpValuePair.Operators.Equals, intClient_ID, KeyOpValuePair.AvailableDataTypes.Text)

            Return AttachmentAG.GetView(fltr, env)

        Catch ex As Exception
            Throw New TraceableException(ex, env, "Client", "GetAttachmentsView")
        End Try
    End Function

    Public Shared Function GetAttachmentsObject(ByVal intClient_ID As Integer, ByVal env As workQEnvironment) As Attachment
        Try

            Dim fltr As New Filter
            Dim oReturn As New Attachment(env)

            fltr.MasterTableName = "Attachment_Master"
            fltr.Params.Add("Attachment_Master.Client_ID", KeyOpValuePair.Operators.Equals, intClient_ID, KeyOpValuePair.AvailableDataTypes.Text)
            oReturn.GetAttachments(fltr)

            Return oReturn

        Catch ex As Exception
            Throw New TraceableException(ex, env, "Client", "GetAttachmentsView")
        End Try
    End Function

    ''' <summary>
    ''' Client_Category and Group_Master are copied and cleared, so UpdateClient receives them
    ''' empty. Clear removes rows without marking them Deleted, so the service sees no deletions for
    ''' them. The copies are merged into whatever set Tables holds afterwards, which on success is
    ''' the returned set.
    ''' </summary>
    Public Function Save() As Boolean

        Dim objService As IClientsAG = Nothing

        Try

            objService = Common.ServiceFactory.GetHTTPService(Of IClients)(workQEnvironment.FrameworkURL & Constants.CLIENTS_SERVICE)
            Dim oTableCache As System.Data.DataTable = Tables.Client_Category.Copy
            Tables.Client_Category.Clear()
            Dim oTableCacheG As System.Data.DataTable = Tables.Group_Master.Copy
            Tables.Group_Master.Clear()
            Try
                Dim retValue As Client = objService.UpdateClient(Me, workQEnvironment)
                Me.Tables = retValue.Tables
            Finally
                ' Runs when the update throws too, and then puts the rows back into the cleared tables.
                Me.Tables.Client_Category.Merge(oTableCache)
                Me.Tables.Group_Master.Merge(oTableCacheG)
            End Try
            ' The next Save then sends only later edits. If UpdateClient throws, both tables
            ' are restored.
            Me.Tables.AcceptChanges()

            objService.Close()
            Return True

        Catch ex As Exception
            If objService IsNot Nothing AndAlso objService.GetState <> System.ServiceModel.CommunicationState.Closed Then
                objService.Close()
            End If
            Throw New TraceableException(ex, workQEnvironment, Me, "Save")
        End Try

    End Function

#End Region

#Region "Properties"

    ''' <summary>
    ''' Fixed at "Client_Master". Writes, including those from deserialization, are ignored.
    ''' </summary>
    <DataMember(IsRequired:=True)> Public Property MasterTableName() As String
        Get
            Return mstrMasterTableName
        End Get
        Set(ByVal value As String) 'FOR COMPATABILITY, DO NOT REMOVE!
        End Set
    End Property

    <DataMember(IsRequired:=True)> Public Property Action() As Enums.ObjectAction
        Get
            Return mClientAction
        End Get
        Set(ByVal value As Enums.ObjectAction)
            mClientAction = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> Public Property Tables() As ClientSTDS
        Get
            Return mClientTables
        End Get
        Set(ByVal value As ClientSTDS)
            mClientTables = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> Public Property workQEnvironment() As workQEnvironment
        Get
            Return mworkQEnvironment
        End Get
        Set(ByVal value As workQEnvironment)
            mworkQEnvironment = value
        End Set
    End Property

#End Region

End Class
