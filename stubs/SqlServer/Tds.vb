' Stand-in for SQL Server for the Xpire program: a TDS listener handing the SQL to SQLite.
' This file: the TDS 7.4 side - PRELOGIN (no encryption), LOGIN7, SQL batch, RPC, ATTENTION - and the
' tokens sent back (ENVCHANGE, LOGINACK, COLMETADATA, ROW, DONE*, RETURNSTATUS, ERROR).
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

' Builds a response message out of TDS tokens.
Public Class TdsWriter
  Public ReadOnly M As New MemoryStream()
  ReadOnly W As New BinaryWriter(M)
  ''' <summary>
  ''' Every string column is announced with this one fixed collation, whatever its data holds; SQL
  ''' Server sends each column's own collation.
  ''' </summary>
  Shared ReadOnly Collation As Byte() = {9, 4, &HD0, 0, &H34} ' SQL_Latin1_General_CP1_CI_AS
  Dim lastDone As Long = -1

  Sub B(ParamArray v As Byte())
    W.Write(v)
  End Sub
  Sub U16(v As Integer)
    W.Write(CUShort(v))
  End Sub
  Sub I32(v As Integer)
    W.Write(v)
  End Sub
  Sub Str(s As String)
    W.Write(Encoding.Unicode.GetBytes(s))
  End Sub
  Sub BVar(s As String)
    B(CByte(s.Length)) : Str(s)
  End Sub
  Sub Env(type As Integer, nv As String, ov As String)
    B(&HE3) : U16(3 + 2 * (nv.Length + ov.Length)) : B(CByte(type)) : BVar(nv) : BVar(ov)
  End Sub
  ' DONE (FD), DONEPROC (FE) or DONEINPROC (FF); status 1 = more, 2 = error, &H10 = count, &H20 = attention.
  Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
    B(token) : lastDone = M.Position : U16(status) : U16(curCmd) : W.Write(count)
  End Sub
  ' Clears the "more" bit of the last DONE written: the message ends there.
  Sub EndLast()
    If lastDone < 0 Then Done(&HFD, 0, 0, 0) : Return
    Dim buf = M.GetBuffer()
    buf(CInt(lastDone)) = CByte(buf(CInt(lastDone)) And &HFE)
  End Sub
  Sub Err(number As Integer, msg As String)
    Const srv = "XPIRE-STUB"
    B(&HAA) : U16(4 + 1 + 1 + 2 + 2 * msg.Length + 1 + 2 * srv.Length + 1 + 4)
    I32(number) : B(1, 16) : U16(msg.Length) : Str(msg) : BVar(srv) : BVar("") : I32(1)
  End Sub
  Sub LoginAck()
    Const prog = "Microsoft SQL Server"
    B(&HAD) : U16(1 + 4 + 1 + 2 * prog.Length + 4) : B(1, &H74, 0, 0, 4) : BVar(prog) : B(15, 0, 7, &HD0)
  End Sub

  Sub Result(r As StmtResult, doneToken As Byte)
    If r.Rows IsNot Nothing Then
      B(&H81) : U16(r.Names.Length)
      For i = 0 To r.Names.Length - 1
        I32(0) : U16(1) ' user type, flags: nullable
        Select Case r.Types(i)
          Case "int" : B(&H26, 4)
          Case "bigint" : B(&H26, 8)
          Case "float" : B(&H6D, 8)
          Case "datetime" : B(&H6F, 8)
          Case Else : B(&HE7) : U16(If(r.Types(i) = "nvarchar", 8000, &HFFFF)) : B(Collation) ' nvarchar(4000) or (max)
        End Select
        BVar(r.Names(i))
      Next
      For Each row In r.Rows
        B(&HD1)
        For i = 0 To row.Length - 1
          Value(r.Types(i), row(i))
        Next
      Next
    End If
    Done(doneToken, 1 Or If(r.HasCount, &H10, 0), r.CurCmd, If(r.Rows Is Nothing, r.Count, r.Rows.Count))
  End Sub

  Sub Value(t As String, v As Object)
    Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
    Select Case t
      Case "int" : If isNull Then B(0) Else B(4) : I32(CInt(v))
      Case "bigint" : If isNull Then B(0) Else B(8) : W.Write(CLng(v))
      Case "float" : If isNull Then B(0) Else B(8) : W.Write(CDbl(v))
      Case "datetime"
        If isNull Then B(0) : Return
        Dim d = CDate(v), days = (d.Date - New DateTime(1900, 1, 1)).Days
        Dim ticks = CLng(Math.Round(d.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond))
        If ticks >= 300L * 86400 Then days += 1 : ticks = 0
        B(8) : I32(days) : W.Write(CUInt(ticks))
      Case Else
        Dim bytes = If(isNull, Nothing, Encoding.Unicode.GetBytes(CStr(v)))
        If t.EndsWith("(max)") Then ' PLP: total length, one chunk, terminator
          If bytes Is Nothing Then W.Write(ULong.MaxValue) : Return
          W.Write(CLng(bytes.Length))
          If bytes.Length > 0 Then I32(bytes.Length) : B(bytes)
          I32(0)
        ElseIf bytes Is Nothing Then
          U16(&HFFFF)
        Else
          U16(bytes.Length) : B(bytes)
        End If
    End Select
  End Sub
End Class

' One client connection: reads request messages and answers each.
Public Class TdsSession
  ReadOnly Client As TcpClient, Net As NetworkStream, Db As Database
  Dim packetId As Integer

  Sub New(client As TcpClient, db As Database)
    Me.Client = client : Net = client.GetStream() : Me.Db = db
    client.NoDelay = True
  End Sub

  Sub Run()
    Try
      Do
        Dim type As Byte, status As Byte
        Dim msg = ReadMessage(type, status)
        If msg Is Nothing Then Exit Do
        Dim w As New TdsWriter()
        If (status And &H18) <> 0 Then w.B(&HE3, 3, 0, 18, 0, 0) ' reset-connection ack
        Select Case type
          Case &H12 ' PRELOGIN: version 15.0.2000, ENCRYPT_NOT_SUP, instance 0, thread id 0, MARS off
            ' The client's PRELOGIN options are never read, so the same fixed reply goes out every
            ' time and always refuses encryption, whereas SQL Server answers according to the
            ' encryption setting the client sends.
            w.B(0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 4, 4, 0, 38, 0, 1, &HFF,
              15, 0, 7, &HD0, 0, 0, 2, 0, 0, 0, 0, 0, 0)
          Case &H10 : Login(msg, w)
          Case 1
            Dim p = SkipHeaders(msg), text = Encoding.Unicode.GetString(msg, p, msg.Length - p)
            Execute(w, False, Sub(res) Db.Run(text, Nothing, res))
            w.EndLast()
          Case 3 : Rpc(msg, w)
          Case 6 : w.Done(&HFD, &H20, 0, 0) ' ATTENTION: everything was already sent; just acknowledge
          Case Else
            w.Err(50000, "Unsupported TDS message type " & type) : w.Done(&HFD, 2, 0, 0)
        End Select
        Send(w.M.ToArray())
      Loop
    Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is SocketException
    Catch ex As Exception
      Console.Error.WriteLine("connection dropped: " & ex.ToString())
    Finally
      Client.Close()
    End Try
  End Sub

  Sub Login(msg As Byte(), w As TdsWriter)
    ' Only the database name and the packet size are read from LOGIN7. User name and password are
    ' never checked, so every login succeeds, whereas SQL Server refuses a wrong one with error
    ' 18456.
    Dim ib = BitConverter.ToUInt16(msg, 68), cch = BitConverter.ToUInt16(msg, 70), size = BitConverter.ToInt32(msg, 8)
    w.Env(1, If(cch > 0, Encoding.Unicode.GetString(msg, ib, cch * 2), "master"), "master")
    w.B(&HE3, 8, 0, 7, 5, 9, 4, &HD0, 0, &H34, 0) ' collation SQL_Latin1_General_CP1_CI_AS
    w.Env(2, "us_english", "")
    w.LoginAck()
    w.Env(4, If(size >= 512, size, 4096).ToString(), "4096")
    w.Done(&HFD, 0, 0, 0)
  End Sub

  ' Runs `work`, writing its results, then any error; inside an RPC ends with RETURNSTATUS and DONEPROC.
  Sub Execute(w As TdsWriter, inProc As Boolean, work As Action(Of List(Of StmtResult)))
    Dim res As New List(Of StmtResult), errNo = 0, errMsg As String = Nothing
    Try
      work(res)
    Catch ex As SqlError
      errNo = ex.Number : errMsg = ex.Message
    Catch ex As SqliteException
      errMsg = Regex.Replace(ex.Message, "^SQLite Error \d+: '(.*)'\.$", "$1", RegexOptions.Singleline)
      Dim m = Regex.Match(errMsg, "^(Conversion failed)|^(no such table)|^(no such column)|(syntax error)")
      ' Only four kinds of SQLite message get a SQL Server number: conversion 241, missing table
      ' 208, missing column 207, syntax 102. Every other failure is reported as 50000, where SQL
      ' Server would give its own number for each.
      errNo = If(m.Groups(1).Success, 241, If(m.Groups(2).Success, 208, If(m.Groups(3).Success, 207, If(m.Groups(4).Success, 102, 50000))))
    Catch ex As Exception
      errNo = 50000 : errMsg = ex.Message
    End Try
    For Each r In res
      w.Result(r, If(inProc, CByte(&HFF), CByte(&HFD)))
    Next
    If errMsg IsNot Nothing Then w.Err(errNo, errMsg)
    Dim st = 1 Or If(errMsg Is Nothing, 0, 2)
    If inProc Then
      w.B(&H79) : w.I32(If(errMsg Is Nothing, 0, -6))
      w.Done(&HFE, st, &HE0, 0)
    ElseIf errMsg IsNot Nothing OrElse res.Count = 0 Then
      w.Done(&HFD, st, 0, 0)
    End If
  End Sub

  ' RPC: sp_executesql (id 10 or by name) or a stored procedure by name, with typed parameters.
  Sub Rpc(msg As Byte(), w As TdsWriter)
    Dim p = SkipHeaders(msg)
    While p < msg.Length
      Dim name As String = Nothing, args As New List(Of KeyValuePair(Of String, Object))
      Execute(w, True,
        Sub(res)
          Dim n = BitConverter.ToUInt16(msg, p) : p += 2
          If n = &HFFFF Then
            Dim id = BitConverter.ToUInt16(msg, p) : p += 2
            name = If(id = 10, "sp_executesql", "proc id " & id)
          Else
            name = Encoding.Unicode.GetString(msg, p, n * 2) : p += n * 2
          End If
          p += 2 ' option flags
          While p < msg.Length AndAlso msg(p) <> &H80 AndAlso msg(p) <> &HFF
            Dim pn = Encoding.Unicode.GetString(msg, p + 1, msg(p) * 2)
            p += 2 + msg(p) * 2 ' name, status flags
            args.Add(New KeyValuePair(Of String, Object)(pn, ReadValue(msg, p)))
          End While
          If p < msg.Length Then p += 1 ' batch separator
          If name.Split("."c).Last().Trim("["c, "]"c).Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim prms As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For Each a In args.Skip(2)
              prms(a.Key) = a.Value
            Next
            Db.Run(CStr(args(0).Value), prms, res)
          Else
            Db.RunProc(name, args, res)
          End If
        End Sub)
      If args.Count = 0 AndAlso name Is Nothing Then Exit While ' could not even parse the header
    End While
    w.EndLast()
  End Sub

  ' Reads one RPC parameter value: TYPE_INFO then the value, as a .NET value or DBNull.
  Shared Function ReadValue(m As Byte(), ByRef p As Integer) As Object
    Dim t = m(p), scale = 0
    p += 1
    Select Case t
      Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' nvarchar, nchar, varchar, char, varbinary, binary
        Dim max = BitConverter.ToUInt16(m, p)
        p += If(t = &HA5 OrElse t = &HAD, 2, 7)
        If max <> &HFFFF Then
          Dim n = BitConverter.ToUInt16(m, p) : p += 2
          If n = &HFFFF Then Return DBNull.Value
          p += n
          Return Decode(t, m.AsSpan(p - n, n).ToArray())
        End If
        Dim total = BitConverter.ToUInt64(m, p), ms As New MemoryStream() : p += 8
        If total = ULong.MaxValue Then Return DBNull.Value
        Do
          Dim n = BitConverter.ToInt32(m, p) : p += 4
          If n = 0 Then Exit Do
          ms.Write(m, p, n) : p += n
        Loop
        Return Decode(t, ms.ToArray())
      Case &H63, &H23, &H22 ' ntext, text, image
        p += If(t = &H22, 4, 9)
        Dim n = BitConverter.ToInt32(m, p) : p += 4
        If n = -1 Then Return DBNull.Value
        p += n
        Return Decode(t, m.AsSpan(p - n, n).ToArray())
      Case &H28 ' date: no type info
      Case &H2A : scale = m(p) : p += 1 ' datetime2
      Case &H6A, &H6C : scale = m(p + 2) : p += 3 ' decimal, numeric: size, precision, scale
      Case &H26, &H68, &H6D, &H6F, &H24 : p += 1 ' intn, bitn, floatn, datetimen, guid: size
      Case Else : Throw New SqlError($"Unsupported parameter type 0x{t:X2}")
    End Select
    Dim len = CInt(m(p)) : p += 1
    If len = 0 Then Return DBNull.Value
    Dim b = m.AsSpan(p, len).ToArray() : p += len
    Select Case t
      Case &H26, &H68 : Return If(len = 1, b(0), If(len = 2, BitConverter.ToInt16(b, 0), If(len = 4, BitConverter.ToInt32(b, 0), BitConverter.ToInt64(b, 0))))
      Case &H6D : Return If(len = 4, BitConverter.ToSingle(b, 0), BitConverter.ToDouble(b, 0))
      Case &H6F
        If len = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddTicks(BitConverter.ToUInt32(b, 4) * 100000L \ 3)
      Case &H24 : Return New Guid(b).ToString()
      Case &H6A, &H6C : Return If(b(0) = 0, -1, 1) * CDbl(New BigInteger(b.Skip(1).Concat({CByte(0)}).ToArray())) / 10 ^ scale
      Case Else ' date / datetime2: time in 10^-scale s, then days since 0001-01-01
        Dim tl = len - 3, units = 0L
        For k = tl - 1 To 0 Step -1
          units = (units << 8) Or b(k)
        Next
        Dim ticks = units * CLng(10 ^ (7 - scale))
        Return New DateTime(1, 1, 1).AddDays(b(tl) Or (CInt(b(tl + 1)) << 8) Or (CInt(b(tl + 2)) << 16)).AddTicks(ticks)
    End Select
  End Function

  Shared Function Decode(t As Byte, data As Byte()) As Object
    If t = &HA5 OrElse t = &HAD OrElse t = &H22 Then Return data
    Return If(t = &HA7 OrElse t = &HAF OrElse t = &H23, Encoding.Latin1.GetString(data), Encoding.Unicode.GetString(data))
  End Function

  ' Skips ALL_HEADERS (TDS 7.2+) at the start of a batch or RPC.
  Shared Function SkipHeaders(m As Byte()) As Integer
    Dim total = If(m.Length >= 4, BitConverter.ToInt32(m, 0), 0)
    Return If(total >= 4 AndAlso total <= m.Length, total, 0)
  End Function

  Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
    Dim body As New MemoryStream(), h(7) As Byte
    Do
      If Not ReadExact(h) Then Return Nothing
      type = h(0) : status = status Or h(1)
      Dim data((CInt(h(2)) << 8 Or h(3)) - 9) As Byte
      If Not ReadExact(data) Then Return Nothing
      body.Write(data)
    Loop Until (h(1) And 1) <> 0
    Return body.ToArray()
  End Function

  Function ReadExact(buf As Byte()) As Boolean
    Dim got = 0
    While got < buf.Length
      Dim n = Net.Read(buf, got, buf.Length - got)
      If n = 0 Then Return False
      got += n
    End While
    Return True
  End Function

  ' Sends a response (type 4) in packets of at most 4096 bytes.
  Sub Send(data As Byte())
    Dim off = 0, last As Boolean
    Do
      Dim n = Math.Min(4088, data.Length - off)
      last = off + n >= data.Length
      packetId = (packetId + 1) And 255
      Dim pkt = New Byte() {4, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 51, CByte(packetId), 0}.Concat(data.Skip(off).Take(n)).ToArray()
      Net.Write(pkt, 0, pkt.Length) : off += n
    Loop Until last
  End Sub
End Class
