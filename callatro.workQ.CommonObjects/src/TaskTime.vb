Imports System.Runtime.Serialization

''' <summary>
''' Time recorded against tasks (TaskTimeSTDS). The workflow trigger filter editor uses an
''' empty one for its column lookups; the time sheet view comes from the BPM service.
''' </summary>
<DataContract()> <CLSCompliant(True)> _
Public Class TaskTime
    Inherits ObjectBase

    ''' <summary>
    ''' Holds the time rows. Both constructors fill it with an empty TaskTimeSTDS, and it is
    ''' replaced only through the Tables setter.
    ''' </summary>
    Private mTaskTimeTables As TaskTimeSTDS
    Private mTaskTimeAction As Enums.ObjectAction
    Private mworkQEnvironment As workQEnvironment

    ''' <summary>
    ''' Always creates an empty TaskTimeSTDS, so Tables is never Nothing after construction. If that
    ''' fails, Me.workQEnvironment is still Nothing here, because the env overload stores env only
    ''' after this constructor returns.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try
            Me.Tables = New TaskTimeSTDS
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "New")
        End Try
    End Sub

    ''' <summary>
    ''' Chains to the parameterless constructor first, so Tables already exists when env is stored.
    ''' </summary>
    Public Sub New(ByVal env As workQEnvironment)
        Me.New()
        mworkQEnvironment = env
    End Sub

    ''' <summary>
    ''' Opens a BPM proxy at env.FrameworkURL plus BPM_SERVICE, fetches the view and closes the
    ''' proxy before returning. Reading env.FrameworkURL happens inside the Try, so a Nothing env
    ''' also comes out as a TraceableException.
    ''' </summary>
    Public Shared Function GetView(ByVal filter As Filter, ByVal env As workQEnvironment) As TaskTimeView
        Dim obj As IBPM = Nothing
        Try
            obj = callatro.Common.ServiceFactory.GetHTTPService(Of IBPM)(env.FrameworkURL & Constants.BPM_SERVICE)
            Dim View As TaskTimeView = obj.GetTaskTimeView(filter, env)
            Extensions.Close(obj)
            Return View
        Catch ex As Exception
            ' The proxy is Nothing when GetHTTPService itself failed, so it is closed only if it
            ' was created.
            If Not obj Is Nothing Then Extensions.Close(obj)
            Throw New TraceableException(ex, env, "TaskTime", "GetView")
        End Try
    End Function

    ''' <summary>
    ''' Always reports "TimeSheet_Record". The setter discards its value, so neither assignment nor
    ''' deserialization can change the table name.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property MasterTableName() As String
        Get
            Return "TimeSheet_Record"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Action() As Enums.ObjectAction
        Get
            Return mTaskTimeAction
        End Get
        Set(ByVal value As Enums.ObjectAction)
            mTaskTimeAction = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Tables() As TaskTimeSTDS
        Get
            Return mTaskTimeTables
        End Get
        Set(ByVal value As TaskTimeSTDS)
            mTaskTimeTables = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike TraceableException's copy, this environment is a data member and travels with the
    ''' object.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property workQEnvironment() As workQEnvironment
        Get
            Return mworkQEnvironment
        End Get
        Set(ByVal value As workQEnvironment)
            mworkQEnvironment = value
        End Set
    End Property

End Class

''' <summary>Time sheet search results (GetTaskTime_View).</summary>
<DataContract()> <CLSCompliant(True)> _
Public Class TaskTimeView
    Inherits ResultsView

    Private mTaskTimeViewSTDS As TaskTimeViewSTDS
    Private mdvDataView As DataView

    ''' <summary>
    ''' Assigning through the DataCache property also builds View, so View is usable straight after
    ''' construction.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try
            Me.DataCache = New TaskTimeViewSTDS
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

    ''' <summary>
    ''' The DataCache setter creates a new DataView each time it runs, so a reference taken earlier
    ''' keeps showing the old table.
    ''' </summary>
    Public ReadOnly Property View() As DataView
        Get
            Return mdvDataView
        End Get
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property DataCache() As TaskTimeViewSTDS
        Get
            Return mTaskTimeViewSTDS
        End Get
        Set(ByVal value As TaskTimeViewSTDS)
            mTaskTimeViewSTDS = value
            ' OriginalRows shows rows as loaded or last accepted: rows added locally are left out,
            ' and deleted rows still appear. A DataCache with no tables throws at Tables(0).
            mdvDataView = New DataView(Me.DataCache.Tables(0), "", "", DataViewRowState.OriginalRows)
        End Set
    End Property

End Class
