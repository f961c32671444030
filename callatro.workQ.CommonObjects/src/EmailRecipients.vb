' Holds an email's To, CC and BCC recipient strings, each set through the inherited SetNotify
' under its own name, with flags telling whether each address is assigned to a role. It also
' carries an owner object and ID and ResultsView caches of contacts and users, which this class
' stores but never reads. ToString returns a fixed prompt instead of the addresses.
Imports System.Runtime.Serialization
Imports System.ComponentModel

<Serializable()> _
<workQTypeEditorAttribute(GetType(EmailRecipientsEditorworkQ))> _
<workQExpandableProperty(True)> _
<DataContract()> _
Public Class EmailRecipients
    Inherits Observable
    Private strToField As String
    Private strCCField As String
    Private strBCCField As String
    Private objOwner_Object As Object
    Private objOwner_ID As Object

    ''' <summary>
    ''' The two caches have no DataMember, so data-contract serialization leaves them out; they are
    ''' also marked SerialisableProperty(False).
    ''' </summary>
    <Browsable(False)> _
    <SerialisableProperty(False)> _
    Public Property ContactsDataCache As ResultsView

    <Browsable(False)> _
    <SerialisableProperty(False)> _
    Public Property UsersDataCache As ResultsView

    ''' <summary>
    ''' The role flags are plain auto-properties set without SetNotify, unlike the address fields
    ''' below.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    <Description("Is To address assigned to role?")> _
    <DisplayName("Is To address assigned to role?")> _
    <Browsable(False)> _
    Public Property ToRole As Boolean
    <DataMember(IsRequired:=True)> _
    <Description("Is CC address assigned to role?")> _
    <DisplayName("Is CC address assigned to role?")> _
    <Browsable(False)> _
    Public Property CCRole As Boolean
    <DataMember(IsRequired:=True)> _
    <Description("Is BCC address assigned to role?")> _
    <DisplayName("Is BCC address assigned to role?")> _
    <Browsable(False)> _
    Public Property BCCRole As Boolean

    <DataMember(IsRequired:=True)> _
    <DisplayNameAttribute("Main recipient(s) of this email")> _
    <Description("Main recipient(s) of this email")> _
    Public Property [To]() As String
        Get
            Return strToField
        End Get
        Set(ByVal value As String)
            ' Each field holds all of its recipients in one string; nothing here splits or
            ' validates the addresses.
            SetNotify(strToField, value, "To", True)
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    <DisplayNameAttribute("CC recipient(s) of this email")> _
    <Description("CC recipient(s) of this email")> _
    Public Property [CC]() As String
        Get
            Return strCCField
        End Get
        Set(ByVal value As String)
            SetNotify(strCCField, value, "CC", True)
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    <DisplayNameAttribute("Blind CC recipient(s) of this email")> _
    <Description("Blind CC recipient(s) of this email")> _
    Public Property [BCC]() As String
        Get
            Return strBCCField
        End Get
        Set(ByVal value As String)
            SetNotify(strBCCField, value, "BCC", True)
        End Set
    End Property

    ''' <summary>
    ''' Owner_Object and Owner_ID are typed Object and assigned directly, so changing them goes
    ''' through no SetNotify call.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    <Browsable(False)> _
    <DisplayNameAttribute("Owner_Object for us workQ people")> _
    <Description("Owner_Object for us workQ people")> _
    Public Property Owner_Object As Object
        Get
            Return objOwner_Object
        End Get
        Set(ByVal value As Object)
            objOwner_Object = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    <Browsable(False)> _
    <DisplayNameAttribute("Owner_ID for us workQ people")> _
    <Description("Owner_ID for us workQ people")> _
    Public Property Owner_ID As Object
        Get
            Return objOwner_ID
        End Get
        Set(ByVal value As Object)
            objOwner_ID = value
        End Set
    End Property

    ''' <summary>
    ''' The text is the same whatever the fields contain, so the collapsed display never shows the
    ''' addresses.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return "Expand or click to edit.."
    End Function
End Class
