' Stand-in for Microsoft SQL Server Compact (not the vendor's code): turns the SQL Server Compact dialect that the
' program sends into SQLite's. A small tokenizer keeps string literals whole; only these forms change:
' identity keys, column types, ALTER TABLE ... ALTER/ADD COLUMN, @@IDENTITY, TOP, CONVERT/CAST, isnull, len,
' "Delete T" without FROM, N'..' literals, string "+", numeric "/", ORDER BY a select-list name and coalesce/isnull
' of text and a number.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Friend Class Tok
        Public T As String, K As Char, Sp As Boolean, Typ As Char, Kids As List(Of Tok)
    End Class

    Friend Module Translator
        Private Const RI As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
        Private ReadOnly Seps As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "select", "from", "where", "and", "or", "not", "on", "as", "when", "then", "else", "end", "case", "order", "group",
            "by", "having", "set", "values", "in", "like", "between", "is", "join", "inner", "left", "right", "outer", "full",
            "cross", "union", "all", "distinct", "into", "update", "delete", "insert", "limit", "asc", "desc", "exists",
            "collate", ",", ";", "=", "<", ">", "<>", "<=", ">=", "!="}
        Private ReadOnly StrFn As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "substring", "substr", "replace", "ltrim", "rtrim", "trim", "upper", "lower"}
        Private ReadOnly Cache As New Dictionary(Of String, Tuple(Of Long, Dictionary(Of String, String)))

        Function Translate(ByVal sql As String, ByVal db As SqliteConnection) As String
            Dim m = Regex.Match(If(sql, ""), "^\s*alter\s+table\s+(\S+)\s+(alter\s+column|add\s+column|add|drop\s+column)\s+(\S+)(.*)$", RI)
            If m.Success Then Return Alter(db, Bare(m.Groups(1).Value), m.Groups(2).Value.ToLowerInvariant(), Bare(m.Groups(3).Value), m.Groups(4).Value)
            Dim L = Lex(sql)
            Fix(L, db)
            Return Emit(L)
        End Function

        ' Tokens, with each parenthesised part as one group token.
        Function Lex(ByVal s As String) As List(Of Tok)
            Dim root As New List(Of Tok), cur = root, stack As New Stack(Of List(Of Tok)), i = 0, sp = False
            While i < s.Length
                Dim c = s(i), j = i + 1, k = "p"c
                If Char.IsWhiteSpace(c) Then
                    sp = True : i += 1 : Continue While
                End If
                If c = "'"c OrElse (c = "N"c OrElse c = "n"c) AndAlso j < s.Length AndAlso s(j) = "'"c Then
                    If c <> "'"c Then i += 1 : j += 1
                    While j < s.Length AndAlso (s(j) <> "'"c OrElse j + 1 < s.Length AndAlso s(j + 1) = "'"c)
                        j += If(s(j) = "'"c, 2, 1)
                    End While
                    j = Math.Min(j + 1, s.Length) : k = "s"c
                ElseIf c = "["c OrElse c = """"c Then
                    j = s.IndexOf(If(c = "["c, "]"c, """"c), j) + 1
                    If j = 0 Then j = s.Length
                    k = "w"c
                ElseIf Char.IsDigit(c) OrElse c = "."c AndAlso j < s.Length AndAlso Char.IsDigit(s(j)) Then
                    While j < s.Length AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c)
                        j += 1
                    End While
                    k = "n"c
                ElseIf Char.IsLetter(c) OrElse "_@#$".IndexOf(c) >= 0 Then
                    While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse "_@#$".IndexOf(s(j)) >= 0)
                        j += 1
                    End While
                    k = "w"c
                ElseIf j < s.Length AndAlso {"<>", "<=", ">=", "!=", "||"}.Contains(s.Substring(i, 2)) Then
                    j += 1
                End If
                Dim t As New Tok With {.T = s.Substring(i, j - i), .K = k, .Sp = sp}
                If k = "n"c Then t.Typ = If(t.T.Contains("."), "r"c, "i"c)
                If k = "s"c Then t.Typ = "s"c
                sp = False
                If t.T = "(" Then
                    Dim g As New Tok With {.K = "g"c, .Sp = t.Sp, .Kids = New List(Of Tok)}
                    cur.Add(g) : stack.Push(cur) : cur = g.Kids
                ElseIf t.T = ")" AndAlso stack.Count > 0 Then
                    cur = stack.Pop()
                Else
                    cur.Add(t)
                End If
                i = j
            End While
            Return root
        End Function

        Function Emit(ByVal L As List(Of Tok)) As String
            Dim b As New Text.StringBuilder
            For Each t In L
                If t.Sp AndAlso b.Length > 0 Then b.Append(" "c)
                b.Append(If(t.K = "g"c, "(" & Emit(t.Kids) & ")", t.T))
            Next
            Return b.ToString()
        End Function

        Private Function Wd(ByVal L As List(Of Tok), ByVal i As Integer, ByVal ParamArray w() As String) As Boolean
            Return i >= 0 AndAlso i < L.Count AndAlso L(i).K = "w"c AndAlso w.Contains(L(i).T.ToLowerInvariant())
        End Function

        Private Function Split(ByVal L As List(Of Tok), ByVal sep As String) As List(Of List(Of Tok))
            Dim r As New List(Of List(Of Tok)) From {New List(Of Tok)}
            For Each t In L
                If (t.K = "p"c OrElse t.K = "w"c) AndAlso t.T.Equals(sep, StringComparison.OrdinalIgnoreCase) Then r.Add(New List(Of Tok)) Else r.Last().Add(t)
            Next
            Return r
        End Function

        Private Function W(ByVal s As String) As Tok
            Return New Tok With {.T = s, .K = If(Char.IsLetterOrDigit(s(0)), If(Char.IsDigit(s(0)), "n"c, "w"c), "p"c), .Sp = True}
        End Function

        Private Function Bare(ByVal s As String) As String
            Return s.Trim().Trim("["c, "]"c, """"c)
        End Function

        Private Sub Fix(ByVal L As List(Of Tok), ByVal db As SqliteConnection)
            For Each t In L
                If t.K = "g"c Then Fix(t.Kids, db)
            Next
            Dim i = 0
            While i < L.Count
                Dim t = L(i), n = t.T?.ToLowerInvariant()
                If n = "top" AndAlso Wd(L, i - 1, "select", "distinct", "all") AndAlso i + 1 < L.Count Then
                    ' TOP(n) / TOP n becomes LIMIT n at the end of the same SELECT (its statement or subquery)
                    Dim cnt = If(L(i + 1).K = "g"c, Emit(L(i + 1).Kids).Trim(), L(i + 1).T)
                    L.RemoveRange(i, 2)
                    If i < L.Count Then L(i).Sp = True
                    Dim e = L.FindIndex(i, Function(x) x.T = ";")
                    L.InsertRange(If(e < 0, L.Count, e), {W("LIMIT"), W(cnt)})
                    Continue While
                ElseIf t.K = "w"c AndAlso i + 1 < L.Count AndAlso L(i + 1).K = "g"c Then
                    Dim r As Tok = Nothing, a = Split(L(i + 1).Kids, If(n = "cast", "as", ","))
                    If (n = "convert" OrElse n = "cast") AndAlso a.Count >= 2 Then
                        r = If(n = "cast", CastTo(a(0), a(1)), CastTo(a(1), a(0)))
                        r.Sp = t.Sp : L(i) = r : L.RemoveAt(i + 1)
                    ElseIf (n = "coalesce" OrElse n = "isnull") AndAlso {"s"c, "n"c}.All(Function(k) a.Exists(Function(x) Kind(x, db) = k)) Then
                        ' Text and number together take the number's type (SQL Server's type precedence): text
                        ' converted, so that it compares and adds as a number (SQLite would keep it text).
                        If n = "isnull" Then t.T = "ifnull"
                        L(i) = New Tok With {.K = "g"c, .Sp = t.Sp, .Typ = "r"c, .Kids = Lex("CAST(" & t.T & "(" & Emit(L(i + 1).Kids) & ") AS NUMERIC)")}
                        L.RemoveAt(i + 1)
                    ElseIf n = "isnull" Then
                        t.T = "ifnull"
                    ElseIf n = "len" Then
                        t.T = "length"
                    End If
                ElseIf n = "@@identity" Then
                    t.T = "last_insert_rowid()"
                ElseIf t.K = "w"c AndAlso n.StartsWith("@") Then
                    t.T = n ' parameter names match whatever their case, as in SQL Server Compact (bound in lower case)
                ElseIf n = "delete" AndAlso i + 1 < L.Count AndAlso L(i + 1).K = "w"c AndAlso Not Wd(L, i + 1, "from") Then
                    L.Insert(i + 1, W("FROM"))
                End If
                i += 1
            End While
            If Wd(L, 0, "create") AndAlso Wd(L, 1, "table") AndAlso L.Count > 3 AndAlso L(3).K = "g"c Then
                L(3).Kids = Lex(String.Join(",", Split(L(3).Kids, ",").Select(Function(d) Item(Emit(d)))))
            End If
            ' ORDER BY a bare name means the select list's column of that name (X.name) before any other.
            Dim kw = Function(w As String) L.FindIndex(Function(x) x.K = "w"c AndAlso x.T.Equals(w, StringComparison.OrdinalIgnoreCase))
            Dim fr = kw("from"), ob = kw("order")
            If Wd(L, 0, "select") AndAlso fr > 0 AndAlso ob > fr AndAlso Wd(L, ob + 1, "by") AndAlso kw("union") < 0 Then
                For Each it In Split(L.GetRange(1, fr - 1), ",").Where(Function(x) x.Count = 3 AndAlso x(1).T = ".")
                    For k = ob + 2 To L.Count - 1
                        If L(k).K = "w"c AndAlso L(k).T.Equals(it(2).T, StringComparison.OrdinalIgnoreCase) AndAlso L(k - 1).T <> "." AndAlso (k + 1 = L.Count OrElse L(k + 1).T <> ".") Then L(k).T = it(0).T & "." & it(2).T
                    Next
                Next
            End If
            Ops(L, db)
        End Sub

        ' CONVERT(type, x) / CAST(x AS type) in SQLite's terms, as one group token that knows its type.
        Private Function CastTo(ByVal x As List(Of Tok), ByVal ty As List(Of Tok)) As Tok
            Dim e = Emit(x), n = If(ty.Count > 0, ty(0).T.ToLowerInvariant(), ""), s = 0, typ = "s"c, r As String
            If ty.Count > 1 AndAlso ty(1).K = "g"c Then
                Dim a = Split(ty(1).Kids, ",")
                If a.Count > 1 Then Integer.TryParse(Emit(a(1)).Trim(), s)
            End If
            If n.Contains("char") OrElse n.Contains("text") Then
                r = "CAST(" & e & " AS TEXT)"
            ElseIf n.Contains("int") Then
                r = "CAST(" & e & " AS INTEGER)" : typ = "i"c
            ElseIf n = "numeric" OrElse n = "decimal" OrElse n = "money" Then
                If s = 0 Then r = "CAST(round(" & e & ") AS INTEGER)" : typ = "i"c Else r = "round(CAST(" & e & " AS REAL)," & s & ")" : typ = "r"c
            ElseIf n = "float" OrElse n = "real" Then
                r = "CAST(" & e & " AS REAL)" : typ = "r"c
            ElseIf n = "bit" Then
                r = "CASE WHEN upper(" & e & ")='TRUE' THEN 1 WHEN upper(" & e & ")='FALSE' THEN 0 ELSE CAST(" & e & " AS REAL)<>0 END" : typ = "i"c
            Else
                r = e : typ = " "c
            End If
            Return New Tok With {.K = "g"c, .Kids = Lex(r), .Typ = typ}
        End Function

        ' One item of a CREATE TABLE list: a column's type gets the CE_ prefix (keeps SQLite's affinity, leaves the
        ' value types to this library), identity keys become auto-increment integer keys, text compares without case.
        Private Function Item(ByVal d As String) As String
            Dim m = Regex.Match(d, "^\s*(\S+)\s*(.*)$", RI)
            If Regex.IsMatch(m.Groups(1).Value, "^(constraint|primary|unique|foreign|check)$", RI) Then Return d
            Return m.Groups(1).Value & " " & ColDef(m.Groups(2).Value)
        End Function

        Private Function ColDef(ByVal d As String) As String
            Dim m = Regex.Match(d, "^\s*(\w+)\s*(\(\s*(\w+)\s*(,\s*\d+\s*)?\))?\s*(.*)$", RI)
            If Not m.Success Then Return d
            Dim ty = m.Groups(1).Value.ToUpperInvariant(), rest = m.Groups(5).Value.Trim()
            Dim id = Regex.Match(rest, "^identity\s*(\([^)]*\))?", RI)
            If id.Success Then
                rest = rest.Substring(id.Length)
                If Regex.IsMatch(rest, "primary\s+key", RI) Then Return "INTEGER PRIMARY KEY AUTOINCREMENT " & Regex.Replace(rest, "primary\s+key", "", RI).Trim()
            End If
            Dim args = If(m.Groups(2).Success AndAlso Not m.Groups(3).Value.Equals("max", StringComparison.OrdinalIgnoreCase), Regex.Replace(m.Groups(2).Value, "\s", ""), "")
            Return "CE_" & ty & args & If(Regex.IsMatch(ty, "CHAR|TEXT"), " COLLATE NOCASE ", " ") & rest
        End Function

        ' ALTER TABLE: DROP and plain ADD COLUMN run as they are; ALTER COLUMN, and ADD COLUMN of a key or NOT NULL
        ' column, rebuild the table (SQLite cannot change a column in place); an unchanged column is left alone.
        Private Function Alter(ByVal db As SqliteConnection, ByVal t As String, ByVal op As String, ByVal c As String, ByVal d As String) As String
            If op.StartsWith("drop") Then Return "ALTER TABLE """ & t & """ DROP COLUMN """ & c & """"
            d = ColDef(d)
            Dim add = op.StartsWith("add")
            If add AndAlso Not Regex.IsMatch(d, "primary\s+key|not\s+null|unique", RI) Then Return "ALTER TABLE """ & t & """ ADD COLUMN """ & c & """ " & d
            Dim real As String = Nothing, old As String = Nothing
            Using k = db.CreateCommand()
                k.CommandText = "SELECT name, sql FROM sqlite_master WHERE type='table' AND name=@t COLLATE NOCASE"
                k.Parameters.Add(New SqliteParameter("@t", t))
                Using r = k.ExecuteReader()
                    If r.Read() Then real = r.GetString(0) : old = r.GetString(1)
                End Using
            End Using
            If old Is Nothing Then Throw New SqlCeException("The specified table does not exist. [ " & t & " ]")
            Dim items = Split(Lex(old).First(Function(x) x.K = "g"c).Kids, ",").Select(Function(x) Emit(x).Trim()).ToList()
            Dim cols = items.Where(Function(x) Not Regex.IsMatch(x, "^(constraint|primary|unique|foreign|check)\b", RI)).Select(Function(x) """" & Bare(Lex(x)(0).T) & """").ToList()
            Dim i = items.FindIndex(Function(x) Bare(Lex(x)(0).T).Equals(c, StringComparison.OrdinalIgnoreCase))
            Dim item = """" & c & """ " & d
            If add Then
                If i >= 0 Then Throw New SqlCeException("The column already exists. [ Column name = " & c & " ]")
                items.Add(item)
            Else
                If i < 0 Then Throw New SqlCeException("The column name is not valid. [ Node name (if any) = ,Column name = " & c & " ]")
                Dim norm = Function(x As String) Regex.Replace(x, "[\s""\[\]]", "").ToUpperInvariant()
                If norm(items(i)) = norm(item) Then Return "SELECT 0 WHERE 0"
                items(i) = item
            End If
            Dim cl = String.Join(",", cols)
            Using k = db.CreateCommand()
                k.CommandText = "BEGIN IMMEDIATE; DROP TABLE IF EXISTS ce_rebuild; CREATE TABLE ce_rebuild (" & String.Join(", ", items) & "); INSERT INTO ce_rebuild (" & cl & ") SELECT " & cl &
                    " FROM """ & real & """; DROP TABLE """ & real & """; ALTER TABLE ce_rebuild RENAME TO """ & real & """; COMMIT"
                Try
                    k.ExecuteNonQuery()
                Catch
                    k.CommandText = "ROLLBACK"
                    Try : k.ExecuteNonQuery() : Catch : End Try
                    Throw
                End Try
            End Using
            Return "SELECT 0 WHERE 0"
        End Function

        ' Operators of one level: "/" divides as numbers do in SQL Server Compact's numeric type (not as integers,
        ' unless both sides are integers); "+" joins text when a term is text and none is a number.
        Private Sub Ops(ByVal L As List(Of Tok), ByVal db As SqliteConnection)
            Dim o As New List(Of Tok), part As New List(Of Tok)
            For i = 0 To L.Count
                If i = L.Count OrElse L(i).K <> "s"c AndAlso L(i).K <> "g"c AndAlso Seps.Contains(L(i).T) Then
                    o.AddRange(Seg(part, db)) : part = New List(Of Tok)
                    If i < L.Count Then o.Add(L(i))
                Else
                    part.Add(L(i))
                End If
            Next
            L.Clear() : L.AddRange(o)
        End Sub

        Private Function Seg(ByVal s As List(Of Tok), ByVal db As SqliteConnection) As List(Of Tok)
            Dim bin = Function(k As Integer) k > 0 AndAlso s(k).K = "p"c AndAlso "+-*/%".Contains(s(k).T) AndAlso s(k - 1).K <> "p"c
            For k = s.Count - 2 To 1 Step -1
                If s(k).T = "/" AndAlso bin(k) AndAlso Not (IsInt(s(k - 1), db) AndAlso IsInt(s(k + 1), db)) Then s.InsertRange(k, {W("*"), W("1.0")})
            Next
            Dim terms As New List(Of List(Of Tok)) From {New List(Of Tok)}
            Dim minus = False
            For k = 0 To s.Count - 1
                If bin(k) AndAlso s(k).T = "+" Then
                    terms.Add(New List(Of Tok))
                Else
                    If bin(k) AndAlso s(k).T = "-" Then minus = True
                    terms.Last().Add(s(k))
                End If
            Next
            If terms.Count = 1 OrElse minus Then Return s
            Dim ks = terms.Select(Function(x) Kind(x, db)).ToList()
            If ks.Contains("n"c) OrElse Not ks.Contains("s"c) Then Return s
            Dim r As New List(Of Tok)
            For Each x In terms
                If r.Count > 0 Then r.Add(W("||"))
                If x.Exists(Function(y) y.K = "p"c AndAlso "*/%".Contains(y.T)) Then r.Add(New Tok With {.K = "g"c, .Kids = x, .Sp = True}) Else r.AddRange(x)
            Next
            Return r
        End Function

        Private Function IsInt(ByVal t As Tok, ByVal db As SqliteConnection) As Boolean
            Return t.Typ = "i"c OrElse t.K = "w"c AndAlso ColType(db, t.T).Contains("INT")
        End Function

        ' Kind of a "+" term as SQL Server Compact types it: "s" text, "n" number, "?" not known (a parameter, an alias).
        Private Function Kind(ByVal t As List(Of Tok), ByVal db As SqliteConnection) As Char
            If t.Count = 0 Then Return "?"c
            Dim a = t(0)
            If t.Exists(Function(x) x.K = "p"c AndAlso "*/%".Contains(x.T)) Then Return "n"c
            If t.Count = 1 Then
                If a.Typ = "s"c Then Return "s"c
                If a.Typ = "i"c OrElse a.Typ = "r"c Then Return "n"c
                If a.K = "g"c Then
                    If a.Kids.Exists(Function(x) x.T = "||") Then Return "s"c
                    If a.Kids.Exists(Function(x) x.K = "p"c AndAlso "+-".Contains(x.T)) Then Return "?"c
                    Return Kind(a.Kids, db)
                End If
                If a.K <> "w"c Then Return "?"c
                Dim ty = ColType(db, a.T)
                Return If(ty = "", "?"c, If(Regex.IsMatch(ty, "CHAR|TEXT"), "s"c, "n"c))
            End If
            If t.Count = 2 AndAlso a.K = "w"c AndAlso t(1).K = "g"c Then
                Dim n = a.T.ToLowerInvariant()
                If StrFn.Contains(n) Then Return "s"c
                If {"sum", "count", "avg", "abs", "round", "floor", "ceiling", "length"}.Contains(n) Then Return "n"c
                If Not {"coalesce", "ifnull", "nullif", "min", "max"}.Contains(n) Then Return "?"c
                Dim ks = Split(t(1).Kids, ",").Select(Function(x) Kind(x, db)).ToList()
                Return If(ks.Contains("n"c), "n"c, If(ks.Contains("s"c), "s"c, "?"c))
            End If
            Return If(t.Count = 3 AndAlso t(1).T = ".", Kind(t.GetRange(2, 1), db), "?"c)
        End Function

        ' Declared type of a column of any table in the file (the program's column names are unique), "" if unknown.
        Private Function ColType(ByVal db As SqliteConnection, ByVal col As String) As String
            If col.StartsWith("@") Then Return ""
            Dim ver As Long, e As Tuple(Of Long, Dictionary(Of String, String)) = Nothing
            Using c = db.CreateCommand()
                c.CommandText = "PRAGMA schema_version"
                ver = CLng(c.ExecuteScalar())
            End Using
            SyncLock Cache
                If Not Cache.TryGetValue(db.ConnectionString, e) OrElse e.Item1 <> ver Then
                    Dim m As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                    Using c = db.CreateCommand()
                        c.CommandText = "SELECT p.name, p.type FROM sqlite_master s, pragma_table_info(s.name) p WHERE s.type='table'"
                        Using r = c.ExecuteReader()
                            While r.Read()
                                m(CStr(r.GetValue(0))) = CStr(r.GetValue(1)).ToUpperInvariant()
                            End While
                        End Using
                    End Using
                    e = Tuple.Create(ver, m)
                    Cache(db.ConnectionString) = e
                End If
            End SyncLock
            Dim ty As String = Nothing
            Return If(e.Item2.TryGetValue(Bare(col), ty), ty, "")
        End Function
    End Module

End Namespace
