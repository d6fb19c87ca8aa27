' Stands in for SQL Server: the TDS 7.4 side of one client connection (as SqlClient talks it).
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

' Reads little-endian values from a message.
Public Class Rd
    Public B As Byte(), P As Integer
    Sub New(b As Byte(), Optional p As Integer = 0)
        Me.B = b : Me.P = p
    End Sub
    Function U8() As Byte
        P += 1 : Return B(P - 1)
    End Function
    Function U16() As Integer
        P += 2 : Return BitConverter.ToUInt16(B, P - 2)
    End Function
    Function I32() As Integer
        P += 4 : Return BitConverter.ToInt32(B, P - 4)
    End Function
    Function I64() As Long
        P += 8 : Return BitConverter.ToInt64(B, P - 8)
    End Function
    Function Bytes(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(B, P, r, 0, n) : P += n : Return r
    End Function
    Function UStr(chars As Integer) As String
        P += chars * 2 : Return Encoding.Unicode.GetString(B, P - chars * 2, chars * 2)
    End Function
    Function AtEnd() As Boolean
        Return P >= B.Length
    End Function
End Class

Public Class TdsConnection
    Const DONE = &HFD, DONEPROC = &HFE, DONEINPROC = &HFF
    Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}   ' SQL_Latin1_General_CP1_CI_AS
    Shared ReadOnly Base1900 As New DateTime(1900, 1, 1)
    ReadOnly S As NetworkStream
    Dim PacketSize As Integer = 4096
    Dim W As BinaryWriter, Buf As MemoryStream

    Sub New(c As TcpClient)
        S = c.GetStream()
    End Sub

    Sub Serve()
        Try
            Do
                Dim typ As Integer, msg = ReadMessage(typ)
                If msg Is Nothing Then Exit Do
                Buf = New MemoryStream() : W = New BinaryWriter(Buf)
                Select Case typ
                    Case &H12 : PreLogin()
                    Case &H10 : Login(msg)
                    Case &H1
                        Dim r As New Rd(msg) : r.P = r.I32()   ' skip ALL_HEADERS
                        Batch(r.UStr((msg.Length - r.P) \ 2))
                    Case &H3 : Rpc(msg)
                    Case &H6 : WriteDone(DONE, &H20, 0, 0)      ' attention: acknowledge
                    Case Else : WriteDone(DONE, 0, 0, 0)
                End Select
                Send(&H4, Buf.ToArray())
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("connection dropped: " & ex.Message)
        End Try
        S.Close()
    End Sub

    Function ReadMessage(ByRef typ As Integer) As Byte()
        Dim data As New MemoryStream(), hdr(7) As Byte
        Do
            If Not ReadFull(hdr, 8) Then Return Nothing
            typ = hdr(0)
            Dim len = hdr(2) * 256 + hdr(3) - 8, body(Math.Max(len, 0) - 1) As Byte
            If len > 0 AndAlso Not ReadFull(body, len) Then Return Nothing
            data.Write(body, 0, len)
            If (hdr(1) And 1) = 1 Then Return data.ToArray()
        Loop
    End Function

    Function ReadFull(b As Byte(), n As Integer) As Boolean
        Dim got = 0
        While got < n
            Dim k = S.Read(b, got, n - got)
            If k <= 0 Then Return False
            got += k
        End While
        Return True
    End Function

    Sub Send(typ As Integer, data As Byte())
        Dim max = PacketSize - 8, off = 0, id = 1
        Do
            Dim n = Math.Min(max, data.Length - off), last = off + n >= data.Length
            Dim p(n + 7) As Byte
            p(0) = CByte(typ) : p(1) = If(last, 1, 0) : p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And 255)
            p(4) = 0 : p(5) = 51 : p(6) = CByte(id And 255)
            Array.Copy(data, off, p, 8, n)
            S.Write(p, 0, p.Length)
            off += n : id += 1
            If last Then Exit Do
        Loop
    End Sub

    ''' <summary>
    ''' The ENCRYPTION option answers NOT_SUP (2), so no TLS handshake follows, and a client that
    ''' requires encryption cannot connect, unlike with a SQL Server set up for TLS.
    ''' </summary>
    Sub PreLogin()
        ' VERSION, ENCRYPTION (NOT_SUP), INSTOPT, THREADID, MARS
        Dim opts = {New Byte() {13, 0, 15, &HA0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim off = opts.Length * 5 + 1
        For k = 0 To opts.Length - 1
            W.Write(CByte(k)) : W.Write(CByte(off >> 8)) : W.Write(CByte(off And 255))
            W.Write(CByte(0)) : W.Write(CByte(opts(k).Length))
            off += opts(k).Length
        Next
        W.Write(CByte(&HFF))
        For Each o In opts : W.Write(o) : Next
    End Sub

    Sub Login(msg As Byte())
        Dim r As New Rd(msg, 8)
        Dim size = r.I32()
        ' The user name and password in LOGIN7 are never read, so every login succeeds, where SQL
        ' Server would check them.
        r.P = 68
        Dim dbOff = r.U16(), dbLen = r.U16()
        Dim dbName = If(dbLen > 0, Encoding.Unicode.GetString(msg, dbOff, dbLen * 2), "cytaNia")
        ' The database name is only echoed back in ENVCHANGE. Whatever the name, every connection
        ' works on the one SQLite database that Engine opened.
        EnvChange(1, dbName, "master")
        W.Write(CByte(&HE3)) : W.Write(CUShort(3 + Collation.Length)) : W.Write(CByte(7))
        W.Write(CByte(Collation.Length)) : W.Write(Collation) : W.Write(CByte(0))
        ' LOGINACK: interface, TDS 7.4 (high byte first), program name, version 13.0.4000
        Dim prog = "Microsoft SQL Server"
        W.Write(CByte(&HAD)) : W.Write(CUShort(1 + 4 + 1 + prog.Length * 2 + 4))
        W.Write(CByte(1)) : W.Write(New Byte() {&H74, 0, 0, 4}) : BVarChar(prog) : W.Write(New Byte() {13, 0, 15, &HA0})
        If size >= 512 AndAlso size <= 32767 Then
            EnvChange(4, size.ToString(), PacketSize.ToString())
            PacketSize = size
        End If
        WriteDone(DONE, 0, 0, 0)
    End Sub

    Sub EnvChange(kind As Integer, nv As String, ov As String)
        W.Write(CByte(&HE3)) : W.Write(CUShort(3 + 2 * (nv.Length + ov.Length)))
        W.Write(CByte(kind)) : BVarChar(nv) : BVarChar(ov)
    End Sub

    Sub BVarChar(s As String)
        W.Write(CByte(s.Length)) : W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Sub WriteDone(token As Integer, status As Integer, cmd As Integer, count As Long)
        W.Write(CByte(token)) : W.Write(CUShort(status)) : W.Write(CUShort(cmd)) : W.Write(count)
    End Sub

    Sub WriteError(ex As Exception)
        Dim num = If(TypeOf ex Is SqlFail, CType(ex, SqlFail).Number, 50000)
        Dim msg = ex.Message, srv = "cytaNia"
        If msg.Length > 4000 Then msg = msg.Substring(0, 4000)
        W.Write(CByte(&HAA)) : W.Write(CUShort(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + srv.Length * 2 + 1 + 4))
        W.Write(num) : W.Write(CByte(1)) : W.Write(CByte(16))
        W.Write(CUShort(msg.Length)) : W.Write(Encoding.Unicode.GetBytes(msg))
        BVarChar(srv) : BVarChar("") : W.Write(1)
    End Sub

    ' Result sets and counts, each closed by a DONE (DONEINPROC inside an RPC).
    Sub WriteResults(rs As List(Of Result), token As Integer, lastMore As Boolean)
        For k = 0 To rs.Count - 1
            Dim r = rs(k)
            If r.Names IsNot Nothing Then
                W.Write(CByte(&H81)) : W.Write(CUShort(r.Names.Count))
                For c = 0 To r.Names.Count - 1
                    W.Write(0) : W.Write(CUShort(1)) : WriteTypeInfo(r.Types(c)) : BVarChar(r.Names(c))
                Next
                For Each row In r.Rows
                    W.Write(CByte(&HD1))
                    For c = 0 To r.Names.Count - 1 : WriteValue(r.Types(c), row(c)) : Next
                Next
            End If
            Dim more = k < rs.Count - 1 OrElse lastMore
            WriteDone(token, If(more, 1, 0) Or If(r.HasCount, &H10, 0), r.Cmd, r.Count)
        Next
    End Sub

    Sub Batch(sql As String)
        Dim rs As New List(Of Result)
        Try
            ' All connections share Engine's single SQLite connection under one lock, so batches
            ' from different clients run one at a time rather than concurrently as on SQL Server.
            SyncLock Lk
                Engine.Run(sql, Nothing, rs)
            End SyncLock
            If rs.Count = 0 Then WriteDone(DONE, 0, 0, 0) Else WriteResults(rs, DONE, False)
        Catch ex As Exception
            Buf.SetLength(0)
            If TypeOf ex Is SqlFail Then WriteResults(rs, DONE, True)
            WriteError(ex) : WriteDone(DONE, 2, 0, 0)
        End Try
    End Sub

    Sub Rpc(msg As Byte())
        Dim rs As New List(Of Result), ps As New List(Of Param)
        Try
            Dim r As New Rd(msg) : r.P = r.I32()
            Dim nameLen = r.U16(), name As String
            If nameLen = &HFFFF Then name = "#" & r.U16() Else name = r.UStr(nameLen)
            r.U16()   ' option flags
            While Not r.AtEnd()
                Dim p As New Param()
                p.Name = r.UStr(r.U8())
                p.Output = (r.U8() And 1) = 1
                ReadParam(r, p)
                ps.Add(p)
            End While
            Dim status = 0
            SyncLock Lk
                ' sp_executesql (procedure id 10) is the only system procedure handled here. Its
                ' second parameter, the declaration list, is skipped, so parameter types come only
                ' from what the client sent.
                If name = "#10" OrElse name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                    Engine.Run(CStr(ps(0).Value), ps.GetRange(Math.Min(2, ps.Count), Math.Max(0, ps.Count - 2)), rs)
                Else
                    status = Procedures.Run(name, ps, rs)
                End If
            End SyncLock
            WriteResults(rs, DONEINPROC, True)
            W.Write(CByte(&H79)) : W.Write(status)
            For k = 0 To ps.Count - 1
                If Not ps(k).Output Then Continue For
                Dim ct = ParamType(ps(k))
                W.Write(CByte(&HAC)) : W.Write(CUShort(k)) : BVarChar(ps(k).Name) : W.Write(CByte(1))
                ' For sp_executesql nothing writes output parameters, so each comes back with the
                ' value the client sent, where SQL Server returns what the statement assigned.
                W.Write(0) : W.Write(CUShort(1)) : WriteTypeInfo(ct) : WriteValue(ct, Coerce(ct, ToSqliteValue(ps(k).Value)))
            Next
            WriteDone(DONEPROC, 0, 0, 0)
        Catch ex As Exception
            Buf.SetLength(0)
            If TypeOf ex Is SqlFail Then WriteResults(rs, DONEINPROC, True)
            WriteError(ex) : WriteDone(DONEPROC, 2, 0, 0)
        End Try
    End Sub

    ' The column type that answers an output parameter of the type the client sent.
    Function ParamType(p As Param) As ColType
        Select Case p.TdsType
            Case &H26, &H30, &H34, &H38, &H7F : Return New ColType("int", If(p.TdsType = &H26, p.MaxLen, If(p.TdsType = &H30, 1, If(p.TdsType = &H34, 2, If(p.TdsType = &H38, 4, 8)))))
            Case &H68, &H32 : Return New ColType("bit", 1)
            Case &H6D, &H3B, &H3E : Return New ColType("float", 8)
            Case &H6A, &H6C : Return New ColType("decimal", 17, p.Prec, p.Scale)
            Case &H6E, &H3C, &H7A : Return New ColType("decimal", 17, 19, 4)
            Case &H6F, &H3D, &H3A, &H28, &H2A, &H2B : Return New ColType("datetime", 8)
            Case &HA5, &HAD, &H22 : Return New ColType("varbinary", If(p.MaxLen = &HFFFF OrElse p.MaxLen > 8000, -1, 8000))
            Case Else : Return New ColType("nvarchar", If(p.MaxLen = &HFFFF OrElse p.MaxLen > 8000, -1, If(p.TdsType = &HE7 OrElse p.TdsType = &HEF, p.MaxLen, Math.Min(8000, p.MaxLen * 2))))
        End Select
    End Function

    ' TYPE_INFO and value of one RPC parameter.
    Sub ReadParam(r As Rd, p As Param)
        Dim t = r.U8() : p.TdsType = t
        Dim fixedLen = 0
        Select Case t
            Case &H30, &H32 : fixedLen = 1
            Case &H34 : fixedLen = 2
            Case &H38, &H3A, &H3B, &H7A : fixedLen = 4
            Case &H7F, &H3C, &H3D, &H3E : fixedLen = 8
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24 : p.MaxLen = r.U8()
            Case &H6A, &H6C : p.MaxLen = r.U8() : p.Prec = r.U8() : p.Scale = r.U8()
            Case &H29, &H2A, &H2B : p.Scale = r.U8()
            Case &H28
            Case &HA7, &HAF, &HE7, &HEF : p.MaxLen = r.U16() : r.Bytes(5) : p.IsText = True
            Case &HA5, &HAD : p.MaxLen = r.U16()
            Case &H23, &H63 : p.MaxLen = r.I32() : r.Bytes(5) : p.IsText = True
            Case &H22 : p.MaxLen = r.I32()
            Case Else : Throw New SqlFail("Unsupported parameter type 0x" & t.ToString("X2"))
        End Select
        Dim data As Byte()
        If fixedLen > 0 Then
            data = r.Bytes(fixedLen)
        ElseIf t = &H23 OrElse t = &H63 OrElse t = &H22 Then
            Dim n = r.I32()
            data = If(n = -1, Nothing, r.Bytes(n))
        ElseIf t >= &HA5 AndAlso t <> &H24 Then
            If p.MaxLen = &HFFFF Then
                Dim total = r.I64()
                If total = -1 Then
                    data = Nothing
                Else
                    Dim m As New MemoryStream()
                    Do
                        Dim n = r.I32()
                        If n = 0 Then Exit Do
                        m.Write(r.B, r.P, n) : r.P += n
                    Loop
                    data = m.ToArray()
                End If
            Else
                Dim n = r.U16()
                data = If(n = &HFFFF, Nothing, r.Bytes(n))
            End If
        Else
            Dim n = r.U8()
            data = If(n = 0, Nothing, r.Bytes(n))
        End If
        p.Value = If(data Is Nothing, DBNull.Value, Decode(t, data, p.Scale))
    End Sub

    Shared Function Decode(t As Integer, d As Byte(), scale As Integer) As Object
        Select Case t
            Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(d)
            Case &HA7, &HAF, &H23 : Return Encoding.Latin1.GetString(d)
            Case &HA5, &HAD, &H22 : Return d
            Case &H32, &H68 : Return d(0) <> 0
            Case &H24 : Return New Guid(d)
            Case &H6A, &H6C
                Dim m(15) As Byte
                Array.Copy(d, 1, m, 0, Math.Min(16, d.Length - 1))
                Return New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), d(0) = 0, CByte(scale))
            Case &H28 : Return Date3(d, 0)
            Case &H29, &H2A, &H2B
                Dim tl = If(t = &H29, d.Length, If(t = &H2A, d.Length - 3, d.Length - 5))
                Dim v As Long = 0
                For k = tl - 1 To 0 Step -1 : v = v * 256 + d(k) : Next
                Dim tsp = TimeSpan.FromTicks(v * CLng(Math.Pow(10, 7 - scale)))
                If t = &H29 Then Return tsp
                Return Date3(d, tl).Add(tsp)
        End Select
        If t = &H6F OrElse t = &H3D OrElse t = &H3A Then
            If d.Length = 4 Then Return Base1900.AddDays(BitConverter.ToUInt16(d, 0)).AddMinutes(BitConverter.ToUInt16(d, 2))
            Return Base1900.AddDays(BitConverter.ToInt32(d, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(d, 4) * 10 / 3.0))
        End If
        If t = &H6E OrElse t = &H3C OrElse t = &H7A Then
            If d.Length = 4 Then Return BitConverter.ToInt32(d, 0) / 10000D
            Return ((CLng(BitConverter.ToInt32(d, 0)) << 32) Or BitConverter.ToUInt32(d, 4)) / 10000D
        End If
        If t = &H6D OrElse t = &H3B OrElse t = &H3E Then Return If(d.Length = 4, CDbl(BitConverter.ToSingle(d, 0)), BitConverter.ToDouble(d, 0))
        Select Case d.Length   ' integers
            Case 1 : Return CInt(d(0))
            Case 2 : Return CInt(BitConverter.ToInt16(d, 0))
            Case 4 : Return BitConverter.ToInt32(d, 0)
            Case Else : Return BitConverter.ToInt64(d, 0)
        End Select
    End Function

    Shared Function Date3(d As Byte(), o As Integer) As DateTime
        Return New DateTime(1, 1, 1).AddDays(d(o) + d(o + 1) * 256 + d(o + 2) * 65536)
    End Function

    Sub WriteTypeInfo(ct As ColType)
        Select Case ct.Kind
            Case "int" : W.Write(CByte(&H26)) : W.Write(CByte(ct.Size))
            Case "bit" : W.Write(CByte(&H68)) : W.Write(CByte(1))
            Case "float" : W.Write(CByte(&H6D)) : W.Write(CByte(ct.Size))
            ' Decimals always declare 17 bytes, where SQL Server sizes them 5, 9, 13 or 17 by
            ' precision. The 17-byte form holds any precision.
            Case "decimal" : W.Write(CByte(&H6A)) : W.Write(CByte(17)) : W.Write(CByte(ct.Prec)) : W.Write(CByte(ct.Scale))
            Case "datetime" : W.Write(CByte(&H6F)) : W.Write(CByte(8))
            Case "varbinary" : W.Write(CByte(&HA5)) : W.Write(CUShort(If(ct.Size = -1, &HFFFF, ct.Size)))
            Case Else : W.Write(CByte(&HE7)) : W.Write(CUShort(If(ct.Size = -1, &HFFFF, ct.Size))) : W.Write(Collation)
        End Select
    End Sub

    Sub WriteValue(ct As ColType, v As Object)
        Dim isNull = v Is Nothing OrElse v Is DBNull.Value
        Select Case ct.Kind
            Case "int", "bit", "float", "decimal", "datetime"
                If isNull Then W.Write(CByte(0)) : Return
                Select Case ct.Kind
                    Case "int"
                        W.Write(CByte(ct.Size))
                        Dim n = CLng(v)
                        Select Case ct.Size
                            Case 1 : W.Write(CByte(n And 255))
                            Case 2 : W.Write(CShort(n))
                            Case 4 : W.Write(CInt(n))
                            Case Else : W.Write(n)
                        End Select
                    Case "bit" : W.Write(CByte(1)) : W.Write(CByte(If(CBool(v), 1, 0)))
                    Case "float"
                        W.Write(CByte(ct.Size))
                        If ct.Size = 4 Then W.Write(CSng(v)) Else W.Write(CDbl(v))
                    Case "decimal"
                        Dim m = Math.Round(CDec(v), ct.Scale, MidpointRounding.AwayFromZero)
                        Dim bits = Decimal.GetBits(Decimal.Truncate(Math.Abs(m) * CDec(Math.Pow(10, ct.Scale))))
                        W.Write(CByte(17)) : W.Write(CByte(If(m < 0, 0, 1)))
                        W.Write(bits(0)) : W.Write(bits(1)) : W.Write(bits(2)) : W.Write(0)
                    Case "datetime"
                        Dim dt = CDate(v)
                        Dim ticks = CLng(Math.Round(dt.TimeOfDay.TotalMilliseconds * 0.3))
                        Dim days = CInt((dt.Date - Base1900).TotalDays)
                        If ticks >= 25920000 Then ticks = 0 : days += 1
                        W.Write(CByte(8)) : W.Write(days) : W.Write(CUInt(ticks))
                End Select
            Case Else
                Dim b As Byte() = Nothing
                If Not isNull Then b = If(ct.Kind = "varbinary", CType(v, Byte()), Encoding.Unicode.GetBytes(CStr(v)))
                If ct.Size = -1 Then
                    If isNull Then W.Write(-1L) : Return
                    W.Write(CLng(b.Length))
                    If b.Length > 0 Then W.Write(b.Length) : W.Write(b)
                    W.Write(0)
                Else
                    If isNull Then W.Write(CUShort(&HFFFF)) : Return
                    If b.Length > ct.Size Then ReDim Preserve b(ct.Size - 1)
                    W.Write(CUShort(b.Length)) : W.Write(b)
                End If
        End Select
    End Sub
End Class
