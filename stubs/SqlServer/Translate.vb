' Stands in for SQL Server: turns the T-SQL the forms (and db/*.sql) send into SQLite statements.
Imports System.Text

Public Class Tok
    Public Kind As Char   ' W word, B [bracketed], Q "quoted", S 'string', N number, P @param, O operator
    Public Text As String
    Public Sp As Boolean = True   ' whitespace before it
    Sub New(k As Char, t As String, Optional sp As Boolean = True)
        Kind = k : Text = t : Me.Sp = sp
    End Sub
    Function U() As String
        Return If(Kind = "W"c, Text.ToUpperInvariant(), If(Kind = "B"c, Text.Substring(1, Text.Length - 2).ToUpperInvariant(), ""))
    End Function
    Function IsName() As Boolean
        Return Kind = "W"c OrElse Kind = "B"c OrElse Kind = "Q"c
    End Function
    Function Bare() As String
        Return If(Kind = "W"c, Text, Text.Substring(1, Text.Length - 2))
    End Function
End Class

Public Module Translate
    Const NowExpr = "(strftime('%Y-%m-%d %H:%M:%f','now','localtime'))"
    ReadOnly TextTypes As String() = {"CHAR", "VARCHAR", "NCHAR", "NVARCHAR", "TEXT", "NTEXT", "SYSNAME"}

    ' Splits a T-SQL text into tokens; comments and whitespace are dropped.
    Function Tokenize(s As String) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0, sp = True
        While i < s.Length
            Dim c = s(i), st = i
            If Char.IsWhiteSpace(c) Then
                i += 1 : sp = True : Continue While
            ElseIf c = "-"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "-"c Then
                While i < s.Length AndAlso s(i) <> vbLf : i += 1 : End While
                sp = True : Continue While
            ElseIf c = "/"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "*"c Then
                Dim e = s.IndexOf("*/", i + 2)
                i = If(e < 0, s.Length, e + 2) : sp = True : Continue While
            End If
            Dim t As Tok
            If c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < s.Length AndAlso s(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                Dim b As New StringBuilder("'")
                i += 1
                While i < s.Length
                    If s(i) = "'"c Then
                        If i + 1 < s.Length AndAlso s(i + 1) = "'"c Then b.Append("''") : i += 2 : Continue While
                        Exit While
                    End If
                    b.Append(s(i)) : i += 1
                End While
                i += 1
                t = New Tok("S"c, b.Append("'").ToString())
            ElseIf c = "["c Then
                Dim e = s.IndexOf("]"c, i)
                If e < 0 Then e = s.Length - 1
                t = New Tok("B"c, s.Substring(i, e - i + 1)) : i = e + 1
            ElseIf c = """"c Then
                Dim e = s.IndexOf(""""c, i + 1)
                If e < 0 Then e = s.Length - 1
                t = New Tok("Q"c, s.Substring(i, e - i + 1)) : i = e + 1
            ElseIf c = "0"c AndAlso i + 1 < s.Length AndAlso (s(i + 1) = "x"c OrElse s(i + 1) = "X"c) Then
                i += 2
                While i < s.Length AndAlso Uri.IsHexDigit(s(i)) : i += 1 : End While
                t = New Tok("N"c, "X'" & s.Substring(st + 2, i - st - 2) & "'")
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < s.Length AndAlso Char.IsDigit(s(i + 1))) Then
                While i < s.Length AndAlso (Char.IsDigit(s(i)) OrElse s(i) = "."c) : i += 1 : End While
                If i < s.Length AndAlso (s(i) = "e"c OrElse s(i) = "E"c) Then
                    i += 1
                    If i < s.Length AndAlso (s(i) = "+"c OrElse s(i) = "-"c) Then i += 1
                    While i < s.Length AndAlso Char.IsDigit(s(i)) : i += 1 : End While
                End If
                t = New Tok("N"c, s.Substring(st, i - st))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                i += 1
                While i < s.Length AndAlso (Char.IsLetterOrDigit(s(i)) OrElse s(i) = "_"c OrElse s(i) = "@"c OrElse s(i) = "#"c OrElse s(i) = "$"c) : i += 1 : End While
                Dim w = s.Substring(st, i - st)
                t = New Tok(If(c = "@"c, "P"c, "W"c), w)
            Else
                Dim two = If(i + 1 < s.Length, s.Substring(i, 2), "")
                If two = "<>" OrElse two = ">=" OrElse two = "<=" OrElse two = "!=" OrElse two = "||" Then
                    t = New Tok("O"c, two) : i += 2
                Else
                    t = New Tok("O"c, c.ToString()) : i += 1
                End If
            End If
            t.Sp = sp : sp = False
            r.Add(t)
        End While
        Return r
    End Function

    Function Join(ts As List(Of Tok)) As String
        Dim b As New StringBuilder()
        For Each t In ts
            If t.Sp AndAlso b.Length > 0 Then b.Append(" "c)
            b.Append(t.Text)
        Next
        Return b.ToString()
    End Function

    Function Is_(ts As List(Of Tok), i As Integer, ParamArray words As String()) As Boolean
        If i < 0 OrElse i >= ts.Count Then Return False
        Dim u = If(ts(i).Kind = "O"c, ts(i).Text, ts(i).U())
        Return Array.IndexOf(words, u) >= 0
    End Function

    ' Index of the ")" matching the "(" at i.
    Function Close(ts As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To ts.Count - 1
            If ts(j).Text = "(" Then d += 1
            If ts(j).Text = ")" Then d -= 1 : If d = 0 Then Return j
        Next
        Return ts.Count - 1
    End Function

    ' Splits a batch into statements: on ";" and where a new statement keyword starts at depth 0.
    Function SplitStatements(ts As List(Of Tok)) As List(Of List(Of Tok))
        Dim all As New List(Of List(Of Tok)), cur As New List(Of Tok), d = 0
        For i = 0 To ts.Count - 1
            Dim t = ts(i)
            If t.Text = "(" Then d += 1
            If t.Text = ")" Then d -= 1
            If d = 0 AndAlso t.Text = ";" Then
                If cur.Count > 0 Then all.Add(cur)
                cur = New List(Of Tok) : Continue For
            End If
            If d = 0 AndAlso cur.Count > 0 AndAlso t.Kind = "W"c Then
                Dim u = t.U(), first = cur(0).U(), prevU = cur(cur.Count - 1).U(), split = False
                Select Case u
                    Case "INSERT", "CREATE", "DROP", "ALTER", "TRUNCATE", "USE", "PRINT", "EXEC", "EXECUTE", "DECLARE"
                        split = True
                    Case "UPDATE", "DELETE"
                        split = prevU <> "ON"
                    Case "SET"
                        split = first <> "UPDATE" AndAlso prevU <> "DELETE" AndAlso prevU <> "UPDATE"
                    Case "SELECT"
                        split = Array.IndexOf({"UNION", "ALL", "EXCEPT", "INTERSECT"}, prevU) < 0 AndAlso
                            first <> "WITH" AndAlso first <> "CREATE" AndAlso
                            Not (first = "INSERT" AndAlso Not cur.Exists(Function(x) x.U() = "VALUES"))
                End Select
                If split Then all.Add(cur) : cur = New List(Of Tok)
            End If
            cur.Add(t)
        Next
        If cur.Count > 0 Then all.Add(cur)
        Return all
    End Function

    ' Rewrites one statement for SQLite. Returns Nothing for statements SQLite has no use for.
    ' stringParams: lower-case names of the parameters that hold text; textCols: lower-case text column names.
    Function ToSqlite(ts0 As List(Of Tok), stringParams As HashSet(Of String), textCols As HashSet(Of String)) As String
        Dim ts As New List(Of Tok)(ts0)
        Dim first = ts(0).U()
        ' SET, USE and PRINT statements are dropped here and have no effect, whereas SQL Server
        ' applies the session option, switches database or returns the message; GO, a batch
        ' separator for client tools, is dropped as well.
        If first = "SET" OrElse first = "USE" OrElse first = "PRINT" OrElse first = "GO" Then Return Nothing
        If (first = "CREATE" OrElse first = "ALTER") AndAlso Is_(ts, 1, "SCHEMA", "DATABASE") Then Return Nothing
        Dim i = 0
        While i < ts.Count
            Dim t = ts(i), u = t.U()
            If (u = "DBO" OrElse u = "SAT") AndAlso Is_(ts, i + 1, ".") AndAlso i + 2 < ts.Count AndAlso ts(i + 2).IsName() Then
                ' dbo.X -> X; sat.X -> [sat_X] (the catalogue tables live in the one database)
                Dim nm = If(u = "SAT", "[sat_" & ts(i + 2).Bare() & "]", ts(i + 2).Text)
                ts.RemoveRange(i, 3) : ts.Insert(i, New Tok("W"c, nm, t.Sp)) : Continue While
            End If
            If t.Kind = "P"c Then
                ' Both @@IDENTITY and SCOPE_IDENTITY() become last_insert_rowid(). The SQL Server
                ' difference between them is lost: rows inserted by triggers count only for
                ' @@IDENTITY. With no insert yet on the connection, this gives 0 rather than the
                ' NULL SQL Server returns.
                If t.Text.ToUpperInvariant() = "@@IDENTITY" Then
                    ts(i) = New Tok("W"c, "last_insert_rowid()", t.Sp)
                Else
                    t.Text = t.Text.ToLowerInvariant()
                End If
            ElseIf t.Kind = "W"c AndAlso Is_(ts, i + 1, "(") AndAlso u <> "TOP" Then
                Select Case u
                    Case "GETDATE", "SYSDATETIME", "SCOPE_IDENTITY"
                        Dim e = Close(ts, i + 1)
                        ts.RemoveRange(i, e - i + 1)
                        ' GETDATE() and SYSDATETIME() both become local time as text to the
                        ' millisecond, so the result is a string rather than a datetime, and
                        ' SYSDATETIME loses the finer precision it has in SQL Server.
                        ts.Insert(i, New Tok("W"c, If(u = "SCOPE_IDENTITY", "last_insert_rowid()", NowExpr), t.Sp))
                    Case "ISNULL" : t.Text = "ifnull"
                    Case "CHAR", "VARCHAR", "NCHAR", "NVARCHAR", "BINARY", "VARBINARY"
                        If Is_(ts, i + 2, "MAX") Then ts.RemoveRange(i + 1, 3)
                    Case "LEN"
                        ' LEN ignores trailing blanks: length(rtrim(x))
                        Dim e = Close(ts, i + 1)
                        ts.Insert(e, New Tok("O"c, ")", False))
                        ts.InsertRange(i + 2, {New Tok("W"c, "rtrim", False), New Tok("O"c, "(", False)})
                        t.Text = "length"
                    Case "CONVERT"
                        ' CONVERT(type, expr[, style]) -> CAST(expr AS type)
                        Dim e = Close(ts, i + 1), commas As New List(Of Integer), d = 0
                        For j = i + 2 To e - 1
                            If ts(j).Text = "(" Then d += 1
                            If ts(j).Text = ")" Then d -= 1
                            If d = 0 AndAlso ts(j).Text = "," Then commas.Add(j)
                        Next
                        ' The optional style argument after a second comma is ignored, whereas SQL
                        ' Server uses it to pick the date or number format of the result; a
                        ' CONVERT with no comma is left as it is.
                        If commas.Count > 0 Then
                            Dim typ = ts.GetRange(i + 2, commas(0) - i - 2)
                            Dim ex = ts.GetRange(commas(0) + 1, If(commas.Count > 1, commas(1), e) - commas(0) - 1)
                            Dim n As New List(Of Tok) From {New Tok("W"c, "CAST", t.Sp), New Tok("O"c, "(", False)}
                            typ(0).Sp = True
                            n.AddRange(ex) : n.Add(New Tok("W"c, "AS")) : n.AddRange(typ) : n.Add(New Tok("O"c, ")", False))
                            ts.RemoveRange(i, e - i + 1) : ts.InsertRange(i, n)
                        End If
                End Select
            ElseIf t.Kind = "S"c AndAlso Is_(ts, i - 1, "AS") Then
                ts(i) = New Tok("Q"c, """" & t.Text.Substring(1, t.Text.Length - 2).Replace("''", "'").Replace("""", """""") & """", t.Sp)
            ElseIf u = "DELETE" AndAlso Not Is_(ts, i + 1, "FROM") AndAlso Not Is_(ts, i - 1, "ON") Then
                ts.Insert(i + 1, New Tok("W"c, "FROM"))
            ElseIf u = "TOP" AndAlso Is_(ts, i - 1, "SELECT", "DISTINCT") Then
                ' SELECT TOP n ... -> SELECT ... LIMIT n (at the end of this select)
                Dim n As List(Of Tok)
                If Is_(ts, i + 1, "(") Then
                    Dim e = Close(ts, i + 1) : n = ts.GetRange(i + 1, e - i) : ts.RemoveRange(i, e - i + 1)
                Else
                    n = ts.GetRange(i + 1, 1) : ts.RemoveRange(i, 2)
                End If
                Dim j = i, d = 0
                While j < ts.Count
                    If ts(j).Text = "(" Then d += 1
                    If ts(j).Text = ")" Then d -= 1 : If d < 0 Then Exit While
                    j += 1
                End While
                n.Insert(0, New Tok("W"c, "LIMIT"))
                ts.InsertRange(j, n)
                Continue While
            ElseIf t.Text = "+" AndAlso t.Kind = "O"c AndAlso IsConcat(ts, i, stringParams, textCols) Then
                t.Text = "||"
            End If
            i += 1
        End While
        If first = "CREATE" AndAlso Is_(ts, 1, "TABLE") Then CreateTable(ts)
        Return Join(ts)
    End Function

    Function IsText(t As Tok, sp As HashSet(Of String), cols As HashSet(Of String)) As Integer
        ' 2: surely text, 1: a text column, 0: not known as text, -1: a number
        If t.Kind = "S"c Then Return 2
        If t.Kind = "P"c Then Return If(sp IsNot Nothing AndAlso sp.Contains(t.Text.ToLowerInvariant()), 2, 0)
        If t.Kind = "N"c Then Return -1
        If t.IsName() AndAlso cols IsNot Nothing AndAlso cols.Contains(t.Bare().ToLowerInvariant()) Then Return 1
        Return 0
    End Function

    Function IsConcat(ts As List(Of Tok), i As Integer, sp As HashSet(Of String), cols As HashSet(Of String)) As Boolean
        If i = 0 OrElse i + 1 >= ts.Count Then Return False
        Dim rt = ts(i + 1)
        If rt.IsName() AndAlso Is_(ts, i + 2, ".") AndAlso i + 3 < ts.Count Then rt = ts(i + 3)
        Dim a = IsText(ts(i - 1), sp, cols), b = IsText(rt, sp, cols)
        Return a = 2 OrElse b = 2 OrElse (a = 1 AndAlso b >= 0) OrElse (b = 1 AndAlso a >= 0)
    End Function

    ' CREATE TABLE: IDENTITY -> INTEGER PRIMARY KEY AUTOINCREMENT, text columns compare without case.
    Sub CreateTable(ts As List(Of Tok))
        Dim hasIdentity = ts.Exists(Function(x) x.U() = "IDENTITY")
        Dim i = 0, d = 0
        While i < ts.Count
            Dim u = ts(i).U()
            If ts(i).Text = "(" Then d += 1
            If ts(i).Text = ")" Then d -= 1
            If u = "CLUSTERED" OrElse u = "NONCLUSTERED" Then
                ts.RemoveAt(i) : Continue While
            ElseIf u = "COLLATE" Then
                ' The named collation is thrown away and text columns get NOCASE below, so a
                ' case-sensitive collation chosen for SQL Server compares without case here.
                ts.RemoveRange(i, 2) : Continue While
            ElseIf hasIdentity AndAlso u = "PRIMARY" AndAlso Is_(ts, i + 1, "KEY") Then
                ts(i) = New Tok("W"c, "UNIQUE") : ts.RemoveAt(i + 1)
            ElseIf u = "IDENTITY" Then
                Dim s = i, dd = 0
                Do
                    s -= 1
                    If ts(s).Text = ")" Then dd += 1
                    If ts(s).Text = "(" Then dd -= 1
                Loop Until dd = 0 AndAlso (ts(s - 1).Text = "," OrElse ts(s - 1).Text = "(")
                ' s is the column name; the type runs from s+1 to i-1
                Dim e = If(Is_(ts, i + 1, "("), Close(ts, i + 1), i)
                ts.RemoveRange(s + 1, e - s)
                ts.InsertRange(s + 1, {New Tok("W"c, "INTEGER"), New Tok("W"c, "PRIMARY"), New Tok("W"c, "KEY"), New Tok("W"c, "AUTOINCREMENT")})
                i = s + 5 : Continue While
            ElseIf d = 1 AndAlso Array.IndexOf(TextTypes, u) >= 0 AndAlso i >= 2 AndAlso ts(i - 1).IsName() AndAlso (ts(i - 2).Text = "(" OrElse ts(i - 2).Text = ",") Then
                Dim e = If(Is_(ts, i + 1, "("), Close(ts, i + 1), i)
                ts.InsertRange(e + 1, {New Tok("W"c, "COLLATE"), New Tok("W"c, "NOCASE")})
                i = e + 3 : Continue While
            End If
            i += 1
        End While
    End Sub
End Module
