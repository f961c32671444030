' Defines the activity types a workflow diagram is built from, each deriving from
' workQBaseActivity and overriding Execute, Resume and Undo. In all seven classes Execute ends by
' setting HasExecuted to True, and Resume and Undo have empty bodies. actStart holds the
' workflow-wide settings (trigger object, filter, event, type, parameters, notification flags) and
' keeps TriggerFilter's ID and AppliesToType in step with GlobalBinding and the chosen trigger
' object. actParallelStart and actParallelEnd carry path counters and receive a diagram surface
' through IDiagramSurfaceConsumer.InitDiagSurface. That call must come before
' actParallelEnd.GetCurrentActivity searches the diagram's nodes.
Imports callatro.workQ.CommonObjects

#Region "WorkflowInfo"

''' <summary>
''' Activity whose Execute reads the workflow info's trigger tables and loads a lookup list, and
''' only then marks itself executed.
''' </summary>
<Serializable()> Public Class actProcessPayment
    Inherits workQBaseActivity

    Private mintSaasuInvoiceUid As Integer

    Public Sub New()
        ' Passes Nothing for name, category, ID and environment; the four-argument constructor
        ' below is the one that supplies them.
        MyBase.New(Nothing, Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, _
                   ByVal Environment As workQEnvironment)
        MyBase.New(strName, strCategory, strID, Environment)

    End Sub

    ''' <summary>
    ''' Takes the workflow info from GetWIO and does its work only when trigger object tables exist
    ''' and the first table has at least one row; otherwise it goes straight to marking itself
    ''' executed.
    ''' </summary>
    Public Overrides Sub Execute(ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)
        Try
            Dim WIO As WorkflowInfo
            WIO = GetWIO()

            ' AndAlso keeps Tables(0) from being read when TriggerObjectTables is Nothing; when
            ' the collection is set, it is expected to hold at least one table.
            If Not WIO.TriggerObjectTables Is Nothing AndAlso WIO.TriggerObjectTables.Tables(0).Rows.Count > 0 Then
                Dim CustomObject As CustomObject = New CustomObject(workQEnvironment)
                Dim CustomRow As CustomObjectSTDS.CustomObjectRow = CustomObject.Tables.CustomObject.NewCustomObjectRow
                Dim kopLookup As New KeyOpValueList
                kopLookup.LoadFromXMLWithMerge("", "SaasuPayment", workQEnvironment)

            End If

            ' Reached only when nothing above threw, so a failed run leaves HasExecuted unchanged.
            HasExecuted = True
        Catch ex As Exception
            ' Wraps any failure with the environment, this activity and the method name so the
            ' caller sees where it came from.
            Throw New TraceableException(ex, workQEnvironment, Me, "Execute")
        End Try
    End Sub

    Public Overrides Sub [Resume](ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)

    End Sub

    Public Overrides Sub Undo(ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)

    End Sub

End Class

''' <summary>
''' Activity that only holds free text for the diagram; running it does nothing beyond marking it
''' executed.
''' </summary>
<Serializable()> Public Class actComment
    Inherits workQBaseActivity

    Private mstrComment As String

    ''' <summary>
    ''' XmlIgnore keeps the property out of XML serialization, while Browsable(True) still shows it
    ''' in a property grid.
    ''' </summary>
    <System.ComponentModel.Browsable(True)> _
    <System.Xml.Serialization.XmlIgnore()> _
    <System.ComponentModel.DisplayName("Comment")> _
    <System.ComponentModel.Description("Comment")> _
    Public Property Comment() As String
        Get
            Return mstrComment
        End Get
        Set(value As String)
            ' Hands the backing field, the new value and the property's own name to the base
            ' class's SetNotify instead of assigning mstrComment directly.
            SetNotify(Of String)(mstrComment, value, "Comment", False)
        End Set
    End Property


    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, ByVal Environment As workQEnvironment)
        MyBase.New(strName, strCategory, strID, Environment)

    End Sub

    Public Overrides Sub Execute(ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)
        HasExecuted = True
    End Sub


    Public Overrides Sub [Resume](ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)

    End Sub

    Public Overrides Sub Undo(ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)

    End Sub

End Class

''' <summary>
''' Activity that closes a workflow path; its Execute only flags completion.
''' </summary>
<Serializable()> Public Class actEnd
    Inherits workQBaseActivity

    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal Environment As workQEnvironment)
        ' The ID is not taken from the caller: it is always CStr of Enums.DefaultBinding.ENTITY,
        ' the same ID actStart uses.
        MyBase.New(strName, strCategory, CStr(Enums.DefaultBinding.ENTITY), Environment)

    End Sub

    Public Overrides Sub Execute(ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)
        HasExecuted = True
    End Sub


    Public Overrides Sub [Resume](ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)

    End Sub

    Public Overrides Sub Undo(ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)

    End Sub
End Class

''' <summary>
''' Join point for parallel paths, tracking how many paths exist and how many have arrived, and able
''' to find its own node on the diagram surface.
''' </summary>
<Serializable()> Public Class actParallelEnd
    Inherits workQBaseActivity
    Implements IDiagramSurfaceConsumer


    ''' <summary>
    ''' Number of paths expected to meet here; the named constructor sets 3, while the parameterless
    ''' one leaves it at 0.
    ''' </summary>
    <SerialisableProperty(True)> _
    <System.Xml.Serialization.XmlIgnore()> _
    <System.ComponentModel.Browsable(False)> _
    Public Property NumberOfPaths As Integer

    <System.Xml.Serialization.XmlIgnore()> _
    <SerialisableProperty(True)> _
    <System.ComponentModel.Browsable(False)> _
    Public Property AllPathsExhausted As Boolean

    ''' <summary>
    ''' Marked SerialisableProperty(False), unlike the counters, and set only through
    ''' InitDiagSurface.
    ''' </summary>
    <SerialisableProperty(False)> _
    <System.Xml.Serialization.XmlIgnore()> _
    <System.ComponentModel.Browsable(False)> _
    Public Property DiagSurface As DiagSurfaceHolder

    ''' <summary>
    ''' Count of paths that have reached this join; compared with NumberOfPaths by AllPathsReached.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <SerialisableProperty(True)> _
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property PathsReachedQty As Integer

    <SerialisableProperty(False)> _
    <System.ComponentModel.Browsable(False)> _
    <System.Xml.Serialization.XmlIgnore()> _
    Public ReadOnly Property AllPathsReached As Boolean
        Get
            ' Exact equality: with NumberOfPaths 3, a count of 2 gives False and 3 gives True,
            ' while 4 gives False again. An instance built with New() has both at 0 and so reports
            ' True.
            Return PathsReachedQty = NumberOfPaths
        End Get
    End Property

    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, ByVal Environment As workQEnvironment)
        MyBase.New(strName, strCategory, strID, Environment)
        ' Three paths is the starting value; it matches the three path flags on actParallelStart.
        NumberOfPaths = 3 'Default is 3 paths
    End Sub

    ''' <summary>
    ''' Stores the holder that GetCurrentActivity later searches; it must be called before that
    ''' method is used.
    ''' </summary>
    Public Sub InitDiagSurface(diagSurfaceHolder As DiagSurfaceHolder) Implements IDiagramSurfaceConsumer.InitDiagSurface
        DiagSurface = diagSurfaceHolder
    End Sub

    Public Overrides Sub Execute(ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)

        HasExecuted = True

    End Sub

    Public Overrides Sub [Resume](ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)

    End Sub

    Public Overrides Sub Undo(ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)

    End Sub

    ''' <summary>
    ''' Returns the diagram node's activity whose UniqueName equals this activity's Name, by
    ''' scanning DiagSurface.FlowDiag.Nodes in order.
    ''' </summary>
    Public Function GetCurrentActivity() As actParallelEnd

        Dim objActivity As workQBaseActivity = Nothing

        Try
            ' Needs DiagSurface set by InitDiagSurface; if it is Nothing, the resulting exception
            ' is wrapped by the Catch below.
            For Each objNode As Mindscape.WpfDiagramming.Foundation.IDiagramNode In DiagSurface.FlowDiag.Nodes
                ' Nodes whose Data is not a workQBaseActivity are skipped instead of cast.
                If TypeOf objNode.Data Is workQBaseActivity Then
                    If (CType(objNode.Data, workQBaseActivity).UniqueName = Name) Then
                        objActivity = CType(objNode.Data, workQBaseActivity)
                        ' The first match wins, so if two nodes share the name the earlier one in
                        ' Nodes is returned.
                        Exit For
                    End If
                End If
            Next

            ' A failed search becomes an exception here instead of a Nothing return; the Catch
            ' then wraps it in a TraceableException.
            If objActivity Is Nothing Then Throw New InvalidOperationException(" activity was not found in any of the current diagram nodes")

        Catch ex As Exception
            Throw New TraceableException(ex, workQEnvironment, Me, "GetActivityByUniqueName")
        End Try

        Return objActivity

    End Function

End Class

''' <summary>
''' Split point for parallel paths, holding the path count, an exhaustion flag, the diagram surface
''' and one flag per path.
''' </summary>
<Serializable()> Public Class actParallelStart
    Inherits workQBaseActivity
    Implements IDiagramSurfaceConsumer


    <System.Xml.Serialization.XmlIgnore()> _
    <SerialisableProperty(True)> _
    <System.ComponentModel.Browsable(False)> _
    Public Property NumberOfPaths As Integer

    <SerialisableProperty(True)> _
    <System.Xml.Serialization.XmlIgnore()> _
    <System.ComponentModel.Browsable(False)> _
    Public Property AllPathsExhausted As Boolean

    <SerialisableProperty(False)> _
    <System.ComponentModel.Browsable(False)> _
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property DiagSurface As DiagSurfaceHolder

    ''' <summary>
    ''' Per-path flags for exactly three paths, each marked SerialisableProperty(False), unlike
    ''' NumberOfPaths and AllPathsExhausted.
    ''' </summary>
    <SerialisableProperty(False)> _
    <System.Xml.Serialization.XmlIgnore()> _
    <System.ComponentModel.Browsable(False)> _
    Public Property Path1GoneThrough As Boolean

    <System.Xml.Serialization.XmlIgnore()> _
    <SerialisableProperty(False)> _
    <System.ComponentModel.Browsable(False)> _
    Public Property Path2GoneThrough As Boolean

    <SerialisableProperty(False)> _
    <System.Xml.Serialization.XmlIgnore()> _
    <System.ComponentModel.Browsable(False)> _
    Public Property Path3GoneThrough As Boolean

    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, ByVal Environment As workQEnvironment)
        MyBase.New(strName, strCategory, strID, Environment)
        ' Same default as actParallelEnd, so a start and its end built through the named
        ' constructors agree on three paths.
        NumberOfPaths = 3 'Default is 3 paths
    End Sub

    ''' <summary>
    ''' Stores the surface handed over through IDiagramSurfaceConsumer, as actParallelEnd does.
    ''' </summary>
    Public Sub InitDiagSurface(diagSurfaceHolder As DiagSurfaceHolder) Implements IDiagramSurfaceConsumer.InitDiagSurface
        DiagSurface = diagSurfaceHolder
    End Sub

    Public Overrides Sub Execute(ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)
        HasExecuted = True
    End Sub

    Public Overrides Sub [Resume](ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)

    End Sub

    Public Overrides Sub Undo(ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)

    End Sub


End Class

''' <summary>
''' The first activity of a workflow, holding the settings that describe, group, trigger and
''' parameterise the whole workflow.
''' </summary>
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute()> Public Class actStart
    Inherits workQBaseActivity


    ''' <summary>
    ''' Created empty by the named constructor; New() leaves it Nothing.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.Xml.Serialization.XmlIgnore()> _
    <SerialisableProperty(True)> _
    Public Property ActivityCounts As Dictionary(Of String, String)


    ''' <summary>
    ''' WithEvents lets Activity_PropertyChanged handle this object's PropertyChanged. Assigning
    ''' through TriggerObject's setter moves that handler to the new object automatically.
    ''' </summary>
    Private WithEvents mTriggerObject As ChosenGroupingByTable

    ''' <summary>
    ''' False after the named constructor and True once Execute runs; unlike its neighbours, it
    ''' carries no SerialisableProperty or XmlIgnore attribute.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property TriggerSatisfied As Boolean

    <System.ComponentModel.DisplayName("Workflow Description")> _
    <System.ComponentModel.Category("Parameters")> _
    <System.ComponentModel.Description("Description of the workflow")> _
    <SerialisableProperty(True)> _
    <workQValidation(workQValidationAttribute.InvalidValueTypes.Empty, "", True, "No workflow description provided", "")> _
    <System.ComponentModel.Browsable(True)> _
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property WorkflowDescription As String


    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Parameters")> _
    <workQValidation(workQValidationAttribute.InvalidValueTypes.PropertyEmpty, 0, True, "No group selected, this workflow will be visible to everyone", "Grouping")> _
    <System.ComponentModel.Description("Group to which this workflow belongs")> _
    <SerialisableProperty(True)> _
    <System.ComponentModel.DisplayName("Workflow Group")> _
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property WorkflowGroup As ChosenGroupingByTable


    <System.ComponentModel.Browsable(True)> _
    <workQValidation(workQValidationAttribute.InvalidValueTypes.PropertyEmpty, "", False, "No trigger object selected", "Grouping")> _
    <SerialisableProperty(True)> _
    <System.ComponentModel.Category("Parameters")> _
    <System.ComponentModel.Description("Object which triggers this workflow to start")> _
    <System.ComponentModel.DisplayName("Trigger Object")> _
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property TriggerObject() As ChosenGroupingByTable
        Get
            Return mTriggerObject
        End Get
        Set(ByVal value As ChosenGroupingByTable)
            mTriggerObject = value
        End Set
    End Property


    <System.ComponentModel.Browsable(True)> _
    <System.Xml.Serialization.XmlIgnore()> _
    <SerialisableProperty(True)> _
    <System.ComponentModel.Category("Parameters")> _
    <System.ComponentModel.DisplayName("Trigger Filter")> _
    <System.ComponentModel.Description("Filter for determining whether to proceed with this workflow or quit")> _
    Public Property TriggerFilter As Filter

    <System.ComponentModel.DisplayName("Trigger Event")> _
    <System.ComponentModel.Category("Parameters")> _
    <System.ComponentModel.Description("Event upon occurance of which the filter is to be tested")> _
    <SerialisableProperty(True)> _
    <System.ComponentModel.Browsable(True)> _
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property TriggerEvent As Enums.WorkflowTrigger


    <System.ComponentModel.DisplayName("Workflow Type")> _
    <System.ComponentModel.Category("Parameters")> _
    <System.ComponentModel.Description("Workflow Type")> _
    <SerialisableProperty(True)> _
    <System.ComponentModel.Browsable(True)> _
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property WorkflowType As Enums.WorkflowType


    <System.ComponentModel.Browsable(True)> _
    <SerialisableProperty(True)> _
    <System.Xml.Serialization.XmlIgnore()> _
    <System.ComponentModel.DisplayName("User Manual Prameters")> _
    <System.ComponentModel.Category("Parameters")> _
    <System.ComponentModel.Description("Manual prameters fo the whole workflow")> _
    Public Property ManualParametersEx As KeyOpValueList


    <System.ComponentModel.Browsable(False)> _
    <SerialisableProperty(True)> _
    <System.Xml.Serialization.XmlIgnore()> _
    <System.ComponentModel.Category("Parameters")> _
    <System.ComponentModel.Description("Input prameters fo the whole workflow")> _
    <System.ComponentModel.DisplayName("Workflow Input Prameters")> _
    Public Property WorkflowParameters As KeyOpValueList
        Get
            Dim obj As Object
            ' Me.GetType is the runtime type, so BaseType finds ManualParameters only when the
            ' object's direct parent declares it, as it does for an actStart instance.
            obj = Me.GetType.BaseType.GetProperty("ManualParameters", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Me, Nothing)
            ' Passes Nothing through unchanged and otherwise casts the stored value to
            ' KeyOpValueList.
            If Not obj Is Nothing Then Return CType(obj, KeyOpValueList) Else Return Nothing
        End Get
        Set(ByVal value As KeyOpValueList)
            ' Writes through the same reflected property, so setting WorkflowParameters changes
            ' what the base class sees as ManualParameters.
            Me.GetType.BaseType.GetProperty("ManualParameters", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Me, value, Nothing)
        End Set
    End Property

    <System.ComponentModel.DisplayName("Notify On Complete")> _
    <System.ComponentModel.Category("Parameters")> _
    <System.ComponentModel.Description("Notify the assigner of this workflow of its completion")> _
    <SerialisableProperty(True)> _
    <System.ComponentModel.Browsable(True)> _
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property NotifyOnComplete As Boolean


    <System.ComponentModel.DisplayName("Notify On Error")> _
    <System.ComponentModel.Category("Parameters")> _
    <System.ComponentModel.Description("Notify the assigner of this workflow of possible errors")> _
    <SerialisableProperty(True)> _
    <System.ComponentModel.Browsable(True)> _
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property NotifyOnError As Boolean


    <System.ComponentModel.DisplayName("AssignerID")> _
    <System.ComponentModel.Category("Parameters")> _
    <System.ComponentModel.Description("The ID of the user who started this workflow")> _
    <SerialisableProperty(True)> _
    <System.ComponentModel.Browsable(False)> _
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property AssignerID As Integer

    <System.ComponentModel.DisplayName("ParallelActivityHierarchy")> _
    <System.ComponentModel.Category("Parameters")> _
    <System.ComponentModel.Description("The hierarchy of parallel activities")> _
    <SerialisableProperty(True)> _
    <System.ComponentModel.Browsable(False)> _
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Parallels As Dictionary(Of String, String)

    ''' <summary>
    ''' Overridden so that every change of the binding is copied into TriggerFilter.ID and
    ''' AppliesToType is refreshed.
    ''' </summary>
    Public Overrides Property GlobalBinding As Integer
        Get
            Return MyBase.GlobalBinding
        End Get
        Set(value As Integer)
            MyBase.GlobalBinding = value
            ' This needs TriggerFilter to exist. An instance built with New() has none yet,
            ' so one is created here first.
            If TriggerFilter Is Nothing Then TriggerFilter = New Filter
            TriggerFilter.ID = GlobalBinding
            ' Each guard is needed because the next line dereferences the trigger object, its
            ' groupings table and its Grouping text.
            If Not TriggerObject Is Nothing AndAlso Not TriggerObject.AvailableGroupingsTable Is Nothing AndAlso Not String.IsNullOrEmpty(TriggerObject.Grouping) Then
                ' Builds a DataTable filter such as "ID = 5" from ValueMember and Grouping, takes
                ' the first matching row, and copies its DisplayMember column into AppliesToType.
                ' Grouping must match at least one row, since (0) is read without a count check.
                TriggerFilter.AppliesToType = TriggerObject.AvailableGroupingsTable.Select(TriggerObject.ValueMember & " = " & TriggerObject.Grouping)(0)(TriggerObject.DisplayMember)
            End If

        End Set
    End Property

    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Named constructor that fills in the defaults New() leaves unset: counts, parallels, filter,
    ''' trigger event and manual parameters.
    ''' </summary>
    Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal Environment As workQEnvironment)
        MyBase.New(strName, strCategory, CStr(Enums.DefaultBinding.ENTITY), Environment)
        ActivityCounts = New Dictionary(Of String, String)
        TriggerSatisfied = False
        TriggerFilter = New Filter
        ' Copies whatever binding the base constructor left in place; later changes reach the
        ' filter through the GlobalBinding setter.
        TriggerFilter.ID = GlobalBinding

        If Not TriggerObject Is Nothing AndAlso Not String.IsNullOrEmpty(TriggerObject.Grouping) Then
            TriggerFilter.AppliesToType = TriggerObject.AvailableGroupingsTable.Select(TriggerObject.ValueMember & " = " & TriggerObject.Grouping)(0)(TriggerObject.DisplayMember)
        End If

        ' Starting trigger event is OnAny until the user picks another.
        TriggerEvent = Enums.WorkflowTrigger.OnAny

        Parallels = New Dictionary(Of String, String)

        ' The visible parameter list starts empty, separate from WorkflowParameters, which lives
        ' in the base class.
        ManualParametersEx = New KeyOpValueList
    End Sub


    ''' <summary>
    ''' Handles changes on the trigger object and recomputes TriggerFilter.AppliesToType with the
    ''' same row lookup as the GlobalBinding setter.
    ''' </summary>
    Private Sub Activity_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Handles mTriggerObject.PropertyChanged
        Try
            If TypeOf sender Is ChosenGroupingByTable Then
                ' Only groupings tables named "Triggers" cause a refresh; changes on any other
                ' table are ignored.
                If CType(sender, ChosenGroupingByTable).AvailableGroupingsTable.TableName = "Triggers" Then
                    TriggerFilter.AppliesToType = TriggerObject.AvailableGroupingsTable.Select(TriggerObject.ValueMember & " = " & TriggerObject.Grouping)(0)(TriggerObject.DisplayMember)
                End If
            End If
        Catch ex As Exception
            ' Errors from the lookup, for example no matching row, are rethrown wrapped with this
            ' activity and "PropertyChanged".
            Throw New TraceableException(ex, workQEnvironment, Me, "PropertyChanged")
        End Try
    End Sub


    ''' <summary>
    ''' Sets TriggerSatisfied without evaluating TriggerFilter here, then marks the activity
    ''' executed.
    ''' </summary>
    Public Overrides Sub Execute(ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)
        TriggerSatisfied = True
        HasExecuted = True
    End Sub

    Public Overrides Sub [Resume](ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)

    End Sub

    Public Overrides Sub Undo(ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)

    End Sub
End Class

''' <summary>
''' Activity that holds three heading texts for the diagram; running it only marks it executed.
''' </summary>
<Serializable()> Public Class actTitle
    Inherits workQBaseActivity


    Private mstrPreTitle As String

    <System.ComponentModel.Browsable(True)> _
    <System.Xml.Serialization.XmlIgnore()> _
    <System.ComponentModel.DisplayName("PreTitle")> _
    <System.ComponentModel.Description("Precluding title")> _
    Public Property PreTitle() As String
        Get
            Return mstrPreTitle
        End Get
        Set(ByVal value As String)
            ' Like Comment on actComment, each setter passes its backing field and its own
            ' property name to SetNotify.
            SetNotify(Of String)(mstrPreTitle, value, "PreTitle", False)
        End Set
    End Property

    Private mstrTitle As String

    <System.ComponentModel.Browsable(True)> _
    <System.Xml.Serialization.XmlIgnore()> _
    <System.ComponentModel.DisplayName("Title")> _
    <System.ComponentModel.Description("Title")> _
    Public Property Title() As String
        Get
            Return mstrTitle
        End Get
        Set(ByVal value As String)
            SetNotify(Of String)(mstrTitle, value, "Title", False)
        End Set
    End Property

    Private mstrSubTitle As String

    <System.ComponentModel.Browsable(True)> _
    <System.Xml.Serialization.XmlIgnore()> _
    <System.ComponentModel.DisplayName("SubTitle")> _
    <System.ComponentModel.Description("Subordinate Title")> _
    Public Property SubTitle() As String
        Get
            Return mstrSubTitle
        End Get
        Set(ByVal value As String)
            SetNotify(Of String)(mstrSubTitle, value, "SubTitle", False)
        End Set
    End Property

    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, ByVal Environment As workQEnvironment)
        MyBase.New(strName, strCategory, strID, Environment)

    End Sub

    Public Overrides Sub Execute(ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)
        HasExecuted = True
    End Sub


    Public Overrides Sub [Resume](ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)

    End Sub

    Public Overrides Sub Undo(ByVal workQEnvironment As callatro.workQ.CommonObjects.workQEnvironment)

    End Sub


End Class

#End Region
