' Stand-in for SQL Server for the Xpire program: a TDS listener handing the SQL to SQLite.
' This file: the T-SQL the program sends, translated to SQLite and run; results come back typed.
' Datetimes are stored as text "yyyy-MM-dd HH:mm:ss.fff"; text dates are read month-first (us_english).
' Stored procedures live in the table _procs (name, params, body) and are run with their parameters bound.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

' An error reported to the client as a SQL Server ERROR token.
Public Class SqlError
  Inherits Exception
  ''' <summary>
  ''' Serves each batch from one SQLite connection by rewriting T-SQL token by token rather than
  ''' executing it natively: Run splits a batch into statements, Exec skips or dispatches each one,
  ''' Translate rewrites the rest, and ReadResult maps result columns back onto a handful of SQL
  ''' Server types, while procedures are kept as text in _procs and re-run through Run with their
  ''' bound parameters.
  ''' </summary>
  Public ReadOnly Number As Integer
  Sub New(message As String, Optional number As Integer = 50000)
    MyBase.New(message)
    Me.Number = number
  End Sub
End Class

' One statement's outcome: a result set (Names, Types, Rows) or a row count.
Public Class StmtResult
  Public Names, Types As String()
  Public Rows As List(Of Object())
  Public Count As Long, CurCmd As Integer, HasCount As Boolean
End Class

Public Class Database
  Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
  Shared ReadOnly TokRx As New Regex("--[^\n]*|/\*[\s\S]*?\*/|N?'(?:[^']|'')*'|\[[^\]]*\]|""[^""]*""|\d+(?:\.\d+)?(?:[eE][-+]?\d+)?|[@#]{0,2}[\p{L}_][\w@#$]*|[<>!]=|<>|\|\||\S")
  Shared ReadOnly Cmp As String() = {"=", "<", ">", "<=", ">=", "<>", "!="}
  ReadOnly Conn As SqliteConnection
  ReadOnly DateCols As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase) ' column -> is "date" (day only)

  Sub New(file As String)
    Conn = New SqliteConnection("Data Source=" & file)
    Conn.Open()
    Conn.CreateFunction(Of Object, String)("tsql_dt", Function(v) ToDt(v, False), True)
    Conn.CreateFunction(Of Object, String)("tsql_date", Function(v) ToDt(v, True), True)
    Conn.CreateFunction(Of String)("tsql_now", Function() Canon(DateTime.Now), False)
    Conn.CreateFunction(Of String, Integer, String)("right", Function(s, n) If(s Is Nothing, Nothing, s.Substring(Math.Max(0, s.Length - n))), True)
    Query("create table if not exists _procs(name text primary key collate nocase, params text, body text)")
    LoadDateCols()
  End Sub

  Sub Close()
    Conn.Close()
    SqliteConnection.ClearAllPools()
  End Sub

  ' Runs a script of GO-separated batches; throws on the first error.
  Sub RunScript(script As String)
    For Each batch In Regex.Split(script, "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
      If batch.Trim() <> "" Then Run(batch, Nothing, New List(Of StmtResult))
    Next
  End Sub

  ' Runs one batch; each statement adds a result. Throws SqlError/SqliteException on failure.
  Sub Run(batch As String, prms As IDictionary(Of String, Object), results As List(Of StmtResult))
    prms = If(prms, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase))
    ' Every session shares this one lock, so batches run strictly one at a time, unlike SQL
    ' Server, which runs sessions concurrently.
    SyncLock Conn
      Dim toks = Tokenize(batch)
      If toks.Count > 2 AndAlso (Lc(toks(0)) = "create" OrElse Lc(toks(0)) = "alter") AndAlso Lc(toks(1)).StartsWith("proc") Then
        ' CREATE PROC on an existing name silently replaces it and ALTER PROC on a missing name
        ' creates it, whereas SQL Server raises an error in both cases.
        CreateProc(toks)
        Return
      End If
      For Each st In SplitTop(toks, ";", True)
        Exec(st, prms, results)
      Next
    End SyncLock
  End Sub

  ' Runs a stored procedure: args are (name or "", value), by name or by position.
  Sub RunProc(name As String, args As List(Of KeyValuePair(Of String, Object)), results As List(Of StmtResult))
    name = Unq(name.Split("."c).Last())
    SyncLock Conn
      Dim found = Query("select params, body from _procs where name = @a0", name)
      If found.Count = 0 Then Throw New SqlError($"Could not find stored procedure '{name}'.", 2812)
      Dim prms As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
      Dim decls = SplitTop(Tokenize(CStr(found(0)(0))), ",", False)
      For k = 0 To decls.Count - 1
        Dim d = decls(k), p = d(0), eq = d.IndexOf("=")
        Dim idx = args.FindIndex(Function(a) String.Equals(a.Key, p, StringComparison.OrdinalIgnoreCase))
        If idx < 0 AndAlso k < args.Count AndAlso args(k).Key = "" Then idx = k
        Dim v As Object
        If idx >= 0 Then
          v = args(idx).Value
        ElseIf eq > 0 Then
          v = Literal(d(eq + 1), Nothing)
        Else
          Throw New SqlError($"Procedure or function '{name}' expects parameter '{p}', which was not supplied.", 201)
        End If
        ' Only parameters declared with a date type are converted; a value for any other declared
        ' type keeps its client type, where SQL Server would convert it to the declared type.
        If d.Skip(1).Take(If(eq > 0, eq - 1, d.Count)).Any(Function(x) Lc(x).Contains("date")) AndAlso Not TypeOf v Is DBNull Then v = ParseDt(v)
        prms(p) = v
      Next
      For Each a In args
        If a.Key <> "" AndAlso Not prms.ContainsKey(a.Key) Then Throw New SqlError($"{a.Key} is not a parameter for procedure {name}.", 8145)
      Next
      Run(CStr(found(0)(1)), prms, results)
    End SyncLock
  End Sub

  Sub Exec(st As List(Of String), prms As IDictionary(Of String, Object), results As List(Of StmtResult))
    Dim first = Lc(st(0))
    ' SET, USE and PRINT statements do nothing here, where SQL Server would change session
    ' options, switch database or send a message.
    If first = "set" OrElse first = "use" OrElse first = "print" Then Return
    If first = "exec" OrElse first = "execute" Then
      Dim k = If(st.Count > 3 AndAlso st(2) = ".", 4, 2)
      Dim args = SplitTop(st.Skip(k).ToList(), ",", False).Select(
        Function(g) If(g.Count > 2 AndAlso g(1) = "=", KV(g(0), Literal(g(2), prms)), KV("", Literal(g(0), prms)))).ToList()
      RunProc(st(k - 1), args, results)
      Return
    End If
    If (st.Count = 1 OrElse (st.Count = 3 AndAlso st(1) = ".")) AndAlso Query("select 1 from _procs where name = @a0", Unq(st.Last())).Count > 0 Then
      RunProc(st.Last(), New List(Of KeyValuePair(Of String, Object)), results)
      Return
    End If
    Dim used As New List(Of String)
    Dim res As New StmtResult With {.HasCount = {"select", "insert", "update", "delete"}.Contains(first),
      .CurCmd = Array.IndexOf({"select", "", "insert", "delete", "update"}, first) + &HC1}
    If res.CurCmd = &HC0 Then res.CurCmd = &HE0
    Using cmd = Conn.CreateCommand()
      cmd.CommandText = Translate(If(first = "select", AliasBare(st), st), prms, used)
      For Each n In used.Distinct()
        Dim v As Object = Nothing
        If Not prms.TryGetValue(n, v) Then Throw New SqlError($"Must declare the scalar variable ""{n}"".", 137)
        cmd.Parameters.AddWithValue(n, ToSqlite(v))
      Next
      Using r = cmd.ExecuteReader()
        If r.FieldCount = 0 Then res.Count = r.RecordsAffected Else ReadResult(r, res)
      End Using
    End Using
    If first = "create" OrElse first = "alter" OrElse first = "drop" Then LoadDateCols()
    results.Add(res)
  End Sub

  ' T-SQL tokens to SQLite text; names of the parameters used go to `used`.
  Function Translate(st As List(Of String), prms As IDictionary(Of String, Object), used As List(Of String)) As String
    Dim o As New List(Of String), limit As String = Nothing, kinds As New Stack(Of Integer) ' 0 plain, 1 date, 2 datetime
    Dim insCols As List(Of String) = Nothing, valDepth = -1, valIdx = 0, closeAt = -1, closeKind = 0
    Dim i = 0
    While i < st.Count
      Dim t = st(i), lt = Lc(t), prev = If(o.Count > 0, o(o.Count - 1), ""), nxt = If(i + 1 < st.Count, st(i + 1), "")
      If (lt = "dbo" OrElse lt = "[dbo]") AndAlso nxt = "." Then i += 2 : Continue While
      If lt = "top" AndAlso (Lc(prev) = "select" OrElse Lc(prev) = "distinct") Then
        If nxt = "(" Then limit = st(i + 2) : i += 4 Else limit = nxt : i += 2
        Continue While
      End If
      If lt = "convert" AndAlso nxt = "(" AndAlso i + 3 < st.Count AndAlso st(i + 3) = "," AndAlso
          Regex.IsMatch(st(i + 2), "^(date|datetime2?|smalldatetime)$", RegexOptions.IgnoreCase) Then
        Dim dOnly = Lc(st(i + 2)) = "date"
        o.Add(If(dOnly, "tsql_date(", "tsql_dt(")) : kinds.Push(If(dOnly, 1, 2)) : i += 4
        Continue While
      End If
      Select Case lt
        Case "(" : kinds.Push(0) : If insCols IsNot Nothing AndAlso kinds.Count = valDepth Then valIdx = 0
        Case ")" : If kinds.Count > 0 Then closeKind = kinds.Pop() : closeAt = o.Count
        Case "," : If kinds.Count = valDepth Then valIdx += 1
        Case "getdate" : t = "tsql_now"
        Case "isnull" : t = "ifnull"
        ' SQLite length counts trailing spaces, which SQL Server's LEN ignores.
        Case "len" : t = "length"
        Case "values" : If insCols IsNot Nothing Then valDepth = kinds.Count + 1
        Case "into" : If Lc(st(0)) = "insert" Then insCols = InsertColumns(st, i + 1)
        ' A + becomes || only beside a quoted literal or a string parameter, so two text columns
        ' added together stay numeric addition in SQLite instead of concatenation as in SQL
        ' Server.
        Case "+" : If IsStr(prev, prms) OrElse IsStr(nxt, prms) Then t = "||"
      End Select
      Dim isParam = t.StartsWith("@") AndAlso Not t.StartsWith("@@")
      If isParam Then t = Lc(t) : used.Add(t)
      If t.StartsWith("'") AndAlso Lc(prev) = "as" Then
        t = """" & Unquote(t).Replace("""", """""") & """"
      ElseIf isParam OrElse t.StartsWith("'") Then
        Dim kind = 0
        If o.Count >= 2 AndAlso Cmp.Contains(prev) Then
          Dim left = Unq(o(o.Count - 2))
          If DateCols.ContainsKey(left) Then kind = If(DateCols(left), 1, 2)
          If closeAt = o.Count - 2 AndAlso closeKind > 0 Then kind = closeKind
        End If
        If insCols IsNot Nothing AndAlso kinds.Count = valDepth AndAlso (prev = "(" OrElse prev = ",") AndAlso (nxt = "," OrElse nxt = ")") AndAlso
            valIdx < insCols.Count AndAlso DateCols.ContainsKey(insCols(valIdx)) Then kind = If(DateCols(insCols(valIdx)), 1, 2)
        If kind > 0 Then t = If(kind = 1, "tsql_date(", "tsql_dt(") & t & ")"
      End If
      o.Add(t) : i += 1
    End While
    Dim s = String.Join(" ", o) & If(limit Is Nothing, "", " LIMIT " & limit)
    If Lc(st(0)) = "create" AndAlso st.Count > 1 AndAlso Lc(st(1)) = "table" Then
      ' The identity seed and increment are dropped: AUTOINCREMENT always starts at 1 and steps by
      ' 1.
      s = Regex.Replace(s, "\b(?:big)?int\s+identity\s*\(\s*\d+\s*,\s*\d+\s*\)(\s+not\s+null)?(\s+primary\s+key)?", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
      ' Declared lengths stay in the text, but SQLite does not enforce them, so values too long
      ' for a column are stored whole instead of raising SQL Server's truncation error.
      s = Regex.Replace(s, "\b(n?varchar|n?char|n?text)\b(\s*\(\s*(\d+|max)\s*\))?", Function(m) If(m.Groups(3).Value.ToLower() = "max", m.Groups(1).Value, m.Value) & " COLLATE NOCASE", RegexOptions.IgnoreCase)
      s = Regex.Replace(s, "\b(non)?clustered\b|\bon\s+\[?primary\]?\s*$", "", RegexOptions.IgnoreCase)
    End If
    Return s
  End Function

  ' SQL Server names an unaliased column as written in the select list: add that alias.
  Shared Function AliasBare(st As List(Of String)) As List(Of String)
    Dim o As New List(Of String) From {st(0)}, item As New List(Of String), depth = 0, i = 1
    If i < st.Count AndAlso Lc(st(i)) = "distinct" Then o.Add(st(i)) : i += 1
    If i + 1 < st.Count AndAlso Lc(st(i)) = "top" Then o.AddRange(st.GetRange(i, 2)) : i += 2
    For i = i To st.Count
      Dim t = If(i < st.Count, st(i), ",")
      If depth = 0 AndAlso (t = "," OrElse Lc(t) = "from") Then
        o.AddRange(item)
        Dim last = If(item.Count = 1, item(0), If(item.Count = 3 AndAlso item(1) = ".", item(2), ""))
        If Regex.IsMatch(last, "^([\p{L}_][\w$#]*|\[.*\])$") AndAlso Lc(last) <> "null" Then o.Add("as") : o.Add("'" & Unq(last) & "'")
        If i >= st.Count Then Exit For
        o.Add(t) : item.Clear()
        If Lc(t) = "from" Then o.AddRange(st.Skip(i + 1)) : Exit For
      Else
        If t = "(" Then depth += 1
        If t = ")" Then depth -= 1
        item.Add(t)
      End If
    Next
    Return o
  End Function

  Function InsertColumns(st As List(Of String), i As Integer) As List(Of String)
    If i + 2 < st.Count AndAlso st(i + 1) = "." Then i += 2
    If i + 1 >= st.Count OrElse st(i + 1) <> "(" Then Return Nothing
    Dim cols As New List(Of String)
    i += 2
    While i < st.Count AndAlso st(i) <> ")"
      If st(i) <> "," Then cols.Add(Unq(st(i)))
      i += 1
    End While
    Return cols
  End Function

  Sub CreateProc(toks As List(Of String))
    Dim i = If(toks.Count > 4 AndAlso toks(3) = ".", 4, 2)
    Dim name = Unq(toks(i))
    Dim asAt = toks.FindIndex(i, Function(x) Lc(x) = "as")
    If asAt < 0 Then Throw New SqlError($"Incorrect syntax near '{name}'.", 102)
    Dim ps = toks.GetRange(i + 1, asAt - i - 1), body = toks.Skip(asAt + 1).ToList()
    If ps.Count >= 2 AndAlso ps(0) = "(" AndAlso ps.Last() = ")" Then ps = ps.GetRange(1, ps.Count - 2)
    If body.Count >= 2 AndAlso Lc(body(0)) = "begin" AndAlso Lc(body.Last()) = "end" Then body = body.GetRange(1, body.Count - 2)
    Query("insert or replace into _procs(name, params, body) values(@a0, @a1, @a2)", name, String.Join(" ", ps), String.Join(" ", body))
  End Sub

  Sub ReadResult(r As SqliteDataReader, res As StmtResult)
    Dim n = r.FieldCount, decl(n - 1) As String
    res.Names = New String(n - 1) {}
    res.Types = New String(n - 1) {}
    res.Rows = New List(Of Object())
    For i = 0 To n - 1
      res.Names(i) = If(r.GetName(i).Contains("("), "", r.GetName(i))
      Try
        decl(i) = r.GetDataTypeName(i).Trim().ToLowerInvariant()
      Catch ex As Exception
        decl(i) = ""
      End Try
    Next
    While r.Read()
      Dim row(n - 1) As Object
      r.GetValues(row)
      res.Rows.Add(row)
    End While
    For c = 0 To n - 1
      Dim i = c, t = ColType(decl(i), res.Rows.Select(Function(x) x(i)).Where(Function(v) Not TypeOf v Is DBNull).ToList())
      For Each row In res.Rows
        If Not TypeOf row(i) Is DBNull Then row(i) = ConvertTo(t, row(i))
      Next
      If t = "nvarchar" AndAlso res.Rows.Any(Function(x) TypeOf x(i) Is String AndAlso CStr(x(i)).Length > 4000) Then t = "nvarchar(max)"
      res.Types(i) = t
    Next
  End Sub

  ' The SQL Server type sent for a column: from its declared type, else from its values.
  Shared Function ColType(d As String, vals As List(Of Object)) As String
    ' Only datetime, nvarchar, nvarchar(max), float, int and bigint are ever reported, so date
    ' columns reach the client as datetime, decimal and money as float, and bit as int.
    If d.Contains("date") OrElse d.Contains("time") Then Return "datetime"
    If d.Contains("char") OrElse d.Contains("text") OrElse d.Contains("clob") Then Return "nvarchar"
    If {"real", "floa", "doub", "dec", "num", "money"}.Any(Function(x) d.Contains(x)) Then Return "float"
    If vals.Any(Function(v) TypeOf v Is String OrElse TypeOf v Is Byte()) Then Return "nvarchar"
    If vals.Any(Function(v) TypeOf v Is Double) Then Return "float"
    If d = "bigint" OrElse vals.Any(Function(v) CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue) Then Return "bigint"
    Return If(vals.Count > 0 OrElse d.Contains("int"), "int", "nvarchar")
  End Function

  Shared Function ConvertTo(t As String, v As Object) As Object
    Select Case t
      Case "datetime" : Return ParseDt(v)
      Case "int" : Return Convert.ToInt32(v, Inv)
      Case "bigint" : Return Convert.ToInt64(v, Inv)
      Case "float" : Return Convert.ToDouble(v, Inv)
      Case Else : Return If(TypeOf v Is Byte(), Encoding.UTF8.GetString(CType(v, Byte())), Convert.ToString(v, Inv))
    End Select
  End Function

  ' A value as SQL Server would convert it to datetime; text dates are read month-first.
  Shared Function ParseDt(v As Object) As Object
    If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
    If TypeOf v Is DateTime Then Return v
    Dim s = Convert.ToString(v, Inv).Trim(), d As DateTime
    If s = "" Then Return New DateTime(1900, 1, 1)
    If DateTime.TryParseExact(s, "yyyyMMdd", Inv, DateTimeStyles.None, d) OrElse DateTime.TryParse(s, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
    Throw New SqlError("Conversion failed when converting date and/or time from character string.", 241)
  End Function

  Shared Function ToDt(v As Object, dayOnly As Boolean) As String
    Dim d = ParseDt(v)
    If TypeOf d Is DBNull Then Return Nothing
    Return Canon(If(dayOnly, CDate(d).Date, CDate(d)))
  End Function

  Shared Function Canon(d As DateTime) As String
    Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
  End Function

  Shared Function ToSqlite(v As Object) As Object ' values as SQLite stores them
    If v Is Nothing Then Return DBNull.Value
    If TypeOf v Is DateTime Then Return Canon(CDate(v))
    If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return Convert.ToDouble(v)
    Return If(TypeOf v Is Boolean OrElse TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte, Convert.ToInt64(v), v)
  End Function

  Sub LoadDateCols()
    DateCols.Clear()
    For Each r In Query("select p.name, lower(p.type) from sqlite_master m join pragma_table_info(m.name) p where m.type = 'table'")
      Dim t = CStr(r(1))
      If t.Contains("date") OrElse t.Contains("time") Then DateCols(CStr(r(0))) = Not t.Contains("time")
    Next
  End Sub

  Function Query(text As String, ParamArray vals As Object()) As List(Of Object())
    Dim rows As New List(Of Object())
    Using c = Conn.CreateCommand()
      c.CommandText = text
      For k = 0 To vals.Length - 1
        c.Parameters.AddWithValue("@a" & k, vals(k))
      Next
      Using r = c.ExecuteReader()
        While r.Read()
          Dim row(r.FieldCount - 1) As Object
          r.GetValues(row)
          rows.Add(row)
        End While
      End Using
    End Using
    Return rows
  End Function

  Shared Function Tokenize(text As String) As List(Of String)
    Dim r As New List(Of String)
    For Each m As Match In TokRx.Matches(text)
      If m.Value.StartsWith("--") OrElse m.Value.StartsWith("/*") Then Continue For
      r.Add(If(m.Value.StartsWith("N'"), m.Value.Substring(1), m.Value))
    Next
    Return r
  End Function

  ' Splits tokens at a separator outside parentheses; statements also drop "SET x ON|OFF".
  Shared Function SplitTop(toks As List(Of String), sep As String, statements As Boolean) As List(Of List(Of String))
    Dim all As New List(Of List(Of String)), cur As New List(Of String), depth = 0, i = 0
    While i < toks.Count
      Dim t = toks(i)
      If statements AndAlso cur.Count = 0 AndAlso Lc(t) = "set" AndAlso i + 2 < toks.Count AndAlso (Lc(toks(i + 2)) = "on" OrElse Lc(toks(i + 2)) = "off") Then
        i += 3
        Continue While
      End If
      If t = "(" Then depth += 1
      If t = ")" Then depth -= 1
      If t = sep AndAlso depth = 0 Then
        If cur.Count > 0 Then all.Add(cur)
        cur = New List(Of String)
      Else
        cur.Add(t)
      End If
      i += 1
    End While
    If cur.Count > 0 Then all.Add(cur)
    Return all
  End Function

  Shared Function Literal(t As String, prms As IDictionary(Of String, Object)) As Object
    If t.StartsWith("'") Then Return Unquote(t)
    If Lc(t) = "null" Then Return DBNull.Value
    Dim v As Object = Nothing, l As Long
    If t.StartsWith("@") Then
      If prms IsNot Nothing AndAlso prms.TryGetValue(t, v) Then Return v
      Throw New SqlError($"Must declare the scalar variable ""{t}"".", 137)
    End If
    If Long.TryParse(t, l) Then Return l
    Return Double.Parse(t, Inv)
  End Function

  Shared Function IsStr(t As String, prms As IDictionary(Of String, Object)) As Boolean
    Dim v As Object = Nothing
    Return t.StartsWith("'") OrElse (t.StartsWith("@") AndAlso prms.TryGetValue(t, v) AndAlso TypeOf v Is String)
  End Function

  Shared Function KV(k As String, v As Object) As KeyValuePair(Of String, Object)
    Return New KeyValuePair(Of String, Object)(k, v)
  End Function
  Shared Function Unquote(t As String) As String
    Return t.Substring(1, t.Length - 2).Replace("''", "'")
  End Function
  Shared Function Unq(t As String) As String
    Return t.Trim("["c, "]"c, """"c)
  End Function
  Shared Function Lc(t As String) As String
    Return t.ToLowerInvariant()
  End Function
End Class
