' Holds the context a workflow runs with: the workflow master, the IDs of the records involved,
' the trigger object and its tables, a custom object, the triggering task, bindings to external
' applications, settings and the workflow type. It implements IWorkflowInfo, and GetWIO makes a
' shallow, reflection-driven copy of the public properties. The class is marked both as a data
' contract and as Serializable. Under the data contract only DataMember members travel, so WM_ID,
' User_ID, WI_ID, ValidationPassed and AlteredColumns are left out.
Imports System.Runtime.Serialization


<DataContract()> _
<Serializable()> _
Public Class WorkflowInfo
    Implements IWorkflowInfo

    Private mintWM_ID As Integer
    ''' <summary>
    ''' Each array field holds several IDs of one kind; all start as Nothing rather than as empty
    ''' arrays.
    ''' </summary>
    Private mintUserID() As Integer
    Private mintAddressID() As Integer
    Private mintATMID() As Integer
    Private mintNMID() As Integer

    Private mintBusiness_ID() As Integer
    Private mintClient_ID() As Integer
    Private mintContact_ID() As Integer

    Private mintTriggerObjectID As Integer
    Private mdsTriggerObjectTables As System.Data.DataSet

    Private mintCustomObjectID As Integer
    ''' <summary>
    ''' Starts as an empty string, unlike the other reference fields, which start as Nothing.
    ''' </summary>
    Private mstrCustomObjectName As String = ""

    Private mintTaskMaster_ID As Integer
    Private mintTaskDetail_ID As Integer
    Private mWorkflowGLobalBinding As Integer

    Private mintExternalAppBindingID As Integer
    ''' <summary>
    ''' Holds a String despite the integer prefix in its name.
    ''' </summary>
    Private mintExternalContactID As String

    ''' <summary>
    ''' Defaults to Normal, so a new instance is a normal workflow unless set otherwise.
    ''' </summary>
    Private mWorkflowType As Enums.WorkflowType = Enums.WorkflowType.Normal

    Public Property WM_ID() As Integer Implements IWorkflowInfo.WM_ID
        Get
            Return mintWM_ID
        End Get
        Set(ByVal value As Integer)
            mintWM_ID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Business_ID() As Integer() Implements IWorkflowInfo.Business_ID
        Get
            Return mintBusiness_ID
        End Get
        Set(ByVal value() As Integer)
            mintBusiness_ID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Client_ID() As Integer() Implements IWorkflowInfo.Client_ID
        Get
            Return mintClient_ID
        End Get
        Set(ByVal value() As Integer)
            mintClient_ID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property Contact_ID() As Integer() Implements IWorkflowInfo.Contact_ID
        Get
            Return mintContact_ID
        End Get
        Set(ByVal value() As Integer)
            mintContact_ID = value
        End Set
    End Property

    Public Property User_ID() As Integer() Implements IWorkflowInfo.User_ID
        Get
            Return mintUserID
        End Get
        Set(ByVal value() As Integer)
            mintUserID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property TriggerObject_ID() As Integer Implements IWorkflowInfo.TriggerObject_ID
        Get
            Return mintTriggerObjectID
        End Get
        Set(ByVal value As Integer)
            mintTriggerObjectID = value
        End Set
    End Property

    ''' <summary>
    ''' The DataSet is stored by reference, so its tables are shared with whoever assigned them, and
    ''' GetWIO passes the same DataSet on.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
   Public Property TriggerObjectTables() As System.Data.DataSet Implements IWorkflowInfo.TriggerObjectTables
        Get
            Return mdsTriggerObjectTables
        End Get
        Set(ByVal value As System.Data.DataSet)
            mdsTriggerObjectTables = value
        End Set
    End Property


    <DataMember(IsRequired:=True)> _
    Public Property CustomObjectID() As Integer Implements IWorkflowInfo.CustomObjectID
        Get
            Return mintCustomObjectID
        End Get
        Set(ByVal value As Integer)
            mintCustomObjectID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property CustomObjectName() As String Implements IWorkflowInfo.CustomObjectName
        Get
            Return mstrCustomObjectName
        End Get
        Set(ByVal value As String)
            mstrCustomObjectName = value
        End Set
    End Property
    ''' <summary>
    ''' Returns task master of task whose completion will trigger acceptance of this workflow
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property TaskMaster_ID() As Integer Implements IWorkflowInfo.TaskMaster_ID
        Get
            Return mintTaskMaster_ID
        End Get
        Set(ByVal value As Integer)
            mintTaskMaster_ID = value
        End Set
    End Property
    ''' <summary>
    ''' Returns task detail of task whose completion will trigger acceptance of this workflow
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property TaskDetail_ID() As Integer Implements IWorkflowInfo.TaskDetail_ID
        Get
            Return mintTaskDetail_ID
        End Get
        Set(ByVal value As Integer)
            mintTaskDetail_ID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property GlobalBinding() As Integer Implements IWorkflowInfo.GlobalBinding
        Get
            Return mWorkflowGLobalBinding
        End Get
        Set(ByVal value As Integer)
            mWorkflowGLobalBinding = value
        End Set
    End Property

    Public Property WI_ID() As Integer Implements IWorkflowInfo.WI_ID

    Public Property ValidationPassed() As Boolean Implements IWorkflowInfo.ValidationPassed

    ''' <summary>
    ''' Starts as Nothing; callers must assign a dictionary before adding settings.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property ApplicationSettings() As Dictionary(Of String, String) Implements IWorkflowInfo.ApplicationSettings
    ''' <summary>
    ''' Overridable, so a derived class can supply its own storage. GetWIO reads it through the
    ''' runtime type of the instance.
    ''' </summary>
    Public Overridable Property AlteredColumns() As Dictionary(Of String, Dictionary(Of String, String)) Implements IWorkflowInfo.AlteredColumns

    ''' <summary>
    ''' Private, so it is reachable only through IWorkflowInfo. The data contract serializer still
    ''' includes it because it honours private members marked with DataMember.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Private Property ManualParameters() As KeyOpValueList Implements IWorkflowInfo.ManualParameters

    ''' <summary>
    ''' Creates a new WorkflowInfo and copies each public property whose value is not Nothing from
    ''' this instance into the copy. The copy is shallow: arrays, the DataSet and the dictionaries
    ''' are shared with this instance. Value-type properties are boxed and never Nothing, so they
    ''' are always copied, including zeros. A Nothing CustomObjectName leaves the copy's initial
    ''' empty string in place. ManualParameters is private, so GetProperties skips it and the copy
    ''' keeps its default.
    ''' </summary>
    Public Function GetWIO() As IWorkflowInfo Implements IWorkflowInfo.GetWIO
        Dim ret As New WorkflowInfo

        Try
            Dim objValue As Object
            For Each objProp As System.Reflection.PropertyInfo In GetType(WorkflowInfo).GetProperties
                ' Looks the property up by name and type on the runtime type, so a derived
                ' instance's value is read while the write goes to a plain WorkflowInfo.
                objValue = Me.GetType.GetProperty(objProp.Name, objProp.PropertyType).GetValue(Me, Nothing)
                If objValue IsNot Nothing Then
                    objProp.SetValue(ret, objValue, Nothing)
                End If
            Next
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "GetWIO")
        End Try

        Return ret
    End Function

    <DataMember(IsRequired:=True)> _
    Public Property Address_ID() As Integer() Implements IWorkflowInfo.Address_ID
        Get
            Return mintAddressID
        End Get
        Set(ByVal value() As Integer)
            mintAddressID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property ATM_ID() As Integer() Implements IWorkflowInfo.ATM_ID
        Get
            Return mintATMID
        End Get
        Set(ByVal value() As Integer)
            mintATMID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property NM_ID() As Integer() Implements IWorkflowInfo.NM_ID
        Get
            Return mintNMID
        End Get
        Set(ByVal value() As Integer)
            mintNMID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property ExternalAppBindingID() As Integer Implements IWorkflowInfo.ExternalAppBindingID
        Get
            Return mintExternalAppBindingID
        End Get
        Set(ByVal value As Integer)
            mintExternalAppBindingID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property ExternalContactID() As String Implements IWorkflowInfo.ExternalContactID
        Get
            Return mintExternalContactID
        End Get
        Set(ByVal value As String)
            mintExternalContactID = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property WorkflowType() As Enums.WorkflowType Implements IWorkflowInfo.WorkflowType
        Get
            Return mWorkflowType
        End Get
        Set(ByVal value As Enums.WorkflowType)
            mWorkflowType = value
        End Set
    End Property
End Class
