' Stands in for SQL Server (part of the TDS stand-in, see Program.vb): one client connection.
' It speaks the part of TDS 7.2-7.4 that SqlClient uses (PRELOGIN without encryption, LOGIN7, SQL
' batches, RPC calls, transaction-manager requests, attention) and runs its requests on a
' PostgreSQL connection of its own.
Imports System.Net.Sockets

Public Class TdsSession
    Private Const PKT_BATCH As Byte = 1, PKT_RPC As Byte = 3, PKT_REPLY As Byte = 4, PKT_ATTENTION As Byte = 6,
        PKT_TRANSACTION As Byte = 14, PKT_LOGIN7 As Byte = 16, PKT_PRELOGIN As Byte = 18
    Private Const TOK_COLMETADATA As Byte = &H81, TOK_TABNAME As Byte = &HA4, TOK_COLINFO As Byte = &HA5,
        TOK_ERROR As Byte = &HAA, TOK_LOGINACK As Byte = &HAD, TOK_RETURNSTATUS As Byte = &H79,
        TOK_RETURNVALUE As Byte = &HAC, TOK_ROW As Byte = &HD1, TOK_ENVCHANGE As Byte = &HE3,
        TOK_DONE As Byte = &HFD, TOK_DONEPROC As Byte = &HFE, TOK_DONEINPROC As Byte = &HFF
    Private Const DONE_MORE As UShort = &H1, DONE_ERROR As UShort = &H2, DONE_COUNT As UShort = &H10, DONE_ATTN As UShort = &H20
    Private Const CMD_SELECT As UShort = &HC1, CMD_UPDATE As UShort = &HC5

    Private ReadOnly mClient As TcpClient
    Private ReadOnly mStream As NetworkStream
    Private ReadOnly mPgBase As String
    Private ReadOnly mCatalogs As Dictionary(Of String, PgCatalog)
    Private mPacketSize As Integer = 4096
    Private mPg As NpgsqlConnection
    Private mCatalog As PgCatalog
    Private mTx As NpgsqlTransaction
    Private mTxDescriptor As Long
    Private Shared sTxCounter As Long
    Private mFmtOnly As Boolean
    Private mBrowse As Boolean

    ''' <summary>A column of a row set: its name and TDS type, and its table column when it has one.</summary>
    Private Class ColumnOut
        Public Name As String
        Public Type As TdsType
        Public Relation As PgRelation
        Public Info As PgColumn
    End Class

    Public Sub New(client As TcpClient, pgBase As String, catalogs As Dictionary(Of String, PgCatalog))
        mClient = client
        mStream = client.GetStream()
        mPgBase = pgBase
        mCatalogs = catalogs
    End Sub

    Public Sub Run()
        Try
            Do
                Dim status As Byte
                Dim type As Byte
                Dim payload As Byte() = ReadMessage(type, status)
                If payload Is Nothing Then Exit Do
                ' Of the reset-connection flags, only two things are reset here: the FMTONLY and
                ' browse options, and an open transaction unless the skip-transaction bit is set.
                ' SQL Server resets the whole session state, such as temporary tables and SET
                ' options.
                If (status And &H18) <> 0 Then ResetSession((status And &H10) = 0)
                Select Case type
                    Case PKT_PRELOGIN : Send(PreLoginReply())
                    Case PKT_LOGIN7 : Send(Login(payload))
                    Case PKT_BATCH : Send(Guarded(Sub(w) Batch(payload, w)))
                    Case PKT_RPC : Send(Guarded(Sub(w) Rpc(payload, w)))
                    Case PKT_TRANSACTION : Send(Guarded(Sub(w) TransactionRequest(payload, w)))
                    ' Attention only gets an acknowledging DONE and cancels nothing, because each
                    ' earlier request has already run to its end before this packet is read. SQL
                    ' Server stops the running request.
                    Case PKT_ATTENTION : Send(Done(TOK_DONE, DONE_ATTN, 0, 0))
                    Case Else : Throw New NotSupportedException("TDS packet type " & type)
                End Select
            Loop
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is SocketException
        Catch ex As Exception
            Console.Error.WriteLine("SqlServer stand-in: " & ex.ToString())
        Finally
            If mTx IsNot Nothing Then Try : mTx.Rollback() : Catch : End Try
            If mPg IsNot Nothing Then mPg.Dispose()
            mClient.Close()
        End Try
    End Sub

#Region "Packets"
    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream
        Dim header(7) As Byte
        Dim first As Boolean = True
        Do
            If Not ReadExact(header, 8) Then Return Nothing
            If first Then type = header(0) : status = header(1) : first = False
            Dim length As Integer = (CInt(header(2)) << 8) Or header(3)
            Dim body(length - 9) As Byte
            If length > 8 AndAlso Not ReadExact(body, length - 8) Then Return Nothing
            ms.Write(body, 0, length - 8)
            If (header(1) And 1) = 1 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    Private Function ReadExact(buffer As Byte(), count As Integer) As Boolean
        Dim read As Integer = 0
        While read < count
            Dim n As Integer = mStream.Read(buffer, read, count - read)
            If n <= 0 Then Return False
            read += n
        End While
        Return True
    End Function

    Private Sub Send(data As Byte())
        Dim chunk As Integer = mPacketSize - 8
        Dim offset As Integer = 0
        Dim packetId As Byte = 1
        Do
            Dim n As Integer = Math.Min(chunk, data.Length - offset)
            Dim last As Boolean = offset + n >= data.Length
            Dim packet(n + 7) As Byte
            packet(0) = PKT_REPLY
            packet(1) = If(last, CByte(1), CByte(0))
            packet(2) = CByte((n + 8) >> 8) : packet(3) = CByte((n + 8) And &HFF)
            packet(4) = 0 : packet(5) = 51 : packet(6) = packetId : packet(7) = 0
            Array.Copy(data, offset, packet, 8, n)
            mStream.Write(packet, 0, packet.Length)
            offset += n
            packetId = CByte((packetId + 1) And &HFF)
            If last Then Exit Do
        Loop
    End Sub

    Private Shared Sub SkipAllHeaders(r As BinaryReader)
        Dim total As Integer = r.ReadInt32()
        r.BaseStream.Position += total - 4
    End Sub
#End Region

#Region "Tokens"
    Private Shared Function Done(token As Byte, status As UShort, curCmd As UShort, count As Long) As Byte()
        Dim ms As New MemoryStream
        Dim w As New BinaryWriter(ms)
        WriteDone(w, token, status, curCmd, count)
        Return ms.ToArray()
    End Function

    Private Shared Sub WriteDone(w As BinaryWriter, token As Byte, status As UShort, curCmd As UShort, count As Long)
        w.Write(token) : w.Write(status) : w.Write(curCmd) : w.Write(count)
    End Sub

    Private Shared Sub WriteBVarChar(w As BinaryWriter, s As String)
        w.Write(CByte(s.Length)) : w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Shared Sub WriteUsVarChar(w As BinaryWriter, s As String)
        w.Write(CUShort(s.Length)) : w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Shared Function ReadBVarChar(r As BinaryReader) As String
        Return Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
    End Function

    ''' <summary>A token with a USHORT length: the body is written by fill.</summary>
    Private Shared Sub WriteWithLength(w As BinaryWriter, token As Byte, fill As Action(Of BinaryWriter))
        Dim ms As New MemoryStream
        fill(New BinaryWriter(ms))
        w.Write(token) : w.Write(CUShort(ms.Length)) : w.Write(ms.ToArray())
    End Sub

    Private Shared Sub WriteEnvChange(w As BinaryWriter, type As Byte, newValue As Byte(), oldValue As Byte(), Optional asText As Boolean = False)
        WriteWithLength(w, TOK_ENVCHANGE, Sub(b)
                                              b.Write(type)
                                              b.Write(CByte(If(asText, newValue.Length \ 2, newValue.Length))) : b.Write(newValue)
                                              b.Write(CByte(If(asText, oldValue.Length \ 2, oldValue.Length))) : b.Write(oldValue)
                                          End Sub)
    End Sub

    Private Shared Sub WriteError(w As BinaryWriter, number As Integer, message As String)
        WriteWithLength(w, TOK_ERROR, Sub(b)
                                          b.Write(number) : b.Write(CByte(1)) : b.Write(CByte(16))
                                          WriteUsVarChar(b, message)
                                          WriteBVarChar(b, "workQ-SqlServer")
                                          WriteBVarChar(b, "")
                                          b.Write(1)
                                      End Sub)
    End Sub

    ''' <summary>Runs a request; a failure becomes an ERROR token and a DONE with the error flag, and
    ''' inside a transaction only the request's own work is undone (as SQL Server does).</summary>
    Private Function Guarded(body As Action(Of BinaryWriter)) As Byte()
        Dim ms As New MemoryStream
        Dim w As New BinaryWriter(ms)
        Dim savepoint As Boolean = mTx IsNot Nothing
        Try
            If savepoint Then mTx.Save("tds_request")
            body(w)
            If savepoint AndAlso mTx IsNot Nothing Then mTx.Release("tds_request")
        Catch ex As Exception
            ' Only unique, foreign-key and not-null violations from PostgreSQL get a SQL Server
            ' number, and a unique index also gets 2627 where SQL Server gives 2601. Any other
            ' failure that is not a TdsError is sent as 50000.
            Dim number As Integer = 50000
            Dim message As String = ex.Message
            If TypeOf ex Is TdsError Then number = CType(ex, TdsError).Number
            If TypeOf ex Is PostgresException Then
                message = CType(ex, PostgresException).MessageText
                Dim state As String = CType(ex, PostgresException).SqlState
                If state = "23505" Then number = 2627
                If state = "23503" Then number = 547
                If state = "23502" Then number = 515
            End If
            If savepoint AndAlso mTx IsNot Nothing Then
                Try : mTx.Rollback("tds_request") : Catch : End Try
            End If
            WriteError(w, number, message)
            WriteDone(w, TOK_DONE, DONE_ERROR, 0, 0)
        End Try
        Return ms.ToArray()
    End Function
#End Region

#Region "Login"
    Private Shared Function PreLoginReply() As Byte()
        Dim ms As New MemoryStream
        Dim w As New BinaryWriter(ms)
        ' Options: VERSION (6 bytes), ENCRYPTION (1: not supported), INSTOPT (1), THREADID (0), MARS (1).
        Dim offsets As Integer() = {26, 32, 33, 34, 34}
        Dim lengths As Integer() = {6, 1, 1, 0, 1}
        For i As Integer = 0 To 4
            w.Write(CByte(i)) : w.Write(CByte(offsets(i) >> 8)) : w.Write(CByte(offsets(i) And &HFF))
            w.Write(CByte(0)) : w.Write(CByte(lengths(i)))
        Next
        w.Write(CByte(&HFF))
        w.Write(New Byte() {15, 0, 7, &HD0, 0, 0})
        ' Encryption is answered as not supported, so the client never starts TLS. SQL Server can
        ' encrypt the login or the whole connection.
        w.Write(CByte(2)) : w.Write(CByte(0)) : w.Write(CByte(0))
        Return ms.ToArray()
    End Function

    Private Function Login(payload As Byte()) As Byte()
        Dim r As New BinaryReader(New MemoryStream(payload))
        r.BaseStream.Position = 4
        Dim version As Byte() = r.ReadBytes(4)
        mPacketSize = Math.Max(512, Math.Min(32767, r.ReadInt32()))
        ' Only the database name is read from LOGIN7. User name and password are ignored, so any
        ' login succeeds once the PostgreSQL connection opens, unlike SQL Server, which checks the
        ' credentials.
        r.BaseStream.Position = 68
        Dim dbOffset As Integer = r.ReadUInt16()
        Dim dbLength As Integer = r.ReadUInt16()
        Dim database As String = Encoding.Unicode.GetString(payload, dbOffset, dbLength * 2)
        ' An empty database name falls back to a fixed name, where SQL Server would use the
        ' login's default database.
        If database = "" Then database = "workQ"

        Dim ms As New MemoryStream
        Dim w As New BinaryWriter(ms)
        Try
            Dim connectionString As String = mPgBase & ";Database=" & database
            mPg = New NpgsqlConnection(connectionString)
            mPg.Open()
            SyncLock mCatalogs
                If Not mCatalogs.TryGetValue(database, mCatalog) Then
                    mCatalog = New PgCatalog(connectionString)
                    mCatalogs(database) = mCatalog
                End If
            End SyncLock
        Catch ex As Exception
            WriteError(w, 4060, "Cannot open database """ & database & """ requested by the login. " & ex.Message)
            WriteDone(w, TOK_DONE, DONE_ERROR, 0, 0)
            Return ms.ToArray()
        End Try

        WriteEnvChange(w, 1, Encoding.Unicode.GetBytes(database), Encoding.Unicode.GetBytes("master"), True)
        WriteEnvChange(w, 7, TdsType.DefaultCollation, New Byte() {})
        WriteEnvChange(w, 4, Encoding.Unicode.GetBytes(mPacketSize.ToString()), Encoding.Unicode.GetBytes("4096"), True)
        WriteWithLength(w, TOK_LOGINACK, Sub(b)
                                             b.Write(CByte(1))
                                             b.Write(New Byte() {version(3), version(2), version(1), version(0)})
                                             WriteBVarChar(b, "Microsoft SQL Server")
                                             b.Write(New Byte() {15, 0, 7, &HD0})
                                         End Sub)
        WriteDone(w, TOK_DONE, 0, 0, 0)
        Return ms.ToArray()
    End Function

    Private Sub ResetSession(rollback As Boolean)
        mFmtOnly = False
        mBrowse = False
        If rollback AndAlso mTx IsNot Nothing Then
            Try : mTx.Rollback() : Catch : End Try
            mTx = Nothing
            mSavepoints.Clear()
        End If
    End Sub
#End Region

#Region "Transactions"
    Private Sub TransactionRequest(payload As Byte(), w As BinaryWriter)
        Dim r As New BinaryReader(New MemoryStream(payload))
        SkipAllHeaders(r)
        Dim request As UShort = r.ReadUInt16()
        Select Case request
            Case 5 ' begin
                Dim level As Byte = r.ReadByte()
                BeginTransaction(level, w)
            Case 7, 8 ' commit, rollback
                Dim name As String = ReadBVarChar(r)
                Dim flags As Byte = If(r.BaseStream.Position < r.BaseStream.Length, r.ReadByte(), CByte(0))
                If mTx Is Nothing Then Throw New TdsError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                ' A rollback that names an unknown savepoint rolls back the whole transaction
                ' here, whereas SQL Server refuses it with an error.
                If request = 8 AndAlso name <> "" AndAlso mSavepoints.Contains(name) Then
                    mTx.Rollback(name)
                Else
                    If request = 7 Then mTx.Commit() Else mTx.Rollback()
                    mTx = Nothing
                    mSavepoints.Clear()
                    WriteEnvChange(w, If(request = 7, CByte(9), CByte(10)), New Byte() {}, BitConverter.GetBytes(mTxDescriptor))
                    If (flags And 1) = 1 Then
                        Dim level As Byte = r.ReadByte()
                        BeginTransaction(level, w)
                    End If
                End If
            Case 9 ' save
                Dim name As String = ReadBVarChar(r)
                mTx.Save(name)
                mSavepoints.Add(name)
            Case Else
                ' Only begin, commit, rollback and save transaction-manager requests are handled;
                ' SQL Server also serves the distributed-transaction ones.
                Throw New TdsError(50000, "Transaction request " & request & " is not supported by the stand-in.")
        End Select
        WriteDone(w, TOK_DONE, 0, 0, 0)
    End Sub

    Private ReadOnly mSavepoints As New HashSet(Of String)

    Private Sub BeginTransaction(level As Byte, w As BinaryWriter)
        Dim isolation As IsolationLevel = IsolationLevel.ReadCommitted
        ' Levels 0 and 2 run as read committed, and level 5, which is snapshot in TDS, runs as
        ' serializable. SQL Server keeps the session's level for 0 and gives real snapshot
        ' isolation for 5.
        Select Case level
            Case 1 : isolation = IsolationLevel.ReadUncommitted
            Case 3 : isolation = IsolationLevel.RepeatableRead
            Case 4, 5 : isolation = IsolationLevel.Serializable
        End Select
        mTx = mPg.BeginTransaction(isolation)
        mTxDescriptor = Threading.Interlocked.Increment(sTxCounter)
        WriteEnvChange(w, 8, BitConverter.GetBytes(mTxDescriptor), New Byte() {})
    End Sub
#End Region

#Region "Batches"
    Private Sub Batch(payload As Byte(), w As BinaryWriter)
        Dim r As New BinaryReader(New MemoryStream(payload))
        SkipAllHeaders(r)
        Dim text As String = Encoding.Unicode.GetString(payload, CInt(r.BaseStream.Position), payload.Length - CInt(r.BaseStream.Position))
        Dim leading As New List(Of KeyValuePair(Of String, String))
        Dim trailing As New List(Of KeyValuePair(Of String, String))
        text = TSql.SplitOptions(text, leading, trailing)
        ApplyOptions(leading)
        If text <> "" Then
            Using cmd As New NpgsqlCommand(TSql.ToPostgres(text), mPg)
                ExecuteText(cmd, w, TOK_DONE)
            End Using
        End If
        ApplyOptions(trailing)
        WriteDone(w, TOK_DONE, 0, 0, 0)
    End Sub

    Private Sub ApplyOptions(options As List(Of KeyValuePair(Of String, String)))
        For Each o In options
            ' Only FMTONLY and NO_BROWSETABLE affect the session; any other option pair passed
            ' here has no effect.
            If o.Key = "FMTONLY" Then mFmtOnly = (o.Value = "ON")
            If o.Key = "NO_BROWSETABLE" Then mBrowse = (o.Value = "ON")
        Next
    End Sub

    ''' <summary>Runs a statement text and writes each row set it returns, then the rows it changed.</summary>
    Private Sub ExecuteText(cmd As NpgsqlCommand, w As BinaryWriter, doneToken As Byte)
        Dim behavior As CommandBehavior = If(mFmtOnly, CommandBehavior.SchemaOnly, CommandBehavior.Default)
        Using reader As NpgsqlDataReader = cmd.ExecuteReader(behavior)
            Do
                If reader.FieldCount > 0 Then WriteRowSet(reader, Nothing, w, doneToken)
            Loop While reader.NextResult()
        End Using
        Dim changed As Long = 0
        Dim anyChange As Boolean = False
        For Each s In cmd.Statements
            If s.StatementType <> Npgsql.StatementType.Select AndAlso s.StatementType <> Npgsql.StatementType.Other Then changed += s.Rows : anyChange = True
        Next
        ' All changed-row counts of the batch are summed into one DONE, whereas SQL Server sends a
        ' DONE for each statement.
        If anyChange Then WriteDone(w, doneToken, DONE_COUNT Or DONE_MORE, CMD_UPDATE, changed)
    End Sub

    Private Function Describe(reader As NpgsqlDataReader, resultRelation As PgRelation) As List(Of ColumnOut)
        Dim columns As New List(Of ColumnOut)
        Dim schema = reader.GetColumnSchema()
        For i As Integer = 0 To reader.FieldCount - 1
            Dim c As New ColumnOut With {.Name = reader.GetName(i)}
            Dim typmod As Integer = -1
            If schema(i).NumericPrecision.HasValue AndAlso schema(i).NumericPrecision.Value > 0 Then
                typmod = ((schema(i).NumericPrecision.Value << 16) Or schema(i).NumericScale.GetValueOrDefault()) + 4
            ElseIf schema(i).ColumnSize.HasValue AndAlso schema(i).ColumnSize.Value > 0 Then
                typmod = schema(i).ColumnSize.Value + 4
            End If
            c.Relation = If(schema(i).TableOID <> 0, mCatalog.GetRelation(schema(i).TableOID), resultRelation)
            If c.Relation IsNot Nothing Then
                Dim baseName As String = If(schema(i).TableOID <> 0 AndAlso schema(i).BaseColumnName IsNot Nothing, schema(i).BaseColumnName, c.Name)
                c.Relation.Columns.TryGetValue(baseName, c.Info)
                If c.Info IsNot Nothing AndAlso typmod < 0 Then typmod = c.Info.TypeMod
                If c.Info Is Nothing Then c.Relation = Nothing
            End If
            c.Type = TdsType.ForColumn(reader.GetFieldType(i), typmod)
            If c.Info IsNot Nothing AndAlso c.Info.NotNull Then c.Type = c.Type.ToFixed()
            columns.Add(c)
        Next
        Return columns
    End Function

    ''' <summary>COLMETADATA (with TABNAME and COLINFO in browse mode), the rows, and a DONE token.</summary>
    Private Sub WriteRowSet(reader As NpgsqlDataReader, resultRelation As PgRelation, w As BinaryWriter, doneToken As Byte)
        Dim columns As List(Of ColumnOut) = Describe(reader, resultRelation)
        w.Write(TOK_COLMETADATA)
        w.Write(CUShort(columns.Count))
        For Each c In columns
            Dim flags As UShort = &H8
            If c.Info Is Nothing OrElse Not c.Info.NotNull Then flags = flags Or &H1US
            If c.Info IsNot Nothing AndAlso c.Info.IsIdentity Then flags = &H10
            w.Write(0UI) : w.Write(flags)
            c.Type.WriteInfo(w)
            WriteBVarChar(w, c.Name)
        Next
        If mBrowse Then
            Dim tables As New List(Of String)
            For Each c In columns
                If c.Relation IsNot Nothing AndAlso Not tables.Contains(c.Relation.Name) Then tables.Add(c.Relation.Name)
            Next
            WriteWithLength(w, TOK_TABNAME, Sub(b)
                                                For Each t In tables
                                                    b.Write(CByte(1)) : WriteUsVarChar(b, t)
                                                Next
                                            End Sub)
            WriteWithLength(w, TOK_COLINFO, Sub(b)
                                                For i As Integer = 0 To columns.Count - 1
                                                    Dim c = columns(i)
                                                    b.Write(CByte(i + 1))
                                                    If c.Relation Is Nothing Then
                                                        b.Write(CByte(0)) : b.Write(CByte(&H4))
                                                    Else
                                                        b.Write(CByte(tables.IndexOf(c.Relation.Name) + 1))
                                                        b.Write(If(c.Info.IsKey, CByte(&H8), CByte(0)))
                                                    End If
                                                Next
                                            End Sub)
        End If
        Dim count As Long = 0
        While reader.Read()
            w.Write(TOK_ROW)
            For i As Integer = 0 To columns.Count - 1
                columns(i).Type.WriteValue(w, reader.GetValue(i))
            Next
            count += 1
        End While
        WriteDone(w, doneToken, DONE_COUNT Or DONE_MORE, CMD_SELECT, count)
    End Sub
#End Region

#Region "RPC"
    Private Class RpcParam
        Public Name As String
        Public IsOutput As Boolean
        Public Type As TdsType
        Public Value As Object
    End Class

    Private Sub Rpc(payload As Byte(), w As BinaryWriter)
        Dim r As New BinaryReader(New MemoryStream(payload))
        SkipAllHeaders(r)
        While r.BaseStream.Position < r.BaseStream.Length
            Dim nameLength As Integer = r.ReadUInt16()
            Dim procName As String
            If nameLength = &HFFFF Then
                Dim procId As Integer = r.ReadUInt16()
                ' Of the procedures called by number, only sp_executesql is served; SQL Server
                ' also accepts the others, such as the prepare-and-execute ones.
                If procId <> 10 Then Throw New TdsError(2812, "Special procedure " & procId & " is not supported by the stand-in.")
                procName = "sp_executesql"
            Else
                procName = Encoding.Unicode.GetString(r.ReadBytes(nameLength * 2))
            End If
            r.ReadUInt16()
            Dim params As New List(Of RpcParam)
            While r.BaseStream.Position < r.BaseStream.Length
                If payload(CInt(r.BaseStream.Position)) = &H80 OrElse payload(CInt(r.BaseStream.Position)) = &HFF Then
                    r.ReadByte()
                    Exit While
                End If
                Dim p As New RpcParam With {.Name = ReadBVarChar(r)}
                p.IsOutput = (r.ReadByte() And 1) = 1
                p.Type = TdsType.Read(r)
                p.Value = p.Type.ReadValue(r)
                params.Add(p)
            End While
            If procName = "sp_executesql" Then
                ExecuteSql(params, w)
            Else
                ExecuteProc(TSql.ProcName(procName), params, w)
            End If
        End While
    End Sub

    Private Shared Function AddParameter(cmd As NpgsqlCommand, name As String, p As RpcParam) As String
        Dim np As New NpgsqlParameter(name, p.Type.PgType())
        np.Value = If(p.Value, DBNull.Value)
        cmd.Parameters.Add(np)
        Return "@" & name
    End Function

    ''' <summary>A text command with parameters: SqlClient sends it as sp_executesql @stmt, @params, values.</summary>
    Private Sub ExecuteSql(params As List(Of RpcParam), w As BinaryWriter)
        Using cmd As New NpgsqlCommand(TSql.ToPostgres(CStr(params(0).Value)), mPg)
            For Each p In params.Skip(2)
                AddParameter(cmd, p.Name.TrimStart("@"c), p)
            Next
            ExecuteText(cmd, w, TOK_DONEINPROC)
        End Using
        ' No RETURNVALUE tokens follow, so output parameters of sp_executesql come back without
        ' values, and the return status is always 0.
        w.Write(TOK_RETURNSTATUS) : w.Write(0)
        WriteDone(w, TOK_DONEPROC, 0, 0, 0)
    End Sub

    ''' <summary>
    ''' Calls the function of that name with the input parameters by name. When the function returns
    ''' columns named like the output parameters, its rows are the rows the procedure changed and its
    ''' last row holds the output values; otherwise its rows are the procedure's result set.
    ''' </summary>
    Private Sub ExecuteProc(name As String, params As List(Of RpcParam), w As BinaryWriter)
        Dim proc As PgProc = mCatalog.GetProc(name)
        If proc Is Nothing Then Throw New TdsError(2812, "Could not find stored procedure '" & name & "'.")
        Dim outputs As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Using cmd As New NpgsqlCommand() With {.Connection = mPg}
            Dim args As New List(Of String)
            For i As Integer = 0 To params.Count - 1
                Dim p = params(i)
                Dim argName As String = proc.InArgs.FirstOrDefault(Function(a) String.Equals(a, p.Name.TrimStart("@"c), StringComparison.OrdinalIgnoreCase))
                If argName IsNot Nothing Then
                    args.Add("""" & argName & """ => " & AddParameter(cmd, "p" & i, p))
                ElseIf Not p.IsOutput Then
                    Throw New TdsError(8144, "Procedure or function " & name & " has too many arguments specified.")
                End If
            Next
            cmd.CommandText = "SELECT * FROM """ & proc.Name & """(" & String.Join(", ", args) & ")"
            If proc.ReturnsVoid OrElse (proc.ReturnsCursor AndAlso mFmtOnly) Then
                If Not mFmtOnly Then cmd.ExecuteNonQuery()
            ElseIf proc.ReturnsCursor Then
                ' A cursor lives only inside a transaction.
                Dim localTx As NpgsqlTransaction = If(mTx Is Nothing, mPg.BeginTransaction(), Nothing)
                Try
                    Dim cursors As New List(Of String)
                    Using reader As NpgsqlDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            cursors.Add(reader.GetString(0))
                        End While
                    End Using
                    For Each cursor In cursors
                        Using fetch As New NpgsqlCommand("FETCH ALL FROM """ & cursor.Replace("""", """""") & """", mPg)
                            Using reader As NpgsqlDataReader = fetch.ExecuteReader()
                                WriteRowSet(reader, Nothing, w, TOK_DONEINPROC)
                            End Using
                        End Using
                    Next
                    If localTx IsNot Nothing Then localTx.Commit()
                Catch When localTx IsNot Nothing
                    localTx.Rollback()
                    Throw
                End Try
            Else
                Using reader As NpgsqlDataReader = cmd.ExecuteReader(If(mFmtOnly, CommandBehavior.SchemaOnly, CommandBehavior.Default))
                    Dim fieldNames As New List(Of String)
                    For i As Integer = 0 To reader.FieldCount - 1
                        fieldNames.Add(reader.GetName(i))
                    Next
                    Dim outputMode As Boolean = params.Any(Function(p) p.IsOutput AndAlso fieldNames.Contains(p.Name.TrimStart("@"c), StringComparer.OrdinalIgnoreCase))
                    If outputMode Then
                        Dim count As Long = 0
                        While reader.Read()
                            count += 1
                            For i As Integer = 0 To reader.FieldCount - 1
                                outputs(fieldNames(i)) = reader.GetValue(i)
                            Next
                        End While
                        WriteDone(w, TOK_DONEINPROC, DONE_COUNT Or DONE_MORE, CMD_UPDATE, count)
                    Else
                        WriteRowSet(reader, mCatalog.GetRelation(proc.ResultRelation), w, TOK_DONEINPROC)
                    End If
                End Using
            End If
        End Using
        ' The return status is always 0, because a PostgreSQL function stands in for the procedure
        ' and has no RETURN value of its own.
        w.Write(TOK_RETURNSTATUS) : w.Write(0)
        For i As Integer = 0 To params.Count - 1
            Dim p = params(i)
            If Not p.IsOutput Then Continue For
            Dim value As Object = Nothing
            If Not outputs.TryGetValue(p.Name.TrimStart("@"c), value) Then value = p.Value
            w.Write(TOK_RETURNVALUE)
            w.Write(CUShort(i))
            WriteBVarChar(w, p.Name)
            w.Write(CByte(1)) : w.Write(0UI) : w.Write(CUShort(1))
            p.Type.WriteInfo(w)
            p.Type.WriteValue(w, value)
        Next
        WriteDone(w, TOK_DONEPROC, 0, 0, 0)
    End Sub
#End Region
End Class

''' <summary>An error with a SQL Server error number, sent to the client as an ERROR token.</summary>
Public Class TdsError
    Inherits Exception
    Public ReadOnly Number As Integer

    Public Sub New(number As Integer, message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class
