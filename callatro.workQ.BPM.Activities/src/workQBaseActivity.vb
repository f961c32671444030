' Provides the abstract base for workflow activities. It holds the ids an activity works on, its
' environment and its system parameters, and leaves Execute, Resume and Undo to subclasses. The
' constructor sets name, category, ID, environment and workflow type. InitProps then pulls
' per-activity defaults from the BPM service and writes them into matching properties by
' reflection. GetWIO works the other way, copying this activity's values into a fresh WorkflowInfo
' by matching property names and types.
Imports System.Runtime.Serialization
Imports callatro.Common
Imports callatro.workQ.CommonObjects

''' <summary>
''' Under DataContract, DataContractSerializer writes only members marked DataMember, and at this
''' level that is ManualParameters alone; the XmlIgnore attributes below keep the system parameters
''' out of XmlSerializer output.
''' </summary>
<Serializable()> _
<DataContract()> _
Public MustInherit Class workQBaseActivity
    Inherits Observable
   Implements IWorkflowInfo
#Region "Form Activity Variables"
    Private mintWM_ID As Integer
    ''' <summary>
    ''' The Integer() id fields are never initialised here, so Client_ID, Business_ID and the other
    ''' array properties return Nothing until a caller assigns an array.
    ''' </summary>
    Private mintClient_ID() As Integer
    Private mintBusinessID() As Integer
    Private mintOfficeID() As Integer
    Private mintStaffUserID() As Integer
    Private mintUserID() As Integer
    Private mintContact_ID() As Integer
    Private mintAddressID() As Integer
    Private mintATMID() As Integer
    Private mintNMID() As Integer
    Private mintTriggerObject_ID As Integer
    Private mdsTriggerObjectTables As DataSet
    Private mintCustomObjectID As Integer
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so CustomObjectName is non-null before it is
    ''' assigned.
    ''' </summary>
    Private mstrCustomObjectName As String = ""
    Private mintTaskMaster_ID As Integer
    Private mintTaskDetail_ID As Integer
    Private mWorkflowGlobalBinding As Integer
    Private mintExternalAppBindingID As Integer
    Private mintExternalContactID As String
    Private mWorkflowType As Enums.WorkflowType
    Property ApplicationSettings As Dictionary(Of String, String) Implements IWorkflowInfo.ApplicationSettings
#End Region

#Region "Constructor"
    ''' <summary>
    ''' Name and ActivityID go through their notifying setters, so SetNotify and PropNotify already
    ''' run during construction. workQEnvironment is Overridable, so a subclass override runs here,
    ''' before that subclass's own field initialisers. AM_ID is left at 0.
    ''' </summary>
    Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, ByVal workQEnvironment As workQEnvironment)
        Me.workQEnvironment = workQEnvironment
        Name = strName
        ActivityCategory = strCategory
        ActivityID = strID
        mlstValidationIterations = New List(Of Integer)
        ' Every activity starts as ActivityBased; InitProps cannot change this, because enum
        ' properties are skipped there.
        WorkflowType = Enums.WorkflowType.ActivityBased

    End Sub

    ''' <summary>
    ''' Loads defaults for AM_ID from the BPM service and copies each onto the public property of
    ''' the same name, so AM_ID and workQEnvironment must be set first. Any failure from the call or
    ''' a conversion is rethrown as a TraceableException, and properties set in earlier iterations
    ''' stay changed.
    ''' </summary>
    Public Overridable Sub InitProps()
        Dim client As IBPM = Nothing
        Try


            ' The endpoint is built by appending Constants.BPM_SERVICE to the environment's
            ' FrameworkURL.
            client = ServiceFactory.GetHTTPService(Of IBPM)(workQEnvironment.FrameworkURL + Constants.BPM_SERVICE)


            ' Keys are property names and values are text; activities with the same AM_ID receive
            ' the same defaults.
            Dim dicDefaults As Dictionary(Of String, String) = client.GetActivityDefaults(AM_ID, workQEnvironment)

            For Each kvp As KeyValuePair(Of String, String) In dicDefaults
                ' GetProperty matches public properties by exact, case-sensitive name; a key with
                ' no match is ignored rather than reported.
                Dim pi As Reflection.PropertyInfo = Me.GetType.GetProperty(kvp.Key)
                If pi IsNot Nothing Then
                    ' Compares the exact property type, so only Integer, String and Boolean
                    ' properties are filled, and arrays and enums are skipped silently. For
                    ' example {"Owner_ID":"12", "WorkflowName":"Intake", "Client_ID":"5"} sets
                    ' Owner_ID to 12 and WorkflowName to "Intake", and leaves Client_ID untouched.
                    Select Case pi.PropertyType

                        Case GetType(Integer)
                            ' CType throws InvalidCastException for non-numeric text, aborting the
                            ' loop; decimal text is rounded, e.g. "12.6" becomes 13.
                            pi.SetValue(Me, CType(kvp.Value, Integer), Nothing)
                        Case GetType(String)
                            ' A key naming a read-only String property such as UniqueName makes
                            ' SetValue throw, so the remaining defaults are not applied.
                            pi.SetValue(Me, kvp.Value, Nothing)
                        Case GetType(Boolean)
                            pi.SetValue(Me, CType(kvp.Value, Boolean), Nothing)
                    End Select
                End If

            Next

            ' On success the client is closed here, so the Finally check sees Closed and does
            ' nothing.
            client.Close()
        Catch ex As Exception
            ' Wraps the original exception together with the environment, this activity and the
            ' name of this method.
            Throw New TraceableException(ex, workQEnvironment, Me, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Finally
            ' Covers the path where GetActivityDefaults or a conversion threw before the Close
            ' above, without closing twice.
            If client IsNot Nothing AndAlso client.GetState <> ServiceModel.CommunicationState.Closed Then client.Close()
        End Try
    End Sub
#End Region
#Region "Load Dataset From Activities"
    Overridable Property TriggerObjectTables As DataSet Implements IWorkflowInfo.TriggerObjectTables
        Get
            Return mdsTriggerObjectTables
        End Get
        Set(value As DataSet)
            mdsTriggerObjectTables = value
        End Set
    End Property

    Overridable Property Client_ID As Integer() Implements IWorkflowInfo.Client_ID
        Get
            Return mintClient_ID
        End Get
        Set(ByVal Value As Integer())
            mintClient_ID = Value
        End Set

    End Property
    Overridable Property Contact_ID As Integer() Implements IWorkflowInfo.Contact_ID
        Get
            Return mintContact_ID
        End Get
        Set(ByVal Value As Integer())
            mintContact_ID = Value
        End Set

    End Property
    Overridable Property TriggerObject_ID As Integer Implements IWorkflowInfo.TriggerObject_ID
        Get
            Return mintTriggerObject_ID
        End Get
        Set(Value As Integer)
            mintTriggerObject_ID = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Private, so it is reachable only through an IWorkflowInfo reference; IsRequired makes
    ''' DataContractSerializer fail deserialization when the data lacks it.
    ''' </summary>
    <Runtime.Serialization.DataMember(IsRequired:=True)>
    <Xml.Serialization.XmlIgnore()>
    <System.ComponentModel.Browsable(False)>
    Private Property ManualParameters As KeyOpValueList Implements IWorkflowInfo.ManualParameters

    ''' <summary>
    ''' Auto-property like ApplicationSettings: Nothing until assigned, so readers must handle a
    ''' missing dictionary.
    ''' </summary>
    Public Overridable Property AlteredColumns As Dictionary(Of String, Dictionary(Of String, String)) Implements IWorkflowInfo.AlteredColumns

    ''' <summary>
    ''' Walks the public properties of WorkflowInfo and reads the public property of this activity
    ''' that has the same name and type. Each WorkflowInfo property therefore needs such a
    ''' counterpart here or on the subclass. If GetProperty finds none it returns Nothing, so
    ''' GetValue fails and the error is rethrown as a TraceableException.
    ''' </summary>
    Public Function GetWIO() As IWorkflowInfo Implements IWorkflowInfo.GetWIO
        Dim wio As IWorkflowInfo = New WorkflowInfo
        Dim val As Object
        Try

            For Each pi As System.Reflection.PropertyInfo In GetType(WorkflowInfo).GetProperties
                val = Me.GetType.GetProperty(pi.Name, pi.PropertyType).GetValue(Me, Nothing)
                ' Only Nothing values are skipped, leaving the WorkflowInfo default. Boxed
                ' Integers are never Nothing, so ids such as WM_ID are copied even when 0, while
                ' unset arrays are not.
                If val IsNot Nothing Then
                    pi.SetValue(wio, val, Nothing)
                End If
            Next

        Catch ex As Exception
            Throw New TraceableException(ex, Me, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
        Return wio
    End Function

    ''' <summary>
    ''' Execute, Resume and Undo each receive an environment as a parameter, separate from the
    ''' workQEnvironment property.
    ''' </summary>
    Public MustOverride Sub Execute(workQEnvironment As workQEnvironment)
    ''' <summary>
    ''' Over rides the resume (task activity) or undo (form activity)
    ''' </summary>
    ''' <remarks></remarks>
    Public MustOverride Sub [Resume](workQEnvironment As workQEnvironment)
    Public MustOverride Sub Undo(workQEnvironment As workQEnvironment)

    Public Overridable Property WM_ID As Integer Implements IWorkflowInfo.WM_ID
        Get
            Return mintWM_ID
        End Get
        Set(value As Integer)
            mintWM_ID = value
        End Set
    End Property

    Public Overridable Property CustomObjectID As Integer Implements IWorkflowInfo.CustomObjectID
        Get
            Return mintCustomObjectID
        End Get
        Set(value As Integer)
            mintCustomObjectID = value
        End Set
    End Property

    Public Overridable Property CustomObjectName As String Implements IWorkflowInfo.CustomObjectName
        Get
            Return mstrCustomObjectName
        End Get
        Set(value As String)
            mstrCustomObjectName = value
        End Set
    End Property

    Public Overridable Property TaskMaster_ID As Integer Implements IWorkflowInfo.TaskMaster_ID
        Get
            Return mintTaskMaster_ID
        End Get
        Set(value As Integer)
            mintTaskMaster_ID = value
        End Set
    End Property

    Public Overridable Property TaskDetail_ID As Integer Implements IWorkflowInfo.TaskDetail_ID
        Get
            Return mintTaskDetail_ID
        End Get
        Set(value As Integer)
            mintTaskDetail_ID = value
        End Set
    End Property

    Public Overridable Property GlobalBinding As Integer Implements IWorkflowInfo.GlobalBinding
        Get
            Return mWorkflowGlobalBinding
        End Get
        Set(value As Integer)
            mWorkflowGlobalBinding = value
        End Set
    End Property
#Region "Properties"
#Region "System Params"
    ''' <summary>
    ''' Plain backing-field property with no SetNotify, so observers are not told when it changes;
    ''' the same holds for WorkflowName, AM_ID, Owner_ID and ValidationPassed.
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    <System.Xml.Serialization.XmlIgnore()>
    <System.ComponentModel.Category("System Params")>
    <System.ComponentModel.Description("Is this the last executed activity")> _
    Public Property IsLastExecutedActivity As Boolean
        Get
            Return mboolIsLastExecutedActivity
        End Get
        Set(ByVal value As Boolean)
            mboolIsLastExecutedActivity = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnore()>
    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.Category("System Params")>
    <System.ComponentModel.Description("Name of the activity")> _
    Public Property Name As String
        Set(ByVal Value As String)
            SetNotify(mstrName, Value, "Name", False)
            PropNotify("UniqueName")

        End Set
        Get
            Return mstrName
        End Get
    End Property
    <System.Xml.Serialization.XmlIgnore()>
    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.Category("System Params")>
    <System.ComponentModel.Description("Category of the activity")> _
    Public Property ActivityCategory As String
        Set(ByVal Value As String)
            ' Reported under the name "Category", not "ActivityCategory", so listeners must match
            ' that string.
            SetNotify(mstrActivityCategory, Value, "Category", False)
        End Set
        Get
            Return mstrActivityCategory
        End Get
    End Property
    <SerialisablePropertyAttribute(False)> _
    <System.Xml.Serialization.XmlIgnore()>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Category("System Params")>
    <System.ComponentModel.Description("Unique name")> _
    Public ReadOnly Property UniqueName As String
        Get
            ' VB converts the String ActivityID to a number for the comparison, so it must hold
            ' numeric text, and IIf evaluates both branches. Example: category "Mail" with ID "3"
            ' gives "Mail3", while ID "0" gives just "Mail".
            Return ActivityCategory & IIf(ActivityID > 0, ActivityID, "")
        End Get
    End Property
    <System.Xml.Serialization.XmlIgnore()>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Category("System Params")>
    <System.ComponentModel.Description("Unique ID")> _
    Public Property ActivityID As String
        Set(ByVal Value As String)
            ' Reported under the name "ID", followed by a UniqueName notification, since
            ' UniqueName's text includes this value.
            SetNotify(mintActivityID, Value, "ID", False)
            PropNotify("UniqueName")
        End Set
        Get
            Return mintActivityID
        End Get
    End Property
    <System.Xml.Serialization.XmlIgnore()>
    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.Category("System Params")>
    <System.ComponentModel.Description("Workflow name")> _
    Public Property WorkflowName As String
        Get
            Return mstrWFName
        End Get
        Set(ByVal value As String)
            mstrWFName = Value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)>
    <System.Xml.Serialization.XmlIgnore()>
    <System.ComponentModel.Category("System Params")>
    <System.ComponentModel.Description("Has executed")> _
    Public Property HasExecuted As Boolean
        Get
            Return mboolExecuted
        End Get
        Set(ByVal Value As Boolean)
            SetNotify(mboolExecuted, Value, "HasExecuted", False)
        End Set
    End Property
    <System.ComponentModel.Browsable(False)>
    <System.Xml.Serialization.XmlIgnore()>
    <System.ComponentModel.Category("System Params")>
    <System.ComponentModel.Description("Workflow Instance ID")> _
    Public Property WI_ID As Integer Implements IWorkflowInfo.WI_ID
        Get
            Return mintWI_ID
        End Get
        Set(ByVal Value As Integer)
            ' Reported under "WFInstance_ID", not "WI_ID", so listeners must use that name.
            SetNotify(mintWI_ID, Value, "WFInstance_ID", False)
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnore()>
    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.Category("System Params")>
    <System.ComponentModel.Description("Environment")> _
    Overridable Property workQEnvironment As workQEnvironment
        Get
            Return mworkQEnvironment
        End Get
        Set
            mworkQEnvironment = Value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.Description("Activity Master ID")>
    <System.Xml.Serialization.XmlIgnore()>
    <System.ComponentModel.Category("System Params")> _
    Overridable Property AM_ID As Integer
        Get
            Return mintAM_ID
        End Get
        Set(value As Integer)
            mintAM_ID = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)>
    <System.Xml.Serialization.XmlIgnore()>
    <System.ComponentModel.Category("System Params")>
    <System.ComponentModel.Description("Owner_ID")> _
    Property Owner_ID As Integer
        Get
            Return mintOwner_ID
        End Get
        Set(value As Integer)
            mintOwner_ID = value
        End Set
    End Property
#Region "Validation Iteration"
    ''' <summary>
    ''' Use this to identify permutations through process (to support "AND" logic & START with "AND")
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.Category("System Params")>
    <System.ComponentModel.Description("Validation passed through")>
    <SerialisablePropertyAttribute(False)> _
    <System.Xml.Serialization.XmlIgnore()>
    Public ReadOnly Property ValidationPassedThrough(ByVal intIteration As Integer) As Boolean
        Get
            ' True when the given iteration number is in ValidationIterations: with the list {1,
            ' 3}, iteration 3 gives True and 2 gives False. Throws if the list was set to Nothing.
            Return mlstValidationIterations.Contains(intIteration)
        End Get
    End Property
    <System.Xml.Serialization.XmlIgnore()>
    <System.ComponentModel.Category("System Params")>
    <System.ComponentModel.Description("Validation passed")>
    <System.ComponentModel.Browsable(False)>
    <SerialisablePropertyAttribute(False)> _
    Public Property ValidationPassed As Boolean Implements IWorkflowInfo.ValidationPassed
        Get
            Return mboolValidationPassed
        End Get
        Set(ByVal value As Boolean)
            mboolValidationPassed = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnore()>
    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.Category("System Params")>
    <System.ComponentModel.Description("List of validation iterations")>
    <SerialisablePropertyAttribute(False)> _
    Public Property ValidationIterations As List(Of Integer)
        Get
            Return mlstValidationIterations
        End Get
        Set(ByVal value As List(Of Integer))
            ' Replaces the list instance outright, so assigning Nothing makes
            ' ValidationPassedThrough throw.
            mlstValidationIterations = value
        End Set
    End Property

    Private mstrName As String
    Private mintActivityID As String
    Private mstrActivityCategory As String
    Private mstrWFName As String
    Private mintWI_ID As Integer
    Private mworkQEnvironment As workQEnvironment
    Private mintAM_ID As Integer
    Private mintOwner_ID As Integer
    Private mboolExecuted As Boolean
    Private mboolIsLastExecutedActivity As Boolean
    Private mboolValidationPassed As Boolean
    Private mlstValidationIterations As List(Of Integer)
    ''' <summary>
    ''' Not Overridable, unlike Client_ID, Contact_ID, Business_ID and User_ID, so subclasses cannot
    ''' redirect where these ids are stored; the same holds for ATM_ID and NM_ID.
    ''' </summary>
    Property Address_ID As Integer() Implements IWorkflowInfo.Address_ID
        Get
            Return mintAddressID
        End Get
        Set(value As Integer())
            mintAddressID = value
        End Set
    End Property
    Property ATM_ID As Integer() Implements IWorkflowInfo.ATM_ID
        Get
            Return mintATMID
        End Get
        Set(value As Integer())
            mintATMID = value
        End Set
    End Property
    Overridable Property Business_ID As Integer() Implements IWorkflowInfo.Business_ID
        Get
            Return mintBusinessID
        End Get
        Set(value As Integer())
            mintBusinessID = value
        End Set
    End Property
    Property NM_ID As Integer() Implements IWorkflowInfo.NM_ID
        Get
            Return mintNMID
        End Get
        Set(value As Integer())
            mintNMID = value
        End Set
    End Property
    Property ExternalAppBindingID As Integer Implements IWorkflowInfo.ExternalAppBindingID
        Get
            Return mintExternalAppBindingID
        End Get
        Set(value As Integer)
            mintExternalAppBindingID = value
        End Set
    End Property
    Property ExternalContactID As String Implements IWorkflowInfo.ExternalContactID
        Get
            Return mintExternalContactID
        End Get
        Set(value As String)
            mintExternalContactID = value
        End Set
    End Property
    Overridable Property User_ID As Integer() Implements IWorkflowInfo.User_ID
        Get
            Return mintUserID
        End Get
        Set(value As Integer())
            mintUserID = value
        End Set
    End Property
    ''' <summary>
    ''' Set to ActivityBased by the constructor and read by GetWIO like any other property.
    ''' </summary>
    Property WorkflowType As Enums.WorkflowType Implements IWorkflowInfo.WorkflowType
        Get
            Return mWorkflowType
        End Get
        Set(value As Enums.WorkflowType)
            mWorkflowType = value
        End Set
    End Property
#End Region
#End Region
#End Region
End Class
