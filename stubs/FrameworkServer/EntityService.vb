' Part of the stand-in for the workQ framework server (see Program.vb): the four standard operations of
' an entity endpoint, written once. Search is 008's generic filter search; Get reads the master rows it
' finds, their child rows and their lookup rows through TableHandlers into the entity's typed DataSet;
' GetView reads the entity's view by the list of IDs; Update saves the changed tables in one transaction.
Imports System.Data.SqlClient
Imports System.Reflection

Public Class EntityService(Of TEntity As New, TView As {ResultsView, New})

    ''' <summary>A view returns at most this many rows unless the filter asks for all (as 007 does).</summary>
    Private Const ResultLimit As Integer = 100

    Private ReadOnly mstrMasterTableName As String
    Private ReadOnly mstrViewName As String

    Public Sub New(strMasterTableName As String, strViewName As String)
        mstrMasterTableName = strMasterTableName
        mstrViewName = strViewName
    End Sub

    Protected Function Search(filter As Filter, env As workQEnvironment) As List(Of Integer)
        If String.IsNullOrEmpty(filter.MasterTableName) Then filter.MasterTableName = mstrMasterTableName
        Return GenericFilterSearch.ExecuteGenericFilterSearch(filter, env)
    End Function

    Protected Function GetEntity(filter As Filter, env As workQEnvironment) As TEntity
        Dim entity As New TEntity
        Dim ds As DataSet = TablesOf(entity)
        Dim master As DataTable = ds.Tables(mstrMasterTableName)
        If filter.GetDefaults Then GenericFilterSearch.GetDB_TableDefaults(ds, env)
        For Each intID As Integer In Search(filter, env)
            LoadRow(master, intID, env)
        Next
        For Each rel As DataRelation In ds.Relations
            If rel.ParentTable Is master Then
                For Each row As DataRow In master.Rows
                    For Each intID As Integer In ChildKeys(rel, row(rel.ParentColumns(0)), env)
                        LoadRow(rel.ChildTable, intID, env)
                    Next
                Next
            End If
        Next
        For Each rel As DataRelation In ds.Relations
            If rel.ChildTable Is master AndAlso rel.ParentTable IsNot master Then
                For Each value As Object In master.Rows.Cast(Of DataRow)().Select(Function(r) r(rel.ChildColumns(0))).Distinct().ToList()
                    If Not IsDBNull(value) Then LoadRow(rel.ParentTable, CInt(value), env)
                Next
            End If
        Next
        ds.AcceptChanges()
        Return entity
    End Function

    Protected Function GetView(filter As Filter, env As workQEnvironment) As TView
        Dim view As New TView
        Dim ids As List(Of Integer) = Search(filter, env)
        view.QtyResultsYielded = ids.Count
        If Not filter.ReturnAllResults AndAlso ids.Count > ResultLimit Then
            view.ResultsOverLimit = True
            ids = ids.Take(ResultLimit).ToList()
        End If
        view.QtyResultsReturned = ids.Count
        Dim cache As DataSet = DirectCast(view.GetType().GetProperty("DataCache").GetValue(view, Nothing), DataSet)
        If ids.Count > 0 Then
            Dim read As DataSet = DirectCast(GetType(TableHandlers).GetMethod("ExecProcSelect" & mstrViewName & "ByIDList").Invoke(Nothing, {String.Join(",", ids), Nothing, Nothing, env}), DataSet)
            CopyRows(read.Tables(0), If(cache.Tables(read.Tables(0).TableName), cache.Tables(0)))
            cache.AcceptChanges()
        End If
        Return view
    End Function

    ''' <summary>
    ''' Saves the master table first, hands each new master key on to the child rows that carry the
    ''' temporary one, then saves every other changed table, all in one transaction.
    ''' </summary>
    Protected Function Update(entity As TEntity, env As workQEnvironment) As TEntity
        Dim ds As DataSet = TablesOf(entity)
        Dim master As DataTable = ds.Tables(mstrMasterTableName)
        Dim keyColumn As DataColumn = master.PrimaryKey(0)
        Dim added = master.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState = DataRowState.Added).Select(Function(r) New With {.Row = r, .Key = r(keyColumn)}).ToList()
        Using con As New SqlConnection(TableHandlers.GetConnectionString(env))
            con.Open()
            Dim trans As SqlTransaction = con.BeginTransaction()
            Try
                ApplyTable(master, con, trans, env)
                For Each rel As DataRelation In ds.Relations
                    If rel.ParentTable Is master Then
                        For Each child As DataRow In rel.ChildTable.Rows
                            If child.RowState = DataRowState.Deleted Then Continue For
                            Dim newRow = added.FirstOrDefault(Function(a) a.Key.Equals(child(rel.ChildColumns(0))))
                            If newRow IsNot Nothing Then child(rel.ChildColumns(0)) = newRow.Row(keyColumn)
                        Next
                    End If
                Next
                For Each table As DataTable In ds.Tables
                    If table IsNot master AndAlso table.GetChanges() IsNot Nothing Then ApplyTable(table, con, trans, env)
                Next
                trans.Commit()
            Catch
                trans.Rollback()
                Throw
            End Try
        End Using
        Return entity
    End Function

    Private Shared Function TablesOf(entity As Object) As DataSet
        Return DirectCast(entity.GetType().GetProperty("Tables").GetValue(entity, Nothing), DataSet)
    End Function

    Private Shared Sub ApplyTable(table As DataTable, con As SqlConnection, trans As SqlTransaction, env As workQEnvironment)
        GetType(TableHandlers).GetMethod("ApplyDsTo" & table.TableName).Invoke(Nothing, {table.DataSet, "", con, trans, env})
    End Sub

    ''' <summary>Reads one row by its key through TableHandlers' ExecProcSelect&lt;Table&gt;ByID, where the table has one.</summary>
    Private Shared Sub LoadRow(target As DataTable, intID As Integer, env As workQEnvironment)
        Dim miSelect As MethodInfo = GetType(TableHandlers).GetMethod("ExecProcSelect" & target.TableName & "ByID")
        If miSelect Is Nothing Then Exit Sub
        CopyRows(DirectCast(miSelect.Invoke(Nothing, {intID, Nothing, Nothing, env}), DataSet).Tables(0), target)
    End Sub

    ''' <summary>A master's child rows, newest (highest key) first: a task's current detail is Task_Detail(0).</summary>
    Private Shared Function ChildKeys(rel As DataRelation, parentKey As Object, env As workQEnvironment) As List(Of Integer)
        If rel.ChildTable.PrimaryKey.Length <> 1 OrElse GetType(TableHandlers).GetMethod("ExecProcSelect" & rel.ChildTable.TableName & "ByID") Is Nothing Then Return New List(Of Integer)
        Dim cmd As New SqlCommand("SELECT [" & rel.ChildTable.PrimaryKey(0).ColumnName & "] FROM [" & rel.ChildTable.TableName & "] WHERE [" & rel.ChildColumns(0).ColumnName & "] = @Parent ORDER BY [" & rel.ChildTable.PrimaryKey(0).ColumnName & "] DESC")
        cmd.Parameters.AddWithValue("@Parent", parentKey)
        Return ReadKeys(cmd, env)
    End Function

    ''' <summary>Copies rows by column name; a row with a key already there replaces it.</summary>
    Friend Shared Sub CopyRows(source As DataTable, target As DataTable)
        For Each src As DataRow In source.Rows
            Dim values(target.Columns.Count - 1) As Object
            For Each col As DataColumn In target.Columns
                If source.Columns.Contains(col.ColumnName) Then values(col.Ordinal) = src(col.ColumnName)
            Next
            target.LoadDataRow(values, LoadOption.OverwriteChanges)
        Next
    End Sub

End Class

Friend Module Keys

    ''' <summary>Runs a query whose first column is an integer key, on the environment's database.</summary>
    Function ReadKeys(cmd As SqlCommand, env As workQEnvironment) As List(Of Integer)
        Dim lstKeys As New List(Of Integer)
        Using con As New SqlConnection(TableHandlers.GetConnectionString(env))
            cmd.Connection = con
            con.Open()
            Using reader As SqlDataReader = cmd.ExecuteReader()
                While reader.Read()
                    lstKeys.Add(reader.GetInt32(0))
                End While
            End Using
        End Using
        Return lstKeys
    End Function

End Module
