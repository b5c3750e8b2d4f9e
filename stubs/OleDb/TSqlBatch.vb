' Stands in for: SQL Server running a T-SQL batch, the part of the server System.Data.OleDb
' hands each command to. Runs the statements of one command on SQLite in order: DECLARE/SET of
' @variables, IF .. [ELSE ..], USE (ignored: one database file), EXEC of a stored procedure
' or of a text (EXEC (@sql)) and every other statement after TSqlRewriter has put it into
' SQLite. Each SELECT gives a result set, read whole into a DataTable.
'
' Stored procedures: "exec name args" runs Procedures/<name>.sql (name matched ignoring case);
' so does "name args" as the first statement of a batch, as SQL Server allows.
' Its first line names the parameters in order ("-- params: @DateFrom, @DateTo"); positional
' and @name= arguments are bound to them, missing ones are NULL. Lines "-- when <condition>"
' (e.g. "-- when @ReportName = 'X'") start sections; the text before the first one always runs,
' then the first section whose condition holds. Only the last SELECT of a procedure is its
' result. A procedure without a file raises OleDbException, as SQL Server does.
' The Procedures folder is looked up once, upward from the program's folder
' (AppDomain.CurrentDomain.BaseDirectory), then from the folder of the assembly holding this
' stand-in, then from the database file's folder: the first Database/Procedures,
' src/Database/Procedures or Procedures folder found. The build copies src/Database next to the
' program; tests running below the repository find src/Database/Procedures.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class TSqlBatch
        Private ReadOnly lite As SqliteConnection
        Private ReadOnly tran As SqliteTransaction
        Private ReadOnly dbFile As String
        Public ReadOnly Vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Public ReadOnly Results As New List(Of DataTable)
        Public RowsAffected As Integer = -1
        Private Shared procFolder As String

        Public Sub New(lite As SqliteConnection, tran As SqliteTransaction, dbFile As String)
            Me.lite = lite
            Me.tran = tran
            Me.dbFile = dbFile
        End Sub

        ' Runs the command text; values are the ? markers in order.
        Public Sub Run(sql As String, values As IList(Of Object))
            Dim t As List(Of SqlToken) = TSqlRewriter.Lex(sql)
            Dim n As Integer = 0
            For Each tk As SqlToken In t
                If tk.Kind = "P"c Then
                    tk.Kind = "V"c
                    tk.Text = "@__p" & n
                    Vars(tk.Text) = If(n < values.Count, values(n), DBNull.Value)
                    n += 1
                End If
                ' @@ROWCOUNT: the rows the last INSERT, UPDATE or DELETE touched.
                If tk.Kind = "V"c AndAlso tk.Text = "@@rowcount" Then tk.Text = "@__rowcount"
            Next
            TSqlRewriter.DropDbo(t)
            ' A batch whose first word names a procedure calls it, as if EXEC stood before it.
            If t.Count > 0 AndAlso t(0).Kind = "I"c AndAlso ProcedureFile(t(0).Name) IsNot Nothing Then t.Insert(0, New SqlToken("I"c, "EXEC"))
            RunStatements(TSqlRewriter.SplitStatements(t))
        End Sub

        Private Sub RunStatements(stmts As List(Of List(Of SqlToken)))
            Dim i As Integer = 0
            While i < stmts.Count
                If stmts(i)(0).Up = "IF" Then
                    Dim cond As Boolean = CLng(Scalar(TSqlRewriter.Lex("CASE WHEN").Concat(stmts(i).Skip(1)).Concat(TSqlRewriter.Lex("THEN 1 ELSE 0 END")).ToList())) = 1
                    Dim hasElse As Boolean = i + 3 < stmts.Count AndAlso stmts(i + 2)(0).Up = "ELSE"
                    If i + 1 < stmts.Count AndAlso cond Then RunOne(stmts(i + 1))
                    If hasElse AndAlso Not cond Then RunOne(stmts(i + 3))
                    i += If(hasElse, 4, 2)
                Else
                    RunOne(stmts(i))
                    i += 1
                End If
            End While
        End Sub

        Private Sub RunOne(s As List(Of SqlToken))
            Select Case s(0).Up
                Case "EXEC", "EXECUTE"
                    ' EXEC (@sql): the text of the expression runs as a batch of its own.
                    If s(1).Text = "(" Then Run(CStr(Scalar(s.Skip(1).ToList())), New Object() {}) Else RunProcedure(s)
                Case "DECLARE"
                    ' DECLARE @a [AS] type [= value] [, @b ...]
                    Dim i As Integer = 1
                    While i < s.Count AndAlso s(i).Kind = "V"c
                        Dim name As String = s(i).Text, e As Integer = i + 1, depth As Integer = 0, eq As Integer = -1
                        While e < s.Count AndAlso Not (depth = 0 AndAlso s(e).Text = "," AndAlso e + 1 < s.Count AndAlso s(e + 1).Kind = "V"c)
                            If s(e).Text = "(" Then depth += 1
                            If s(e).Text = ")" Then depth -= 1
                            If depth = 0 AndAlso eq < 0 AndAlso s(e).Text = "=" Then eq = e
                            e += 1
                        End While
                        Vars(name) = If(eq < 0, DBNull.Value, Scalar(s.GetRange(eq + 1, e - eq - 1)))
                        i = e + 1
                    End While
                Case "SET"
                    If s.Count > 2 AndAlso s(1).Kind = "V"c AndAlso s(2).Text = "=" Then Vars(s(1).Text) = Scalar(s.GetRange(3, s.Count - 3))
                Case "USE", "ELSE", "BEGIN", "END", "PRINT", "RETURN"
                Case Else
                    Query(s, True)
            End Select
        End Sub

        ' Runs one statement; a SELECT adds its rows to Results when keep is set.
        Private Function Query(s As List(Of SqlToken), keep As Boolean) As DataTable
            Dim sql As String = TSqlRewriter.Rewrite(s)
            Using c As New SqliteCommand(sql, lite, tran)
                For Each name As String In s.Where(Function(x) x.Kind = "V"c).Select(Function(x) x.Text).Distinct()
                    c.Parameters.Add(New SqliteParameter(name, ToDb(If(Vars.ContainsKey(name), Vars(name), Nothing))))
                Next
                Using r As SqliteDataReader = c.ExecuteReader()
                    If r.FieldCount = 0 Then
                        If r.RecordsAffected >= 0 Then RowsAffected = Math.Max(RowsAffected, 0) + r.RecordsAffected
                        Vars("@__rowcount") = Math.Max(r.RecordsAffected, 0)
                        Return Nothing
                    End If
                    Dim table As DataTable = Read(r)
                    If keep Then Results.Add(table)
                    Return table
                End Using
            End Using
        End Function

        ' The first value of SELECT expression.
        Private Function Scalar(expr As List(Of SqlToken)) As Object
            Dim table As DataTable = Query(TSqlRewriter.Lex("SELECT").Concat(expr).ToList(), False)
            Return If(table Is Nothing OrElse table.Rows.Count = 0, DBNull.Value, table.Rows(0)(0))
        End Function

        Private Sub RunProcedure(s As List(Of SqlToken))
            Dim name As String = s(1).Name
            Dim procPath As String = ProcedureFile(name)
            If procPath Is Nothing Then Throw New OleDbException("Could not find stored procedure '" & name & "'.", Nothing)
            Dim lines As String() = File.ReadAllLines(procPath)
            Dim params As New List(Of String)
            Dim m As Match = Regex.Match(If(lines.Length > 0, lines(0), ""), "^\s*--\s*params:(.*)$", RegexOptions.IgnoreCase)
            If m.Success Then params.AddRange(m.Groups(1).Value.Split(","c).Select(Function(p) p.Trim().ToLowerInvariant()).Where(Function(p) p <> ""))

            ' Arguments, evaluated together as one SELECT.
            Dim names As New List(Of String), exprs As New List(Of SqlToken), i As Integer = 2
            While i < s.Count
                Dim e As Integer = i, depth As Integer = 0
                While e < s.Count AndAlso Not (depth = 0 AndAlso s(e).Text = ",")
                    If s(e).Text = "(" Then depth += 1
                    If s(e).Text = ")" Then depth -= 1
                    e += 1
                End While
                Dim a As Integer = i
                If e - i > 2 AndAlso s(i).Kind = "V"c AndAlso s(i + 1).Text = "=" Then a = i + 2
                names.Add(If(a > i, s(i).Text, If(names.Count < params.Count, params(names.Count), "@" & names.Count)))
                If exprs.Count > 0 Then exprs.Add(New SqlToken("O"c, ","))
                exprs.Add(New SqlToken("O"c, "("))
                exprs.AddRange(s.GetRange(a, e - a))
                exprs.Add(New SqlToken("O"c, ")"))
                i = e + 1
            End While
            Dim proc As New TSqlBatch(lite, tran, dbFile)
            For Each p As String In params
                proc.Vars(p) = DBNull.Value
            Next
            If names.Count > 0 Then
                Dim row As DataRow = Query(TSqlRewriter.Lex("SELECT").Concat(exprs).ToList(), False).Rows(0)
                For k As Integer = 0 To names.Count - 1
                    proc.Vars(names(k)) = row(k)
                Next
            End If

            ' The common part, then the first "-- when" section that holds.
            Dim parts As New List(Of String), conds As New List(Of String), body As New StringBuilder
            For Each line As String In lines
                Dim w As Match = Regex.Match(line, "^\s*--\s*when\s+(.+)$", RegexOptions.IgnoreCase)
                If w.Success Then
                    parts.Add(body.ToString())
                    body.Clear()
                    conds.Add(w.Groups(1).Value)
                Else
                    body.AppendLine(line)
                End If
            Next
            parts.Add(body.ToString())
            proc.Run(parts(0), New Object() {})
            For k As Integer = 0 To conds.Count - 1
                If CLng(proc.Scalar(TSqlRewriter.Lex("CASE WHEN " & conds(k) & " THEN 1 ELSE 0 END"))) = 1 Then
                    proc.Run(parts(k + 1), New Object() {})
                    Exit For
                End If
            Next
            If proc.Results.Count > 0 Then Results.Add(proc.Results(proc.Results.Count - 1))
            If proc.RowsAffected >= 0 Then RowsAffected = Math.Max(RowsAffected, 0) + proc.RowsAffected
        End Sub

        Private Function ProcedureFile(name As String) As String
            If procFolder Is Nothing Then
                For Each start As String In {AppDomain.CurrentDomain.BaseDirectory, Path.GetDirectoryName(GetType(TSqlBatch).Assembly.Location), Path.GetDirectoryName(Path.GetFullPath(dbFile))}
                    Dim d As DirectoryInfo = New DirectoryInfo(start)
                    While d IsNot Nothing AndAlso procFolder Is Nothing
                        procFolder = {"Database/Procedures", "src/Database/Procedures", "Procedures"}.Select(Function(f) Path.Combine(d.FullName, f)).FirstOrDefault(Function(f) Directory.Exists(f))
                        d = d.Parent
                    End While
                    If procFolder IsNot Nothing Then Exit For
                Next
                If procFolder Is Nothing Then Return Nothing
            End If
            Return Directory.GetFiles(procFolder, "*.sql").FirstOrDefault(Function(f) Path.GetFileNameWithoutExtension(f).Equals(name, StringComparison.OrdinalIgnoreCase))
        End Function

        ' Value as SQLite stores it: dates as ISO text, Boolean and "True"/"False" as 1/0.
        Public Shared Function ToDb(v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
            If TypeOf v Is DateTime Then Return TSqlFunction.Iso(CDate(v))
            If TypeOf v Is Byte() Then Return v
            If TypeOf v Is String Then
                Dim s As String = CStr(v), iso As String = Nothing
                If s.Equals("True", StringComparison.OrdinalIgnoreCase) Then Return 1L
                If s.Equals("False", StringComparison.OrdinalIgnoreCase) Then Return 0L
                Return If(TSqlRewriter.TryIsoDate(s, iso), iso, s)
            End If
            If TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then
                Dim x As Double = Convert.ToDouble(v)
                Return If(x = Math.Floor(x) AndAlso Math.Abs(x) < 1.0E+15, CObj(CLng(x)), x)
            End If
            If TypeOf v Is IConvertible AndAlso Not TypeOf v Is Char Then Return Convert.ToInt64(v)
            Return v.ToString()
        End Function

        ' Reads all rows. Columns with a declared type keep it; expression columns (and date
        ' types Mono.Data.Sqlite reads as text) take the type of their values (Int64, Double,
        ' String, Byte()), DateTime when every value is ISO date text, Object when mixed or empty.
        Private Shared Function Read(r As SqliteDataReader) As DataTable
            Dim t As New DataTable, n As Integer = r.FieldCount
            Dim declared(n - 1) As Boolean
            For i As Integer = 0 To n - 1
                Dim name As String = r.GetName(i), k As Integer = 0
                If name = "" Then name = "Column" & (i + 1)
                Dim unique As String = name
                While t.Columns.Contains(unique) : k += 1 : unique = name & k : End While
                Dim decl As String = r.GetDataTypeName(i).ToUpperInvariant()
                declared(i) = decl <> "" AndAlso Not (decl.Contains("DATE") AndAlso r.GetFieldType(i) Is GetType(String))
                t.Columns.Add(unique, If(declared(i), r.GetFieldType(i), GetType(Object)))
            Next
            Dim rows As New List(Of Object())
            While r.Read()
                Dim values(n - 1) As Object
                r.GetValues(values)
                rows.Add(values)
            End While
            For i As Integer = 0 To n - 1
                If declared(i) Then Continue For
                Dim col As Integer = i
                Dim types = rows.Select(Function(v) v(col)).Where(Function(v) Not TypeOf v Is DBNull).Select(Function(v) If(TypeOf v Is String AndAlso Regex.IsMatch(CStr(v), "^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d$"), GetType(DateTime), v.GetType())).Distinct().ToList()
                If types.Count = 2 AndAlso types.Contains(GetType(Long)) AndAlso types.Contains(GetType(Double)) Then types = {GetType(Double)}.ToList()
                If types.Count <> 1 Then Continue For
                t.Columns(i).DataType = types(0)
                If types(0) Is GetType(DateTime) Then
                    For Each v As Object() In rows
                        If Not TypeOf v(i) Is DBNull Then v(i) = DateTime.ParseExact(CStr(v(i)), TSqlRewriter.IsoFormat, CultureInfo.InvariantCulture)
                    Next
                End If
            Next
            t.BeginLoadData()
            For Each v As Object() In rows
                t.Rows.Add(v)
            Next
            t.EndLoadData()
            Return t
        End Function
    End Class
End Namespace
