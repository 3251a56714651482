' Stand-in for SQL Server: the TDS 7.4 wire format ([MS-TDS]) - packets, tokens and the
' data types that cross the wire in RPC parameters, result columns and output values.

' One TDS data type as declared in a TYPE_INFO.
Friend Class TdsType
    Public Code As Integer
    Public Fixed As Boolean      ' fixed-length type: its values carry no length prefix
    Public Size As Integer       ' value length (fixed and byte-length types) or maximum length; &HFFFF = MAX (PLP)
    Public Precision As Integer
    Public Scale As Integer
    Public Collation As Byte()

    Sub New(code As Integer, Optional size As Integer = 0)
        Me.Code = code
        Me.Size = size
    End Sub

    Public ReadOnly Property IsPlp As Boolean
        Get
            Return Size = &HFFFF AndAlso (Code = Tds.NVARCHAR OrElse Code = Tds.NCHAR OrElse Code = Tds.BIGVARCHR OrElse
                                          Code = Tds.BIGCHAR OrElse Code = Tds.BIGVARBIN OrElse Code = Tds.BIGBINARY)
        End Get
    End Property
End Class

' Reads little-endian values from a request message.
Friend Class TdsReader
    Public ReadOnly Data As Byte()
    Public Pos As Integer

    Sub New(data As Byte())
        Me.Data = data
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Pos >= Data.Length
        End Get
    End Property

    Public Function Peek() As Integer
        Return Data(Pos)
    End Function

    Public Function U8() As Integer
        Pos += 1
        Return Data(Pos - 1)
    End Function

    Public Function U16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function

    Public Function I32() As Integer
        Pos += 4
        Return BitConverter.ToInt32(Data, Pos - 4)
    End Function

    Public Function I64() As Long
        Pos += 8
        Return BitConverter.ToInt64(Data, Pos - 8)
    End Function

    Public Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(Data, Pos, b, 0, n)
        Pos += n
        Return b
    End Function

    Public Function Unicode(chars As Integer) As String
        Pos += chars * 2
        Return Encoding.Unicode.GetString(Data, Pos - chars * 2, chars * 2)
    End Function

    Public Function BVarchar() As String
        Return Unicode(U8())
    End Function

    ' Skips the ALL_HEADERS block that starts SQL batch and RPC requests.
    Public Sub SkipAllHeaders()
        If Data.Length >= 4 Then
            Dim total = BitConverter.ToInt32(Data, 0)
            If total >= 4 AndAlso total <= Data.Length Then Pos = total
        End If
    End Sub
End Class

' Builds token streams and sends them as packets of at most PacketSize bytes.
Friend Class TdsWriter
    Public ReadOnly Buf As New MemoryStream()
    Public PacketSize As Integer = 4096
    Public Spid As Integer
    Private ReadOnly Net As Stream
    Private PacketId As Integer

    Sub New(Optional net As Stream = Nothing)
        Me.Net = net
    End Sub

    Public Sub U8(v As Integer)
        Buf.WriteByte(CByte(v And &HFF))
    End Sub

    Public Sub U16(v As Integer)
        U8(v)
        U8(v >> 8)
    End Sub

    Public Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub Bytes(b As Byte())
        Buf.Write(b, 0, b.Length)
    End Sub

    Public Sub BVarchar(s As String)
        If s Is Nothing Then s = ""
        If s.Length > 255 Then s = s.Substring(0, 255)
        U8(s.Length)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub UsVarchar(s As String)
        If s Is Nothing Then s = ""
        If s.Length > 32000 Then s = s.Substring(0, 32000)
        U16(s.Length)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Function ToArray() As Byte()
        Return Buf.ToArray()
    End Function

    ' A token with a USHORT length before its body.
    Public Sub Token(type As Integer, body As TdsWriter)
        Dim b = body.ToArray()
        U8(type)
        U16(b.Length)
        Bytes(b)
    End Sub

    Public Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
        U8(token)
        U16(status)
        U16(curCmd)
        I64(count)
    End Sub

    Public Sub EnvChange(kind As Integer, newValue As String, oldValue As String)
        Dim b As New TdsWriter()
        b.U8(kind)
        b.BVarchar(newValue)
        b.BVarchar(oldValue)
        Token(Tds.ENVCHANGE, b)
    End Sub

    Public Sub ErrorToken(number As Integer, cls As Integer, message As String, procName As String)
        Dim b As New TdsWriter()
        ' Whatever the error, the state byte and the line number are always 1 and the server name
        ' is the local machine name, whereas SQL Server sends the actual state and the line where
        ' the error was raised.
        b.I32(number)
        b.U8(1)             ' state
        b.U8(cls)
        b.UsVarchar(message)
        b.BVarchar(Environment.MachineName)
        b.BVarchar(procName)
        b.I32(1)            ' line number
        Token(Tds.ERRORTOKEN, b)
    End Sub

    ' Sends whole packets while more than one packet is buffered; final: sends the rest too, marked end-of-message.
    Public Sub Flush(final As Boolean)
        Dim data = Buf.GetBuffer()
        Dim n = CInt(Buf.Length), off = 0, room = PacketSize - 8
        Do
            If n - off > room Then
                SendPacket(data, off, room, False)
                off += room
            ElseIf final Then
                SendPacket(data, off, n - off, True)
                off = n
                Exit Do
            Else
                Exit Do
            End If
        Loop
        Dim left = n - off
        Array.Copy(data, off, data, 0, left)
        Buf.SetLength(left)
        Buf.Position = left
    End Sub

    Private Sub SendPacket(data As Byte(), off As Integer, len As Integer, last As Boolean)
        Dim p(len + 7) As Byte
        p(0) = 4                                ' tabular result
        p(1) = CByte(If(last, 1, 0))            ' status: end of message
        p(2) = CByte((len + 8) >> 8) : p(3) = CByte((len + 8) And &HFF)
        p(4) = CByte((Spid >> 8) And &HFF) : p(5) = CByte(Spid And &HFF)
        PacketId = (PacketId + 1) And &HFF
        p(6) = CByte(PacketId)
        Array.Copy(data, off, p, 8, len)
        Net.Write(p, 0, p.Length)
    End Sub
End Class

Friend Module Tds
    ' Packet types
    Public Const PKT_SQLBATCH = 1, PKT_RPC = 3, PKT_ATTENTION = 6, PKT_TRANSACTION = 14, PKT_LOGIN7 = &H10, PKT_PRELOGIN = &H12
    ' Tokens
    Public Const COLMETADATA = &H81, ROWTOKEN = &HD1, ERRORTOKEN = &HAA, LOGINACK = &HAD, ENVCHANGE = &HE3,
                 RETURNSTATUS = &H79, RETURNVALUE = &HAC, DONE = &HFD, DONEPROC = &HFE, DONEINPROC = &HFF
    ' DONE status bits and current commands
    Public Const DONE_FINAL = 0, DONE_MORE = 1, DONE_ERROR = 2, DONE_COUNT = &H10, DONE_ATTN = &H20
    Public Const CMD_SELECT = &HC1, CMD_DML = &HC3
    ' Data types: fixed length
    Public Const NULLTYPE = &H1F, INT1 = &H30, BIT = &H32, INT2 = &H34, INT4 = &H38, DATETIM4 = &H3A, FLT4 = &H3B,
                 MONEY = &H3C, DATETIM8 = &H3D, FLT8 = &H3E, MONEY4 = &H7A, INT8 = &H7F
    ' byte length
    Public Const GUIDTYPE = &H24, INTN = &H26, DECIMALTYPE = &H37, NUMERICTYPE = &H3F, BITN = &H68, DECIMALN = &H6A,
                 NUMERICN = &H6C, FLTN = &H6D, MONEYN = &H6E, DATETIMN = &H6F, DATEN = &H28, TIMEN = &H29,
                 DATETIME2N = &H2A, DATETIMEOFFSETN = &H2B
    ' ushort length (&HFFFF = MAX, sent as PLP) and long length
    Public Const BIGVARBIN = &HA5, BIGVARCHR = &HA7, BIGBINARY = &HAD, BIGCHAR = &HAF, NVARCHAR = &HE7, NCHAR = &HEF,
                 TEXTTYPE = &H23, IMAGE = &H22, NTEXT = &H63

    ' SQL_Latin1_General_CP1_CI_AS
    Public ReadOnly DefaultCollation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Public ReadOnly Ansi As Encoding = GetAnsi()
    Private ReadOnly Day0 As New DateTime(1900, 1, 1)
    Private ReadOnly MinDateTime As New DateTime(1753, 1, 1)

    Private Function GetAnsi() As Encoding
        Try
            Return Encoding.GetEncoding(1252)
        Catch
            Return Encoding.GetEncoding(28591)
        End Try
    End Function

    ' ---- reading RPC parameters ----

    Public Function ReadTypeInfo(r As TdsReader) As TdsType
        Dim t As New TdsType(r.U8())
        Select Case t.Code
            Case NULLTYPE : t.Fixed = True
            Case INT1, BIT : t.Fixed = True : t.Size = 1
            Case INT2 : t.Fixed = True : t.Size = 2
            Case INT4, DATETIM4, FLT4, MONEY4 : t.Fixed = True : t.Size = 4
            Case INT8, DATETIM8, FLT8, MONEY : t.Fixed = True : t.Size = 8
            Case GUIDTYPE, INTN, BITN, FLTN, MONEYN, DATETIMN : t.Size = r.U8()
            Case DECIMALTYPE, NUMERICTYPE, DECIMALN, NUMERICN : t.Size = r.U8() : t.Precision = r.U8() : t.Scale = r.U8()
            Case DATEN : t.Size = 3
            Case TIMEN, DATETIME2N, DATETIMEOFFSETN : t.Scale = r.U8()
            Case BIGVARBIN, BIGBINARY : t.Size = r.U16()
            Case BIGVARCHR, BIGCHAR, NVARCHAR, NCHAR : t.Size = r.U16() : t.Collation = r.Bytes(5)
            Case TEXTTYPE, NTEXT : t.Size = r.I32() : t.Collation = r.Bytes(5)
            Case IMAGE : t.Size = r.I32()
            ' Any type code outside this list, such as xml, sql_variant, UDT or table-valued
            ' parameters, raises NotSupportedException here, whereas SQL Server accepts those
            ' types in RPC parameters.
            Case Else : Throw New NotSupportedException("TDS data type 0x" & Hex(t.Code) & " is not supported by the stand-in.")
        End Select
        Return t
    End Function

    Public Function ReadValue(r As TdsReader, t As TdsType) As Object
        Select Case t.Code
            Case NULLTYPE : Return DBNull.Value
            Case INT1 : Return CByte(r.U8())
            Case BIT : Return r.U8() <> 0
            Case INT2 : Return CShort(BitConverter.ToInt16(r.Bytes(2), 0))
            Case INT4 : Return r.I32()
            Case INT8 : Return r.I64()
            Case FLT4 : Return BitConverter.ToSingle(r.Bytes(4), 0)
            Case FLT8 : Return BitConverter.ToDouble(r.Bytes(8), 0)
            Case MONEY, MONEY4 : Return ReadMoney(r, t.Size)
            Case DATETIM8, DATETIM4 : Return ReadDateTime(r, t.Size)
            Case BIGVARBIN, BIGBINARY, BIGVARCHR, BIGCHAR, NVARCHAR, NCHAR, TEXTTYPE, NTEXT, IMAGE
                Dim b As Byte()
                If t.IsPlp Then
                    b = ReadPlp(r)
                ElseIf t.Code = TEXTTYPE OrElse t.Code = NTEXT OrElse t.Code = IMAGE Then
                    Dim n = r.I32()
                    b = If(n < 0, Nothing, r.Bytes(n))
                Else
                    Dim n = r.U16()
                    b = If(n = &HFFFF, Nothing, r.Bytes(n))
                End If
                If b Is Nothing Then Return DBNull.Value
                Select Case t.Code
                    Case NVARCHAR, NCHAR, NTEXT : Return Encoding.Unicode.GetString(b)
                    ' Varchar, char and text bytes are always decoded with Ansi (code page 1252
                    ' when available), and t.Collation is ignored; SQL Server decodes them with
                    ' the code page of the parameter's own collation.
                    Case BIGVARCHR, BIGCHAR, TEXTTYPE : Return Ansi.GetString(b)
                    Case Else : Return b
                End Select
        End Select
        ' byte-length types: a length byte, 0 = NULL
        Dim len = r.U8()
        If len = 0 Then Return DBNull.Value
        Select Case t.Code
            Case GUIDTYPE : Return New Guid(r.Bytes(16))
            Case INTN
                Select Case len
                    Case 1 : Return CByte(r.U8())
                    Case 2 : Return BitConverter.ToInt16(r.Bytes(2), 0)
                    Case 4 : Return r.I32()
                    Case Else : Return r.I64()
                End Select
            Case BITN : Return r.U8() <> 0
            Case FLTN : Return If(len = 4, CDbl(BitConverter.ToSingle(r.Bytes(4), 0)), BitConverter.ToDouble(r.Bytes(8), 0))
            Case MONEYN : Return ReadMoney(r, len)
            Case DATETIMN : Return ReadDateTime(r, len)
            Case DECIMALTYPE, NUMERICTYPE, DECIMALN, NUMERICN : Return ReadDecimal(r, len, t.Scale)
            Case DATEN : Return ReadDate3(r)
            Case TIMEN : Return New TimeSpan(ReadTimeTicks(r, len, t.Scale))
            Case DATETIME2N
                Dim ticks = ReadTimeTicks(r, len - 3, t.Scale)
                Return ReadDate3(r).AddTicks(ticks)
            Case DATETIMEOFFSETN
                Dim ticks = ReadTimeTicks(r, len - 5, t.Scale)
                Dim utc = ReadDate3(r).AddTicks(ticks)
                Dim offset = TimeSpan.FromMinutes(BitConverter.ToInt16(r.Bytes(2), 0))
                Return New DateTimeOffset(utc + offset, offset)
        End Select
        Throw New NotSupportedException("TDS data type 0x" & Hex(t.Code))
    End Function

    Private Function ReadPlp(r As TdsReader) As Byte()
        If r.I64() = -1 Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim n = r.I32()
            If n = 0 Then Exit Do
            ms.Write(r.Data, r.Pos, n)
            r.Pos += n
        Loop
        Return ms.ToArray()
    End Function

    Private Function ReadMoney(r As TdsReader, len As Integer) As Decimal
        If len = 4 Then Return r.I32() / 10000D
        Dim hi As Long = r.I32()
        Dim lo As Long = BitConverter.ToUInt32(r.Bytes(4), 0)
        Return ((hi << 32) Or lo) / 10000D
    End Function

    Private Function ReadDateTime(r As TdsReader, len As Integer) As DateTime
        If len = 4 Then
            Dim d = r.U16(), m = r.U16()
            Return Day0.AddDays(d).AddMinutes(m)
        End If
        Dim days = r.I32()
        Dim t300 As Long = BitConverter.ToUInt32(r.Bytes(4), 0)
        Return Day0.AddDays(days).AddTicks((t300 * 100000L + 1) \ 3)
    End Function

    Private Function ReadDate3(r As TdsReader) As DateTime
        Dim b = r.Bytes(3)
        Return New DateTime(1, 1, 1).AddDays(CInt(b(0)) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16))
    End Function

    Private Function ReadTimeTicks(r As TdsReader, n As Integer, scale As Integer) As Long
        Dim b = r.Bytes(n)
        Dim v As Long = 0
        For i = n - 1 To 0 Step -1
            v = (v << 8) Or b(i)
        Next
        For i = scale To 6
            v *= 10
        Next
        Return v
    End Function

    Private Function ReadDecimal(r As TdsReader, len As Integer, scale As Integer) As Decimal
        Dim positive = r.U8() = 1
        Dim m(3) As Integer
        Dim b = r.Bytes(len - 1)
        For i = 0 To b.Length \ 4 - 1
            m(i) = BitConverter.ToInt32(b, i * 4)
        Next
        ' Values whose magnitude needs more than 96 bits, or whose scale is above 28, throw
        ' OverflowException because System.Decimal cannot hold them, while SQL Server accepts
        ' decimal and numeric values up to precision and scale 38.
        If m(3) <> 0 OrElse scale > 28 Then Throw New OverflowException("Decimal parameter value is too large.")
        Return New Decimal(m(0), m(1), m(2), Not positive, CByte(scale))
    End Function

    ' ---- writing result columns and output values ----

    ' The nullable type that a declared parameter type is sent back as.
    Public Function OutputType(t As TdsType) As TdsType
        Select Case t.Code
            Case INT1 : Return New TdsType(INTN, 1)
            Case INT2 : Return New TdsType(INTN, 2)
            Case INT4 : Return New TdsType(INTN, 4)
            Case INT8 : Return New TdsType(INTN, 8)
            Case BIT : Return New TdsType(BITN, 1)
            Case FLT4 : Return New TdsType(FLTN, 4)
            Case FLT8 : Return New TdsType(FLTN, 8)
            Case MONEY : Return New TdsType(MONEYN, 8)
            Case MONEY4 : Return New TdsType(MONEYN, 4)
            Case DATETIM8 : Return New TdsType(DATETIMN, 8)
            Case DATETIM4 : Return New TdsType(DATETIMN, 4)
            Case DECIMALTYPE, NUMERICTYPE : Return New TdsType(DECIMALN, t.Size) With {.Precision = t.Precision, .Scale = t.Scale}
            ' A datetimeoffset parameter is sent back as datetime2 with the same scale, so the
            ' offset is lost; SQL Server returns it as datetimeoffset.
            Case DATETIMEOFFSETN : Return New TdsType(DATETIME2N) With {.Scale = t.Scale}
            ' Varchar, char and text parameters are sent back as nvarchar or nchar with
            ' DefaultCollation, whereas SQL Server returns them in their declared type and
            ' collation.
            Case BIGVARCHR, BIGCHAR, NVARCHAR, NCHAR, TEXTTYPE, NTEXT, NULLTYPE
                Dim chars = If(t.Code = NVARCHAR OrElse t.Code = NCHAR, t.Size \ 2, t.Size)
                Dim size = If(t.Code = TEXTTYPE OrElse t.Code = NTEXT OrElse t.Code = NULLTYPE OrElse t.Size = &HFFFF OrElse chars > 4000, &HFFFF, Math.Max(2, chars * 2))
                Return New TdsType(If(t.Code = BIGCHAR OrElse t.Code = NCHAR, NCHAR, NVARCHAR), size) With {.Collation = DefaultCollation}
            Case IMAGE : Return New TdsType(BIGVARBIN, &HFFFF)
        End Select
        Return t
    End Function

    Public Sub WriteTypeInfo(w As TdsWriter, t As TdsType)
        w.U8(t.Code)
        Select Case t.Code
            Case GUIDTYPE, INTN, BITN, FLTN, MONEYN, DATETIMN : w.U8(t.Size)
            Case DECIMALN, NUMERICN : w.U8(t.Size) : w.U8(t.Precision) : w.U8(t.Scale)
            Case TIMEN, DATETIME2N : w.U8(t.Scale)
            Case BIGVARBIN, BIGBINARY : w.U16(t.Size)
            Case NVARCHAR, NCHAR : w.U16(t.Size) : w.Bytes(If(t.Collation, DefaultCollation))
        End Select
    End Sub

    Public Sub WriteValue(w As TdsWriter, t As TdsType, v As Object)
        If v Is Nothing OrElse IsDBNull(v) Then
            WriteNull(w, t)
            Return
        End If
        Select Case t.Code
            Case INTN
                Dim b = BitConverter.GetBytes(ToInt64(v))
                w.U8(t.Size)
                w.Buf.Write(b, 0, t.Size)
            Case BITN
                w.U8(1) : w.U8(If(ToBool(v), 1, 0))
            Case FLTN
                w.U8(t.Size)
                If t.Size = 4 Then w.Bytes(BitConverter.GetBytes(Convert.ToSingle(v, CultureInfo.InvariantCulture))) Else w.Bytes(BitConverter.GetBytes(Convert.ToDouble(v, CultureInfo.InvariantCulture)))
            Case MONEYN
                Dim x = CLng(Decimal.Round(Convert.ToDecimal(v, CultureInfo.InvariantCulture) * 10000D))
                w.U8(t.Size)
                If t.Size = 4 Then
                    w.I32(CInt(x))
                Else
                    w.I32(CInt(x >> 32)) : w.Bytes(BitConverter.GetBytes(CUInt(x And &HFFFFFFFFL)))
                End If
            Case DATETIMN
                Dim d = ToDateTime(v)
                ' A date before 1753 is written as NULL here, whereas SQL Server raises an
                ' out-of-range conversion error for such a datetime value.
                If d < MinDateTime Then WriteNull(w, t) : Return
                Dim days = CInt((d.Date - Day0).TotalDays)
                If t.Size = 4 Then
                    w.U8(4) : w.U16(days) : w.U16(CInt(d.TimeOfDay.TotalMinutes))
                Else
                    Dim t300 = CLng(Math.Round(d.TimeOfDay.Ticks * 3 / 100000.0))
                    If t300 >= 300L * 86400 Then days += 1 : t300 = 0
                    w.U8(8) : w.I32(days) : w.Bytes(BitConverter.GetBytes(CUInt(t300)))
                End If
            Case DECIMALN, NUMERICN
                WriteDecimal(w, t, Convert.ToDecimal(v, CultureInfo.InvariantCulture))
            Case DATEN
                w.U8(3) : WriteDate3(w, ToDateTime(v))
            Case TIMEN
                Dim n = TimeLength(t.Scale)
                w.U8(n) : WriteTime(w, CType(v, TimeSpan).Ticks, t.Scale, n)
            Case DATETIME2N
                Dim d = ToDateTime(v), n = TimeLength(t.Scale)
                w.U8(n + 3) : WriteTime(w, d.TimeOfDay.Ticks, t.Scale, n) : WriteDate3(w, d)
            Case GUIDTYPE
                w.U8(16) : w.Bytes(If(TypeOf v Is Guid, CType(v, Guid), New Guid(ToStr(v))).ToByteArray())
            Case NVARCHAR, NCHAR, BIGVARBIN, BIGBINARY
                Dim b As Byte()
                If t.Code = NVARCHAR OrElse t.Code = NCHAR Then
                    b = Encoding.Unicode.GetBytes(ToStr(v))
                ElseIf TypeOf v Is Byte() Then
                    b = CType(v, Byte())
                Else
                    b = Encoding.UTF8.GetBytes(ToStr(v))
                End If
                If t.IsPlp Then
                    w.I64(b.Length)
                    If b.Length > 0 Then w.I32(b.Length) : w.Bytes(b)
                    w.I32(0)
                Else
                    Dim n = Math.Min(b.Length, t.Size)
                    w.U16(n) : w.Buf.Write(b, 0, n)
                End If
            Case Else
                Throw New NotSupportedException("Cannot send TDS data type 0x" & Hex(t.Code))
        End Select
    End Sub

    Private Sub WriteNull(w As TdsWriter, t As TdsType)
        Select Case t.Code
            Case NVARCHAR, NCHAR, BIGVARBIN, BIGBINARY
                If t.IsPlp Then w.I64(-1) Else w.U16(&HFFFF)
            Case Else
                w.U8(0)
        End Select
    End Sub

    Private Function TimeLength(scale As Integer) As Integer
        Return If(scale <= 2, 3, If(scale <= 4, 4, 5))
    End Function

    Private Sub WriteTime(w As TdsWriter, ticks As Long, scale As Integer, n As Integer)
        For i = scale To 6
            ticks \= 10
        Next
        w.Buf.Write(BitConverter.GetBytes(ticks), 0, n)
    End Sub

    Private Sub WriteDate3(w As TdsWriter, d As DateTime)
        Dim days = CInt((d.Date - New DateTime(1, 1, 1)).TotalDays)
        w.U8(days) : w.U8(days >> 8) : w.U8(days >> 16)
    End Sub

    ' DECIMALN value: length, sign, then the unscaled magnitude in 4, 8, 12 or 16 little-endian bytes.
    Private Sub WriteDecimal(w As TdsWriter, t As TdsType, v As Decimal)
        Dim scale = t.Scale
        v = Decimal.Round(v, Math.Min(scale, 28))
        Dim bits = Decimal.GetBits(v)
        Dim m(3) As ULong
        For i = 0 To 2
            m(i) = CUInt(bits(i) And &HFFFFFFFFL)
        Next
        Dim vScale = (bits(3) >> 16) And &HFF
        For k = vScale + 1 To scale      ' bring the magnitude to the column's scale
            Dim carry As ULong = 0
            For i = 0 To 3
                Dim x = m(i) * 10UL + carry
                m(i) = x And &HFFFFFFFFUL
                carry = x >> 32
            Next
        Next
        Dim len = DecimalLength(t.Precision)
        w.U8(len)
        w.U8(If(v < 0, 0, 1))
        For i = 0 To (len - 1) \ 4 - 1
            w.Bytes(BitConverter.GetBytes(CUInt(m(i))))
        Next
    End Sub

    Public Function DecimalLength(precision As Integer) As Integer
        Return If(precision <= 9, 5, If(precision <= 19, 9, If(precision <= 28, 13, 17)))
    End Function

    ' ---- value conversions (MariaDB values and user variables to the declared type) ----

    Public Function ToInt64(v As Object) As Long
        If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
        If TypeOf v Is String Then Return CLng(Decimal.Parse(CStr(v), CultureInfo.InvariantCulture))
        If TypeOf v Is Byte() Then Return CLng(Decimal.Parse(Encoding.UTF8.GetString(CType(v, Byte())), CultureInfo.InvariantCulture))
        Return Convert.ToInt64(v, CultureInfo.InvariantCulture)
    End Function

    Public Function ToBool(v As Object) As Boolean
        If TypeOf v Is Boolean Then Return CBool(v)
        If TypeOf v Is String OrElse TypeOf v Is Byte() Then
            Dim s = ToStr(v).Trim()
            Dim d As Decimal
            If Decimal.TryParse(s, NumberStyles.Any, CultureInfo.InvariantCulture, d) Then Return d <> 0
            Return Boolean.Parse(s)
        End If
        Return Convert.ToDecimal(v, CultureInfo.InvariantCulture) <> 0
    End Function

    Public Function ToDateTime(v As Object) As DateTime
        If TypeOf v Is DateTime Then Return CDate(v)
        If TypeOf v Is DateTimeOffset Then Return CType(v, DateTimeOffset).DateTime
        Return DateTime.Parse(ToStr(v), CultureInfo.InvariantCulture)
    End Function

    Public Function ToStr(v As Object) As String
        If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
        If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.FFFFFFF", CultureInfo.InvariantCulture).TrimEnd("."c)
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function
End Module
