' Records the email body choice: either a document template identified by TM_ID, TemplateName and
' GBinding_ID, or plain text for when no template is chosen. Each of those setters passes through
' the inherited SetNotify with its own property name. The diagram surface holder is a plain field
' kept out of binary and XML serialization. ToString gives the template name, or 'Not set' when
' there is neither an ID nor a name.
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization

<Serializable()> _
<workQTypeEditorAttribute(GetType(EmailBodyDocumentTypeEditor))> _
<DataContract()> _
Public Class EmailBodyTemplate
    Inherits Observable

    <NonSerialized()> _
    Private mDiagSurfaceHolder As Object

   <DataMember(IsRequired:=False)> _
   <DisplayNameAttribute("Diagram Surface Holder")> _
   <DescriptionAttribute("Diagram Surface Holder")> _
   <SerialisableProperty(False)> _
    <XmlIgnore()> _
        <Browsable(False)> _
    Public Property DiagSurfaceHolder() As Object
        Get
            Return mDiagSurfaceHolder
        End Get
        Set(ByVal value As Object)
            mDiagSurfaceHolder = value
        End Set
    End Property

    Private mintTM_ID As Integer

    <XmlIgnore()> _
    <Browsable(False)> _
    <DataMember(IsRequired:=False)> _
    <Description("TM_ID of the chosen template")> _
    <SerialisableProperty(True)> _
    Public Shadows Property TM_ID() As Integer
        Get
            Return mintTM_ID
        End Get
        Set(ByVal Value As Integer)
            SetNotify(mintTM_ID, Value, "TM_ID", True)
        End Set
    End Property

    ''' <summary>
    ''' PlainText and the template fields are independent; nothing here clears one when the other is
    ''' set.
    ''' </summary>
    Private mstrPlainText As String
    <Description("Plain text for email body (when no document template is chosen)")> _
    <XmlIgnore()> _
    <DataMember(IsRequired:=False)> _
    <Browsable(False)> _
    <SerialisableProperty(True)> _
    Public Property PlainText() As String
        Get
            Return mstrPlainText
        End Get
        Set(ByVal Value As String)
            SetNotify(mstrPlainText, Value, "PlainText", True)
        End Set
    End Property

    Private mstrTemplateName As String
    <DataMember(IsRequired:=False)> _
    <XmlIgnore()> _
    <Browsable(True)> _
    <Description("Name of the template to use for email body")> _
    <SerialisableProperty(True)> _
    Public Overloads Property TemplateName() As String
        Get
            Return mstrTemplateName
        End Get
        Set(ByVal Value As String)
            SetNotify(mstrTemplateName, Value, "TemplateName", True)
        End Set
    End Property

    Private mintGBindingID As Integer
    <XmlIgnore()> _
    <SerialisableProperty(True)> _
    <DataMember(IsRequired:=False)> _
    <Description("GBinding_ID for the chose template")> _
    <Browsable(True)> _
    Public Property GBinding_ID() As Integer
        Get
            Return mintGBindingID
        End Get
        Set(ByVal Value As Integer)
            SetNotify(mintGBindingID, Value, "GBinding_ID", True)
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' The template counts as unset only when TM_ID is zero and the name is empty; with TM_ID 5
        ' and no name, the result is TemplateName itself, which may be Nothing or empty.
        If TM_ID = 0 And String.IsNullOrEmpty(TemplateName) Then
            Return "Not set"
        Else
            Return TemplateName
        End If
    End Function
End Class
