' Holds one named business rule: its code text, type, trigger and offender element names, and two
' editor lookup tables. The five string and enum properties are the rule's data-contract content
' and are all marked required. The two dictionaries are working data that stays outside the data
' contract. The two-argument constructor chains to the parameterless one, so both paths start with
' an empty AvailableComponents dictionary.
Imports System.Runtime.Serialization
<Serializable()> <workQTypeEditor(GetType(CodeEditor))> <DataContract()> Public Class BusinessRule

#Region "Declarations"
    Private mName As String
    Private mCode As String
    Private mTriggerElement As String
    Private mOffenderElement As String
    ''' <summary>
    ''' Maps a string key to a System.Type. It is created empty by the parameterless constructor,
    ''' while mdictDocActivityNamedRanges starts as Nothing until a caller assigns it.
    ''' </summary>
    Private mdictAvailableComponents As Dictionary(Of String, System.Type)
    Private mdictDocActivityNamedRanges As Dictionary(Of String, List(Of String))
    Private mRuleType As Enums.RuleTypes
#End Region

#Region "Properties"
    <DataMember(IsRequired:=True)> _
    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal value As String)
            mName = value
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property Code() As String
        Get
            Return mCode
        End Get
        Set(ByVal value As String)
            mCode = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property TriggerElement() As String
        Get
            Return mTriggerElement
        End Get
        Set(ByVal value As String)
            mTriggerElement = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property OffenderElement() As String
        Get
            Return mOffenderElement
        End Get
        Set(ByVal value As String)
            mOffenderElement = value
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    Public Property Type() As Enums.RuleTypes
        Get
            Return mRuleType
        End Get
        Set(ByVal value As Enums.RuleTypes)
            mRuleType = value
        End Set
    End Property

    ''' <summary>
    ''' This property and DocumentsNamedRanges carry no DataMember attribute, so data-contract
    ''' serialization leaves them out. DataContractSerializer does not run constructors, so after a
    ''' round trip both come back as Nothing rather than empty.
    ''' </summary>
    <SerialisableProperty(False)> _
    Public Property AvailableComponents() As Dictionary(Of String, System.Type)
        Get
            Return mdictAvailableComponents
        End Get
        Set(ByVal value As Dictionary(Of String, System.Type))
            mdictAvailableComponents = value
        End Set
    End Property

    <SerialisableProperty(False)> _
    Public Property DocumentsNamedRanges() As Dictionary(Of String, List(Of String))
        Get
            Return mdictDocActivityNamedRanges
        End Get
        Set(ByVal value As Dictionary(Of String, List(Of String)))
            mdictDocActivityNamedRanges = value
        End Set
    End Property
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Only AvailableComponents is initialised here. Callers must assign DocumentsNamedRanges
    ''' before reading it.
    ''' </summary>
    Public Sub New()
        AvailableComponents = New Dictionary(Of String, System.Type)

    End Sub

    Public Sub New(ByVal RuleName As String, ByVal RuleCode As String, ByVal RuleType As Enums.RuleTypes)
        Me.New()
        ' Any failure while assigning the properties is rethrown as a TraceableException that
        ' carries this instance and the name "New".
        Try
            Me.Name = RuleName
            Me.Code = RuleCode
            Me.Type = RuleType
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub


#End Region

End Class
