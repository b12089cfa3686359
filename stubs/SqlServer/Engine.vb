' The SQL Server stand-in's T-SQL engine: splits batches into statements, runs the procedural part
' (DECLARE, SET, IF, WHILE, BEGIN/END, RETURN, EXEC, functions and procedures) itself and turns the rest into SQLite.
Imports System.IO
Imports System.Text
Imports Microsoft.Data.Sqlite

Class Tok
    Public K As Char, T As String ' K: i ident, q quoted ident, s string, n number, v @variable, x hex, o operator, r raw
    Sub New(k As Char, t As String)
        Me.K = k : Me.T = t
    End Sub
    ReadOnly Property U As String
        Get
            Return If(K = "i"c, T.ToUpperInvariant(), If(K = "o"c, T, ""))
        End Get
    End Property
    Function Text() As String
        Select Case K
            Case "q"c : Return """" & T.Replace("""", """""") & """"
            Case "s"c : Return "'" & T.Replace("'", "''") & "'"
            Case "x"c : Return "X'" & T & "'"
            Case Else : Return T
        End Select
    End Function
End Class

Class FnDef
    Public Name, Kind, RetType As String, Pars As New List(Of String()), Defs As New List(Of List(Of Tok)), Body As List(Of Tok)
End Class

Class RetEx
    Inherits Exception
    Public Value As Object
    Sub New(v As Object)
        Value = v
    End Sub
End Class

Class Session
    Implements IDisposable
    Public Db As SqliteConnection, Name As String, Out As Tds, TranCount As Integer, LastId As Object, NoCount As Boolean
    Public Vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
    Public Errors As New List(Of String)
    Dim Fns As New Dictionary(Of String, FnDef)(StringComparer.OrdinalIgnoreCase), FnVer As Integer = -1
    Shared Ver As Integer
    Shared ReadOnly Starters As New HashSet(Of String)(("SELECT INSERT UPDATE DELETE CREATE ALTER DROP DECLARE SET IF ELSE WHILE BEGIN END RETURN EXEC EXECUTE " &
        "PRINT USE GO COMMIT ROLLBACK TRUNCATE BACKUP RESTORE BREAK CONTINUE SAVE").Split(" "c))

    Sub New(dbName As String)
        Name = dbName
        Dim f = DbFile(dbName)
        Db = New SqliteConnection("Data Source=" & f & ";Pooling=False")
        Db.Open()
        Fx.Register(Db)
        ' text columns compare as SQL Server's case-insensitive Persian collation: culture order, trailing spaces ignored
        Dim ci = Globalization.CultureInfo.InvariantCulture.CompareInfo
        Try
            ci = Globalization.CultureInfo.GetCultureInfo("fa-IR").CompareInfo
        Catch ex As Globalization.CultureNotFoundException
        End Try
        Db.CreateCollation("NOCASE", Function(x, y) ci.Compare(x.TrimEnd(" "c), y.TrimEnd(" "c), Globalization.CompareOptions.IgnoreCase Or Globalization.CompareOptions.IgnoreWidth Or Globalization.CompareOptions.IgnoreKanaType))
        ' Only the first argument is read, so a type argument such as 'U' is ignored. Only names
        ' in main.sqlite_master and _fn are found, so temp tables and tables of attached databases
        ' give NULL, where SQL Server resolves them.
        Db.CreateFunction(Of Object)("OBJECT_ID", Function(a As Object()) ObjectId(a(0)), False)
        Db.CreateFunction(Of Object)("T_VAR", Function(a As Object()) If(Vars.ContainsKey(CStr(a(0))), If(Vars(CStr(a(0))), DBNull.Value), DBNull.Value), False)
        Db.CreateFunction(Of Object)("T_SETVAR", Function(a As Object())
                                                     Vars(CStr(a(0))) = Fx.Conv(VarType(CStr(a(0))), a(1))
                                                     Return 0L
                                                 End Function, False)
        Run("PRAGMA journal_mode=WAL; PRAGMA busy_timeout=3000; PRAGMA legacy_alter_table=ON; PRAGMA foreign_keys=ON")
        Run("CREATE TABLE IF NOT EXISTS _fn (name TEXT PRIMARY KEY COLLATE NOCASE, kind TEXT, def TEXT)")
        For Each o In Directory.GetFiles(DataDir, "*.db")
            If o <> f Then Run("ATTACH DATABASE '" & o.Replace("'", "''") & "' AS """ & Path.GetFileNameWithoutExtension(o) & """")
        Next
        Dim m = "FROM main.sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%' AND name <> '_fn'"
        Run("CREATE TEMP VIEW sys_objects AS SELECT name, CASE type WHEN 'table' THEN 'U' ELSE 'V' END AS type, CASE type WHEN 'table' THEN 'U' ELSE 'V' END AS xtype, " &
            "rowid AS object_id, rowid AS id " & m & " UNION ALL SELECT name, kind, kind, 100000 + rowid, 100000 + rowid FROM main._fn;" &
            "CREATE TEMP VIEW sysobjects AS SELECT * FROM sys_objects; CREATE TEMP VIEW sys_tables AS SELECT * FROM sys_objects WHERE type = 'U';" &
            "CREATE TEMP VIEW sys_views AS SELECT * FROM sys_objects WHERE type = 'V'; CREATE TEMP VIEW sys_procedures AS SELECT * FROM sys_objects WHERE type = 'P';" &
            "CREATE TEMP VIEW is_tables AS SELECT 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, CASE type WHEN 'table' THEN 'BASE TABLE' ELSE 'VIEW' END AS TABLE_TYPE " & m)
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Try
            If TranCount > 0 Then Run("ROLLBACK")
        Catch
        End Try
        Db.Dispose()
    End Sub

    Function ObjectId(n As Object) As Object
        If Fx.IsNull(n) Then Return DBNull.Value
        Dim t = Lex(CStr(n)), nm = t(t.Count - 1).T
        Dim r = Scalar("SELECT object_id FROM sys_objects WHERE name = @n COLLATE NOCASE", New Dictionary(Of String, Object) From {{"@n", nm}})
        Return If(r, DBNull.Value)
    End Function

    ' ---------- SQLite access ----------
    Function Cmd(sql As String, Optional pv As Dictionary(Of String, Object) = Nothing) As SqliteCommand
        Dim c = Db.CreateCommand()
        c.CommandText = sql
        For Each kv In If(pv, Vars)
            If sql.IndexOf(kv.Key, StringComparison.OrdinalIgnoreCase) >= 0 Then c.Parameters.AddWithValue(kv.Key.ToLowerInvariant(), If(Fx.IsNull(kv.Value), DBNull.Value, kv.Value))
        Next
        Return c
    End Function

    Function Run(sql As String) As Integer
        Using c = Cmd(sql)
            Return c.ExecuteNonQuery()
        End Using
    End Function

    Function Scalar(sql As String, Optional pv As Dictionary(Of String, Object) = Nothing) As Object
        Using c = Cmd(sql, pv)
            Dim r = c.ExecuteScalar()
            Return If(Fx.IsNull(r), Nothing, r)
        End Using
    End Function

    Function Rows(sql As String, Optional names As List(Of String) = Nothing, Optional decl As List(Of String) = Nothing) As List(Of Object())
        Dim res As New List(Of Object())
        Using c = Cmd(sql), r = c.ExecuteReader()
            For i = 0 To r.FieldCount - 1
                Dim nm = r.GetName(i)
                If nm.IndexOfAny("( +-*/'@".ToCharArray()) >= 0 OrElse (nm <> "" AndAlso Char.IsDigit(nm(0))) Then
                    If Not sql.Contains(Q(nm)) AndAlso Not sql.Contains("'" & nm.Replace("'", "''") & "'") Then nm = ""
                End If
                If names IsNot Nothing Then names.Add(nm)
                If decl IsNot Nothing Then
                    Dim d As String = Nothing
                    Try
                        d = r.GetDataTypeName(i)
                    Catch
                    End Try
                    decl.Add(If(d = "INTEGER" OrElse d = "REAL" OrElse d = "TEXT" OrElse d = "BLOB", Nothing, d))
                End If
            Next
            While r.Read()
                Dim v(r.FieldCount - 1) As Object
                r.GetValues(v)
                res.Add(v)
            End While
        End Using
        Return res
    End Function

    ' ---------- lexer ----------
    Shared Function Lex(s As String) As List(Of Tok)
        Dim t As New List(Of Tok), i = 0, n = s.Length
        While i < n
            Dim c = s(i), j = i + 1
            If Char.IsWhiteSpace(c) Then i += 1 : Continue While
            If c = "-"c AndAlso j < n AndAlso s(j) = "-"c Then
                While i < n AndAlso s(i) <> vbLf : i += 1 : End While
                Continue While
            End If
            If c = "/"c AndAlso j < n AndAlso s(j) = "*"c Then
                Dim e = s.IndexOf("*/", j + 1)
                i = If(e < 0, n, e + 2) : Continue While
            End If
            If (c = "N"c OrElse c = "n"c) AndAlso j < n AndAlso s(j) = "'"c Then i += 1 : c = "'"c : j += 1
            If c = "'"c OrElse c = "["c OrElse c = """"c Then
                Dim cl = If(c = "["c, "]"c, c), sb As New StringBuilder
                While j < n
                    If s(j) = cl Then
                        If j + 1 < n AndAlso s(j + 1) = cl Then sb.Append(cl) : j += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(s(j)) : j += 1
                End While
                t.Add(New Tok(If(c = "'"c, "s"c, "q"c), sb.ToString())) : i = j + 1 : Continue While
            End If
            If c = "0"c AndAlso j < n AndAlso (s(j) = "x"c OrElse s(j) = "X"c) Then
                j += 1
                While j < n AndAlso Uri.IsHexDigit(s(j)) : j += 1 : End While
                Dim h = s.Substring(i + 2, j - i - 2)
                t.Add(New Tok("x"c, If(h.Length Mod 2 = 1, "0" & h, h))) : i = j : Continue While
            End If
            If Char.IsDigit(c) OrElse (c = "."c AndAlso j < n AndAlso Char.IsDigit(s(j))) Then
                While j < n AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c) : j += 1 : End While
                If j + 1 < n AndAlso (s(j) = "e"c OrElse s(j) = "E"c) AndAlso (Char.IsDigit(s(j + 1)) OrElse ((s(j + 1) = "-"c OrElse s(j + 1) = "+"c) AndAlso j + 2 < n AndAlso Char.IsDigit(s(j + 2)))) Then
                    j += 2
                    While j < n AndAlso Char.IsDigit(s(j)) : j += 1 : End While
                End If
                t.Add(New Tok("n"c, s.Substring(i, j - i))) : i = j : Continue While
            End If
            If Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "@"c Then
                While j < n AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c OrElse s(j) = "#"c OrElse s(j) = "@"c OrElse s(j) = "$"c) : j += 1 : End While
                Dim w = s.Substring(i, j - i)
                t.Add(If(c = "@"c, New Tok("v"c, w.ToLowerInvariant()), New Tok(If(c = "#"c, "q"c, "i"c), w))) : i = j : Continue While
            End If
            Dim two = If(j < n, s.Substring(i, 2), "")
            If two = "<=" OrElse two = ">=" OrElse two = "<>" OrElse two = "!=" OrElse two = "!<" OrElse two = "!>" OrElse two = "||" Then
                t.Add(New Tok("o"c, If(two = "!<", ">=", If(two = "!>", "<=", two)))) : i += 2 : Continue While
            End If
            t.Add(New Tok("o"c, c.ToString())) : i += 1
        End While
        Return t
    End Function

    Shared Function Join(t As List(Of Tok), Optional a As Integer = 0, Optional b As Integer = -1) As String
        If b < 0 Then b = t.Count
        Dim sb As New StringBuilder
        For i = a To b - 1 : sb.Append(t(i).Text()).Append(" "c) : Next
        Return sb.ToString()
    End Function

    Shared Function Match(t As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To t.Count - 1
            If t(j).U = "(" Then d += 1
            If t(j).U = ")" Then d -= 1 : If d = 0 Then Return j
        Next
        Throw New Exception("Incorrect syntax: missing ')'.")
    End Function

    ' top-level pieces of t(a..b-1) separated by commas
    Shared Function Split(t As List(Of Tok), a As Integer, b As Integer) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok)), cur As New List(Of Tok), d = 0
        For i = a To b - 1
            Dim u = t(i).U
            If u = "(" Then d += 1
            If u = ")" Then d -= 1
            If u = "," AndAlso d = 0 Then r.Add(cur) : cur = New List(Of Tok) : Continue For
            cur.Add(t(i))
        Next
        If cur.Count > 0 OrElse r.Count > 0 Then r.Add(cur)
        Return r
    End Function

    Shared Function Find(t As List(Of Tok), a As Integer, ParamArray words As String()) As Integer
        Dim d = 0
        For i = a To t.Count - 1
            Dim u = t(i).U
            If u = "(" Then d += 1
            If u = ")" Then d -= 1 : If d < 0 Then Return -1
            If d = 0 AndAlso words.Contains(u) Then Return i
        Next
        Return -1
    End Function

    ' ---------- statements ----------
    Function StmtEnd(t As List(Of Tok), i As Integer, Optional cond As Boolean = False) As Integer
        Dim kind = t(i).U, nx1 = If(i + 1 < t.Count, t(i + 1).U, "")
        Dim src = kind = "SELECT", sawSet = False, d = 0, cs = 0
        If (kind = "CREATE" OrElse kind = "ALTER") AndAlso nx1 = "VIEW" Then kind = "VIEW"
        If kind = "ALTER" AndAlso nx1 = "DATABASE" Then kind = "DATABASE"
        For j = If(cond, i, i + 1) To t.Count - 1
            Dim x = t(j), u = x.U
            If u = "(" Then d += 1 : Continue For
            If u = ")" Then d -= 1 : Continue For
            If d > 0 Then Continue For
            If u = ";" Then Return j
            If x.K <> "i"c Then Continue For
            If u = "CASE" Then cs += 1 : Continue For
            If u = "END" AndAlso cs > 0 Then cs -= 1 : Continue For
            If cs > 0 Then Continue For
            If u = "VALUES" Then src = True
            If Not Starters.Contains(u) Then Continue For
            If cond Then Return j
            Dim p = t(j - 1).U, nx = If(j + 1 < t.Count, t(j + 1).U, "")
            Select Case u
                Case "SELECT"
                    If p = "UNION" OrElse p = "ALL" OrElse p = "EXCEPT" OrElse p = "INTERSECT" Then Continue For
                    If Not src AndAlso (kind = "INSERT" OrElse kind = "VIEW") Then src = True : Continue For
                Case "SET"
                    If kind = "UPDATE" AndAlso Not sawSet Then sawSet = True : Continue For
                    If kind = "DATABASE" OrElse p = "DELETE" OrElse p = "UPDATE" Then Continue For
                Case "ALTER", "DROP" : If nx = "COLUMN" OrElse nx = "CONSTRAINT" Then Continue For
                Case "DELETE", "UPDATE" : If p = "ON" Then Continue For
                Case "IF" : If nx = "EXISTS" AndAlso {"TABLE", "VIEW", "PROC", "PROCEDURE", "FUNCTION", "INDEX", "CONSTRAINT", "COLUMN"}.Contains(p) Then Continue For
            End Select
            Return j
        Next
        Return t.Count
    End Function

    ' Runs one batch; errors go to the client (or to Errors) and the next statement goes on.
    Sub RunText(sql As String, o As Tds, Optional pv As Dictionary(Of String, Object) = Nothing)
        SyncLock Gate
            Out = o
            Vars = If(pv, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase))
            Vars("@__identity") = LastId
            Dim t As List(Of Tok)
            Try
                t = Lex(sql)
            Catch ex As Exception
                Report(ex) : Return
            End Try
            Dim i = 0
            While i < t.Count
                Dim st = i
                Try
                    If i = 0 AndAlso t(0).K = "i"c AndAlso Not Starters.Contains(t(0).U) AndAlso t(0).U <> "WITH" Then
                        i = StmtEnd(t, 0)
                        ExecProc(t, 0, i)
                    Else
                        ExecOne(t, i, True)
                    End If
                Catch ex As RetEx
                    Exit While
                Catch ex As Exception
                    Report(ex)
                    If i = st Then i = StmtEnd(t, st)
                End Try
            End While
        End SyncLock
    End Sub

    Sub Report(ex As Exception)
        Dim m = ex.Message, n = 50000
        If TypeOf ex Is SqliteException Then
            m = m.Replace("SQLite Error " & CType(ex, SqliteException).SqliteErrorCode & ": ", "").Trim("'"c, "."c, " "c)
            If m.Contains("UNIQUE constraint") Then n = 2627
            If m.Contains("NOT NULL constraint") Then n = 515
            If m.Contains("FOREIGN KEY") Then n = 547
            If m.StartsWith("no such table") Then n = 208
            If m.StartsWith("no such column") Then n = 207
            If m.Contains("syntax error") Then n = 102
            Dim ae = Text.RegularExpressions.Regex.Match(m, "^(?:table|view|index|trigger) ""?(.+?)""? already exists")
            If ae.Success Then m = "There is already an object named '" & ae.Groups(1).Value & "' in the database." : n = 2714
        End If
        If Out IsNot Nothing Then Out.Err(m, n) Else Errors.Add(m)
    End Sub

    Sub Done(cmd As Integer, count As Long)
        If Out IsNot Nothing Then Out.StmtDone(cmd, If(NoCount, -1, count))
    End Sub

    Sub ExecBlock(t As List(Of Tok), i As Integer)
        While i < t.Count : ExecOne(t, i, True) : End While
    End Sub

    Sub ExecOne(t As List(Of Tok), ByRef i As Integer, run As Boolean)
        Dim u = t(i).U, nx = If(i + 1 < t.Count, t(i + 1).U, "")
        Select Case u
            Case ";", "END", "ELSE", "GO" : i += 1
            Case "BEGIN"
                If nx = "TRAN" OrElse nx = "TRANSACTION" Then
                    i += 2 : SkipName(t, i)
                    If run Then Tran("BEGIN") : Done(0, -1)
                ElseIf nx = "TRY" OrElse nx = "CATCH" Then
                    i += 2
                Else
                    i += 1
                    While i < t.Count AndAlso t(i).U <> "END" : ExecOne(t, i, run) : End While
                    i += 1
                End If
            Case "COMMIT", "ROLLBACK", "SAVE"
                i += 1
                If i < t.Count AndAlso (t(i).U = "TRAN" OrElse t(i).U = "TRANSACTION" OrElse t(i).U = "WORK") Then i += 1
                SkipName(t, i)
                ' SAVE TRANSACTION sets no savepoint here, and ROLLBACK with a savepoint name
                ' still undoes the whole transaction and resets the count to zero. SQL Server
                ' would roll back only to the savepoint.
                If run AndAlso u <> "SAVE" Then Tran(u) : Done(0, -1)
            Case "BREAK", "CONTINUE"
                i += 1
                If run Then Throw New RetEx(u)
            Case "IF", "WHILE"
                Dim c = StmtEnd(t, i + 1, True), st = i
                Do
                    Dim ok = run AndAlso Truth(t, st + 1, c)
                    i = c
                    Try
                        ExecOne(t, i, ok)
                    Catch ex As RetEx When u = "WHILE" AndAlso (Equals(ex.Value, "BREAK") OrElse Equals(ex.Value, "CONTINUE"))
                        i = c : ExecOne(t, i, False)
                        If Equals(ex.Value, "BREAK") Then Exit Do
                    End Try
                    If u = "WHILE" Then
                        If ok Then Continue Do
                        Exit Do
                    End If
                    While i < t.Count AndAlso t(i).U = ";" : i += 1 : End While
                    If i < t.Count AndAlso t(i).U = "ELSE" Then i += 1 : ExecOne(t, i, run AndAlso Not ok)
                    Exit Do
                Loop
            Case "RETURN"
                Dim j = StmtEnd(t, i)
                Dim v = If(run AndAlso j > i + 1, Eval(t, i + 1, j), Nothing)
                i = j
                If run Then Throw New RetEx(v)
            Case Else
                Dim j = If((u = "CREATE" OrElse u = "ALTER") AndAlso {"FUNCTION", "PROC", "PROCEDURE", "TRIGGER"}.Contains(nx), t.Count, StmtEnd(t, i))
                Dim st = i
                i = j
                If run Then Simple(t.GetRange(st, j - st))
        End Select
    End Sub

    Sub SkipName(t As List(Of Tok), ByRef i As Integer)
        If i < t.Count AndAlso (t(i).K = "q"c OrElse t(i).K = "v"c OrElse (t(i).K = "i"c AndAlso Not Starters.Contains(t(i).U))) Then i += 1
    End Sub

    Sub Tran(u As String)
        Select Case u
            Case "BEGIN"
                If TranCount = 0 Then Run("BEGIN")
                TranCount += 1
            Case "COMMIT"
                If TranCount = 0 Then Throw New Exception("The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                TranCount -= 1
                If TranCount = 0 Then Run("COMMIT")
            Case Else
                If TranCount = 0 Then Throw New Exception("The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                TranCount = 0 : Run("ROLLBACK")
        End Select
    End Sub

    Function Eval(t As List(Of Tok), a As Integer, b As Integer) As Object
        Return Scalar("SELECT " & Tr(t.GetRange(a, b - a)))
    End Function

    Function Truth(t As List(Of Tok), a As Integer, b As Integer) As Boolean
        Return Fx.ToLong(Scalar("SELECT CASE WHEN " & Tr(t.GetRange(a, b - a)) & " THEN 1 ELSE 0 END")) = 1
    End Function

    Sub Simple(s As List(Of Tok))
        Dim u = s(0).U
        Select Case u
            Case "SELECT", "WITH" : SelectStmt(s)
            Case "INSERT" : Insert(s)
            Case "UPDATE" : Update(s)
            Case "DELETE"
                If s.Count > 1 AndAlso s(1).U <> "FROM" Then s.Insert(1, New Tok("i"c, "FROM"))
                Done(&HC4, Run(Tr(s)))
            Case "TRUNCATE" : Run("DELETE FROM " & Tr(s.GetRange(2, s.Count - 2)))
            Case "CREATE", "ALTER", "DROP" : Ddl(s) : Done(0, -1)
            Case "DECLARE" : DoDeclare(s)
            Case "SET"
                ' Only SET NOCOUNT and variable assignment have any effect. Other options such as
                ' IDENTITY_INSERT, XACT_ABORT or DATEFORMAT are accepted and ignored.
                If s.Count > 2 AndAlso s(1).U = "NOCOUNT" Then NoCount = s(2).U = "ON"
                If s.Count > 2 AndAlso s(1).K = "v"c Then Vars(s(1).T) = Fx.Conv(VarType(s(1).T), Eval(s, 3, s.Count))
            Case "EXEC", "EXECUTE" : ExecProc(s, 1, s.Count)
            Case "BACKUP", "RESTORE" : BackRest(s) : Done(0, -1)
            ' PRINT sends no message to the client, and USE does not change the session's
            ' database, unlike SQL Server.
            Case "PRINT", "USE"
            Case Else : Throw New Exception("Incorrect syntax near '" & s(0).T & "'.")
        End Select
    End Sub

    Function VarType(v As String) As String
        Dim t As Object = Nothing
        Return If(Vars.TryGetValue(v & ":type", t), CStr(t), "sql_variant")
    End Function

    Sub DoDeclare(s As List(Of Tok))
        For Each p In Split(s, 1, s.Count)
            If p.Count < 2 Then Continue For
            Dim eq = p.FindIndex(Function(x) x.U = "=")
            Dim ty = Join(p, 1, If(eq < 0, p.Count, eq)).Replace(" ", "")
            Vars(p(0).T & ":type") = ty
            Vars(p(0).T) = If(eq < 0, Nothing, Fx.Conv(ty, Eval(p, eq + 1, p.Count)))
        Next
    End Sub

    Sub SelectStmt(s As List(Of Tok))
        Dim k = 1
        While k < s.Count AndAlso (s(k).U = "DISTINCT" OrElse s(k).U = "ALL" OrElse s(k).U = "TOP")
            k += If(s(k).U = "TOP", If(s(k + 1).U = "(", Match(s, k + 1) - k + 1, 2), 1)
        End While
        If k + 1 < s.Count AndAlso s(k).K = "v"c AndAlso s(k + 1).U = "=" Then ' SELECT @v = expr, ...
            Dim e = Find(s, k, "FROM", "WHERE", "ORDER", "GROUP", "UNION", "HAVING")
            If e < 0 Then e = s.Count
            ' each row assigns in turn (T_SETVAR), so "@v = @v + col" accumulates as in SQL Server
            Dim ps = Split(s, k, e), names = ps.Select(Function(p) p(0).T).ToList(), q = s.GetRange(0, k)
            For Each p In ps
                If q.Count > k Then q.Add(New Tok("o"c, ","))
                q.AddRange({New Tok("i"c, "T_SETVAR"), New Tok("o"c, "("), New Tok("s"c, p(0).T), New Tok("o"c, ",")})
                For Each x In p.Skip(2)
                    If x.K = "v"c AndAlso names.Contains(x.T) Then q.AddRange({New Tok("i"c, "T_VAR"), New Tok("o"c, "("), New Tok("s"c, x.T), New Tok("o"c, ")")}) Else q.Add(x)
                Next
                q.Add(New Tok("o"c, ")"))
            Next
            q.AddRange(s.GetRange(e, s.Count - e))
            Rows(Tr(q))
            Return
        End If
        Dim nm As New List(Of String), dc As New List(Of String)
        Dim rs = Rows(Tr(s), nm, dc)
        If Out Is Nothing Then Return
        Out.Result(nm, dc, rs)
        Done(&HC1, rs.Count)
    End Sub

    ' columns of a table: {name, declared type}
    Function ColsOf(schema As String, table As String) As List(Of String())
        Dim r As New List(Of String())
        For Each row In Rows("PRAGMA " & schema & ".table_info(""" & table.Replace("""", """""") & """)")
            r.Add({CStr(row(1)), If(TryCast(row(2), String), "")})
        Next
        If r.Count = 0 Then Throw New Exception("Invalid object name '" & table & "'.")
        Return r
    End Function

    ' name tokens at s(k..): returns {schema, table} after dbo/database mapping; k moves past the name
    Function TableName(s As List(Of Tok), ByRef k As Integer) As String()
        Dim st = k
        While k < s.Count AndAlso (s(k).K = "i"c OrElse s(k).K = "q"c OrElse s(k).U = ".") AndAlso Not (s(k).K = "i"c AndAlso {"VALUES", "SELECT", "SET", "WHERE", "FROM", "DEFAULT", "EXEC", "WITH", "ADD", "ALTER", "DROP", "AS", "ON"}.Contains(s(k).U))
            k += 1
        End While
        Dim n = Rewrite(s.GetRange(st, k - st)).Where(Function(x) x.U <> ".").ToList()
        ' Names starting with # go to SQLite's temp schema, which belongs to this session's own
        ' connection. So ## global temporary tables are not shared between sessions as they are in
        ' SQL Server.
        Return {If(n.Count > 1, n(n.Count - 2).T, If(n(0).T.StartsWith("#"), "temp", "main")), n(n.Count - 1).T}
    End Function

    Shared Function NeedsConv(ty As String) As Boolean
        ty = ty.ToLowerInvariant()
        Return {"int", "bit", "money", "decimal", "numeric", "float", "real", "date", "time"}.Any(Function(x) ty.Contains(x))
    End Function

    Function Wrap(ty As String, e As List(Of Tok)) As List(Of Tok)
        If Not NeedsConv(ty) Then Return e
        Dim r As New List(Of Tok) From {New Tok("i"c, "T_CONVERT"), New Tok("o"c, "("), New Tok("s"c, ty.Replace(" identity", "").Replace(" IDENTITY", "")), New Tok("o"c, ",")}
        r.AddRange(e) : r.Add(New Tok("o"c, ")"))
        Return r
    End Function

    Shared Function Q(s As String) As String
        Return """" & s.Replace("""", """""") & """"
    End Function

    Sub Insert(s As List(Of Tok))
        Dim k = If(s(1).U = "INTO", 2, 1), tn = TableName(s, k), cols = ColsOf(tn(0), tn(1))
        Dim ident = cols.FirstOrDefault(Function(c) c(1).ToUpperInvariant().Contains("IDENTITY"))
        Dim target As List(Of String())
        If k < s.Count AndAlso s(k).U = "(" Then
            Dim m = Match(s, k)
            target = Split(s, k + 1, m).Select(Function(p) If(cols.FirstOrDefault(Function(c) String.Equals(c(0), p(p.Count - 1).T, StringComparison.OrdinalIgnoreCase)), {p(p.Count - 1).T, ""})).ToList()
            k = m + 1
        Else
            target = cols.Where(Function(c) c IsNot ident).ToList()
        End If
        Dim sql = "INSERT INTO " & tn(0) & "." & Q(tn(1)) & " (" & String.Join(",", target.Select(Function(c) Q(c(0)))) & ") "
        If s(k).U = "VALUES" Then
            Dim v As New List(Of Tok) From {s(k)}, j = k + 1
            While j < s.Count AndAlso s(j).U = "("
                Dim m = Match(s, j), ps = Split(s, j + 1, m)
                If ps.Count <> target.Count Then Throw New Exception("Column name or number of supplied values does not match table definition.")
                If v.Count > 1 Then v.Add(New Tok("o"c, ","))
                v.Add(s(j))
                For i = 0 To ps.Count - 1
                    If i > 0 Then v.Add(New Tok("o"c, ","))
                    v.AddRange(Wrap(target(i)(1), ps(i)))
                Next
                v.Add(s(m)) : j = m + 1
                If j < s.Count AndAlso s(j).U = "," Then j += 1
            End While
            sql &= Tr(v)
        ElseIf s(k).U = "DEFAULT" Then
            sql = "INSERT INTO " & tn(0) & "." & Q(tn(1)) & " DEFAULT VALUES"
        Else
            sql &= Tr(s.GetRange(k, s.Count - k))
        End If
        Dim n = Run(sql)
        ' LastId changes only when the target table has an IDENTITY column. After an insert into
        ' another table, @@IDENTITY still gives the earlier value, where SQL Server gives NULL.
        If ident IsNot Nothing Then LastId = Scalar("SELECT " & Q(ident(0)) & " FROM " & tn(0) & "." & Q(tn(1)) & " WHERE rowid = last_insert_rowid()")
        Vars("@__identity") = LastId
        Done(&HC3, n)
    End Sub

    Sub Update(s As List(Of Tok))
        Dim k = 1, tn = TableName(s, k)
        If s(k).U <> "SET" Then Throw New Exception("Incorrect syntax near '" & s(k).T & "'.")
        Dim cols = ColsOf(tn(0), tn(1)), e = Find(s, k + 1, "WHERE", "FROM", "OUTPUT")
        If e < 0 Then e = s.Count
        Dim v As New List(Of Tok) From {New Tok("r"c, "UPDATE " & tn(0) & "." & Q(tn(1))), s(k)}
        For Each p In Split(s, k + 1, e)
            Dim eq = p.FindIndex(Function(x) x.U = "="), c = p(eq - 1).T
            Dim ty = cols.FirstOrDefault(Function(x) String.Equals(x(0), c, StringComparison.OrdinalIgnoreCase))
            If v.Count > 2 Then v.Add(New Tok("o"c, ","))
            v.Add(New Tok("q"c, c)) : v.Add(p(eq))
            v.AddRange(Wrap(If(ty IsNot Nothing, ty(1), ""), p.GetRange(eq + 1, p.Count - eq - 1)))
        Next
        v.AddRange(s.GetRange(e, s.Count - e))
        Done(&HC5, Run(Tr(v)))
    End Sub

    ' ---------- procedures and functions ----------
    Sub LoadFns()
        If FnVer = Ver Then Return
        FnVer = Ver
        Fns.Clear()
        For Each r In Rows("SELECT def FROM main._fn")
            Dim d = ParseRoutine(Lex(CStr(r(0))))
            Fns(d.Name) = d
            If d.Kind = "FN" Then
                Dim nm = d.Name
                Db.CreateFunction(Of Object)(nm, Function(a As Object()) CallFn(nm, a), False)
            End If
        Next
    End Sub

    Function ParseRoutine(t As List(Of Tok)) As FnDef
        Dim d As New FnDef, k = 2
        Dim isFn = t(1).U = "FUNCTION"
        Dim nm = TableName(t, k)
        d.Name = nm(1) : d.Kind = If(isFn, "FN", "P")
        Dim e = Find(t, k, "AS", "RETURNS")
        If isFn Then e = Find(t, k, "RETURNS")
        Dim ps = If(t(k).U = "(", Split(t, k + 1, Match(t, k)), Split(t, k, e))
        For Each p In ps
            If p.Count = 0 Then Continue For
            Dim eq = p.FindIndex(Function(x) x.U = "="), tend = If(eq < 0, p.Count, eq)
            If p(tend - 1).U = "OUTPUT" OrElse p(tend - 1).U = "OUT" Then tend -= 1
            d.Pars.Add({p(0).T, Join(p, If(p(1).U = "AS", 2, 1), tend).Replace(" ", "")})
            d.Defs.Add(If(eq < 0, Nothing, p.GetRange(eq + 1, p.Count - eq - 1)))
        Next
        k = e
        If isFn Then
            k += 1
            If t(k).U = "TABLE" Then
                d.Kind = "IF"
                k = Find(t, k, "RETURN") + 1
                Dim b = If(t(k).U = "(", t.GetRange(k + 1, Match(t, k) - k - 1), t.GetRange(k, t.Count - k))
                d.Body = b : Return d
            End If
            If t(k).K = "v"c Then Throw New Exception("Multi-statement table-valued functions are not supported by this server.")
            Dim a = Find(t, k, "AS", "BEGIN")
            d.RetType = Join(t, k, a).Replace(" ", "")
            k = a
        Else
            While t(k).U <> "AS" : k += 1 : End While
        End If
        If t(k).U = "AS" Then k += 1
        d.Body = t.GetRange(k, t.Count - k)
        Return d
    End Function

    Function Bind(d As FnDef, args As List(Of Object), named As Dictionary(Of String, Object)) As Dictionary(Of String, Object)
        Dim v As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For i = 0 To d.Pars.Count - 1
            Dim p = d.Pars(i), x As Object = Nothing
            If i < args.Count Then
                x = args(i)
            ElseIf named IsNot Nothing AndAlso named.ContainsKey(p(0)) Then
                x = named(p(0))
            ElseIf d.Defs(i) IsNot Nothing Then
                x = Eval(d.Defs(i), 0, d.Defs(i).Count)
            Else
                Throw New Exception("Procedure or function '" & d.Name & "' expects parameter '" & p(0) & "', which was not supplied.")
            End If
            v(p(0)) = Fx.Conv(p(1), x) : v(p(0) & ":type") = p(1)
        Next
        Return v
    End Function

    Function CallFn(name As String, a As Object()) As Object
        Dim d As FnDef = Nothing
        If Not Fns.TryGetValue(name, d) Then Throw New Exception("Cannot find either column ""dbo"" or the user-defined function or aggregate ""dbo." & name & """.")
        Dim sv = Vars, so = Out
        Try
            Vars = Bind(d, a.ToList(), Nothing) : Out = Nothing
            ExecBlock(d.Body, 0)
            Return DBNull.Value
        Catch ex As RetEx
            Return If(Fx.IsNull(ex.Value), DBNull.Value, Fx.Conv(d.RetType, ex.Value))
        Finally
            Vars = sv : Out = so
        End Try
    End Function

    Sub ExecProc(s As List(Of Tok), k As Integer, e As Integer)
        If s(k).U = "(" Then RunNested(CStr(Eval(s, k + 1, Match(s, k)))) : Return
        Dim rv As String = Nothing
        If s(k).K = "v"c AndAlso s(k + 1).U = "=" Then rv = s(k).T : k += 2
        Dim st = k
        While k < e AndAlso (s(k).K = "i"c OrElse s(k).K = "q"c OrElse s(k).U = ".") AndAlso Not (k > st AndAlso s(k - 1).U <> "." AndAlso s(k).U <> ".") : k += 1 : End While
        Dim name = s(k - 1).T, args As New List(Of Object), named As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For Each p In Split(s, k, e)
            If p.Count = 0 Then Continue For
            ' The OUTPUT marker is only dropped: values the procedure assigns to its parameters
            ' are never copied back to the caller's variables, as SQL Server would do.
            If p(p.Count - 1).U = "OUTPUT" OrElse p(p.Count - 1).U = "OUT" Then p.RemoveAt(p.Count - 1)
            Dim nm As String = Nothing
            If p.Count > 2 AndAlso p(0).K = "v"c AndAlso p(1).U = "=" Then nm = p(0).T : p = p.GetRange(2, p.Count - 2)
            Dim v = If(p.Count = 1 AndAlso (p(0).K = "i"c OrElse p(0).K = "q"c), p(0).T, Eval(p, 0, p.Count))
            If nm Is Nothing Then args.Add(v) Else named(nm) = v
        Next
        Select Case name.ToLowerInvariant()
            Case "sp_executesql"
                Dim nv As New Dictionary(Of String, Object)(named, StringComparer.OrdinalIgnoreCase)
                RunNested(CStr(args(0)), nv)
            Case "sp_rename"
                Dim o = Lex(CStr(args(0))).Where(Function(x) x.U <> ".").ToList()
                If args.Count > 2 AndAlso CStr(args(2)).ToUpperInvariant() = "COLUMN" Then
                    Run("ALTER TABLE " & Q(o(o.Count - 2).T) & " RENAME COLUMN " & Q(o(o.Count - 1).T) & " TO " & Q(CStr(args(1))))
                Else
                    Run("ALTER TABLE " & Q(o(o.Count - 1).T) & " RENAME TO " & Q(CStr(args(1))))
                    Run("DROP TRIGGER IF EXISTS " & Q("_id_" & o(o.Count - 1).T))
                    Ident("main", CStr(args(1)))
                End If
                Done(0, -1)
            Case Else
                LoadFns()
                Dim d As FnDef = Nothing
                If Not Fns.TryGetValue(name, d) OrElse d.Kind <> "P" Then Throw New Exception("Could not find stored procedure '" & name & "'.")
                Dim sv = Vars, ret As Object = 0L
                Try
                    Vars = Bind(d, args, named)
                    ExecBlock(d.Body, 0)
                Catch ex As RetEx
                    If ex.Value IsNot Nothing Then ret = ex.Value
                Finally
                    Vars = sv
                End Try
                If rv IsNot Nothing Then Vars(rv) = ret
        End Select
    End Sub

    Sub RunNested(sql As String, Optional v As Dictionary(Of String, Object) = Nothing)
        Dim sv = Vars
        Try
            Vars = If(v, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase))
            ExecBlock(Lex(sql), 0)
        Catch ex As RetEx
        Finally
            Vars = sv
        End Try
    End Sub

    ' ---------- DDL ----------
    Sub Ddl(s As List(Of Tok))
        Dim u = s(0).U, k = 1
        If u = "CREATE" AndAlso s(1).U = "OR" Then s.RemoveRange(0, 3) : s.Insert(0, New Tok("i"c, "ALTER")) : u = "ALTER"
        While {"UNIQUE", "CLUSTERED", "NONCLUSTERED"}.Contains(s(k).U) : k += 1 : End While
        Dim what = s(k).U
        Ver += 1
        Select Case what
            Case "TABLE"
                k += 1
                Dim tn = TableName(s, k)
                If u = "CREATE" Then
                    Dim parts = Split(s, k + 1, Match(s, k))
                    MakeTable(tn, parts.Where(Function(p) Not IsCons(p)).Select(AddressOf ColDef).ToList(), parts.Where(AddressOf IsCons).Select(AddressOf ConsDef).ToList())
                ElseIf u = "DROP" Then
                    For Each p In Split(s, 2, s.Count)
                        If p(0).U = "IF" Then p.RemoveRange(0, 2) : If Not TableExists(p) Then Continue For
                        Run("DROP TABLE " & Tr(p))
                    Next
                Else
                    AlterTable(tn, s, k)
                End If
            Case "VIEW"
                Dim ps = Split(s, k + 1, s.Count)
                If u = "DROP" Then
                    For Each p In ps
                        If p(0).U = "IF" Then p.RemoveRange(0, 2) : If Not TableExists(p) Then Continue For
                        Run("DROP VIEW " & Tr(p))
                    Next
                    Return
                End If
                k += 1
                Dim tn = TableName(s, k), a = Find(s, k, "AS")
                If u = "ALTER" Then Run("DROP VIEW IF EXISTS " & tn(0) & "." & Q(tn(1)))
                Run("CREATE VIEW " & tn(0) & "." & Q(tn(1)) & " " & If(a > k, "(" & Join(s, k + 1, a - 1) & ")", "") & " AS " & Tr(s.GetRange(a + 1, s.Count - a - 1)))
            Case "INDEX"
                If u = "DROP" Then
                    Dim p = s.GetRange(k + 1, s.Count - k - 1)
                    Dim o = p.FindIndex(Function(x) x.U = "ON")
                    ' IF EXISTS is always added, so dropping an index that does not exist gives no
                    ' error, unlike SQL Server.
                    Run("DROP INDEX IF EXISTS " & Q(If(o > 0, p(o - 1).T, p(p.Count - 1).T)))
                    Return
                End If
                Dim on1 = Find(s, k, "ON"), tk = on1 + 1, tn = TableName(s, tk)
                Run("CREATE " & If(s(1).U = "UNIQUE", "UNIQUE ", "") & "INDEX " & tn(0) & "." & Q(s(on1 - 1).T) & " ON " & Q(tn(1)) & " (" & Join(Clean(s.GetRange(tk + 1, Match(s, tk) - tk - 1))) & ")")
            Case "FUNCTION", "PROC", "PROCEDURE"
                If u = "DROP" Then
                    For Each p In Split(s, k + 1, s.Count)
                        If p(0).U = "IF" Then p.RemoveRange(0, 2)
                        ' Deleting a routine that does not exist changes no row and raises no
                        ' error, even without IF EXISTS, unlike SQL Server.
                        Run("DELETE FROM main._fn WHERE name = '" & p(p.Count - 1).T.Replace("'", "''") & "'")
                    Next
                    Return
                End If
                Dim t = New List(Of Tok)(s) : t(0) = New Tok("i"c, "CREATE")
                Dim d = ParseRoutine(t)
                LoadFns()
                If u = "CREATE" AndAlso Fns.ContainsKey(d.Name) Then Throw New Exception("There is already an object named '" & d.Name & "' in the database.")
                Using c = Cmd("INSERT OR REPLACE INTO main._fn VALUES (@n, @k, @d)", New Dictionary(Of String, Object) From {{"@n", d.Name}, {"@k", d.Kind}, {"@d", Join(t)}})
                    c.ExecuteNonQuery()
                End Using
                Ver += 1
            ' Statements on triggers, databases, statistics, logins and users succeed without
            ' doing anything, so T-SQL triggers are never created or fired.
            Case "DATABASE", "TRIGGER", "STATISTICS", "LOGIN", "USER"
            Case Else : Throw New Exception("Incorrect syntax near '" & s(k).T & "'.")
        End Select
    End Sub

    Function TableExists(p As List(Of Tok)) As Boolean
        Dim k = 0, tn = TableName(p, k)
        Return Scalar("SELECT count(*) FROM " & tn(0) & ".sqlite_master WHERE name = @n COLLATE NOCASE", New Dictionary(Of String, Object) From {{"@n", tn(1)}}) > 0
    End Function

    Shared Function IsCons(p As List(Of Tok)) As Boolean
        Return p.Count > 0 AndAlso p(0).K = "i"c AndAlso {"CONSTRAINT", "PRIMARY", "FOREIGN", "UNIQUE", "CHECK"}.Contains(p(0).U)
    End Function

    ' drops SQL Server storage options: CLUSTERED, WITH (...), ON [PRIMARY], TEXTIMAGE_ON, COLLATE x ...
    Shared Function Clean(p As List(Of Tok)) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0
        While i < p.Count
            Dim u = p(i).U
            If u = "CLUSTERED" OrElse u = "NONCLUSTERED" OrElse u = "ROWGUIDCOL" OrElse u = "SPARSE" Then
                i += 1
            ElseIf u = "WITH" AndAlso i + 1 < p.Count AndAlso p(i + 1).U = "(" Then
                i = Match(p, i + 1) + 1
            ElseIf (u = "ON" AndAlso i + 1 < p.Count AndAlso p(i + 1).T.ToUpperInvariant() = "PRIMARY") OrElse u = "TEXTIMAGE_ON" OrElse u = "COLLATE" Then
                i += 2
            ElseIf u = "NOT" AndAlso i + 2 < p.Count AndAlso p(i + 1).U = "FOR" Then
                i += 3
            Else
                r.Add(p(i)) : i += 1
            End If
        End While
        Return r
    End Function

    Function ConsDef(p As List(Of Tok)) As String
        Return Tr(Clean(p))
    End Function

    ' a T-SQL column definition as SQLite text: declared type kept, text columns NOCASE, IDENTITY in the type name
    Function ColDef(p As List(Of Tok)) As String
        Return ColDef(p, False)
    End Function

    Function ColDef(p As List(Of Tok), ident As Boolean) As String
        p = Clean(p)
        Dim k = 1, ty As New StringBuilder
        While k < p.Count AndAlso (p(k).K = "q"c OrElse (p(k).K = "i"c AndAlso Not {"NOT", "NULL", "DEFAULT", "CONSTRAINT", "PRIMARY", "UNIQUE", "CHECK", "REFERENCES", "IDENTITY", "FOREIGN"}.Contains(p(k).U)))
            ty.Append(If(ty.Length > 0, " ", "") & p(k).T) : k += 1
        End While
        If k < p.Count AndAlso p(k).U = "(" Then
            Dim m = Match(p, k)
            ty.Append("(" & Join(p, k + 1, m).Replace(" ", "").ToLowerInvariant().Replace("max", "-1") & ")") : k = m + 1
        End If
        Dim rest As New List(Of Tok)
        While k < p.Count
            Dim u = p(k).U
            If u = "IDENTITY" Then
                ident = True : k += 1
                ' The seed and increment in IDENTITY(seed, increment) are skipped, so numbering
                ' follows the max + 1 trigger whatever they say.
                If k < p.Count AndAlso p(k).U = "(" Then k = Match(p, k) + 1
            ElseIf u = "DEFAULT" AndAlso k + 1 < p.Count AndAlso p(k + 1).U <> "(" Then
                Dim e = k + 2
                If e < p.Count AndAlso p(e).U = "(" Then e = Match(p, e) + 1
                rest.Add(p(k)) : rest.Add(New Tok("o"c, "(")) : rest.AddRange(p.GetRange(k + 1, e - k - 1)) : rest.Add(New Tok("o"c, ")"))
                k = e
            Else
                rest.Add(p(k)) : k += 1
            End If
        End While
        If ident Then
            ty.Append(" IDENTITY")
            Dim nn = rest.FindIndex(Function(x) x.U = "NOT")
            If nn >= 0 AndAlso nn + 1 < rest.Count AndAlso rest(nn + 1).U = "NULL" Then rest.RemoveRange(nn, 2)
        End If
        Dim l = ty.ToString().ToLowerInvariant()
        Return Q(p(0).T) & " " & ty.ToString() & If(l.Contains("char") OrElse l.Contains("text"), " COLLATE NOCASE ", " ") & Tr(rest)
    End Function

    Sub MakeTable(tn As String(), cols As List(Of String), cons As List(Of String), Optional copy As List(Of String) = Nothing)
        Dim tmp = tn(0) = "temp"
        Dim body = " (" & String.Join(", ", cols.Concat(cons)) & ")"
        If copy Is Nothing Then
            Run("CREATE " & If(tmp, "TEMP ", "") & "TABLE " & If(tmp, "", tn(0) & ".") & Q(tn(1)) & body)
        Else
            Dim keep = Rows("SELECT sql FROM " & tn(0) & ".sqlite_master WHERE type = 'index' AND sql IS NOT NULL AND tbl_name = '" & tn(1).Replace("'", "''") & "' COLLATE NOCASE").Select(Function(r) CStr(r(0))).ToList()
            Dim nw = "_new_" & tn(1), lst = String.Join(",", copy.Select(AddressOf Q))
            ' keys are checked after the copy, as SQL Server checks existing rows when a key is added
            Dim fk = TranCount = 0
            If fk Then Run("PRAGMA foreign_keys=OFF")
            Run("SAVEPOINT rebuild")
            Try
                Run("CREATE TABLE " & tn(0) & "." & Q(nw) & body)
                Run("INSERT INTO " & tn(0) & "." & Q(nw) & " (" & lst & ") SELECT " & lst & " FROM " & tn(0) & "." & Q(tn(1)))
                Run("DROP TABLE " & tn(0) & "." & Q(tn(1)))
                Run("ALTER TABLE " & tn(0) & "." & Q(nw) & " RENAME TO " & Q(tn(1)))
                For Each x In keep : Run(x.Replace("CREATE INDEX ", "CREATE INDEX " & tn(0) & ".").Replace("CREATE UNIQUE INDEX ", "CREATE UNIQUE INDEX " & tn(0) & ".")) : Next
                If Rows("PRAGMA " & tn(0) & ".foreign_key_check(" & Q(tn(1)) & ")").Count > 0 Then Throw New Exception("The ALTER TABLE statement conflicted with a FOREIGN KEY constraint of table '" & tn(1) & "'.")
                Run("RELEASE rebuild")
            Catch
                Run("ROLLBACK TO rebuild") : Run("RELEASE rebuild")
                Throw
            Finally
                If fk Then Run("PRAGMA foreign_keys=ON")
            End Try
        End If
        Ident(tn(0), tn(1))
    End Sub

    ' IDENTITY columns are numbered by a trigger (next = max + 1)
    Sub Ident(schema As String, table As String)
        ' The next number comes from the rows now present, so after the highest rows or all rows
        ' are deleted, their numbers are given out again. SQL Server's identity keeps counting
        ' instead. The trigger fills only NULL, so an explicit value is accepted without SET
        ' IDENTITY_INSERT.
        Dim c = ColsOf(schema, table).FirstOrDefault(Function(x) x(1).ToUpperInvariant().Contains("IDENTITY"))
        Dim tg = Q("_id_" & table), tq = Q(table)
        Run("DROP TRIGGER IF EXISTS " & schema & "." & tg)
        If c IsNot Nothing Then Run("CREATE TRIGGER " & schema & "." & tg & " AFTER INSERT ON " & tq & " WHEN NEW." & Q(c(0)) & " IS NULL BEGIN UPDATE " & tq & " SET " & Q(c(0)) &
            " = (SELECT ifnull(max(" & Q(c(0)) & "), 0) + 1 FROM " & tq & ") WHERE rowid = NEW.rowid; END")
    End Sub

    Sub AlterTable(tn As String(), s As List(Of Tok), k As Integer)
        Dim sqlText = CStr(Scalar("SELECT sql FROM " & tn(0) & ".sqlite_master WHERE type = 'table' AND name = @n COLLATE NOCASE", New Dictionary(Of String, Object) From {{"@n", tn(1)}}))
        If sqlText Is Nothing Then Throw New Exception("Cannot find the object """ & tn(1) & """ because it does not exist or you do not have permissions.")
        Dim t = Lex(sqlText), o = t.FindIndex(Function(x) x.U = "(")
        Dim parts = Split(t, o + 1, Match(t, o))
        Dim cols = parts.Where(Function(p) Not IsCons(p)).Select(Function(p) Join(p)).ToList(), cons = parts.Where(AddressOf IsCons).Select(Function(p) Join(p)).ToList()
        Dim names = parts.Where(Function(p) Not IsCons(p)).Select(Function(p) p(0).T).ToList()
        Dim copy = New List(Of String)(names)
        ' WITH CHECK or WITH NOCHECK is stepped over. The rebuild still checks existing rows
        ' against foreign keys, so WITH NOCHECK ADD does not skip that check as it does in SQL
        ' Server.
        If s(k).U = "WITH" Then k += 2
        Dim op = s(k).U
        Dim rest = s.GetRange(k + 1, s.Count - k - 1)
        Dim idx = Function(n As String) names.FindIndex(Function(x) String.Equals(x, n, StringComparison.OrdinalIgnoreCase))
        Select Case op
            Case "ADD"
                For Each p In Split(rest, 0, rest.Count)
                    If p(0).U = "CONSTRAINT" AndAlso p.Count > 3 AndAlso p(2).U = "DEFAULT" Then
                        Dim f = p.FindIndex(Function(x) x.U = "FOR"), i = idx(p(f + 1).T)
                        If i < 0 Then Throw New Exception("Invalid column name '" & p(f + 1).T & "'.")
                        Dim dv = p.GetRange(3, f - 3)
                        If dv(0).U <> "(" Then dv.Insert(0, New Tok("o"c, "(")) : dv.Add(New Tok("o"c, ")"))
                        cols(i) &= " CONSTRAINT " & Q(p(1).T) & " DEFAULT " & Tr(dv)
                    ElseIf IsCons(p) Then
                        If p(0).U = "CONSTRAINT" AndAlso cons.Any(Function(x) Lex(x)(1).T.Equals(p(1).T, StringComparison.OrdinalIgnoreCase)) Then Throw New Exception("There is already an object named '" & p(1).T & "' in the database.")
                        cons.Add(ConsDef(p))
                    Else
                        If idx(p(0).T) >= 0 Then Throw New Exception("Column names in each table must be unique. Column name '" & p(0).T & "' in table '" & tn(1) & "' is specified more than once.")
                        cols.Add(ColDef(p)) : names.Add(p(0).T)
                    End If
                Next
            Case "ALTER"
                Dim i = idx(rest(1).T)
                If i < 0 Then Throw New Exception("Invalid column name '" & rest(1).T & "'.")
                Dim old = Lex(cols(i)), d = old.FindIndex(Function(x) x.U = "DEFAULT"), keepDef = ""
                If d >= 0 Then
                    If d >= 2 AndAlso old(d - 2).U = "CONSTRAINT" Then d -= 2
                    Dim e = old.FindIndex(d, Function(x) x.U = "(")
                    keepDef = " " & Join(old, d, Match(old, e) + 1)
                End If
                cols(i) = ColDef(rest.GetRange(1, rest.Count - 1), old.Any(Function(x) x.U = "IDENTITY")) & keepDef
            Case "DROP"
                For Each p In Split(rest, 0, rest.Count)
                    Dim isCol = p(0).U = "COLUMN"
                    If p(0).U = "CONSTRAINT" OrElse isCol Then p.RemoveAt(0)
                    If p(0).U = "IF" Then p.RemoveRange(0, 2)
                    Dim n = p(0).T
                    If isCol Then
                        Dim i = idx(n)
                        If i < 0 Then Throw New Exception("ALTER TABLE DROP COLUMN failed because column '" & n & "' does not exist in table '" & tn(1) & "'.")
                        cols.RemoveAt(i) : names.RemoveAt(i) : copy.RemoveAll(Function(x) String.Equals(x, n, StringComparison.OrdinalIgnoreCase))
                        Continue For
                    End If
                    Dim c = cons.FindIndex(Function(x) Lex(x)(1).T.Equals(n, StringComparison.OrdinalIgnoreCase))
                    If c >= 0 Then cons.RemoveAt(c) : Continue For
                    Dim found = False
                    For i = 0 To cols.Count - 1
                        Dim ct = Lex(cols(i)), j = ct.FindIndex(Function(x) x.U = "CONSTRAINT")
                        While j >= 0
                            If ct(j + 1).T.Equals(n, StringComparison.OrdinalIgnoreCase) Then
                                Dim e = j + 3
                                If e < ct.Count AndAlso ct(e).U = "(" Then e = Match(ct, e) + 1 Else e += 1
                                ct.RemoveRange(j, e - j) : cols(i) = Join(ct) : found = True : Exit While
                            End If
                            j = ct.FindIndex(j + 1, Function(x) x.U = "CONSTRAINT")
                        End While
                    Next
                    If Not found Then Throw New Exception("'" & n & "' is not a constraint. Could not drop constraint. See previous errors.")
                Next
            ' CHECK and NOCHECK CONSTRAINT are ignored, so a constraint stays enforced after
            ' NOCHECK, unlike SQL Server.
            Case "CHECK", "NOCHECK" : Return
            Case Else : Throw New Exception("Incorrect syntax near '" & s(k).T & "'.")
        End Select
        MakeTable(tn, cols, cons, copy)
    End Sub

    ' ---------- BACKUP / RESTORE as file copies ----------
    Sub BackRest(s As List(Of Tok))
        ' The backup file is a SQLite database written by VACUUM INTO, so RESTORE accepts only
        ' such copies and not SQL Server backup files. Options after the DISK value, such as WITH
        ' REPLACE or MOVE, are not read.
        Dim dbn = s(2).T, d = s.FindIndex(Function(x) x.U = "DISK")
        Dim f = CStr(Eval(s, d + 2, d + 3)).Replace("\"c, "/"c)
        Dim schema = If(String.Equals(dbn, Name, StringComparison.OrdinalIgnoreCase), "main", Q(dbn))
        If s(0).U = "BACKUP" Then
            Dim dir = Path.GetDirectoryName(Path.GetFullPath(f))
            If dir <> "" Then Directory.CreateDirectory(dir)
            If File.Exists(f) Then File.Delete(f)
            Run("VACUUM " & schema & " INTO '" & f.Replace("'", "''") & "'")
        Else
            If Not File.Exists(f) Then Throw New Exception("Cannot open backup device '" & f & "'. Operating system error 2(The system cannot find the file specified.).")
            Using src As New SqliteConnection("Data Source=" & f & ";Mode=ReadOnly;Pooling=False")
                src.Open()
                src.BackupDatabase(Db, If(schema = "main", "main", dbn), "main")
            End Using
            Ver += 1
        End If
    End Sub

    ' ---------- T-SQL expression text to SQLite ----------
    Function Tr(s As List(Of Tok)) As String
        Return Join(Rewrite(s))
    End Function

    Shared ReadOnly NoOperand As New HashSet(Of String)(("SELECT WHERE AND OR NOT THEN ELSE WHEN RETURN SET ON AS IN IS LIKE BETWEEN BY VALUES CASE TOP DISTINCT FROM HAVING " &
        "EXISTS ALL ANY SOME UNION JOIN").Split(" "c))

    Function Rewrite(src As List(Of Tok)) As List(Of Tok)
        Dim a As New List(Of Tok)(src), k = 0
        LoadFns()
        While k < a.Count
            Dim x = a(k), u = x.U, nx = If(k + 1 < a.Count, a(k + 1).U, ""), call1 = nx = "(" AndAlso x.K = "i"c
            If (u = "DBO" OrElse (x.K = "q"c AndAlso x.T.ToUpperInvariant() = "DBO")) AndAlso nx = "." Then a.RemoveRange(k, 2) : Continue While
            If (x.K = "i"c OrElse x.K = "q"c) AndAlso nx = "." AndAlso k + 2 < a.Count AndAlso a(k + 2).U = "." Then a.RemoveAt(k + 1) : Continue While
            If (u = "SYS" OrElse u = "INFORMATION_SCHEMA") AndAlso nx = "." Then
                a(k) = New Tok("q"c, If(u = "SYS", "sys_", "is_") & a(k + 2).T.ToLowerInvariant()) : a.RemoveRange(k + 1, 2) : Continue While
            End If
            If (x.K = "i"c OrElse x.K = "q"c) AndAlso nx = "." AndAlso (k = 0 OrElse a(k - 1).U <> ".") AndAlso k + 3 < a.Count AndAlso a(k + 3).U = "." Then
                If String.Equals(x.T, Name, StringComparison.OrdinalIgnoreCase) Then a(k) = New Tok("i"c, "main") Else a(k) = New Tok("q"c, x.T)
                k += 2 : Continue While
            End If
            If x.K = "v"c AndAlso Not x.T.StartsWith("@@") AndAlso Not Vars.ContainsKey(x.T) Then Throw New Exception("Must declare the scalar variable """ & x.T & """.")
            If x.K = "v"c AndAlso x.T.StartsWith("@@") Then
                Select Case x.T
                    Case "@@identity" : a(k) = New Tok("v"c, "@__identity")
                    ' changes() counts only the rows changed by the last INSERT, UPDATE or DELETE.
                    ' After a SELECT, @@ROWCOUNT does not give the number of rows read as it does
                    ' in SQL Server.
                    Case "@@rowcount" : a(k) = New Tok("r"c, "changes()")
                    Case "@@trancount" : a(k) = New Tok("n"c, TranCount.ToString())
                    ' @@ERROR is always 0 here, even right after a failed statement, whereas SQL
                    ' Server gives that statement's error number.
                    Case "@@error", "@@spid" : a(k) = New Tok("n"c, "0")
                End Select
            End If
            If u = "COLLATE" Then a.RemoveRange(k, 2) : Continue While
            If (u = "WITH" AndAlso nx = "(" AndAlso k + 2 < a.Count AndAlso {"NOLOCK", "READUNCOMMITTED", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "TABLOCK", "NOWAIT", "INDEX"}.Contains(a(k + 2).U)) Then
                a.RemoveRange(k, Match(a, k + 1) - k + 1) : Continue While
            End If
            If u = "TOP" Then
                Dim e = If(nx = "(", Match(a, k + 1), k + 1), n = a.GetRange(k + 1, e - k)
                Dim r = e + 1
                ' PERCENT and WITH TIES are dropped. TOP (10) PERCENT returns 10 rows rather than
                ' a tenth of them, and tied rows past the limit are cut.
                While r < a.Count AndAlso (a(r).U = "PERCENT" OrElse a(r).U = "WITH" OrElse a(r).U = "TIES") : r += 1 : End While
                a.RemoveRange(k, r - k)
                Dim d = 0, j = k
                While j < a.Count
                    If a(j).U = "(" Then d += 1
                    If a(j).U = ")" Then d -= 1 : If d < 0 Then Exit While
                    If d = 0 AndAlso (a(j).U = "UNION" OrElse a(j).U = "EXCEPT" OrElse a(j).U = "INTERSECT" OrElse a(j).U = ";") Then Exit While
                    j += 1
                End While
                a.Insert(j, New Tok("i"c, "LIMIT")) : a.InsertRange(j + 1, n)
                Continue While
            End If
            If call1 Then
                Dim d As FnDef = Nothing
                Select Case u
                    Case "GETDATE", "SYSDATETIME", "GETUTCDATE"
                        a.RemoveRange(k, 3) : a.Insert(k, New Tok("r"c, "strftime('%Y-%m-%d %H:%M:%f','now'" & If(u = "GETUTCDATE", "", ",'localtime'") & ")"))
                    Case "SCOPE_IDENTITY" : a.RemoveRange(k, 3) : a.Insert(k, New Tok("v"c, "@__identity"))
                    Case "ISNULL" : a(k) = New Tok("i"c, "ifnull")
                    Case "SUBSTRING" : a(k) = New Tok("i"c, "substr")
                    Case "LEFT", "RIGHT", "CHARINDEX" : a(k) = New Tok("i"c, "T_" & u)
                    Case "COUNT_BIG" : a(k) = New Tok("i"c, "count")
                    ' The value is 32 lowercase hex digits without hyphens, held as text, not the
                    ' hyphenated form of a SQL Server uniqueidentifier.
                    Case "NEWID" : a.RemoveRange(k, 3) : a.Insert(k, New Tok("r"c, "lower(hex(randomblob(16)))"))
                    Case "CAST"
                        Dim m = Match(a, k + 1), asI = -1, dp = 0
                        For j = k + 2 To m - 1
                            If a(j).U = "(" Then dp += 1
                            If a(j).U = ")" Then dp -= 1
                            If dp = 0 AndAlso a(j).U = "AS" Then asI = j
                        Next
                        Dim ty = Join(a, asI + 1, m).Replace(" ", "")
                        Dim ex = a.GetRange(k + 2, asI - k - 2)
                        a.RemoveRange(k, m - k + 1)
                        Dim r As New List(Of Tok) From {New Tok("i"c, "T_CONVERT"), New Tok("o"c, "("), New Tok("s"c, ty), New Tok("o"c, ",")}
                        r.AddRange(ex) : r.Add(New Tok("o"c, ")"))
                        a.InsertRange(k, r)
                    Case "CONVERT"
                        Dim c = Find(a, k + 2, ",")
                        Dim ty = Join(a, k + 2, c).Replace(" ", "")
                        a.RemoveRange(k + 2, c - k - 2) : a.Insert(k + 2, New Tok("s"c, ty)) : a(k) = New Tok("i"c, "T_CONVERT")
                    Case "DATEDIFF", "DATEADD", "DATEPART", "DATENAME"
                        ' DATENAME goes to the same function as DATEPART, so it gives the same
                        ' result as DATEPART for the same arguments. SQL Server gives names such
                        ' as the month name instead.
                        a(k) = New Tok("i"c, "T_" & If(u = "DATENAME", "DATEPART", u)) : a(k + 2) = New Tok("s"c, a(k + 2).T)
                    Case "YEAR", "MONTH", "DAY"
                        a(k) = New Tok("i"c, "T_DATEPART") : a.InsertRange(k + 2, {New Tok("s"c, u), New Tok("o"c, ",")})
                    Case Else
                        If Fns.TryGetValue(x.T, d) AndAlso d.Kind = "IF" Then
                            Dim m = Match(a, k + 1), args = Split(a, k + 2, m), b As New List(Of Tok) From {New Tok("o"c, "(")}
                            For Each bt In d.Body
                                Dim pi = d.Pars.FindIndex(Function(p) bt.K = "v"c AndAlso String.Equals(p(0), bt.T, StringComparison.OrdinalIgnoreCase))
                                If pi < 0 Then b.Add(bt) : Continue For
                                b.Add(New Tok("o"c, "(")) : b.AddRange(args(pi)) : b.Add(New Tok("o"c, ")"))
                            Next
                            b.Add(New Tok("o"c, ")"))
                            Dim al = m + 1 < a.Count AndAlso (a(m + 1).U = "AS" OrElse a(m + 1).K = "q"c OrElse (a(m + 1).K = "i"c AndAlso Not {"WHERE", "ORDER", "GROUP", "INNER", "LEFT", "JOIN", "ON", "UNION", "CROSS", "OUTER", "RIGHT", "FULL", "HAVING"}.Contains(a(m + 1).U)))
                            If Not al Then b.Add(New Tok("q"c, d.Name))
                            a.RemoveRange(k, m - k + 1) : a.InsertRange(k, b)
                            Continue While
                        End If
                End Select
            End If
            k += 1
        End While
        Plus(a)
        Return a
    End Function

    Shared Function IsEnd(b As Tok) As Boolean ' can this token end an operand?
        Return b.U = ")" OrElse b.K = "s"c OrElse b.K = "n"c OrElse b.K = "v"c OrElse b.K = "q"c OrElse b.K = "x"c OrElse b.K = "r"c OrElse (b.K = "i"c AndAlso Not NoOperand.Contains(b.U))
    End Function

    ' T-SQL "+" becomes T_ADD(left, right), which concatenates text and adds numbers
    Sub Plus(a As List(Of Tok))
        Do
            Dim p = -1
            For i = 1 To a.Count - 2
                If a(i).U <> "+" Then Continue For
                If IsEnd(a(i - 1)) Then p = i : Exit For
            Next
            If p < 0 Then Return
            ' left operand
            Dim l = p - 1
            Do
                If a(l).U = ")" Then
                    Dim d = 0
                    For j = l To 0 Step -1
                        If a(j).U = ")" Then d += 1
                        If a(j).U = "(" Then d -= 1 : If d = 0 Then l = j : Exit For
                    Next
                    If l > 0 AndAlso (a(l - 1).K = "i"c AndAlso Not NoOperand.Contains(a(l - 1).U)) Then l -= 1
                ElseIf a(l).U = "END" Then
                    Dim d = 0
                    For j = l To 0 Step -1
                        If a(j).U = "END" Then d += 1
                        If a(j).U = "CASE" Then d -= 1 : If d = 0 Then l = j : Exit For
                    Next
                End If
                If l >= 2 AndAlso a(l - 1).U = "." Then l -= 2 : Continue Do
                If l >= 2 AndAlso (a(l - 1).U = "*" OrElse a(l - 1).U = "/" OrElse a(l - 1).U = "%") Then l -= 2 : Continue Do
                If l >= 1 AndAlso a(l - 1).U = "-" Then
                    If l >= 2 AndAlso IsEnd(a(l - 2)) Then l -= 2 Else l -= 1
                    Continue Do
                End If
                Exit Do
            Loop
            ' right operand
            Dim r = p + 1
            Do
                While a(r).U = "-" OrElse a(r).U = "+" OrElse a(r).U = "~" : r += 1 : End While
                If a(r).U = "(" Then
                    r = Match(a, r)
                ElseIf a(r).U = "CASE" Then
                    Dim d = 0
                    For j = r To a.Count - 1
                        If a(j).U = "CASE" Then d += 1
                        If a(j).U = "END" Then d -= 1 : If d = 0 Then r = j : Exit For
                    Next
                ElseIf r + 1 < a.Count AndAlso a(r + 1).U = "(" AndAlso (a(r).K = "i"c OrElse a(r).K = "q"c) Then
                    r = Match(a, r + 1)
                End If
                If r + 2 < a.Count AndAlso a(r + 1).U = "." Then r += 2 : Continue Do
                If r + 2 < a.Count AndAlso (a(r + 1).U = "*" OrElse a(r + 1).U = "/" OrElse a(r + 1).U = "%") Then r += 2 : Continue Do
                Exit Do
            Loop
            Dim lt = a.GetRange(l, p - l), rt = a.GetRange(p + 1, r - p)
            a.RemoveRange(l, r - l + 1)
            Dim n As New List(Of Tok) From {New Tok("i"c, "T_ADD"), New Tok("o"c, "(")}
            n.AddRange(lt) : n.Add(New Tok("o"c, ",")) : n.AddRange(rt) : n.Add(New Tok("o"c, ")"))
            a.InsertRange(l, n)
        Loop
    End Sub
End Class
