' Result view over workflow activity rows. The DataCache dataset holds the data, View exposes a
' DataView over its first table, and IDFilter narrows that view to chosen IDs. Order matters:
' assigning DataCache builds a fresh DataView and drops any earlier filter, so IDFilter must be
' set after the cache.
Imports System.Runtime.Serialization

<DataContract()> _
<CLSCompliant(True)> _
Public Class WorkflowActivityView
    Inherits ResultsView

    Private mWorkflowActivityViewSTDS As WorkflowActivityViewSTDS

    Private mdvDataView As DataView
    Private mlstIDFilter As List(Of Integer)
    Private mstrSearchString As String

    Public Sub New()
        MyBase.new()
        Try
            Me.DataCache = New WorkflowActivityViewSTDS()
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

    Public ReadOnly Property View() As DataView
        Get
            Return mdvDataView
        End Get
    End Property

    <DataMember(IsRequired:=True)> _
    Public Property DataCache() As WorkflowActivityViewSTDS
        Get
            Return mWorkflowActivityViewSTDS
        End Get
        Set(ByVal strDataSet As WorkflowActivityViewSTDS)
            mWorkflowActivityViewSTDS = strDataSet
            ' OriginalRows shows the original version of unchanged and deleted rows. Rows added
            ' after loading therefore don't appear, and edited rows show their old values.
            Me.mdvDataView = New DataView(Me.DataCache.Tables(0), "", "", DataViewRowState.OriginalRows)
        End Set
    End Property

    Public Property IDFilter() As List(Of Integer)
        Get
            Return mlstIDFilter
        End Get
        Set(ByVal value As List(Of Integer))
            mlstIDFilter = value

            Dim strFilterString As String = ""

            For Each intID As Integer In mlstIDFilter
                ' Matches on the first column of the first table. With IDs 3 and 7 and a first
                ' column named ID, the string is "ID = 3 OR ID = 7 OR " before trimming. A Nothing
                ' list makes this loop throw.
                strFilterString &= Me.DataCache.Tables(0).Columns(0).ColumnName & " = " & intID & " OR "
            Next

            ' Cuts the trailing " OR " (4 characters). An empty list gets a filter that matches
            ' no row, so the view shows nothing.
            If strFilterString.Length = 0 Then strFilterString = "1 = 0" Else strFilterString = strFilterString.Remove(strFilterString.Length - 4)
            Me.mdvDataView.RowFilter = strFilterString
        End Set
    End Property

End Class
