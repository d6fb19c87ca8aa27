' Stands in for SQL Server: runs T-SQL batches on one SQLite database and shapes typed results.
Imports System.Data
Imports System.Globalization
Imports Microsoft.Data.Sqlite

' A SQL Server column type as sent in COLMETADATA / RETURNVALUE.
Public Class ColType
    Public Kind As String      ' int, bit, float, decimal, datetime, nvarchar, varbinary
    Public Size As Integer     ' int: 1/2/4/8 bytes; float: 4/8; nvarchar/varbinary: max bytes, -1 = (max)
    Public Prec As Integer = 18, Scale As Integer
    Sub New(k As String, Optional size As Integer = 0, Optional prec As Integer = 18, Optional scale As Integer = 0)
        Kind = k : Me.Size = size : Me.Prec = prec : Me.Scale = scale
    End Sub
End Class

' A parameter of an RPC call.
Public Class Param
    Public Name As String, Output As Boolean, Value As Object = DBNull.Value
    Public TdsType As Byte, MaxLen As Integer, Prec As Integer, Scale As Integer
    Public IsText As Boolean
End Class

' One statement's outcome: a result set (Names not Nothing) or a row count.
Public Class Result
    Public Names As List(Of String), Types As List(Of ColType), Rows As New List(Of Object())
    Public Count As Long, HasCount As Boolean, Cmd As Integer
End Class

Public Class SqlFail
    Inherits Exception
    Public Number As Integer
    Sub New(msg As String, Optional number As Integer = 50000)
        MyBase.New(msg) : Me.Number = number
    End Sub
End Class

Public Module Engine
    Public Lk As New Object()
    Public Db As SqliteConnection
    Dim TextCols As New HashSet(Of String)
    Dim DeclTypes As New Dictionary(Of String, String)   ' "table.column" -> declared type
    Dim Views As New Dictionary(Of String, String)       ' view -> its CREATE VIEW text
    ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Sub Open(file As String)
        Db = New SqliteConnection("Data Source=" & file)
        Db.Open()
        LoadSchema()
    End Sub

    ' Learns the declared column types (for typed results and for "+" on text columns).
    Sub LoadSchema()
        TextCols.Clear() : DeclTypes.Clear()
        Dim tables As New List(Of String)
        Using c = Db.CreateCommand()
            c.CommandText = "SELECT name FROM sqlite_master WHERE type='table'"
            Using r = c.ExecuteReader()
                While r.Read() : tables.Add(r.GetString(0)) : End While
            End Using
            For Each t In tables
                c.CommandText = "PRAGMA table_info([" & t & "])"
                Using r = c.ExecuteReader()
                    While r.Read()
                        Dim col = r.GetString(1), typ = r.GetString(2).ToLowerInvariant()
                        DeclTypes((t & "." & col).ToLowerInvariant()) = typ
                        If typ.Contains("char") OrElse typ.Contains("text") Then TextCols.Add(col.ToLowerInvariant())
                    End While
                End Using
            Next
            Views.Clear()
            c.CommandText = "SELECT name, sql FROM sqlite_master WHERE type='view'"
            Using r = c.ExecuteReader()
                While r.Read() : Views(r.GetString(0).ToLowerInvariant()) = r.GetString(1) : End While
            End Using
        End Using
    End Sub

    ' Creates the database from the *.sql files of a folder, in name order.
    Sub Create(file As String, folder As String)
        Open(file)
        Using c = Db.CreateCommand()
            c.CommandText = "BEGIN" : c.ExecuteNonQuery()
        End Using
        Dim files = IO.Directory.GetFiles(folder, "*.sql")
        Array.Sort(files, StringComparer.Ordinal)
        For Each f In files
            Dim batch As New Text.StringBuilder()
            For Each line In IO.File.ReadAllLines(f)
                If line.Trim().Equals("GO", StringComparison.OrdinalIgnoreCase) Then
                    Run(batch.ToString(), Nothing, New List(Of Result)) : batch.Clear()
                Else
                    batch.AppendLine(line)
                End If
            Next
            Run(batch.ToString(), Nothing, New List(Of Result))
        Next
        Using c = Db.CreateCommand()
            c.CommandText = "COMMIT" : c.ExecuteNonQuery()
        End Using
    End Sub

    ' Runs a batch; each statement adds a Result. Throws SqlFail on the first failing statement.
    Sub Run(sql As String, ps As List(Of Param), results As List(Of Result))
        Dim sp As New HashSet(Of String)
        If ps IsNot Nothing Then
            For Each p In ps
                If p.IsText Then sp.Add(p.Name.ToLowerInvariant())
            Next
        End If
        For Each st In SplitStatements(Tokenize(sql))
            Dim q As String = ToSqlite(ThroughView(st), sp, TextCols)
            If q Is Nothing Then Continue For
            Dim verb = st(0).U()
            Try
                Using c = Db.CreateCommand()
                    c.CommandText = q
                    If ps IsNot Nothing Then
                        For Each p In ps
                            Dim n = p.Name.ToLowerInvariant()
                            If n <> "" AndAlso Not c.Parameters.Contains(n) Then c.Parameters.AddWithValue(n, ToSqliteValue(p.Value))
                        Next
                    End If
                    Using r = c.ExecuteReader()
                        results.Add(ReadResult(r, verb))
                    End Using
                End Using
            Catch ex As SqliteException
                ' Every SQLite error is reported as number 50000, where SQL Server gives the
                ' error's own number (2627 for a duplicate primary key, for example). The batch
                ' also stops at the first failing statement, where SQL Server carries on after
                ' many statement-level errors.
                Throw New SqlFail(ex.Message & " [" & q & "]")
            End Try
            If verb = "CREATE" OrElse verb = "ALTER" OrElse verb = "DROP" Then LoadSchema()
        Next
    End Sub

    ' SQL Server updates a view of one table (CREATE VIEW v AS SELECT * FROM t WHERE c) in that table:
    ' UPDATE v SET ... WHERE w becomes UPDATE t SET ... WHERE (c) AND (w). SQLite can't update a view.
    Function ThroughView(st As List(Of Tok)) As List(Of Tok)
        Dim sql As String = Nothing
        ' Only UPDATE is rewritten. An INSERT or DELETE on a view reaches SQLite unchanged, where
        ' SQL Server would apply it to the view's base table.
        If st(0).U() <> "UPDATE" OrElse st.Count < 2 OrElse Not Views.TryGetValue(st(1).Bare().ToLowerInvariant(), sql) Then Return st
        Dim v = Tokenize(sql), f = v.FindIndex(Function(x) x.U() = "FROM"), w = v.FindIndex(Function(x) x.U() = "WHERE")
        Dim r As New List(Of Tok)(st)
        r(1) = v(f + 1)
        If w < 0 Then Return r
        Dim c As New List(Of Tok) From {New Tok("O"c, "(")}
        c.AddRange(v.GetRange(w + 1, v.Count - w - 1)) : c.Add(New Tok("O"c, ")"))
        Dim d = 0
        For i = 2 To r.Count - 1
            If r(i).Text = "(" Then d += 1
            If r(i).Text = ")" Then d -= 1
            If d = 0 AndAlso r(i).U() = "WHERE" Then
                c.AddRange({New Tok("W"c, "AND"), New Tok("O"c, "(")}) : r.Add(New Tok("O"c, ")"))
                r.InsertRange(i + 1, c)
                Return r
            End If
        Next
        r.Add(New Tok("W"c, "WHERE")) : r.AddRange(c)
        Return r
    End Function

    ' Runs one statement and gives its first value (for procedures).
    Function Scalar(sql As String, ps As List(Of Param)) As Object
        Dim rs As New List(Of Result)
        Run(sql, ps, rs)
        For Each r In rs
            If r.Names IsNot Nothing Then Return If(r.Rows.Count > 0, r.Rows(0)(0), DBNull.Value)
        Next
        Return DBNull.Value
    End Function

    Function ToSqliteValue(v As Object) As Object
        If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
        If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return CDbl(v)
        If TypeOf v Is Guid OrElse TypeOf v Is TimeSpan Then Return v.ToString()
        Return v
    End Function

    Function ReadResult(r As SqliteDataReader, verb As String) As Result
        Dim res As New Result()
        If r.FieldCount = 0 Then
            res.HasCount = (verb = "INSERT" OrElse verb = "UPDATE" OrElse verb = "DELETE")
            res.Count = Math.Max(r.RecordsAffected, 0)
            res.Cmd = If(verb = "INSERT", &HC3, If(verb = "DELETE", &HC4, If(verb = "UPDATE", &HC5, 0)))
            Return res
        End If
        res.Names = New List(Of String) : res.Types = New List(Of ColType)
        ' A column's declared type comes from its base table column; expressions have none.
        Dim decl(r.FieldCount - 1) As String, schema = r.GetSchemaTable()
        For i = 0 To r.FieldCount - 1
            res.Names.Add(r.GetName(i))
            Dim t = schema.Rows(i)("BaseTableName"), col = schema.Rows(i)("BaseColumnName")
            decl(i) = ""
            If t IsNot DBNull.Value AndAlso col IsNot DBNull.Value AndAlso Not DeclTypes.TryGetValue((t & "." & col).ToLowerInvariant(), decl(i)) Then decl(i) = r.GetDataTypeName(i).ToLowerInvariant()
        Next
        While r.Read()
            Dim vals(r.FieldCount - 1) As Object
            r.GetValues(vals)
            res.Rows.Add(vals)
        End While
        For k = 0 To r.FieldCount - 1
            Dim i = k, ct = MapType(decl(i))
            ' A computed column's type is guessed from the values it returned, so an expression
            ' that gives no rows or only NULLs comes back as nvarchar, whatever type SQL Server
            ' would have given it.
            If ct Is Nothing Then ct = Infer(res.Rows, i)
            For Each row In res.Rows
                row(i) = Coerce(ct, row(i))
            Next
            ' Text columns are sized 8000 bytes or (max) from the longest value, not from the
            ' declared length that SQL Server reports, so an nvarchar(50) column arrives as
            ' nvarchar(4000).
            If ct.Kind = "nvarchar" Then ct.Size = If(res.Rows.Exists(Function(x) x(i) IsNot DBNull.Value AndAlso CStr(x(i)).Length > 4000), -1, 8000)
            If ct.Kind = "varbinary" Then ct.Size = If(res.Rows.Exists(Function(x) x(i) IsNot DBNull.Value AndAlso CType(x(i), Byte()).Length > 8000), -1, 8000)
            res.Types.Add(ct)
        Next
        res.HasCount = True : res.Count = res.Rows.Count : res.Cmd = &HC1
        Return res
    End Function

    ' Declared (T-SQL) type name -> column type; Nothing when there is none.
    Function MapType(d As String) As ColType
        If d = "" Then Return Nothing
        Dim b = d.Split("("c)(0).Trim()
        Select Case b
            Case "int", "integer" : Return New ColType("int", 4)
            Case "bigint" : Return New ColType("int", 8)
            Case "smallint" : Return New ColType("int", 2)
            Case "tinyint" : Return New ColType("int", 1)
            Case "bit" : Return New ColType("bit", 1)
            Case "float", "double" : Return New ColType("float", 8)
            Case "real" : Return New ColType("float", 4)
            Case "money" : Return New ColType("decimal", 17, 19, 4)
            Case "smallmoney" : Return New ColType("decimal", 17, 10, 4)
            Case "decimal", "numeric"
                Dim p = 18, s = 0
                If d.Contains("(") Then
                    Dim a = d.Split("("c)(1).TrimEnd(")"c, " "c).Split(","c)
                    p = CInt(a(0)) : If a.Length > 1 Then s = CInt(a(1))
                End If
                Return New ColType("decimal", 17, p, s)
            ' date, smalldatetime and datetime2 all come back as 8-byte datetime, where SQL Server
            ' sends each as its own type with its own range and precision.
            Case "datetime", "date", "smalldatetime", "datetime2" : Return New ColType("datetime", 8)
            Case "varbinary", "binary", "image", "blob", "timestamp", "rowversion" : Return New ColType("varbinary")
        End Select
        Return New ColType("nvarchar")
    End Function

    ' An expression's type, from the values it gave.
    Function Infer(rows As List(Of Object()), i As Integer) As ColType
        Dim ct As ColType = Nothing
        For Each row In rows
            Dim v = row(i)
            If v Is DBNull.Value Then Continue For
            If TypeOf v Is Long Then
                If ct Is Nothing Then ct = New ColType("int", 4)
                If CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue Then ct.Size = 8
            ElseIf ct Is Nothing Then
                Return New ColType(If(TypeOf v Is Double, "float", If(TypeOf v Is Byte(), "varbinary", "nvarchar")), 8)
            End If
        Next
        Return If(ct, New ColType("nvarchar"))
    End Function

    ' A SQLite value as the .NET value of the column type (DBNull when it cannot be one).
    Function Coerce(ct As ColType, v As Object) As Object
        If v Is DBNull.Value Then Return v
        Dim d As Double
        Select Case ct.Kind
            Case "int", "bit", "float", "decimal"
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim()
                    If ct.Kind = "bit" AndAlso (s.Equals("true", StringComparison.OrdinalIgnoreCase) OrElse s.Equals("false", StringComparison.OrdinalIgnoreCase)) Then Return s.Length = 4
                    If ct.Kind = "decimal" Then
                        Dim m As Decimal
                        If Decimal.TryParse(s, NumberStyles.Float, Inv, m) Then Return m
                    End If
                    If Not Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return DBNull.Value
                    v = d
                ElseIf TypeOf v Is Byte() Then
                    Return DBNull.Value
                End If
                Select Case ct.Kind
                    Case "int" : Return If(TypeOf v Is Long, CLng(v), CLng(Math.Round(CDbl(v))))
                    Case "bit" : Return CDbl(v) <> 0
                    Case "float" : Return CDbl(v)
                    Case Else : Return If(TypeOf v Is Long, CDec(CLng(v)), CDec(CDbl(v)))
                End Select
            Case "datetime"
                Dim s = Convert.ToString(v, Inv), dt As DateTime
                If DateTime.TryParse(s, Inv, DateTimeStyles.None, dt) Then Return dt
                If DateTime.TryParseExact(s, {"yyyyMMdd", "yyyyMMdd HH:mm:ss", "dd/MM/yyyy", "dd/MM/yyyy HH:mm:ss"}, Inv, DateTimeStyles.None, dt) Then Return dt
                Return DBNull.Value
            Case "varbinary"
                Return If(TypeOf v Is Byte(), v, Text.Encoding.UTF8.GetBytes(Convert.ToString(v, Inv)))
            Case Else
                If TypeOf v Is Byte() Then Return Text.Encoding.UTF8.GetString(CType(v, Byte()))
                If TypeOf v Is Double Then Return CDbl(v).ToString("R", Inv)
                Return Convert.ToString(v, Inv)
        End Select
    End Function
End Module
