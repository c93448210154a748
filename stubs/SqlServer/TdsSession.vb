' Stand-in for Microsoft SQL Server: the TDS 7.4 side of one client connection (PRELOGIN without
' encryption, LOGIN7, SQL batches, RPC sp_executesql, attention). The SQL itself is handed to SQLite
' through Microsoft.Data.Sqlite by Program.RunSql; results go back as COLMETADATA/ROW/DONE tokens.
Imports System.Globalization
Imports System.IO
Imports System.Numerics
Imports System.Text

Friend Class TdsSession
    Private ReadOnly Net As Stream
    Private PacketSize As Integer = 4096
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private Shared ReadOnly BaseDate As New DateTime(1900, 1, 1)
    ' SQL_Latin1_General_CP1_CI_AS: LCID 0x0409, flags 0xD0 (ignore case/kana/width), sort id 52
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Const DoneTok As Byte = &HFD, DoneProcTok As Byte = &HFE, DoneInProcTok As Byte = &HFF
    Private Const DoneMore As Integer = 1, DoneError As Integer = 2, DoneCount As Integer = &H10, DoneAttn As Integer = &H20

    Private Enum Kind
        Int4
        Int8
        Flt
        Bit
        Dec
        Dtm
        Str
        Bin
    End Enum

    Private Structure Col
        Public K As Kind
        Public Prec, Scale As Byte
        Public MaxLen As Integer ' bytes for Str; &HFFFF = PLP (max)
    End Structure

    Sub New(s As Stream)
        Net = s
    End Sub

    ''' <summary>Reads one message (packets up to end-of-message), answers it; returns at end of stream.</summary>
    Sub Run()
        Dim hdr(7) As Byte
        Do
            Dim msg As New MemoryStream()
            Dim type As Byte = 0, first As Boolean = True
            Do ' status bit 1 = end of message; bits 8/16 (reset connection) need nothing here: no session state
                If Not ReadFull(hdr) Then Return
                Dim len = hdr(2) * 256 + hdr(3) - 8
                If len < 0 Then Return
                If first Then type = hdr(0) : first = False
                Dim body(len - 1) As Byte
                If Not ReadFull(body) Then Return
                msg.Write(body, 0, len)
            Loop Until (hdr(1) And 1) <> 0
            Dim data = msg.ToArray()
            Dim w As New BinaryWriter(New MemoryStream())
            Dim newSize = PacketSize
            Try
                Select Case type
                    Case 18 : PreLogin(w)
                    Case 16 : newSize = Login(w, data)
                    Case 1 : Batch(w, data)
                    Case 3 : Rpc(w, data)
                    ' Attention is answered with a DONE carrying only the attention bit, and
                    ' nothing is cancelled, because each request here is answered in full before
                    ' the next packet is read. SQL Server stops the request that is running.
                    Case 6 : Done(w, DoneTok, DoneAttn, 0, 0) ' attention: acknowledge
                    Case Else : Throw New NotSupportedException("unsupported TDS packet type " & type)
                End Select
            Catch ex As Exception ' e.g. a stored value that does not fit its declared type
                w = New BinaryWriter(New MemoryStream())
                ErrorToken(w, ex.Message)
                Done(w, If(type = 3, DoneProcTok, DoneTok), DoneError, 0, 0)
            End Try
            Send(CType(w.BaseStream, MemoryStream).ToArray())
            PacketSize = newSize
        Loop
    End Sub

    Private Function ReadFull(buf As Byte()) As Boolean
        Dim got = 0
        While got < buf.Length
            Dim n = Net.Read(buf, got, buf.Length - got)
            If n <= 0 Then Return False
            got += n
        End While
        Return True
    End Function

    Private Sub Send(data As Byte())
        Dim max = PacketSize - 8, pos = 0, id = 1
        Do
            Dim n = Math.Min(max, data.Length - pos)
            Dim pkt(n + 7) As Byte
            pkt(0) = 4 ' tabular result
            pkt(1) = CByte(If(pos + n >= data.Length, 1, 0))
            pkt(2) = CByte((n + 8) >> 8) : pkt(3) = CByte((n + 8) And 255)
            ' Header bytes 4 and 5 (the SPID) stay zero in this stub, whereas SQL Server puts the
            ' session id there.
            pkt(6) = CByte(id And 255) : id += 1
            Buffer.BlockCopy(data, pos, pkt, 8, n)
            Net.Write(pkt, 0, pkt.Length)
            pos += n
        Loop While pos < data.Length
        Net.Flush()
    End Sub

    ' ---------- PRELOGIN / LOGIN7 ----------

    Private Shared Sub PreLogin(w As BinaryWriter)
        ' options VERSION, ENCRYPTION (2 = ENCRYPT_NOT_SUP), INSTOPT, MARS; offsets and lengths big-endian
        Dim ids As Byte() = {0, 1, 2, 4}
        Dim vals As Byte()() = {New Byte() {12, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim off = ids.Length * 5 + 1
        For i = 0 To ids.Length - 1
            w.Write(ids(i))
            w.Write(CByte(off >> 8)) : w.Write(CByte(off And 255))
            w.Write(CByte(0)) : w.Write(CByte(vals(i).Length))
            off += vals(i).Length
        Next
        w.Write(CByte(&HFF))
        For Each v In vals : w.Write(v) : Next
    End Sub

    ''' <summary>Accepts any login; returns the packet size to use from now on.</summary>
    Private Function Login(w As BinaryWriter, d As Byte()) As Integer
        Dim size = If(d.Length >= 12, BitConverter.ToInt32(d, 8), 0)
        If size < 512 OrElse size > 32767 Then size = 4096
        ' The requested database name is reported back as current without checking that it exists
        ' or may be used, which SQL Server does check.
        Dim dbName = "BDELite"
        If d.Length >= 72 Then
            Dim ib = BitConverter.ToUInt16(d, 68), cch = BitConverter.ToUInt16(d, 70)
            If cch > 0 AndAlso ib + cch * 2 <= d.Length Then dbName = Encoding.Unicode.GetString(d, ib, cch * 2)
        End If
        EnvChange(w, 1, dbName, "master")
        ' This collation change is fixed whatever database was named, whereas SQL Server reports
        ' the collation of that database.
        w.Write(CByte(&HE3)) : w.Write(CUShort(8)) : w.Write(CByte(7)) ' collation: B_VARBYTE new, empty old
        w.Write(CByte(5)) : w.Write(Collation) : w.Write(CByte(0))
        Dim prog = "Microsoft SQL Server"
        w.Write(CByte(&HAD)) : w.Write(CUShort(1 + 4 + 1 + prog.Length * 2 + 4)) ' LOGINACK
        w.Write(CByte(1)) : w.Write(New Byte() {&H74, 0, 0, 4}) ' SQL_TSQL, TDS 7.4
        BVarChar(w, prog) : w.Write(New Byte() {12, 0, 7, &HD0})
        EnvChange(w, 4, size.ToString(Inv), "4096")
        Done(w, DoneTok, 0, 0, 0)
        Return size
    End Function

    ' ---------- requests ----------

    Private Shared Function AllHeadersLength(d As Byte()) As Integer
        Dim n = If(d.Length >= 4, BitConverter.ToInt32(d, 0), 0)
        Return If(n >= 4 AndAlso n <= d.Length, n, 0)
    End Function

    Private Shared Sub Batch(w As BinaryWriter, d As Byte())
        Dim p = AllHeadersLength(d)
        Respond(w, RunSql(Encoding.Unicode.GetString(d, p, d.Length - p), {}), False)
    End Sub

    Private Shared Sub Rpc(w As BinaryWriter, d As Byte())
        Dim r As New PReader With {.D = d, .Pos = AllHeadersLength(d)}
        Dim pars As New List(Of KeyValuePair(Of String, Object))
        Dim err As String = Nothing
        Try
            Dim nameLen = r.U16()
            ' Only sp_executesql is run, whether called by name or by its procedure id 10. SQL
            ' Server would execute whichever stored procedure the RPC names.
            Dim isExec = If(nameLen = &HFFFF, r.U16() = 10, r.Str(nameLen).EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase))
            r.U16() ' option flags
            ' parameters until end or the next-RPC separator (&HFF / &HFE / &H80)
            While r.Pos < d.Length AndAlso d(r.Pos) < &H80
                Dim name = r.Str(r.U8())
                r.U8() ' status flags
                pars.Add(New KeyValuePair(Of String, Object)(name, ReadValue(r)))
            End While
            If Not isExec Then err = "this stand-in only runs sp_executesql"
            If pars.Count = 0 OrElse TypeOf pars(0).Value IsNot String Then err = "sp_executesql without statement"
        Catch ex As Exception
            err = "cannot read RPC request: " & ex.Message
        End Try
        If err IsNot Nothing Then
            ErrorToken(w, err)
            w.Write(CByte(&H79)) : w.Write(0) ' RETURNSTATUS
            Done(w, DoneProcTok, DoneError, 0, 0)
            Return
        End If
        ' pars(0) = statement, pars(1) = parameter declarations, then the named values
        Respond(w, RunSql(CStr(pars(0).Value), pars.Skip(2)), True)
    End Sub

    ''' <summary>Result sets, then DONE tokens (DONEINPROC + RETURNSTATUS + DONEPROC inside an RPC).</summary>
    Private Shared Sub Respond(w As BinaryWriter, o As Outcome, inProc As Boolean)
        Dim tok = If(inProc, DoneInProcTok, DoneTok)
        For i = 0 To o.Sets.Count - 1
            WriteSet(w, o.Sets(i))
            Dim last = Not inProc AndAlso i = o.Sets.Count - 1 AndAlso o.ErrorText Is Nothing AndAlso o.Affected < 0
            Done(w, tok, DoneCount Or If(last, 0, DoneMore), &HC1, o.Sets(i).Rows.Count)
        Next
        If o.ErrorText IsNot Nothing Then
            ErrorToken(w, o.ErrorText)
            If Not inProc Then Done(w, DoneTok, DoneError, 0, 0)
        ElseIf o.Affected >= 0 Then
            Done(w, tok, DoneCount Or If(inProc, DoneMore, 0), 0, o.Affected)
        ElseIf o.Sets.Count = 0 AndAlso Not inProc Then
            Done(w, DoneTok, 0, 0, 0)
        End If
        If inProc Then
            w.Write(CByte(&H79)) : w.Write(0) ' RETURNSTATUS 0
            Done(w, DoneProcTok, If(o.ErrorText Is Nothing, 0, DoneError), 0, 0)
        End If
    End Sub

    ' ---------- parameter values (RPC) ----------

    Private Class PReader
        Public D As Byte(), Pos As Integer
        Function U8() As Byte
            Pos += 1
            Return D(Pos - 1)
        End Function
        Function U16() As Integer
            Pos += 2
            Return BitConverter.ToUInt16(D, Pos - 2)
        End Function
        Function I32() As Integer
            Pos += 4
            Return BitConverter.ToInt32(D, Pos - 4)
        End Function
        Function Take(n As Integer) As Byte()
            If n < 0 OrElse Pos + n > D.Length Then Throw New EndOfStreamException("truncated value")
            Dim b(n - 1) As Byte
            Buffer.BlockCopy(D, Pos, b, 0, n)
            Pos += n
            Return b
        End Function
        Function Str(chars As Integer) As String
            Return Encoding.Unicode.GetString(Take(chars * 2))
        End Function
    End Class

    ''' <summary>Reads TYPE_INFO + value; datetimes come back as the canonical text stored in SQLite.</summary>
    Private Shared Function ReadValue(r As PReader) As Object
        Dim t = r.U8()
        Select Case t
            Case &H26, &H68, &H6D, &H6F ' INTN, BITN, FLTN, DATETIMN: max length, then length-prefixed value
                r.U8()
                Dim n = r.U8()
                If n = 0 Then Return Nothing
                Dim b = r.Take(n)
                Select Case t
                    Case &H26
                        Select Case n
                            Case 1 : Return CLng(b(0))
                            Case 2 : Return CLng(BitConverter.ToInt16(b, 0))
                            Case 4 : Return BitConverter.ToInt32(b, 0)
                            Case Else : Return BitConverter.ToInt64(b, 0)
                        End Select
                    Case &H68 : Return b(0) <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case Else ' DATETIME: days since 1900-01-01, then 1/300 s since midnight
                        If n <> 8 Then Throw New NotSupportedException("smalldatetime parameter")
                        Return Canon300(BitConverter.ToInt32(b, 0), BitConverter.ToInt32(b, 4))
                End Select
            Case &H6A, &H6C ' DECIMALN / NUMERICN: max length, precision, scale; value = sign + little-endian magnitude
                r.U8() : r.U8()
                Dim scale = r.U8(), n = r.U8()
                If n = 0 Then Return Nothing
                Dim positive = r.U8() <> 0
                Dim mag(15) As Byte
                Buffer.BlockCopy(r.Take(n - 1), 0, mag, 0, n - 1)
                If BitConverter.ToInt32(mag, 12) <> 0 Then ' beyond System.Decimal: go through BigInteger
                    Dim big = New BigInteger(mag, isUnsigned:=True)
                    Return If(positive, 1, -1) * CDbl(big) / Math.Pow(10, scale)
                End If
                Return New Decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), Not positive, scale)
            Case &H28 ' DATEN: 3-byte days since 0001-01-01
                If r.U8() = 0 Then Return Nothing
                Return Canon(New DateTime(Days3(r.Take(3), 0) * TimeSpan.TicksPerDay))
            Case &H2A ' DATETIME2N: scale, length, time in 10^-scale s, 3-byte days since 0001-01-01
                Dim sc = r.U8(), n = r.U8()
                If n = 0 Then Return Nothing
                Dim b = r.Take(n), tb(7) As Byte
                Buffer.BlockCopy(b, 0, tb, 0, n - 3)
                Dim units = BitConverter.ToInt64(tb, 0)
                For k = sc + 1 To 7 : units *= 10 : Next
                Return Canon(New DateTime(Days3(b, n - 3) * TimeSpan.TicksPerDay + units))
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' (N)VARCHAR, (N)CHAR, VARBINARY, BINARY; max length &HFFFF = PLP
                Dim max = r.U16()
                If t <> &HA5 AndAlso t <> &HAD Then r.Take(5) ' collation
                Dim b As Byte()
                If max = &HFFFF Then
                    b = ReadPlp(r)
                Else
                    Dim n = r.U16()
                    b = If(n = &HFFFF, Nothing, r.Take(n))
                End If
                Return Decode(t, b)
            Case &H63, &H23, &H22 ' NTEXT, TEXT, IMAGE: long max length (+ collation), long length (-1 = NULL)
                r.I32()
                If t <> &H22 Then r.Take(5)
                Dim n = r.I32()
                Return Decode(t, If(n < 0, Nothing, r.Take(n)))
        End Select
        Throw New NotSupportedException("parameter type 0x" & t.ToString("X2"))
    End Function

    Private Shared Function Decode(t As Byte, b As Byte()) As Object
        If b Is Nothing Then Return Nothing
        Select Case t
            Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(b)
            Case &HA7, &HAF, &H23 : Return Encoding.Latin1.GetString(b)
            Case Else : Return b
        End Select
    End Function

    Private Shared Function ReadPlp(r As PReader) As Byte()
        Dim total = BitConverter.ToUInt64(r.Take(8), 0)
        If total = ULong.MaxValue Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim n = r.I32()
            If n = 0 Then Return ms.ToArray()
            ms.Write(r.Take(n), 0, n)
        Loop
    End Function

    Private Shared Function Days3(b As Byte(), i As Integer) As Long
        Return b(i) Or (CLng(b(i + 1)) << 8) Or (CLng(b(i + 2)) << 16)
    End Function

    ''' <summary>Canonical stored form of a SQL Server datetime (days, 1/300 s ticks): "yyyy-MM-dd HH:mm:ss.fff".</summary>
    Private Shared Function Canon300(days As Integer, t300 As Integer) As String
        Dim ms = (CLng(t300) * 10 + 1) \ 3 ' nearest millisecond, as SqlClient rounds
        Return BaseDate.AddDays(days).AddMilliseconds(ms).ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    ''' <summary>Snaps any DateTime to the datetime grid (1/300 s), then to the canonical text.</summary>
    Private Shared Function Canon(d As DateTime) As String
        Return Canon300((d.Date - BaseDate).Days, CInt((d.TimeOfDay.Ticks * 3 + 50000) \ 100000))
    End Function

    ' ---------- result tokens ----------

    Private Shared Function ColFor(decl As String, rs As ResultSet, i As Integer) As Col
        Dim c As New Col With {.MaxLen = &HFFFF}
        ' Kinds come from the declared SQLite type text. So varchar and char columns go out as
        ' nvarchar, date and datetime2 as datetime, and money as decimal. SQL Server sends each of
        ' these in its own TDS type.
        Dim t = If(decl, "").Trim().ToLowerInvariant()
        Dim p = t.IndexOf("("c)
        Dim args = If(p < 0, New String() {}, t.Substring(p + 1).TrimEnd(")"c, " "c).Split(","c))
        Select Case If(p < 0, t, t.Substring(0, p).Trim())
            Case "datetime", "datetime2", "smalldatetime", "date" : c.K = Kind.Dtm
            Case "bigint", "integer" : c.K = Kind.Int8
            Case "int", "smallint", "tinyint" : c.K = Kind.Int4
            Case "bit", "boolean" : c.K = Kind.Bit
            Case "float", "real", "double" : c.K = Kind.Flt
            Case "decimal", "numeric", "money"
                c.K = Kind.Dec : c.Prec = 18 : c.Scale = CByte(If(t = "money", 4, 0))
                If args.Length > 0 Then Byte.TryParse(args(0).Trim(), c.Prec)
                If args.Length > 1 Then Byte.TryParse(args(1).Trim(), c.Scale)
                c.Prec = Math.Max(CByte(1), Math.Min(CByte(38), c.Prec)) : c.Scale = Math.Min(c.Scale, c.Prec)
            Case "nvarchar", "varchar", "nchar", "char", "text", "ntext"
                c.K = Kind.Str
                Dim n As Integer
                If args.Length > 0 AndAlso Integer.TryParse(args(0).Trim(), n) AndAlso n > 0 AndAlso n <= 4000 AndAlso
                    rs.Rows.All(Function(row) TypeOf row(i) IsNot String OrElse CStr(row(i)).Length <= n) Then c.MaxLen = n * 2
            Case "blob", "varbinary", "binary", "image" : c.K = Kind.Bin
            Case Else ' expression or unknown type: go by the first stored value
                c.K = Kind.Str
                Dim v = rs.Rows.Select(Function(row) row(i)).FirstOrDefault(Function(x) x IsNot Nothing AndAlso Not IsDBNull(x))
                If TypeOf v Is Long Then c.K = Kind.Int8
                If TypeOf v Is Double Then c.K = Kind.Flt
                If TypeOf v Is Byte() Then c.K = Kind.Bin
        End Select
        Return c
    End Function

    Private Shared Sub WriteSet(w As BinaryWriter, rs As ResultSet)
        Dim n = rs.Names.Length
        Dim cols(n - 1) As Col
        w.Write(CByte(&H81)) : w.Write(CUShort(n)) ' COLMETADATA
        For i = 0 To n - 1
            Dim c = ColFor(rs.Decl(i), rs, i)
            cols(i) = c
            ' Every column is flagged nullable, whereas SQL Server reports the real nullability of
            ' each column.
            w.Write(0UI) : w.Write(CUShort(1)) ' user type, flags: nullable
            Select Case c.K
                Case Kind.Int4 : w.Write(New Byte() {&H26, 4})
                Case Kind.Int8 : w.Write(New Byte() {&H26, 8})
                Case Kind.Flt : w.Write(New Byte() {&H6D, 8})
                Case Kind.Bit : w.Write(New Byte() {&H68, 1})
                Case Kind.Dtm : w.Write(New Byte() {&H6F, 8})
                Case Kind.Dec : w.Write(New Byte() {&H6A, 17, c.Prec, c.Scale})
                Case Kind.Str : w.Write(CByte(&HE7)) : w.Write(CUShort(c.MaxLen)) : w.Write(Collation)
                Case Kind.Bin : w.Write(CByte(&HA5)) : w.Write(CUShort(&HFFFF))
            End Select
            Dim name = rs.Names(i)
            BVarChar(w, If(name.Length > 128, name.Substring(0, 128), name))
        Next
        For Each row In rs.Rows
            w.Write(CByte(&HD1)) ' ROW
            For i = 0 To n - 1
                WriteValue(w, cols(i), row(i))
            Next
        Next
    End Sub

    Private Shared Sub WriteValue(w As BinaryWriter, c As Col, v As Object)
        If v Is Nothing OrElse IsDBNull(v) Then
            If c.K = Kind.Str OrElse c.K = Kind.Bin Then
                If c.MaxLen = &HFFFF Then w.Write(ULong.MaxValue) Else w.Write(UShort.MaxValue)
            Else
                w.Write(CByte(0))
            End If
            Return
        End If
        Select Case c.K
            Case Kind.Int4 : w.Write(CByte(4)) : w.Write(Convert.ToInt32(v, Inv))
            Case Kind.Int8 : w.Write(CByte(8)) : w.Write(Convert.ToInt64(v, Inv))
            Case Kind.Flt : w.Write(CByte(8)) : w.Write(Convert.ToDouble(v, Inv))
            Case Kind.Bit : w.Write(CByte(1)) : w.Write(CByte(If(Convert.ToDouble(v, Inv) <> 0, 1, 0)))
            Case Kind.Dtm ' days since 1900-01-01 + 1/300 s since midnight, rounded to nearest
                Dim d = Convert.ToDateTime(v, Inv)
                Dim days = (d.Date - BaseDate).Days
                Dim t300 = (d.TimeOfDay.Ticks * 3 + 50000) \ 100000
                If t300 >= 25920000 Then days += 1 : t300 = 0
                w.Write(CByte(8)) : w.Write(days) : w.Write(CInt(t300))
            Case Kind.Dec ' sign byte + 16-byte little-endian magnitude scaled by 10^scale
                Dim m = Decimal.Round(Convert.ToDecimal(v, Inv), c.Scale, MidpointRounding.AwayFromZero)
                Dim f = 1D
                For k = 1 To c.Scale : f *= 10D : Next
                Dim mag(15) As Byte, b = BigInteger.Abs(New BigInteger(m * f)).ToByteArray(isUnsigned:=True)
                Buffer.BlockCopy(b, 0, mag, 0, Math.Min(16, b.Length))
                w.Write(CByte(17)) : w.Write(CByte(If(m < 0, 0, 1))) : w.Write(mag)
            Case Kind.Str
                Dim s = If(TypeOf v Is Byte(), Encoding.UTF8.GetString(CType(v, Byte())), Convert.ToString(v, Inv))
                WriteBytes(w, c, Encoding.Unicode.GetBytes(s))
            Case Kind.Bin
                WriteBytes(w, c, If(TypeOf v Is Byte(), CType(v, Byte()), Encoding.UTF8.GetBytes(Convert.ToString(v, Inv))))
        End Select
    End Sub

    Private Shared Sub WriteBytes(w As BinaryWriter, c As Col, b As Byte())
        If c.MaxLen <> &HFFFF Then
            w.Write(CUShort(b.Length)) : w.Write(b)
            Return
        End If
        w.Write(CULng(b.Length)) ' PLP: total length, one chunk, terminator
        If b.Length > 0 Then w.Write(b.Length) : w.Write(b)
        w.Write(0)
    End Sub

    Private Shared Sub Done(w As BinaryWriter, tok As Byte, status As Integer, curCmd As Integer, count As Long)
        w.Write(tok) : w.Write(CUShort(status)) : w.Write(CUShort(curCmd)) : w.Write(count)
    End Sub

    Private Shared Sub ErrorToken(w As BinaryWriter, msg As String)
        If msg.Length > 2000 Then msg = msg.Substring(0, 2000)
        Dim server = "SqlServerStandIn"
        w.Write(CByte(&HAA)) : w.Write(CUShort(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + server.Length * 2 + 1 + 4))
        w.Write(50000) : w.Write(CByte(1)) : w.Write(CByte(16)) ' number, state, class
        w.Write(CUShort(msg.Length)) : w.Write(Encoding.Unicode.GetBytes(msg))
        BVarChar(w, server) : BVarChar(w, "") : w.Write(1) ' server, procedure, line
    End Sub

    Private Shared Sub EnvChange(w As BinaryWriter, type As Byte, newValue As String, oldValue As String)
        w.Write(CByte(&HE3)) : w.Write(CUShort(3 + (newValue.Length + oldValue.Length) * 2))
        w.Write(type) : BVarChar(w, newValue) : BVarChar(w, oldValue)
    End Sub

    Private Shared Sub BVarChar(w As BinaryWriter, s As String)
        w.Write(CByte(s.Length)) : w.Write(Encoding.Unicode.GetBytes(s))
    End Sub
End Class
