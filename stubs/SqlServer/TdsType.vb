' Stands in for SQL Server (part of the TDS stand-in, see Program.vb): the TDS data types that
' SqlClient sends as parameters and that the stand-in sends back as columns and output values.
Imports NpgsqlTypes

Public Class TdsType
    Public Const NULLTYPE As Byte = &H1F, INT1 As Byte = &H30, BIT As Byte = &H32, INT2 As Byte = &H34,
        INT4 As Byte = &H38, DATETIM4 As Byte = &H3A, FLT4 As Byte = &H3B, MONEY As Byte = &H3C,
        DATETIME As Byte = &H3D, FLT8 As Byte = &H3E, MONEY4 As Byte = &H7A, INT8 As Byte = &H7F,
        GUID As Byte = &H24, INTN As Byte = &H26, BITN As Byte = &H68, DECIMALN As Byte = &H6A,
        NUMERICN As Byte = &H6C, FLTN As Byte = &H6D, MONEYN As Byte = &H6E, DATETIMN As Byte = &H6F,
        DATEN As Byte = &H28, TIMEN As Byte = &H29, DATETIME2N As Byte = &H2A, DATETIMEOFFSETN As Byte = &H2B,
        BIGVARBIN As Byte = &HA5, BIGVARCHR As Byte = &HA7, BIGBINARY As Byte = &HAD, BIGCHAR As Byte = &HAF,
        NVARCHAR As Byte = &HE7, NCHAR As Byte = &HEF, XML As Byte = &HF1, TEXT As Byte = &H23,
        IMAGE As Byte = &H22, NTEXT As Byte = &H63

    ''' <summary>Latin1_General, case-insensitive, code page 1252: the collation sent to clients.</summary>
    Public Shared ReadOnly DefaultCollation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    ''' <summary>
    ''' Every single-byte character value is read and written with code page 1252, whatever
    ''' collation a parameter carries; SQL Server uses the code page of that collation.
    ''' </summary>
    Public Shared ReadOnly Ansi As Encoding = Encoding.GetEncoding(1252)

    Public Code As Byte
    ''' <summary>Length in bytes; &amp;HFFFF for the (max) types, which travel as PLP.</summary>
    Public MaxLen As Integer
    Public Precision As Byte
    Public Scale As Byte
    Public Collation As Byte()
    Public Raw As Byte()

    Public ReadOnly Property IsPlp As Boolean
        Get
            Return Code = XML OrElse (MaxLen = &HFFFF AndAlso (Code = BIGVARBIN OrElse Code = BIGVARCHR OrElse Code = NVARCHAR))
        End Get
    End Property

    Public Shared Function Make(code As Byte, maxLen As Integer, Optional precision As Byte = 0, Optional scale As Byte = 0) As TdsType
        Dim t As New TdsType With {.Code = code, .MaxLen = maxLen, .Precision = precision, .Scale = scale}
        If code = NVARCHAR OrElse code = BIGVARCHR Then t.Collation = DefaultCollation
        Return t
    End Function

    ''' <summary>Reads a TYPE_INFO of an RPC parameter.</summary>
    Public Shared Function Read(r As BinaryReader) As TdsType
        Dim startPos As Long = r.BaseStream.Position
        Dim t As New TdsType With {.Code = r.ReadByte()}
        Select Case t.Code
            Case NULLTYPE : t.MaxLen = 0
            Case INT1, BIT : t.MaxLen = 1
            Case INT2 : t.MaxLen = 2
            Case INT4, DATETIM4, FLT4, MONEY4 : t.MaxLen = 4
            Case INT8, MONEY, DATETIME, FLT8 : t.MaxLen = 8
            Case GUID, INTN, BITN, FLTN, MONEYN, DATETIMN : t.MaxLen = r.ReadByte()
            Case DECIMALN, NUMERICN
                t.MaxLen = r.ReadByte() : t.Precision = r.ReadByte() : t.Scale = r.ReadByte()
            Case DATEN : t.MaxLen = 3
            Case TIMEN, DATETIME2N, DATETIMEOFFSETN : t.Scale = r.ReadByte()
            Case BIGVARCHR, BIGCHAR, NVARCHAR, NCHAR
                t.MaxLen = r.ReadUInt16() : t.Collation = r.ReadBytes(5)
            Case BIGVARBIN, BIGBINARY : t.MaxLen = r.ReadUInt16()
            Case TEXT, NTEXT
                t.MaxLen = r.ReadInt32() : t.Collation = r.ReadBytes(5)
            Case IMAGE : t.MaxLen = r.ReadInt32()
            Case XML
                If r.ReadByte() <> 0 Then
                    r.ReadBytes(r.ReadByte() * 2) : r.ReadBytes(r.ReadByte() * 2) : r.ReadBytes(r.ReadUInt16() * 2)
                End If
            Case Else
                ' Types such as sql_variant, user-defined types and table-valued parameters are
                ' rejected here, though SQL Server accepts them.
                Throw New NotSupportedException("TDS type 0x" & t.Code.ToString("X2") & " is not supported by the stand-in.")
        End Select
        Dim endPos As Long = r.BaseStream.Position
        r.BaseStream.Position = startPos
        t.Raw = r.ReadBytes(CInt(endPos - startPos))
        Return t
    End Function

    ''' <summary>Reads a parameter value of this type; DBNull for NULL.</summary>
    Public Function ReadValue(r As BinaryReader) As Object
        Dim data As Byte()
        Select Case Code
            Case NULLTYPE : Return DBNull.Value
            Case INT1, BIT, INT2, INT4, DATETIM4, FLT4, MONEY4, INT8, MONEY, DATETIME, FLT8
                data = r.ReadBytes(MaxLen)
            Case GUID, INTN, BITN, FLTN, MONEYN, DATETIMN, DECIMALN, NUMERICN, DATEN, TIMEN, DATETIME2N, DATETIMEOFFSETN
                Dim n As Integer = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                data = r.ReadBytes(n)
            Case TEXT, NTEXT, IMAGE
                Dim n As Integer = r.ReadInt32()
                If n = -1 Then Return DBNull.Value
                data = r.ReadBytes(n)
            Case Else
                If IsPlp Then
                    data = ReadPlp(r)
                Else
                    Dim n As Integer = r.ReadUInt16()
                    If n = &HFFFF Then Return DBNull.Value
                    data = r.ReadBytes(n)
                End If
                If data Is Nothing Then Return DBNull.Value
        End Select
        Return Decode(data)
    End Function

    Private Shared Function ReadPlp(r As BinaryReader) As Byte()
        Dim total As ULong = r.ReadUInt64()
        If total = ULong.MaxValue Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim chunk As Integer = CInt(r.ReadUInt32())
            If chunk = 0 Then Exit Do
            ms.Write(r.ReadBytes(chunk), 0, chunk)
        Loop
        Return ms.ToArray()
    End Function

    Private Function Decode(b As Byte()) As Object
        Select Case Code
            Case INT1, INT2, INT4, INT8, INTN
                Select Case b.Length
                    Case 1 : Return CShort(b(0))
                    Case 2 : Return BitConverter.ToInt16(b, 0)
                    Case 4 : Return BitConverter.ToInt32(b, 0)
                    Case Else : Return BitConverter.ToInt64(b, 0)
                End Select
            Case BIT, BITN : Return b(0) <> 0
            Case FLT4, FLT8, FLTN
                If b.Length = 4 Then Return BitConverter.ToSingle(b, 0)
                Return BitConverter.ToDouble(b, 0)
            Case MONEY, MONEY4, MONEYN
                If b.Length = 4 Then Return BitConverter.ToInt32(b, 0) / 10000D
                Return ((CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
            Case DATETIME, DATETIM4, DATETIMN
                If b.Length = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddTicks(CLng(BitConverter.ToUInt32(b, 4)) * 100000L \ 3L)
            Case DATEN : Return New DateTime(1, 1, 1).AddDays(ReadUInt(b, 0, 3))
            Case DATETIME2N, TIMEN, DATETIMEOFFSETN
                Dim timeLen As Integer = If(Scale <= 2, 3, If(Scale <= 4, 4, 5))
                Dim time As New TimeSpan(CLng(ReadUInt(b, 0, timeLen) * 10L ^ (7 - Scale)))
                If Code = TIMEN Then Return time
                ' The two trailing offset bytes of a datetimeoffset are not read, so the value
                ' keeps its UTC date and time and loses the offset.
                Return New DateTime(1, 1, 1).AddDays(ReadUInt(b, timeLen, 3)).Add(time)
            Case DECIMALN, NUMERICN
                Dim mag(11) As Byte
                Array.Copy(b, 1, mag, 0, Math.Min(12, b.Length - 1))
                Return New Decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), b(0) = 0, Scale)
            Case GUID : Return New Guid(b)
            Case BIGVARCHR, BIGCHAR, TEXT : Return Ansi.GetString(b)
            Case NVARCHAR, NCHAR, NTEXT : Return Encoding.Unicode.GetString(b)
            Case XML : Return Encoding.Unicode.GetString(b).TrimStart(ChrW(&HFEFF))
            Case Else : Return b
        End Select
    End Function

    Private Shared Function ReadUInt(b As Byte(), offset As Integer, count As Integer) As Long
        Dim v As Long = 0
        For i As Integer = count - 1 To 0 Step -1
            v = (v << 8) Or b(offset + i)
        Next
        Return v
    End Function

    ''' <summary>The PostgreSQL type a parameter of this type is sent as.</summary>
    Public Function PgType() As NpgsqlDbType
        Select Case Code
            Case INT1, INT2 : Return NpgsqlDbType.Smallint
            Case INT4 : Return NpgsqlDbType.Integer
            Case INT8 : Return NpgsqlDbType.Bigint
            Case INTN : Return If(MaxLen <= 2, NpgsqlDbType.Smallint, If(MaxLen = 4, NpgsqlDbType.Integer, NpgsqlDbType.Bigint))
            Case BIT, BITN : Return NpgsqlDbType.Boolean
            Case FLT4 : Return NpgsqlDbType.Real
            Case FLT8 : Return NpgsqlDbType.Double
            Case FLTN : Return If(MaxLen = 4, NpgsqlDbType.Real, NpgsqlDbType.Double)
            Case MONEY, MONEY4, MONEYN, DECIMALN, NUMERICN : Return NpgsqlDbType.Numeric
            Case DATETIME, DATETIM4, DATETIMN, DATETIME2N, DATEN, DATETIMEOFFSETN : Return NpgsqlDbType.Timestamp
            Case TIMEN : Return NpgsqlDbType.Interval
            Case GUID : Return NpgsqlDbType.Uuid
            Case BIGVARBIN, BIGBINARY, IMAGE : Return NpgsqlDbType.Bytea
            Case Else : Return NpgsqlDbType.Text
        End Select
    End Function

    ''' <summary>The column type sent for a PostgreSQL result column of CLR type clr and type modifier typmod.</summary>
    Public Shared Function ForColumn(clr As Type, typmod As Integer) As TdsType
        If clr Is GetType(Short) Then Return Make(INTN, 2)
        If clr Is GetType(Integer) Then Return Make(INTN, 4)
        If clr Is GetType(Long) Then Return Make(INTN, 8)
        If clr Is GetType(Boolean) Then Return Make(BITN, 1)
        If clr Is GetType(Single) Then Return Make(FLTN, 4)
        If clr Is GetType(Double) Then Return Make(FLTN, 8)
        If clr Is GetType(DateTime) OrElse clr Is GetType(DateTimeOffset) Then Return Make(DATETIMN, 8)
        If clr Is GetType(Guid) Then Return Make(GUID, 16)
        If clr Is GetType(Byte()) Then Return Make(BIGVARBIN, &HFFFF)
        If clr Is GetType(Decimal) Then
            If typmod >= 4 Then Return Make(DECIMALN, 17, CByte(((typmod - 4) >> 16) And &HFFFF), CByte((typmod - 4) And &HFFFF))
            Return Make(DECIMALN, 17, 38, 10)
        End If
        If typmod > 4 AndAlso typmod - 4 <= 4000 Then Return Make(NVARCHAR, (typmod - 4) * 2)
        Return Make(NVARCHAR, &HFFFF)
    End Function

    ''' <summary>The fixed-length type of a NOT NULL column: SqlClient reads such a column without length.</summary>
    Public Function ToFixed() As TdsType
        Dim fixedCode As Byte = 0
        Select Case Code
            Case INTN : fixedCode = If(MaxLen = 1, INT1, If(MaxLen = 2, INT2, If(MaxLen = 4, INT4, INT8)))
            Case BITN : fixedCode = BIT
            Case FLTN : fixedCode = If(MaxLen = 4, FLT4, FLT8)
            Case DATETIMN : fixedCode = DATETIME
            Case MONEYN : fixedCode = MONEY
            Case Else : Return Me
        End Select
        Return New TdsType With {.Code = fixedCode, .MaxLen = MaxLen}
    End Function

    Public Sub WriteInfo(w As BinaryWriter)
        If Raw IsNot Nothing Then w.Write(Raw) : Return
        w.Write(Code)
        Select Case Code
            Case INT1, INT2, INT4, INT8, BIT, FLT4, FLT8, DATETIME, MONEY
            Case INTN, BITN, FLTN, MONEYN, DATETIMN, GUID : w.Write(CByte(MaxLen))
            Case DECIMALN, NUMERICN : w.Write(CByte(MaxLen)) : w.Write(Precision) : w.Write(Scale)
            Case BIGVARBIN, BIGBINARY : w.Write(CUShort(MaxLen))
            Case NVARCHAR, NCHAR, BIGVARCHR, BIGCHAR : w.Write(CUShort(MaxLen)) : w.Write(Collation)
            Case XML : w.Write(CByte(0))
            Case Else : Throw New NotSupportedException("TDS type 0x" & Code.ToString("X2") & " cannot be sent by the stand-in.")
        End Select
    End Sub

    ''' <summary>Writes a value of this type (a row column or an output parameter).</summary>
    Public Sub WriteValue(w As BinaryWriter, value As Object)
        Dim isNull As Boolean = value Is Nothing OrElse TypeOf value Is DBNull
        Select Case Code
            Case INT1, INT2, INT4, INT8, BIT, FLT4, FLT8, DATETIME, MONEY
                w.Write(Encode(value))
            Case INTN, BITN, FLTN, MONEYN, DATETIMN, GUID, DECIMALN, NUMERICN
                If isNull Then w.Write(CByte(0)) : Return
                Dim b As Byte() = Encode(value)
                w.Write(CByte(b.Length)) : w.Write(b)
            Case Else
                Dim b As Byte() = If(isNull, Nothing, Encode(value))
                If IsPlp Then
                    If b Is Nothing Then w.Write(ULong.MaxValue) : Return
                    w.Write(CULng(b.Length))
                    If b.Length > 0 Then w.Write(CUInt(b.Length)) : w.Write(b)
                    w.Write(0UI)
                Else
                    If b Is Nothing Then w.Write(UShort.MaxValue) : Return
                    If b.Length > MaxLen Then ReDim Preserve b(MaxLen - 1)
                    w.Write(CUShort(b.Length)) : w.Write(b)
                End If
        End Select
    End Sub

    Private Function Encode(value As Object) As Byte()
        Select Case Code
            Case INTN, INT1, INT2, INT4, INT8
                Select Case MaxLen
                    Case 1 : Return {Convert.ToByte(value)}
                    Case 2 : Return BitConverter.GetBytes(Convert.ToInt16(value))
                    Case 4 : Return BitConverter.GetBytes(Convert.ToInt32(value))
                    Case Else : Return BitConverter.GetBytes(Convert.ToInt64(value))
                End Select
            Case BITN, BIT : Return {If(Convert.ToBoolean(value), CByte(1), CByte(0))}
            Case FLTN, FLT4, FLT8
                If MaxLen = 4 Then Return BitConverter.GetBytes(Convert.ToSingle(value))
                Return BitConverter.GetBytes(Convert.ToDouble(value))
            Case MONEYN, MONEY
                Dim v As Long = CLng(Convert.ToDecimal(value) * 10000D)
                Return BitConverter.GetBytes(CInt(v >> 32)).Concat(BitConverter.GetBytes(CUInt(v And &HFFFFFFFFL))).ToArray()
            Case DATETIMN, DATETIME
                Dim d As DateTime = If(TypeOf value Is DateTimeOffset, CType(value, DateTimeOffset).DateTime, Convert.ToDateTime(value))
                ' Dates before 1753 are sent as 1 January 1753 instead of failing, although that
                ' year is the lower end of the SQL Server datetime range.
                If d.Year < 1753 Then d = New DateTime(1753, 1, 1)
                Dim days As Integer = (d.Date - New DateTime(1900, 1, 1)).Days
                Dim ticks As Long = CLng(Math.Round(d.TimeOfDay.Ticks * 3.0 / 100000.0))
                If ticks >= 25920000L Then days += 1 : ticks = 0
                Return BitConverter.GetBytes(days).Concat(BitConverter.GetBytes(CUInt(ticks))).ToArray()
            Case GUID
                Return If(TypeOf value Is Guid, CType(value, Guid), New Guid(value.ToString())).ToByteArray()
            Case DECIMALN, NUMERICN
                Dim d As Decimal = Math.Round(Convert.ToDecimal(value), Scale)
                Dim scaled As Decimal = Decimal.Truncate(Math.Abs(d) * CDec(10 ^ Scale))
                Dim bits As Integer() = Decimal.GetBits(scaled)
                Dim res As New List(Of Byte) From {If(d < 0, CByte(0), CByte(1))}
                For i As Integer = 0 To 2
                    res.AddRange(BitConverter.GetBytes(bits(i)))
                Next
                res.AddRange(BitConverter.GetBytes(0))
                Return res.ToArray()
            Case BIGVARBIN, BIGBINARY, IMAGE
                If TypeOf value Is Byte() Then Return CType(value, Byte())
                Return Encoding.Unicode.GetBytes(value.ToString())
            Case BIGVARCHR, BIGCHAR, TEXT : Return Ansi.GetBytes(ToText(value))
            Case Else : Return Encoding.Unicode.GetBytes(ToText(value))
        End Select
    End Function

    Private Shared Function ToText(value As Object) As String
        If TypeOf value Is Boolean Then Return If(CBool(value), "1", "0")
        If TypeOf value Is Byte() Then Return BitConverter.ToString(CType(value, Byte())).Replace("-", "")
        Return Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)
    End Function
End Class
