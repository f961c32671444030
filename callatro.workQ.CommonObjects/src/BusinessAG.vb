' Holds one set of business records in a typed table set and moves it to and from a remote HTTP
' service. Shared helpers build a filter on a business ID and hand it to the address, note and
' attachment loaders. Each direct service call follows one pattern: get a channel from
' Common.ServiceFactory at the environment's FrameworkURL plus the service constant, make the
' call, close the channel, and on error close it and rethrow wrapped in TraceableException. The
' instance methods read the environment from the workQEnvironment property, so an instance made
' with the parameterless constructor needs that property set before GetBusinesss or Save.
Imports System.Runtime.Serialization

<DataContract(), CLSCompliant(True)> Public Class BusinessAG
    Inherits ObjectBase


#Region "Declarations"

    Private mBusinessTables As BusinessSTDS
    Private mBusinessAction As Enums.ObjectAction

    Private mstrMasterTableName As String = "Business_Master"
    Private mworkQEnvironment As workQEnvironment

#End Region

#Region "Enums"

    Public Enum FilterColumns As Integer
        BusinessCat_ID
        Business_ID
        BusinessName
        GroupDesc
    End Enum

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Starts with an empty table set and no environment. If this throws, the exception is built
    ''' while workQEnvironment is still Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        Try
            Tables = New BusinessSTDS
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
    ''' Loads at construction time. A failed service call therefore comes out of New as a
    ''' TraceableException, and no object is returned.
    ''' </summary>
    Public Sub New(ByVal filter As Filter, ByVal env As workQEnvironment)
        Me.New(env)

        Try
            GetBusinesss(filter)
        Catch ex As Exception
            Throw New TraceableException(ex, workQEnvironment, Me, "New")
        End Try

    End Sub

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Replaces Tables with the set the service returns, so rows that were edited but not saved are
    ''' dropped from this object. It returns True on success, and every failure throws instead of
    ''' returning False.
    ''' </summary>
    Public Function GetBusinesss(ByVal filter As Filter) As Boolean

        Dim objService As IBusinesss = Nothing

        Try

            objService = Common.ServiceFactory.GetHTTPService(Of IBusinesss)(workQEnvironment.FrameworkURL & Constants.BUSINESSS_SERVICE)
            Dim retValue = objService.GetBusinesss(filter, workQEnvironment)
            objService.Close()

            Me.Tables = retValue.Tables
            Return True

        Catch ex As Exception
            If objService IsNot Nothing Then objService.Close()
            Throw New TraceableException(ex, workQEnvironment, Me, "GetBusinesss")
        End Try


    End Function

    ''' <summary>
    ''' This is Shared, so it uses the env argument and not an instance environment. It asks the
    ''' service for one view. When the server sets ResultsOverLimit, it shows a modal Yes/No box on
    ''' the calling thread. For example, 1500 yielded and 1000 returned gives a prompt about the
    ''' remaining 500.
    ''' </summary>
    Public Shared Function GetView(ByVal filter As Filter, ByVal env As workQEnvironment) As BusinessView

        Dim objService As IBusinesssAG = Nothing


        Try

            objService = Common.ServiceFactory.GetHTTPService(Of IBusinesss)(env.FrameworkURL & Constants.BUSINESSS_SERVICE)

            Dim dvReturnedView As BusinessView = objService.GetBusinesssView(filter, env)

            If dvReturnedView.ResultsOverLimit = True Then
                Dim ans As Int32 = MsgBox("Current Business search has yielded " & dvReturnedView.QtyResultsYielded & " results." & Environment.NewLine & _
                                          dvReturnedView.QtyResultsReturned & " were returned." & Environment.NewLine & _
                                          "Do you want to get the remaining " & dvReturnedView.QtyResultsYielded - dvReturnedView.QtyResultsReturned & " from the server?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Search limit exceeded threshold")

                If ans = MsgBoxResult.Yes Then
                    ' The caller's filter returns everything only for the second request and
                    ' is set back afterwards, so later searches with the same filter stay
                    ' capped. The flag is set back even if the second request throws.
                    filter.ReturnAllResults = True
                    Try
                        ' DataSet.Merge updates rows whose primary key already exists and appends
                        ' the rest. Where the cache tables define keys, rows from the first
                        ' request are therefore matched and not added twice.
                        dvReturnedView.DataCache.Merge(objService.GetBusinesssView(filter, env).DataCache)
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
            Throw New TraceableException(ex, env, "Business", "GetView")
        End Try

    End Function

    ''' <summary>
    ''' Uses only its arguments, not this instance's tables or environment. The business ID goes
    ''' into the filter with the Text data type, and AddressAG.GetView does the lookup.
    ''' </summary>
    Public Overridable Function GetAddresssView(ByVal intBusiness_ID As Integer, ByVal env As workQEnvironment) As AddressView
        Try

            Dim fltr As New Filter
            fltr.MasterTableName = "Address"
            fltr.Params.Add("Address.Business_ID", KeyOpValuePair.Operators.Equals, intBusiness_ID, KeyOpValuePair.AvailableDataTypes.Text)

            Return AddressAG.GetView(fltr, env)

        Catch ex As Exception
            Throw New TraceableException(ex, env, "Business", "GetAddresssView")
        End Try
    End Function

    ''' <summary>
    ''' Loads the business's addresses as an Address object.
    ''' </summary>
    Public Overridable Function GetAddresssObject(ByVal intBusiness_ID As Integer, ByVal env As workQEnvironment) As Address
        Try

            Dim fltr As New Filter
            ' The Address is built with env before GetAddresss runs, and that call fills this same
            ' object, which is then returned.
            Dim oReturn As New Address(env)

            fltr.MasterTableName = "Address"
            fltr.Params.Add("Address.Business_ID", KeyOpValuePair.Operators.Equals, intBusiness_ID, KeyOpValuePair.AvailableDataTypes.Text)
            oReturn.GetAddresss(fltr)

            Return oReturn

        Catch ex As Exception
            Throw New TraceableException(ex, env, "Business", "GetAddressObjects")
        End Try
    End Function

    ''' <summary>
    ''' The note and attachment helpers below follow the address pair on their own master tables,
    ''' each keyed on Business_ID. The View form returns the loader's view, and the Object form
    ''' builds an object with env and loads it in place.
    ''' </summary>
    Public Shared Function GetNotesView(ByVal intBusiness_ID As Integer, ByVal env As workQEnvironment) As NoteView
        Try

            Dim fltr As New Filter
            fltr.MasterTableName = "Note_Master"
            fltr.Params.Add("Note_Master.Business_ID", KeyOpValuePair.Operators.Equals, intBusiness_ID, KeyOpValuePair.AvailableDataTypes.Text)

            Return NoteAG.GetView(fltr, env)

        Catch ex As Exception
            Throw New TraceableException(ex, env, "Business", "GetNotesView")
        End Try
    End Function

    Public Shared Function GetNotesObject(ByVal intBusiness_ID As Integer, ByVal env As workQEnvironment) As Note
        Try

            Dim fltr As New Filter
            Dim oReturn As New Note(env)

            fltr.MasterTableName = "Note_Master"
            fltr.Params.Add("Note_Master.Business_ID", KeyOpValuePair.Operators.Equals, intBusiness_ID, KeyOpValuePair.AvailableDataTypes.Text)
            oReturn.GetNotes(fltr)

            Return oReturn

        Catch ex As Exception
            Throw New TraceableException(ex, env, "Business", "GetNotesView")
        End Try
    End Function


    Public Shared Function GetAttachmentsView(ByVal intBusiness_ID As Integer, ByVal env As workQEnvironment) As AttachmentView
        Try

            Dim fltr As New Filter
            fltr.MasterTableName = "Attachment_Master"
            fltr.Params.Add("Attachment_Master.Business_ID", KeyOpValuePair.Operators.Equals, intBusiness_ID, KeyOpValuePair.AvailableDataTypes.Text)

            Return AttachmentAG.GetView(fltr, env)

        Catch ex As Exception
            Throw New TraceableException(ex, env, "Business", "GetAttachmentsView")
        End Try
    End Function

    Public Shared Function GetAttachmentsObject(ByVal intBusiness_ID As Integer, ByVal env As workQEnvironment) As Attachment
        Try

            Dim fltr As New Filter
            Dim oReturn As New Attachment(env)

            fltr.MasterTableName = "Attachment_Master"
            fltr.Params.Add("Attachment_Master.Business_ID", KeyOpValuePair.Operators.Equals, intBusiness_ID, KeyOpValuePair.AvailableDataTypes.Text)
            oReturn.GetAttachments(fltr)

            Return oReturn

        Catch ex As Exception
            Throw New TraceableException(ex, env, "Business", "GetAttachmentsView")
        End Try
    End Function

    ''' <summary>
    ''' Sends the whole object, Action included, to UpdateBusiness and adopts the tables the service
    ''' returns. Business_Category and Group_Master are copied and emptied first, so their rows are
    ''' not sent. DataTable.Clear removes rows without marking them Deleted, so the service sees no
    ''' deletions for those two tables.
    ''' </summary>
    Public Function Save() As Boolean

        Dim objService As IBusinesssAG = Nothing

        Try

            objService = Common.ServiceFactory.GetHTTPService(Of IBusinesss)(workQEnvironment.FrameworkURL & Constants.BUSINESSS_SERVICE)
            ' The copy has to be taken before Clear, because the copies are the only place those
            ' rows survive during the call.
            Dim oTableCache As System.Data.DataTable = Tables.Business_Category.Copy
            Tables.Business_Category.Clear()
            Dim oTableCacheG As System.Data.DataTable = Tables.Group_Master.Copy
            Tables.Group_Master.Clear()
            Try
                Dim retValue As Business = objService.UpdateBusiness(Me, workQEnvironment)
                ' After this assignment, the finally block merges the saved rows into the returned
                ' set, not into the one that was sent.
                Me.Tables = retValue.Tables
            Finally
                ' Runs when the update throws too, and then puts the rows back into the cleared tables.
                Me.Tables.Business_Category.Merge(oTableCache)
                Me.Tables.Group_Master.Merge(oTableCacheG)
            End Try
            ' Every row is marked unchanged, so the next Save sends only later edits. If
            ' UpdateBusiness throws, the two tables are refilled from the copies.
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
    ''' Always returns "Business_Master". Values written by callers or by deserialization are
    ''' discarded, so the member stays in the data contract but never changes.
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
            Return mBusinessAction
        End Get
        Set(ByVal value As Enums.ObjectAction)
            mBusinessAction = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the typed table set that GetBusinesss and Save both replace as a whole. A reference
    ''' taken to the old set no longer reflects this object after either call.
    ''' </summary>
    <DataMember(IsRequired:=True)> Public Property Tables() As BusinessSTDS
        Get
            Return mBusinessTables
        End Get
        Set(ByVal value As BusinessSTDS)
            mBusinessTables = value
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
