' Client-side agent for user records. It holds a UserSTDS table set and the workQEnvironment, and
' talks to the IUsers HTTP service at FrameworkURL plus USERS_SERVICE. Constructors chain New() →
' New(env) → New(filter, env): empty tables first, then the environment, then an immediate load.
' GetUsers and Save read the environment's FrameworkURL, so the environment must be set before
' either runs. The shared GetView, and the address and attachment helpers that build a User_ID
' filter and delegate to other agents, need only an environment argument.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports callatro.workQ.WCFExtensions

<DataContract()> _
<CLSCompliant(True)> _
Public Class UserAG
    Inherits ObjectBase

#Region "Declarations"
    Enum FilterColumns
        Role_ID
        UserFullName
        GroupDesc
    End Enum

    ''' <summary>
    ''' The record data, which GetUsers and Save replace wholesale with the tables the service
    ''' returns.
    ''' </summary>
    Private mUserTables As UserSTDS
    Private mUserAction As Enums.ObjectAction
    Private mstrMasterTableName As String = "User_Master"

    Private mworkQEnvironment As workQEnvironment

#End Region
#Region "Constructor"
    ''' <summary>
    ''' Creates empty tables. The environment is still Nothing here, so a TraceableException raised
    ''' in this constructor carries no environment.
    ''' </summary>
    Public Sub New()

        Try
            Me.Tables = New UserSTDS
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try

    End Sub

    Public Sub New(ByVal env As workQEnvironment)
        Me.New()

        Try
            Me.workQEnvironment = env

        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try

    End Sub

    ''' <summary>
    ''' Loads straight away. Any failure from GetUsers is wrapped a second time with "New" as the
    ''' method name.
    ''' </summary>
    Public Sub New(ByVal filter As Filter, ByVal env As workQEnvironment)
        Me.New(env)

        Try
            Me.GetUsers(filter)
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try

    End Sub
#End Region
#Region "Methods"

    ''' <summary>
    ''' Opens a service channel, fetches a User matching the filter and takes its tables, discarding
    ''' any unsaved local edits. It returns True on success and throws on failure, never returning
    ''' False. The channel is closed on both paths.
    ''' </summary>
    Public Function GetUsers(ByVal filter As Filter) As Boolean
        Dim svcUser As IUsers = Nothing

        Try
            svcUser = Common.ServiceFactory.GetHTTPService(Of IUsers)(Me.workQEnvironment.FrameworkURL & Constants.USERS_SERVICE)

            Dim result As User = svcUser.GetUsers(filter, Me.workQEnvironment)

            svcUser.Close()

            Me.Tables = result.Tables
            Return True

        Catch ex As Exception
            If svcUser IsNot Nothing Then svcUser.Close()
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "GetUsers")
        End Try

    End Function

    ''' <summary>
    ''' Shared, so it needs no instance; the environment is passed in. It returns the service's
    ''' UserView. When the server capped the results, it asks the user through a blocking message
    ''' box, so it needs an interactive session.
    ''' </summary>
    Shared Overloads Function GetView(ByVal filter As Filter, ByVal env As workQEnvironment) As UserView
        Dim svcUsers As IUsersAG = Nothing

        Try
            svcUsers = Common.ServiceFactory.GetHTTPService(Of IUsers)(env.FrameworkURL & Constants.USERS_SERVICE)
            Dim objView As UserView = svcUsers.GetUsersView(filter, env)

            If objView.ResultsOverLimit Then
                ' Example: 1200 yielded and 500 returned gives a prompt offering the remaining
                ' 700.
                If MsgBox("Current User search has yielded " & objView.QtyResultsYielded & " results." & Environment.NewLine & objView.QtyResultsReturned & " were returned." & Environment.NewLine & "Do you want to get the remaining " & objView.QtyResultsYielded - objView.QtyResultsReturned & " from the server?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Search limit exceeded threshold") = MsgBoxResult.Yes Then
                    ' The filter is the caller's own object. The flag is raised only for the
                    ' second request, and the Finally puts it back to False even when that request
                    ' fails.
                    filter.ReturnAllResults = True
                    Try
                        ' The full result set is merged into the first view's DataCache, so the
                        ' caller receives one view.
                        objView.DataCache.Merge(svcUsers.GetUsersView(filter, env).DataCache)
                    Finally
                        filter.ReturnAllResults = False
                    End Try
                End If
            End If
            objView.DataCache.Merge(objView.DataCache)
            svcUsers.Close()
            Return objView


        Catch ex As Exception
            If svcUsers IsNot Nothing Then svcUsers.Close()
            Throw New TraceableException(ex, env, "User", "GetView")

        End Try

    End Function

    ''' <summary>
    ''' Filters Address rows on Address.User_ID, passing the ID as text. It returns AddressAG's
    ''' view, with no service call of its own. This instance's state is not used.
    ''' </summary>
    Overridable Function GetAddresssView(ByVal intUser_ID As Integer, ByVal env As workQEnvironment) As AddressView
        Try

            Dim objFilter As New Filter

            objFilter.MasterTableName = "Address"
            objFilter.Params.Add("Address.User_ID", KeyOpValuePair.Operators.Equals, CStr(intUser_ID), KeyOpValuePair.AvailableDataTypes.Text)

            Return AddressAG.GetView(objFilter, env)

        Catch ex As Exception
            Throw New TraceableException(ex, env, "User", "GetAddresssView")
        End Try

    End Function

    ''' <summary>
    ''' Same filter as GetAddresssView, but it fills and returns a new Address object built with the
    ''' given environment.
    ''' </summary>
    Overridable Function GetAddresssObject(ByVal intUser_ID As Integer, ByVal env As workQEnvironment) As Address
        Try
            Dim objFilter As New Filter
            Dim objAddresss As New Address(env)
            objFilter.MasterTableName = "Address"
            objFilter.Params.Add("Address.User_ID", KeyOpValuePair.Operators.Equals, CStr(intUser_ID), KeyOpValuePair.AvailableDataTypes.Text)

            objAddresss.GetAddresss(objFilter)

            Return objAddresss

        Catch ex As Exception
            Throw New TraceableException(ex, env, "User", "GetAddressObjects")
        End Try

    End Function

    ''' <summary>
    ''' Attachment counterpart of GetAddresssView, filtering Attachment_Master on its User_ID column
    ''' through AttachmentAG.
    ''' </summary>
    Shared Function GetAttachmentsView(ByVal intUser_ID As Integer, ByVal env As workQEnvironment) As AttachmentView
        Try

            Dim objFilter As New Filter

            objFilter.MasterTableName = "Attachment_Master"
            objFilter.Params.Add("Attachment_Master.User_ID", KeyOpValuePair.Operators.Equals, CStr(intUser_ID), KeyOpValuePair.AvailableDataTypes.Text)

            Return AttachmentAG.GetView(objFilter, env)

        Catch ex As Exception
            Throw New TraceableException(ex, env, "User", "GetAttachmentsView")
        End Try
    End Function

    ''' <summary>
    ''' Fills a new Attachment object with the same User_ID filter as GetAttachmentsView.
    ''' </summary>
    Shared Function GetAttachmentsObject(ByVal intUser_ID As Integer, ByVal env As workQEnvironment) As Attachment
        Try

            Dim objFilter As New Filter
            Dim objAttachment As New Attachment(env)
            objFilter.MasterTableName = "Attachment_Master"
            objFilter.Params.Add("Attachment_Master.User_ID", KeyOpValuePair.Operators.Equals, CStr(intUser_ID), KeyOpValuePair.AvailableDataTypes.Text)

            objAttachment.GetAttachments(objFilter)

            Return objAttachment

        Catch ex As Exception
            Throw New TraceableException(ex, env, "User", "GetAttachmentsView")
        End Try

    End Function

    ''' <summary>
    ''' Sends this whole object to UpdateUser and adopts the tables it returns. The User_Location
    ''' rows are held back, so the service receives this object with that table empty. Returns True
    ''' or throws.
    ''' </summary>
    Public Function Save() As Boolean
        Dim svcUser As IUsersAG = Nothing

        Try

            svcUser = Common.ServiceFactory.GetHTTPService(Of IUsers)(Me.workQEnvironment.FrameworkURL & Constants.USERS_SERVICE)

            ' Copy keeps the location rows, with their row states, apart from the table about to
            ' be cleared.
            Dim dtUser_Location As DataTable = Me.Tables.User_Location.Copy

            ' DataTable.Clear removes the rows outright rather than marking them deleted, so the
            ' update carries no location changes of any kind.
            Me.Tables.User_Location.Clear()

            Try
                Dim objNewUser As User = svcUser.UpdateUser(Me, Me.workQEnvironment)
                Me.Tables = objNewUser.Tables
            Finally
                ' Puts the set-aside location rows back into the tables the service returned.
                ' Runs when the update throws too, and then puts the rows back into the cleared tables.
                Me.Tables.User_Location.Merge(dtUser_Location)
            End Try

            ' After this, every row, the restored location rows included, reads as Unchanged.
            Me.Tables.AcceptChanges()

            svcUser.Close()
            Return True

        Catch ex As Exception

            If svcUser IsNot Nothing AndAlso svcUser.GetState() <> CommunicationState.Closed Then svcUser.Close()
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "Save")

        End Try

    End Function

#End Region

#Region "Properties"
    ''' <summary>
    ''' Assignments are discarded; the value comes only from the field initializer, "User_Master".
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property MasterTableName() As String
        Get
            Return mstrMasterTableName

        End Get
        Set(ByVal Value As String)

        End Set
    End Property


    <DataMember(IsRequired:=True)> _
    Public Property Action() As Enums.ObjectAction
        Get
            Return mUserAction
        End Get
        Set(ByVal Value As Enums.ObjectAction)
            mUserAction = Value
        End Set
    End Property

    ''' <summary>
    ''' Replaced as a whole by GetUsers and Save, so a reference held from before those calls points
    ''' at the old table set.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property Tables() As UserSTDS
        Get
            Return mUserTables

        End Get
        Set(ByVal Value As UserSTDS)
            mUserTables = Value

        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property workQEnvironment() As workQEnvironment
        Get
            Return mworkQEnvironment
        End Get
        Set(ByVal Value As workQEnvironment)
            mworkQEnvironment = Value
        End Set
    End Property
#End Region

End Class
