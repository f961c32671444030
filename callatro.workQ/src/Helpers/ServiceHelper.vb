' For each table in a DataSet's pending changes, lists the columns of a lone modified row whose
' value differs from its original. The result maps each table name to those column names.
Imports callatro.workQ.CommonObjects

Namespace Helpers
Public Class ServiceHelper

    Public Shared Function GetChangesPerColumn(dsDataSet As System.Data.DataSet) As Dictionary(Of String, List(Of String))

        Dim dicChangesPerColumn As New Dictionary(Of String, List(Of String))

        For Each tblTable As DataTable In dsDataSet.GetChanges().Tables

            ' Only one changed row is compared column by column. For example, a modified row whose
            ' Status alone changed gives the entry Status.
            If tblTable.Rows.Count = 1 Then

                Dim ListColmuns As New List(Of String)

                For Each colColumn As DataColumn In tblTable.Columns

                    ' An added row has no Original version and a deleted row has no Current
                    ' version. These rows still get an entry, with an empty list.
                    If tblTable.Rows(0).RowState = DataRowState.Modified Then

                        ' Object.Equals also compares DBNull, which the = operator rejects.
                        If Not Object.Equals(tblTable.Rows(0)(colColumn, DataRowVersion.Original), _
                               tblTable.Rows(0)(colColumn, DataRowVersion.Current)) Then

                            Call ListColmuns.Add(colColumn.ColumnName)
                        End If

                    End If

                Next colColumn

                Call dicChangesPerColumn.Add(tblTable.TableName, ListColmuns)

            ElseIf tblTable.Rows.Count > 1 Then

                ' Several changed rows give an empty list, the same as a lone added row. Tables
                ' with no changed rows get no entry.
                Call dicChangesPerColumn.Add(tblTable.TableName, New List(Of String) _
                            (0))

            End If

        Next tblTable

        Return dicChangesPerColumn

    End Function

End Class
End Namespace
