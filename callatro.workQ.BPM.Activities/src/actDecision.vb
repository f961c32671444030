' Defines a two-way decision activity on top of actCode. It inherits actCode's Execute, which
' compiles and runs DecisionRule's code against the diagram, and stores the chosen branch in
' ComputedOutput, which SetOutcomeY and SetOutcomeN set. Each path also carries a validation flag
' and result, and CanReachEndDirectly combines the two results. DecisionRule is overridden with
' its own backing field, so the rule actCode's Execute reads is the one held here.
Imports callatro.Common.BusinessRulesEditor
Imports Mindscape.WpfDiagramming.FlowDiagrams
Imports Mindscape.WpfDiagramming.Foundation
Imports callatro.workQ.TableHandlers
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports callatro.workQ.LoggingService
Imports callatro.workQ.CommonObjects

'actDecision activity requires access to diagram surface in order to find and run 
'compiled activities. Instead of making a direct reference to the diag surface, which 
'can cause an infinite loop, a reference to the diag surface holder is passed.
<Serializable()>
Public Class actDecision
    Inherits actCode


    ''' <summary>
    ''' Backing store for the overriding DecisionRule. Because all access goes through the override,
    ''' actCode's private field of the same name stays Nothing on instances of this class.
    ''' </summary>
    Private mDecisionRule As BusinessRule
    Private mstrPath1Name As String
    Private mstrPath2Name As String

    ''' <summary>
    ''' Starts at NotDecided, the enum's zero value, until a path is set.
    ''' </summary>
    Private mComputedOutput As OutputPath
    Private mDiagSurfaceHolder As DiagSurfaceHolder
    Private mboolPath1Validated As Boolean
    Private mboolPath2Validated As Boolean
    Private mPath1ValResult As PathValidationResult
    Private mPath2ValResult As PathValidationResult

    ''' <summary>
    ''' NotDecided is the first member and so the default, which separates "no choice yet" from
    ''' either path.
    ''' </summary>
    Public Enum OutputPath
        NotDecided
        Path1
        Path2
    End Enum
    ''' <summary>
    ''' NotValidated is the default, so both path results start unvalidated.
    ''' </summary>
    Public Enum PathValidationResult
        NotValidated
        ReachedEnd
        ReachedAnotherEndPath
    End Enum

#Region "Properties"

    <Browsable(True)>
    <DisplayName("Decision Code")>
    <workQValidation(workQValidationAttribute.InvalidValueTypes.NullValue, "", False, "No logic was provided for the decision", "Code")>
    <Description("Logic for deciding which path to take")>
    <SerialisablePropertyAttribute(True)>
    <XmlIgnore()>
    Public Overrides Property DecisionRule() As BusinessRule
        Get
            Return mDecisionRule
        End Get
        Set(ByVal value As BusinessRule)
            Me.mDecisionRule = value
        End Set
    End Property

    <Browsable(True)>
    <SerialisablePropertyAttribute(True)>
    <Description("Name of the first path")>
    <DisplayName("Path 1 Name")>
    Public Property Path1Name As String
        Get
            Return mstrPath1Name
        End Get
        Set(value As String)
            mstrPath1Name = value
        End Set
    End Property

    <Browsable(True)>
    <SerialisablePropertyAttribute(True)>
    <Description("Name of the second path")>
    <DisplayName("Path 2 Name")>
    Public Property Path2Name As String
        Get
            Return mstrPath2Name
        End Get
        Set(value As String)
            mstrPath2Name = value
        End Set
    End Property


    <Browsable(True)>
    <DisplayName("Computed Output Path")>
    <Description("The path chosen as result of executing the code logic")>
    <SerialisablePropertyAttribute(True)>
    <XmlIgnore()>
    Public Property ComputedOutput() As OutputPath
        Get
            Return Me.mComputedOutput
        End Get
        Set(ByVal Value As OutputPath)
            Me.mComputedOutput = Value
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the grid and not serialised. The per-path flag and result are plain stores with
    ''' no logic linking them here.
    ''' </summary>
    <Browsable(False)>
    <XmlIgnore()>
    <SerialisablePropertyAttribute(False)>
    Public Property Path1Validated() As Boolean
        Get
            Return Me.mboolPath1Validated
        End Get
        Set(ByVal Value As Boolean)
            Me.mboolPath1Validated = Value
        End Set
    End Property

    <Browsable(False)>
    <XmlIgnore()>
    <SerialisablePropertyAttribute(False)>
    Public Property Path2Validated() As Boolean
        Get
            Return Me.mboolPath2Validated
        End Get
        Set(ByVal Value As Boolean)
            Me.mboolPath2Validated = Value
        End Set
    End Property

    <XmlIgnore()>
    <SerialisablePropertyAttribute(False)>
    <Browsable(False)>
    Public Property Path1ValResult As PathValidationResult
        Get
            Return Me.mPath1ValResult
        End Get
        Set(Value As PathValidationResult)
            Me.mPath1ValResult = Value
        End Set
    End Property

    <XmlIgnore()>
    <SerialisablePropertyAttribute(False)>
    <Browsable(False)>
    Public Property Path2ValResult As PathValidationResult
        Get
            Return Me.mPath2ValResult
        End Get
        Set(Value As PathValidationResult)
            Me.mPath2ValResult = Value
        End Set
    End Property

    <Browsable(False)>
    <XmlIgnore()>
    <SerialisablePropertyAttribute(False)>
    Public ReadOnly Property CanReachEndDirectly As Boolean
        Get
            ' True when at least one path result is ReachedEnd. For example, Path1
            ' ReachedAnotherEndPath with Path2 ReachedEnd gives True, while two NotValidated
            ' results give False.
            Return (Me.Path1ValResult = PathValidationResult.ReachedEnd Or Me.Path2ValResult = PathValidationResult.ReachedEnd)
        End Get

    End Property
#End Region


    Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, ByVal Environment As workQEnvironment)
        MyBase.New(strName, strCategory, strID, Environment)
        DecisionRule = New BusinessRule
    End Sub

    ''' <summary>
    ''' Y maps to Path2 and N maps to Path1, and callers choosing a branch must keep this mapping.
    ''' </summary>
    Public Sub SetOutcomeY()
        Me.ComputedOutput = OutputPath.Path2
    End Sub

    Public Sub SetOutcomeN()
        Me.ComputedOutput = OutputPath.Path1
    End Sub


End Class
