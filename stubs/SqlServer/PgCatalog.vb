' Stands in for SQL Server (part of the TDS stand-in, see Program.vb): what the stand-in reads
' from PostgreSQL's catalog to call a function as a stored procedure and to describe its columns.

Public Class PgColumn
    Public Name As String
    Public NotNull As Boolean
    Public IsKey As Boolean
    Public IsIdentity As Boolean
    Public TypeMod As Integer
End Class

Public Class PgRelation
    Public Name As String
    Public Columns As New Dictionary(Of String, PgColumn)(StringComparer.OrdinalIgnoreCase)
End Class

Public Class PgProc
    Public Name As String
    ''' <summary>Names of the input arguments, as the function declares them.</summary>
    Public InArgs As New List(Of String)
    Public ReturnsVoid As Boolean
    ''' <summary>The function opens a cursor for a result set whose columns are known only when it runs.</summary>
    Public ReturnsCursor As Boolean
    ''' <summary>The table or view whose rows the function returns, or 0.</summary>
    Public ResultRelation As UInteger
End Class

Public Class PgCatalog
    Private ReadOnly mConnectionString As String
    Private ReadOnly mProcs As New Dictionary(Of String, PgProc)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly mRelations As New Dictionary(Of UInteger, PgRelation)

    Public Sub New(connectionString As String)
        mConnectionString = connectionString
    End Sub

    ''' <summary>The function of that name in schema public, or Nothing.</summary>
    Public Function GetProc(name As String) As PgProc
        SyncLock mProcs
            Dim p As PgProc = Nothing
            If mProcs.TryGetValue(name, p) Then Return p
            Using con As New NpgsqlConnection(mConnectionString)
                con.Open()
                Using cmd As New NpgsqlCommand("SELECT p.proname, p.proargnames, p.proargmodes::text[], p.prorettype = 'void'::regtype, t.typrelid::bigint, p.prorettype = 'refcursor'::regtype " &
                                               "FROM pg_proc p JOIN pg_namespace n ON n.oid = p.pronamespace JOIN pg_type t ON t.oid = p.prorettype " &
                                               "WHERE n.nspname = 'public' AND lower(p.proname) = lower(@name) ORDER BY p.proname = @name DESC LIMIT 1", con)
                    cmd.Parameters.AddWithValue("name", name)
                    Using r = cmd.ExecuteReader()
                        If Not r.Read() Then Return Nothing
                        p = New PgProc With {.Name = r.GetString(0), .ReturnsVoid = r.GetBoolean(3), .ResultRelation = CUInt(r.GetInt64(4)), .ReturnsCursor = r.GetBoolean(5)}
                        Dim names As String() = If(r.IsDBNull(1), New String() {}, CType(r.GetValue(1), String()))
                        Dim modes As String() = If(r.IsDBNull(2), Nothing, CType(r.GetValue(2), String()))
                        For i As Integer = 0 To names.Length - 1
                            If modes Is Nothing OrElse modes(i) = "i" OrElse modes(i) = "b" Then p.InArgs.Add(names(i))
                        Next
                    End Using
                End Using
            End Using
            mProcs(name) = p
            Return p
        End SyncLock
    End Function

    ''' <summary>The columns of a table or view: not-null, primary key, identity and type modifier.</summary>
    Public Function GetRelation(oid As UInteger) As PgRelation
        If oid = 0 Then Return Nothing
        SyncLock mRelations
            Dim rel As PgRelation = Nothing
            If mRelations.TryGetValue(oid, rel) Then Return rel
            rel = New PgRelation
            Using con As New NpgsqlConnection(mConnectionString)
                con.Open()
                Using cmd As New NpgsqlCommand("SELECT c.relname, a.attname, a.attnotnull, a.attidentity <> '' OR coalesce(pg_get_expr(d.adbin, d.adrelid), '') LIKE 'nextval%', " &
                                               "EXISTS (SELECT 1 FROM pg_index i WHERE i.indrelid = a.attrelid AND i.indisprimary AND a.attnum = ANY (i.indkey)), a.atttypmod " &
                                               "FROM pg_class c JOIN pg_attribute a ON a.attrelid = c.oid LEFT JOIN pg_attrdef d ON d.adrelid = a.attrelid AND d.adnum = a.attnum " &
                                               "WHERE c.oid = (@oid)::oid AND a.attnum > 0 AND NOT a.attisdropped", con)
                    cmd.Parameters.AddWithValue("oid", CLng(oid))
                    Using r = cmd.ExecuteReader()
                        While r.Read()
                            rel.Name = r.GetString(0)
                            rel.Columns(r.GetString(1)) = New PgColumn With {.Name = r.GetString(1), .NotNull = r.GetBoolean(2), .IsIdentity = r.GetBoolean(3), .IsKey = r.GetBoolean(4), .TypeMod = r.GetInt32(5)}
                        End While
                    End Using
                End Using
            End Using
            mRelations(oid) = rel
            Return rel
        End SyncLock
    End Function
End Class
