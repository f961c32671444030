' Pairs one selected grouping name with the list of names it may be chosen from, for a combo-box
' type editor. Both are set through the inherited SetNotify, and the base Value property is
' overridden to expose the selection.
Imports System.Runtime.Serialization

<Serializable()> <workQComboTypeEditor()> _
<DataContract()> _
Public Class ChosenGrouping
    Inherits Observable

    <DataMember(IsRequired:=True)> _
    Public Property Grouping() As String
        Get
            Return mstrGrouping
        End Get
        Set(ByVal value As String)
            SetNotify(mstrGrouping, value, "Grouping", True)
        End Set
    End Property
    Private mstrGrouping As String

    <DataMember(IsRequired:=True)> _
    Public Property AvailableGroupings() As List(Of String)
        Get
            Return mAvailableGroupings
        End Get
        Set(ByVal value As List(Of String))
            SetNotify(mAvailableGroupings, value, "AvailableGroupings", False)
        End Set
    End Property
    Private mAvailableGroupings As List(Of String)

    ''' <summary>
    ''' Overrides the base Value, so code reading Value gets the selected grouping string and not
    ''' this object.
    ''' </summary>
    <SerialisableProperty(False)> _
    Public Overrides ReadOnly Property Value() As Object
        Get
            Return Grouping
        End Get
    End Property

    ''' <summary>
    ''' Leaves both AvailableGroupings and Grouping as Nothing.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' The list is stored first, then the selection. Nothing here checks that strGrouping appears
    ''' in lstAvailableGroups.
    ''' </summary>
    Public Sub New(ByVal lstAvailableGroups As List(Of String), ByVal strGrouping As String)
        AvailableGroupings = lstAvailableGroups
        Grouping = strGrouping
    End Sub
End Class
