' An observable list of attachment strings, edited through a custom type editor and shown as
' expandable. The diagram surface holder it carries is excluded from binary and XML serialization,
' and both Value and ToString give a prompt rather than the entries.
Imports System.Collections.ObjectModel
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization

<Serializable()> _
<workQTypeEditorAttribute(GetType(EmailAttachmentsTypeEditor))> _
<workQExpandableProperty(True)> _
<CollectionDataContract()> _
Public Class EmailAttachments
    Inherits ObservableCollection(Of String)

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

    <DisplayNameAttribute("Value")> _
      <DataMember(IsRequired:=False)> _
        <Browsable(False)> _
        <SerialisableProperty(False)> _
        <XmlIgnore()> _
    <Description("Value of this object")> Public ReadOnly Property Value As Object
        Get
            Return ToString()
        End Get
    End Property

    ''' <summary>
    ''' The prompt depends only on whether the list is empty: with no entries it asks the user to
    ''' press the button, and with one or more it suggests expanding.
    ''' </summary>
    Public Overrides Function ToString() As String
        If Me.Count > 0 Then
            Return "Expand or choose more.."
        Else
            Return "Press button to choose.."
        End If
    End Function
End Class
