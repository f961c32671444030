' Like ChosenGrouping, holds a selected grouping value, but the options come from a DataTable.
' DisplayMember and ValueMember name the table columns to show and to store. Each property is
' written through the inherited SetNotify. Value returns the chosen grouping, and
' AvailableGroupingsView exposes the table's default view for binding.
Imports System.Runtime.Serialization

<Serializable()> <workQComboTypeEditorWithTableSource()> <DataContract()> _
Public Class ChosenGroupingByTable
    Inherits Observable

    <DataMember(IsRequired:=True)> _
    Public Property ValueMember() As String
        Get
            Return mstrValueMember
        End Get
        Set(ByVal value As String)
            SetNotify(mstrValueMember, value, "ValueMember", True)
        End Set
    End Property
    Private mstrValueMember As String
 
    <DataMember(IsRequired:=True)> _
    Public Property DisplayMember() As String
        Get
            Return mstrDisplayMember
        End Get
        Set(ByVal value As String)
            SetNotify(mstrDisplayMember, value, "DisplayMember", True)
        End Set
    End Property
    Private mstrDisplayMember As String
  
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
 
    ''' <summary>
    ''' Marked both as a required DataMember and as SerialisableProperty(False), so the data
    ''' contract carries it while the other serialisation path skips it.
    ''' </summary>
    <DataMember(IsRequired:=True)> <SerialisableProperty(False)> _
    Public Property AvailableGroupingsTable() As DataTable
        Get
            Return mAvailableGroupings
        End Get
        Set(ByVal value As DataTable)
            SetNotify(mAvailableGroupings, value, "AvailableGroupingsTable", False)
        End Set
    End Property
    Private mAvailableGroupings As DataTable
  
    ''' <summary>
    ''' Reads DefaultView straight from the table. With the parameterless constructor the table is
    ''' Nothing, so this getter throws until AvailableGroupingsTable is set. DefaultView is one view
    ''' shared by every user of the table, so a sort or RowFilter set through it is seen by all of
    ''' them.
    ''' </summary>
    <SerialisableProperty(False)> _
    Public ReadOnly Property AvailableGroupingsView() As DataView
        Get
            Return Me.AvailableGroupingsTable.DefaultView
        End Get

    End Property


    <SerialisableProperty(False)> _
 Public Overrides ReadOnly Property Value() As Object
        Get
            Return Me.Grouping
        End Get
    End Property

    Public Sub New()

    End Sub
    ''' <summary>
    ''' The table is assigned before the selection and column names, so AvailableGroupingsView works
    ''' as soon as construction ends.
    ''' </summary>
    Public Sub New(ByVal dtAvailableGroups As DataTable, ByVal strGrouping As String, ByVal strDisplayMember As String, ByVal strValueMember As String)
        Me.AvailableGroupingsTable = dtAvailableGroups
        Me.Grouping = strGrouping
        Me.DisplayMember = strDisplayMember
        Me.ValueMember = strValueMember
    End Sub
End Class
