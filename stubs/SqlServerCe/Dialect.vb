' Stand-in for Microsoft SQL Server Compact (not the vendor's code): file paths, values and error wording for the
' SQLite files behind the SqlCe classes.
Imports System.Globalization
Imports System.IO
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Friend Module Dialect
        Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
        ' SQLCE_TRACE=1 in the environment writes every translated statement and error to stderr.
        Friend ReadOnly Tracing As Boolean = Environment.GetEnvironmentVariable("SQLCE_TRACE") <> ""

        ' "Data Source=x\y.kdb;Password=..." gives a full path here: '\' turns into '/', a relative path is taken from
        ' the current directory, and an existing file whose name differs only in case is used.
        Function FilePath(ByVal connectionString As String) As String
            Dim f = ""
            For Each part In If(connectionString, "").Split(";"c)
                Dim i = part.IndexOf("="c)
                If i > 0 AndAlso part.Substring(0, i).Replace(" ", "").Equals("datasource", StringComparison.OrdinalIgnoreCase) Then f = part.Substring(i + 1).Trim().Trim(""""c, "'"c)
            Next
            If f = "" Then Return ""
            f = Path.GetFullPath(f.Replace("\"c, "/"c))
            Dim d = Path.GetDirectoryName(f)
            If Not File.Exists(f) AndAlso Directory.Exists(d) Then
                For Each g In Directory.GetFiles(d)
                    If String.Equals(Path.GetFileName(g), Path.GetFileName(f), StringComparison.OrdinalIgnoreCase) Then Return g
                Next
            End If
            Return f
        End Function

        Sub MustExist(ByVal f As String)
            If Not File.Exists(f) Then Throw New SqlCeException("The database file cannot be found. Check the path to the database. [ File name = " & f & " ]")
        End Sub

        ' Opens (a missing file is created empty) and reads the header, so a file that is not a database fails here.
        Function OpenFile(ByVal f As String) As SqliteConnection
            If f = "" OrElse Not Directory.Exists(Path.GetDirectoryName(f)) Then Throw New SqlCeException("The path is not valid. Check the directory for the database. [ Path = " & f & " ]")
            Dim db As New SqliteConnection("Data Source=" & f & ";Version=3;Default Timeout=30")
            Try
                db.Open()
                Using c = db.CreateCommand()
                    c.CommandText = "PRAGMA schema_version"
                    c.ExecuteScalar()
                End Using
                Return db
            Catch ex As SqliteException
                db.Dispose()
                Throw Wrap(ex, f)
            End Try
        End Function

        ' SQLite's message in the words of SQL Server Compact where the program looks at them.
        Function Wrap(ByVal ex As SqliteException, ByVal f As String) As SqlCeException
            Dim m = ex.Message.Split(ChrW(10)).Last().Trim()
            Dim l = m.ToLowerInvariant()
            If Tracing Then Console.Error.WriteLine("SqlCe! " & m)
            If l.StartsWith("no such table: ") Then
                m = "The specified table does not exist. [ " & m.Substring(15) & " ]"
            ElseIf l.StartsWith("no such column: ") Then
                Dim c = m.Substring(16), i = c.LastIndexOf("."c)
                m = "The column name is not valid. [ Node name (if any) = " & If(i < 0, "", c.Substring(0, i)) & ",Column name = " & c.Substring(i + 1) & " ]"
            ElseIf l.Contains("not a database") OrElse l.Contains("malformed") OrElse l.Contains("corrupt") Then
                m = "The database file may be corrupted. Run the repair utility to check the database file. [ Database name = " & f & " ]"
            ElseIf l.Contains("readonly") OrElse l.Contains("unable to open") Then
                m = "Access to the database file is not allowed. [ File name = " & f & " ]"
            ElseIf l.Contains("locked") OrElse l.Contains("busy") Then
                m = "SQL Server Compact timed out waiting for a lock. [ " & m & " ]"
            ElseIf l.Contains("already exists") Then
                m = "The specified table already exists. [ " & m.Split(" "c)(1) & " ]"
            ElseIf l.Contains("syntax error") Then
                m = "There was an error parsing the query. [ " & m & " ]"
            End If
            Return New SqlCeException(m, ex)
        End Function

        ' Parameter values: Nothing is NULL; a string holding a plain whole number is bound as that number, so that it
        ' compares with numbers as SQL Server Compact converts it (text columns turn it back into the same text).
        Function Bind(ByVal v As Object) As Object
            If v Is Nothing Then Return DBNull.Value
            Dim n As Long
            If TypeOf v Is String AndAlso CStr(v).Length < 19 AndAlso Long.TryParse(CStr(v), NumberStyles.AllowLeadingSign, Inv, n) AndAlso n.ToString(Inv) = CStr(v) Then Return n
            If TypeOf v Is Decimal Then Return CDbl(v)
            Return v
        End Function

        ' The .NET type for a declared column type; for an expression (no declared type) the type of its values.
        Function ColumnType(ByVal decl As String, ByVal rows As List(Of Object()), Optional ByVal i As Integer = 0) As Type
            Dim d = If(decl, "").ToLowerInvariant()
            If d = "" Then
                Dim t As Type = Nothing
                If rows IsNot Nothing Then
                    For Each r In rows
                        Dim v = r(i)
                        If v Is DBNull.Value Then Continue For
                        Dim u = v.GetType()
                        If t Is Nothing OrElse t Is GetType(Long) AndAlso u Is GetType(Double) Then
                            t = u
                        ElseIf t IsNot u AndAlso Not (t Is GetType(Double) AndAlso u Is GetType(Long)) Then
                            t = GetType(String)
                        End If
                    Next
                End If
                Return If(t, If(rows Is Nothing, Nothing, GetType(String)))
            End If
            If d.StartsWith("integer") OrElse d.Contains("bigint") Then Return GetType(Long)
            If d.Contains("smallint") Then Return GetType(Short)
            If d.Contains("tinyint") Then Return GetType(Byte)
            If d.Contains("int") Then Return GetType(Integer)
            If d.Contains("numeric") OrElse d.Contains("decimal") OrElse d.Contains("money") Then Return GetType(Decimal)
            If d.Contains("float") OrElse d.Contains("real") OrElse d.Contains("double") Then Return GetType(Double)
            If d.Contains("bit") Then Return GetType(Boolean)
            If d.Contains("date") OrElse d.Contains("time") Then Return GetType(DateTime)
            If d.Contains("binary") OrElse d.Contains("image") OrElse d.Contains("blob") Then Return GetType(Byte())
            Return GetType(String)
        End Function

        ' One value of the current row, converted to t when given; NULL (or a value that does not convert) is DBNull.
        Function Value(ByVal r As SqliteDataReader, ByVal i As Integer, ByVal t As Type) As Object
            Dim v As Object
            Try
                v = r.GetValue(i)
            Catch
                Return DBNull.Value
            End Try
            Return Convert(v, t)
        End Function

        Function Convert(ByVal v As Object, ByVal t As Type) As Object
            If t Is Nothing OrElse v Is DBNull.Value OrElse v.GetType() Is t Then Return v
            Try
                If t Is GetType(Byte()) Then Return Text.Encoding.UTF8.GetBytes(v.ToString())
                If t Is GetType(String) AndAlso TypeOf v Is Double Then Return CDbl(v).ToString("R", Inv)
                If t Is GetType(Boolean) AndAlso TypeOf v Is String Then Return CStr(v).Trim().ToLowerInvariant() = "true" OrElse CStr(v).Trim() = "1"
                Return System.Convert.ChangeType(v, t, Inv)
            Catch
                Return DBNull.Value
            End Try
        End Function

        ' Fills a DataTable as a data adapter does: columns by the SELECT's names (existing ones kept, a repeated name
        ' gets a number), rows loaded by primary key when the table has one.
        Function Load(ByVal r As SqliteDataReader, ByVal dt As DataTable) As Integer
            Dim n = r.FieldCount, rows As New List(Of Object())
            If n = 0 Then Return 0
            While r.Read()
                Dim a(n - 1) As Object
                For i = 0 To n - 1
                    a(i) = Value(r, i, Nothing)
                Next
                rows.Add(a)
            End While
            Dim map(n - 1) As DataColumn, used As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For i = 0 To n - 1
                Dim name = r.GetName(i), k = 0
                While used.Contains(name & If(k = 0, "", k.ToString()))
                    k += 1
                End While
                name &= If(k = 0, "", k.ToString())
                used.Add(name)
                map(i) = If(dt.Columns.Contains(name), dt.Columns(name), dt.Columns.Add(name, ColumnType(r.GetDataTypeName(i), rows, i)))
            Next
            dt.BeginLoadData()
            For Each a In rows
                Dim vals(dt.Columns.Count - 1) As Object
                For i = 0 To n - 1
                    If map(i).Expression = "" Then vals(map(i).Ordinal) = Convert(a(i), map(i).DataType)
                Next
                dt.LoadDataRow(vals, True)
            Next
            dt.EndLoadData()
            Return rows.Count
        End Function

    End Module

End Namespace
