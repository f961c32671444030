' Represents a business object entry: a name, text, ID, selection flag and filter type, plus an
' associated Filter whose grouping and rendering method appear as properties of this object.
' Grouping and RenderingMethod have no storage of their own. They read from and write to
' FilterObj, return defaults while it is Nothing, and ignore assignments until it is set, so
' FilterObj must be assigned first. DocumentHostBusinessObject adds a document host, a group, a
' description and a list of user input fields, and redeclares every inherited property as a
' non-browsable auto-property.
Imports System.Runtime.Serialization
Imports System.ComponentModel
<Serializable()> _
<DataContract()> Public Class DocumentBusinessObject
    Inherits Observable
    Private mstrName As String
    Private mstrFilterType As String 'As DocumentDB_DS.BusinessObjectRow.eBusinessObjectFilterType
    ''' <summary>
    ''' Backs both Grouping and RenderingMethod, so replacing it changes what both of them report at
    ''' once.
    ''' </summary>
    Private mFilterObj As Filter
    Private mstrText As String
    Private mstrID As String
    Private mboolSelected As Boolean

    <DataMember(IsRequired:=True)> _
   <Browsable(True)> _
     <DisplayNameAttribute("Business Object Name")> _
    Public Property Name() As String
        Get
            Return mstrName
        End Get
        Set(ByVal value As String)
            mstrName = value
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    <Browsable(False)> _
    Public Property FilterType() As String
        Get
            Return mstrFilterType
        End Get
        Set(ByVal value As String)
            mstrFilterType = value
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    <Browsable(True)> _
    <DisplayNameAttribute("Associated Filter")> _
    Public Property FilterObj() As Filter
        Get
            Return mFilterObj
        End Get
        Set(ByVal value As Filter)
            mFilterObj = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    <Browsable(False)> _
    Public Property Text() As String
        Get
            Return mstrText
        End Get
        Set(ByVal value As String)
            mstrText = value
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    <Browsable(False)> _
    Public Property ID() As String
        Get
            Return mstrID
        End Get
        Set(ByVal value As String)
            mstrID = value
        End Set
    End Property
    <DataMember(IsRequired:=True)> _
    <Browsable(False)> _
    Public Property Selected() As Boolean
        Get
            Return mboolSelected
        End Get
        Set(ByVal value As Boolean)
            mboolSelected = value
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
       <Browsable(True)> _
       <DisplayNameAttribute("Group By")> _
    Public Property Grouping As ChosenGrouping
        Get
            ' With no filter, each read returns a new ChosenGrouping built from two Nothing
            ' arguments, so callers never get Nothing, but edits made to that object are not kept.
            If mFilterObj IsNot Nothing Then
                Return mFilterObj.Grouping
            Else
                Return New ChosenGrouping(Nothing, Nothing)
            End If
        End Get
        Set(ByVal value As ChosenGrouping)
            ' The value goes to the inherited SetNotify along with the filter's Grouping and the
            ' name Grouping; without a filter the assignment has no effect.
            If mFilterObj IsNot Nothing Then
                SetNotify(mFilterObj.Grouping, value, "Grouping", False)
            End If
        End Set
    End Property

    <DataMember(IsRequired:=True)> _
    <Browsable(True)> _
    <DisplayNameAttribute("Rendering Method")> _
    Public Property RenderingMethod As Enums.BORenderingMethod
        Get
            ' Paste is only a reported default: setting RenderingMethod with no filter is dropped,
            ' so a later read still gives Paste.
            If mFilterObj IsNot Nothing Then
                Return mFilterObj.RenderingMethod
            Else
                Return Enums.BORenderingMethod.Paste
            End If
        End Get
        Set(ByVal value As Enums.BORenderingMethod)
            If mFilterObj IsNot Nothing Then
                SetNotify(mFilterObj.RenderingMethod, value, "RenderingMethod", False)
            End If
        End Set
    End Property

End Class
''' <summary>
''' The Overloads properties have the same names and types as the base ones, so they hide them by
''' signature and keep their own storage. Through a DocumentHostBusinessObject reference, Grouping
''' and RenderingMethod are plain values that do not reach FilterObj, while a base-typed reference
''' still uses the base fields.
''' </summary>
Public Class DocumentHostBusinessObject
    Inherits DocumentBusinessObject

    <Browsable(False)> _
    Public Overloads Property Name() As String

    <Browsable(False)> _
    Public Overloads Property FilterType() As String

    <Browsable(False)> _
    Public Overloads Property FilterObj() As Filter
    <Browsable(False)> _
    Public Overloads Property Text() As String
    <Browsable(False)> _
    Public Overloads Property ID() As String
    <Browsable(False)> _
    Public Overloads Property Selected() As Boolean
    <Browsable(False)> _
    Public Overloads Property Grouping As ChosenGrouping
    <Browsable(False)> _
    Public Overloads Property RenderingMethod As Enums.BORenderingMethod
    <DisplayNameAttribute("Document Host")> _
    <Browsable(False)> _
     <DescriptionAttribute("Document host")> _
    Public Property DocumentHost As Object

    <Browsable(True)>
    <DisplayNameAttribute("Document Group")>
    <DescriptionAttribute("Document group")>
    Public Overloads Property DocumentGroup() As ChosenGroupingByTable



    <Browsable(True)>
    <DisplayNameAttribute("Description")>
    <DescriptionAttribute("Document ecscription")>
    Public Overloads Property Description() As String

    <Browsable(True)>
    <DisplayNameAttribute("User Input Fields")>
    <DescriptionAttribute("User input fields")>
    Public Overloads Property ManualUserInputFields As KeyOpValueList

    ''' <summary>
    ''' Only ManualUserInputFields is created up front, so callers can add to it straight away;
    ''' DocumentHost, DocumentGroup and Description start as Nothing.
    ''' </summary>
    Public Sub New()
        ManualUserInputFields = New KeyOpValueList
    End Sub
End Class
