' Records which activity has been picked, plus the activity type allowed as its creator, for a
' custom type editor. Both string properties are written through the inherited SetNotify with
' their property names. A third, Object-typed property holds a diagram surface reference that is
' hidden from property grids and XML serialization.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

<workQTypeEditor(GetType(ActivityChooser)), DataContract()> _
Public Class ChosenActivity
    Inherits Observable


#Region "Properties"

    <DataMember(IsRequired:=True)> _
    <Description("The activity type that can be selected as the creator")> _
    Public Property CreatorActivityType() As String
        Get
            Return mstrCreatorActivityType
        End Get
        Set(ByVal value As String)
            SetNotify(mstrCreatorActivityType, value, "CreatorActivityType", False)
        End Set
    End Property
    Private mstrCreatorActivityType As String


    <DataMember(IsRequired:=True)> _
    <Description("The unique name of the activity to check")> _
    Public Property ChosenActivity() As String
        Get
            Return mstrChosenActivity
        End Get
        Set(ByVal value As String)
            SetNotify(mstrChosenActivity, value, "ChosenActivity", True)
        End Set
    End Property
    Private mstrChosenActivity As String

    ''' <summary>
    ''' The value is typed as Object and marked XmlIgnore and not Browsable. Its DataMember is
    ''' optional (IsRequired False), so a data contract without it still deserializes.
    ''' </summary>
    <SerialisableProperty(False)> _
    <DataMember(IsRequired:=False)> _
    <Browsable(False)> _
    <Description("Used for keeping temorary reference to the diagram surface")> _
    <XmlIgnore()> _
    Public Property DiagramSurfaceHolder() As Object
        Get
            Return mDiagramSurfaceHolder
        End Get
        Set(ByVal value As Object)
            SetNotify(mDiagramSurfaceHolder, value, "DiagramSurface", False)
        End Set
    End Property
    Private mDiagramSurfaceHolder As Object

#End Region

    ''' <summary>
    ''' Text shown for this value in editors and lists. A Nothing or empty ChosenActivity gives "Not
    ''' set"; otherwise the activity name itself is returned.
    ''' </summary>
    Public Overrides Function ToString() As String
        If String.IsNullOrEmpty(Me.ChosenActivity) Then
            Return "Not set"
        Else
            Return Me.ChosenActivity
        End If
    End Function

End Class
