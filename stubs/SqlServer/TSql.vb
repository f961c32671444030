' Stands in for SQL Server (part of the TDS stand-in, see Program.vb): turns the T-SQL forms that
' the callers send (bracketed identifiers, dbo. names, comparisons and LIKE on quoted literals)
' into PostgreSQL, and strips the SET options SqlClient puts around a batch.
Imports System.Text.RegularExpressions

Public Module TSql

    Private ReadOnly SetOption As New Regex("^\s*SET\s+(\w+)\s+(\w+)\s*;?", RegexOptions.IgnoreCase)
    Private ReadOnly TrailingSetOption As New Regex("SET\s+(\w+)\s+(\w+)\s*;?\s*$", RegexOptions.IgnoreCase)
    Private ReadOnly LikeOnColumn As New Regex("((?:""[^""]+""\.)?""[^""]+"")\s+(NOT\s+)?LIKE\s+'", RegexOptions.IgnoreCase)

    ''' <summary>
    ''' Splits off the leading and trailing SET option statements (FMTONLY, NO_BROWSETABLE, NOCOUNT, ...)
    ''' of a batch: leading ones apply before the rest runs, trailing ones after it.
    ''' </summary>
    Public Function SplitOptions(batch As String, leading As List(Of KeyValuePair(Of String, String)), trailing As List(Of KeyValuePair(Of String, String))) As String
        Dim m As Match = SetOption.Match(batch)
        While m.Success
            leading.Add(New KeyValuePair(Of String, String)(m.Groups(1).Value.ToUpperInvariant(), m.Groups(2).Value.ToUpperInvariant()))
            batch = batch.Substring(m.Length)
            m = SetOption.Match(batch)
        End While
        m = TrailingSetOption.Match(batch)
        While m.Success AndAlso (m.Index = 0 OrElse batch.Substring(0, m.Index).TrimEnd().EndsWith(";") OrElse Char.IsWhiteSpace(batch(m.Index - 1)))
            trailing.Insert(0, New KeyValuePair(Of String, String)(m.Groups(1).Value.ToUpperInvariant(), m.Groups(2).Value.ToUpperInvariant()))
            batch = batch.Substring(0, m.Index)
            m = TrailingSetOption.Match(batch)
        End While
        Return batch.Trim()
    End Function

    ''' <summary>A procedure name as SqlClient sends it (dbo.Name, [dbo].[Name]) without schema and brackets.</summary>
    Public Function ProcName(name As String) As String
        Dim parts As String() = name.Split("."c)
        Return parts(parts.Length - 1).Trim("["c, "]"c, """"c)
    End Function

    ''' <summary>Rewrites a T-SQL statement into PostgreSQL's dialect.</summary>
    Public Function ToPostgres(sql As String) As String
        Dim sb As New StringBuilder
        Dim i As Integer = 0
        While i < sql.Length
            Dim c As Char = sql(i)
            If c = "'"c Then
                ' A literal is copied as it is; '' inside stays a quote.
                Dim j As Integer = i + 1
                While j < sql.Length
                    If sql(j) = "'"c Then
                        If j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then j += 2 : Continue While
                        Exit While
                    End If
                    j += 1
                End While
                sb.Append(sql, i, Math.Min(j + 1, sql.Length) - i)
                i = j + 1
            ElseIf c = "["c Then
                Dim name As New StringBuilder
                Dim j As Integer = i + 1
                While j < sql.Length
                    If sql(j) = "]"c Then
                        If j + 1 < sql.Length AndAlso sql(j + 1) = "]"c Then name.Append("]"c) : j += 2 : Continue While
                        Exit While
                    End If
                    name.Append(sql(j))
                    j += 1
                End While
                sb.Append(""""c).Append(name.ToString().Replace("""", """""")).Append(""""c)
                i = j + 1
            Else
                sb.Append(c)
                i += 1
            End If
        End While
        Dim result As String = sb.ToString()
        result = Regex.Replace(result, "(?<![\w""])(""dbo""|dbo)\.", "", RegexOptions.IgnoreCase)
        ' SQL Server compares LIKE case-insensitively and converts numbers to text for it.
        result = LikeOnColumn.Replace(result, "CAST($1 AS text) COLLATE ""default"" $2ILIKE '")
        Return result
    End Function
End Module
