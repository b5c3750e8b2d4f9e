' Stands in for: the T-SQL dialect of Microsoft SQL Server, which System.Data.OleDb passed on
' unchanged. This part of the OleDb stand-in splits a command into statements and rewrites
' each one into SQLite: TOP n to LIMIT n, string + to TSQL_ADD, en-US and ISO date literals to
' 'yyyy-MM-dd HH:mm:ss', N'..' to '..', dbo. dropped, 'True'/'False' to 1/0, CONVERT/CAST/
' TRY_PARSE/DATEADD/DATEDIFF/ISNULL/LEFT/RIGHT/CURRENT_TIMESTAMP to the functions in
' TSqlFunctions.vb, (max) dropped, STUFF(..FOR XML PATH('')) to group_concat,
' UPDATE t .. FROM t [alias] [JOIN ..] to SQLite's UPDATE .. FROM, three scalar UDFs inlined,
' and COLLATE NOCASE after string literals so they compare as SQL Server does.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    ' Kind: S string literal, I identifier or keyword, N number, V @variable, P ? marker,
    ' O operator or punctuation.
    Friend Class SqlToken
        Public Kind As Char
        Public Text As String
        Public NoCollate As Boolean

        Public Sub New(kind As Char, text As String)
            Me.Kind = kind
            Me.Text = text
        End Sub

        Public ReadOnly Property Up As String
            Get
                Return If(Kind = "I"c AndAlso Not Text.StartsWith("["), Text.ToUpperInvariant(), If(Kind = "O"c, Text, ""))
            End Get
        End Property

        ' Identifier without brackets or quotes.
        Public ReadOnly Property Name As String
            Get
                If Text.Length > 1 AndAlso (Text(0) = "["c OrElse Text(0) = """"c) Then Return Text.Substring(1, Text.Length - 2)
                Return Text
            End Get
        End Property

        Public ReadOnly Property Value As String
            Get
                Return Text.Substring(1, Text.Length - 2).Replace("''", "'")
            End Get
        End Property
    End Class

    Friend NotInheritable Class TSqlRewriter

        Private Shared ReadOnly Keywords As New HashSet(Of String)(Words("SELECT FROM WHERE AND OR NOT AS ON IN IS LIKE BETWEEN WHEN THEN ELSE END JOIN INNER LEFT RIGHT OUTER CROSS FULL UNION ALL EXCEPT INTERSECT ORDER GROUP BY HAVING DISTINCT TOP LIMIT SET VALUES INTO INSERT UPDATE DELETE EXEC EXECUTE DECLARE EXISTS ASC DESC COLLATE ESCAPE OVER PARTITION IF USE WITH OFFSET"))
        Private Shared ReadOnly StatementStarts As New HashSet(Of String)(Words("INSERT UPDATE DELETE EXEC EXECUTE DECLARE USE IF ELSE SELECT SET PRINT RETURN BEGIN"))
        Private Shared ReadOnly UsDate As New Regex("^\s*\d{1,2}/\d{1,2}/\d{4}(\s+\d{1,2}:\d{2}(:\d{2}(\.\d+)?)?(\s*[AP]M)?)?\s*$", RegexOptions.IgnoreCase)
        Private Shared ReadOnly IsoDate As New Regex("^\d{4}-\d{2}-\d{2}([ T]\d{2}:\d{2}(:\d{2}(\.\d+)?)?( [AP]M)?)?$", RegexOptions.IgnoreCase)
        Friend Const IsoFormat As String = "yyyy-MM-dd HH:mm:ss"

        ' The scalar functions that read tables become sub-queries; __a0.. are the arguments.
        Private Shared ReadOnly Inlined As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
            {"fn_scm_GetDepartment", "SELECT coalesce(CASE __a0 WHEN 'Department 1' THEN Dept1Name WHEN 'Department 2' THEN Dept2Name WHEN 'Department 3' THEN Dept3Name END, '') FROM DefaultSettingSCM LIMIT 1"},
            {"getPatientPaymentTransactionID", "coalesce((SELECT TransactionID FROM RegistrationPayments WHERE PaymentType = __a0 AND TransactionID = __a1 AND __a1 <> '' LIMIT 1), '')"},
            {"fnGetInventoryDue", "SELECT sum(max(coalesce(SALE_AMOUNT, 0) - coalesce(CASH_AMOUNT, 0) - coalesce(BANK_CARD_AMOUNT, 0) - coalesce(CHECK_AMOUNT, 0), 0) - coalesce((SELECT sum(PaymentAmount) FROM PaymentAdjustment __pa WHERE __pa.InvoiceNumber = __sl.INVOICE_NUMBER AND __pa.SalesDate = __sl.SALES_DATE), 0)) FROM SALES __sl WHERE SALES_STATUS = 'A' AND ((__sl.INVOICE_NUMBER = __a0 AND __sl.SALES_DATE = __a1) OR (__a2 <> '' AND __sl.TrackNumber = __a2))"}}

        Private Shared Function Words(list As String) As String()
            Return list.Split(" "c)
        End Function

        Public Shared Function Lex(sql As String) As List(Of SqlToken)
            Dim list As New List(Of SqlToken)
            Dim i As Integer = 0, n As Integer = sql.Length
            While i < n
                Dim c As Char = sql(i)
                Dim nx As Char = If(i + 1 < n, sql(i + 1), ChrW(0))
                Dim start As Integer = i
                If Char.IsWhiteSpace(c) Then
                    i += 1
                ElseIf c = "-"c AndAlso nx = "-"c Then
                    While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
                ElseIf c = "/"c AndAlso nx = "*"c Then
                    Dim e As Integer = sql.IndexOf("*/", i + 2)
                    i = If(e < 0, n, e + 2)
                ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso nx = "'"c) Then
                    If c <> "'"c Then i += 1 : start = i
                    i += 1
                    While i < n
                        If sql(i) = "'"c Then
                            If i + 1 < n AndAlso sql(i + 1) = "'"c Then i += 2 : Continue While
                            i += 1
                            Exit While
                        End If
                        i += 1
                    End While
                    list.Add(New SqlToken("S"c, sql.Substring(start, i - start)))
                ElseIf c = "["c OrElse c = """"c Then
                    ' Ends a bracketed name at the first ], so an escaped ]] inside brackets,
                    ' which SQL Server reads as one ], cuts the name short here.
                    Dim e As Integer = sql.IndexOf(If(c = "["c, "]"c, """"c), i + 1)
                    i = If(e < 0, n, e + 1)
                    list.Add(New SqlToken("I"c, sql.Substring(start, i - start)))
                ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "@"c Then
                    i += 1
                    While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse "_#$@".IndexOf(sql(i)) >= 0) : i += 1 : End While
                    Dim w As String = sql.Substring(start, i - start)
                    list.Add(If(c = "@"c, New SqlToken("V"c, w.ToLowerInvariant()), New SqlToken("I"c, w)))
                ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(nx)) Then
                    While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
                    If i < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) AndAlso i + 1 < n AndAlso (Char.IsDigit(sql(i + 1)) OrElse sql(i + 1) = "-"c OrElse sql(i + 1) = "+"c) Then
                        i += 2
                        While i < n AndAlso Char.IsDigit(sql(i)) : i += 1 : End While
                    End If
                    list.Add(New SqlToken("N"c, sql.Substring(start, i - start)))
                ElseIf c = "?"c Then
                    i += 1
                    list.Add(New SqlToken("P"c, "?"))
                Else
                    Dim two As String = c & nx
                    i += If(two = "<>" OrElse two = "!=" OrElse two = "<=" OrElse two = ">=" OrElse two = "||" OrElse two = "!<" OrElse two = "!>", 2, 1)
                    list.Add(New SqlToken("O"c, sql.Substring(start, i - start)))
                End If
            End While
            Return list
        End Function

        ' Drops dbo. and db.dbo. before names.
        Public Shared Sub DropDbo(t As List(Of SqlToken))
            Dim i As Integer = 0
            While i < t.Count - 1
                If t(i).Kind = "I"c AndAlso t(i).Name.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso t(i + 1).Text = "." Then
                    t.RemoveRange(i, 2)
                    If i >= 2 AndAlso t(i - 1).Text = "." AndAlso t(i - 2).Kind = "I"c Then t.RemoveRange(i - 2, 2) : i -= 2
                Else
                    i += 1
                End If
            End While
        End Sub

        ' Splits a batch into statements at ; and at the keywords that begin a T-SQL statement.
        Public Shared Function SplitStatements(t As List(Of SqlToken)) As List(Of List(Of SqlToken))
            Dim result As New List(Of List(Of SqlToken))
            Dim cur As New List(Of SqlToken)
            Dim depth As Integer = 0, caseDepth As Integer = 0, valuesSeen As Boolean = False
            For Each tk As SqlToken In t
                Dim u As String = tk.Up
                If depth = 0 AndAlso u = ";" Then
                    If cur.Count > 0 Then result.Add(cur)
                    cur = New List(Of SqlToken)
                    valuesSeen = False
                    Continue For
                End If
                If depth = 0 AndAlso caseDepth = 0 AndAlso cur.Count > 0 AndAlso StatementStarts.Contains(u) Then
                    Dim head As String = cur(0).Up, prev As String = cur(cur.Count - 1).Up
                    Dim brk As Boolean = True
                    If u = "SELECT" AndAlso (prev = "UNION" OrElse prev = "ALL" OrElse prev = "EXCEPT" OrElse prev = "INTERSECT" OrElse (head = "INSERT" AndAlso Not valuesSeen)) Then brk = False
                    If u = "SET" AndAlso head = "UPDATE" Then brk = False
                    If brk Then
                        result.Add(cur)
                        cur = New List(Of SqlToken)
                        valuesSeen = False
                    End If
                End If
                If u = "(" Then depth += 1
                If u = ")" Then depth -= 1
                If u = "CASE" Then caseDepth += 1
                If u = "END" AndAlso caseDepth > 0 Then caseDepth -= 1
                If u = "VALUES" Then valuesSeen = True
                cur.Add(tk)
            Next
            If cur.Count > 0 Then result.Add(cur)
            Return result
        End Function

        Public Shared Function MatchParen(t As List(Of SqlToken), open As Integer) As Integer
            Dim depth As Integer = 0
            For i As Integer = open To t.Count - 1
                If t(i).Text = "(" Then depth += 1
                If t(i).Text = ")" Then depth -= 1 : If depth = 0 Then Return i
            Next
            Return t.Count - 1
        End Function

        ' Index of the first token with text word at the depth of from..to_, or -1.
        Private Shared Function Find(t As List(Of SqlToken), word As String, from As Integer, to_ As Integer, Optional last As Boolean = False) As Integer
            Dim depth As Integer = 0, found As Integer = -1
            For i As Integer = from To Math.Min(to_, t.Count - 1)
                If t(i).Text = "(" Then depth += 1
                If t(i).Text = ")" Then depth -= 1
                If depth = 0 AndAlso (t(i).Up = word) Then
                    found = i
                    If Not last Then Return i
                End If
            Next
            Return found
        End Function

        Private Shared Function Tok(kind As Char, text As String) As SqlToken
            Return New SqlToken(kind, text) With {.NoCollate = True}
        End Function

        ' Normalises en-US or ISO date text to 'yyyy-MM-dd HH:mm:ss'.
        Public Shared Function TryIsoDate(s As String, ByRef iso As String) As Boolean
            Dim d As DateTime
            If UsDate.IsMatch(s) Then
                ' Tries the process's current culture before en-US, so under a day-first culture
                ' 03/04/2020 becomes 2020-04-03. SQL Server reads such text by the session's
                ' DATEFORMAT instead, which is month first under us_english, whatever the client
                ' culture.
                If Not DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) AndAlso Not DateTime.TryParse(s, CultureInfo.GetCultureInfo("en-US"), DateTimeStyles.AllowWhiteSpaces, d) Then Return False
            ElseIf Not (IsoDate.IsMatch(s) AndAlso DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, d)) Then
                Return False
            End If
            iso = d.ToString(IsoFormat, CultureInfo.InvariantCulture)
            Return True
        End Function

        Public Shared Function Rewrite(t As List(Of SqlToken)) As String
            ' BACKUP DATABASE x TO DISK = f -> VACUUM INTO f, SQLite's copy of the open database.
            If t.Count > 6 AndAlso t(0).Up = "BACKUP" AndAlso t(1).Up = "DATABASE" AndAlso t(3).Up = "TO" AndAlso t(4).Up = "DISK" AndAlso t(5).Text = "=" Then
                t.RemoveRange(0, 6)
                t.InsertRange(0, Lex("VACUUM INTO"))
            End If
            ForXml(t)
            Functions(t)
            Literals(t)
            TopToLimit(t)
            UpdateFrom(t)
            PlusChains(t)
            Return Emit(t)
        End Function

        ' (SELECT x FROM .. FOR XML PATH('')) -> (SELECT group_concat(__x,'') FROM (SELECT x AS __x FROM ..))
        Private Shared Sub ForXml(t As List(Of SqlToken))
            For i As Integer = t.Count - 4 To 0 Step -1
                If t(i).Up <> "FOR" OrElse t(i + 1).Up <> "XML" OrElse t(i + 3).Text <> "(" Then Continue For
                Dim e As Integer = MatchParen(t, i + 3), depth As Integer = 0, s As Integer = i - 1
                While s >= 0
                    If t(s).Text = ")" Then depth += 1
                    If t(s).Text = "(" Then
                        If depth = 0 Then Exit While
                        depth -= 1
                    End If
                    s -= 1
                End While
                If s < 0 Then Continue For
                ' SQL Server's FOR XML PATH('') escapes characters such as & and < in the joined
                ' text, and a named PATH wraps each row in elements. Here group_concat joins the
                ' raw values, and the PATH argument is dropped with the rest of the clause.
                t.RemoveRange(i, e - i + 1)
                t.Insert(i, Tok("O"c, ")"))
                Dim f As Integer = Find(t, "FROM", s + 1, i)
                If f > 0 Then t.InsertRange(f, {Tok("I"c, "AS"), Tok("I"c, "__x")})
                t.InsertRange(s + 1, Lex("SELECT group_concat(__x, '') FROM ("))
            Next
        End Sub

        Private Shared Sub Functions(t As List(Of SqlToken))
            Dim i As Integer = 0
            While i < t.Count
                Dim u As String = t(i).Up
                Dim call_ As Boolean = i + 1 < t.Count AndAlso t(i + 1).Text = "("
                If u = "CURRENT_TIMESTAMP" Then
                    t(i).Text = "GETDATE"
                    t.InsertRange(i + 1, {Tok("O"c, "("), Tok("O"c, ")")})
                ElseIf Not call_ OrElse t(i).Kind <> "I"c Then
                ElseIf u = "ISNULL" Then
                    ' SQL Server's ISNULL returns the type of its first argument, so a longer
                    ' replacement string is cut to that length. coalesce here keeps the
                    ' replacement whole.
                    t(i).Text = "coalesce"
                ElseIf u = "LEFT" OrElse u = "RIGHT" Then
                    t(i).Text = "TSQL_" & u
                ElseIf (u = "VARCHAR" OrElse u = "NVARCHAR" OrElse u = "VARBINARY") AndAlso i + 3 < t.Count AndAlso t(i + 2).Up = "MAX" Then
                    t.RemoveRange(i + 1, 3)
                ElseIf (u = "DATEADD" OrElse u = "DATEDIFF") AndAlso i + 2 < t.Count AndAlso t(i + 2).Kind = "I"c Then
                    t(i + 2) = Tok("S"c, "'" & t(i + 2).Name.ToLowerInvariant() & "'")
                ElseIf u = "CONVERT" Then
                    Dim comma As Integer = Find(t, ",", i + 2, MatchParen(t, i + 1))
                    If comma > 0 Then
                        Dim typeName As String = t(i + 2).Name.ToLowerInvariant()
                        t.RemoveRange(i + 2, comma - i - 2)
                        t.Insert(i + 2, Tok("S"c, "'" & typeName & "'"))
                        t(i).Text = "TSQL_CONVERT"
                    End If
                ElseIf u = "CAST" OrElse u = "TRY_PARSE" OrElse u = "TRY_CAST" Then
                    Dim close As Integer = MatchParen(t, i + 1)
                    Dim asIdx As Integer = Find(t, "AS", i + 2, close - 1, True)
                    If asIdx > 0 AndAlso asIdx + 1 < close Then
                        Dim typeName As String = t(asIdx + 1).Name.ToLowerInvariant()
                        If typeName Like "*binary" OrElse typeName = "image" Then
                            t(asIdx + 1) = Tok("I"c, "BLOB")
                            t.RemoveRange(asIdx + 2, close - asIdx - 2)
                        ElseIf u <> "CAST" OrElse typeName Like "*date*" OrElse typeName Like "*char" Then
                            t.RemoveRange(asIdx, close - asIdx)
                            t.InsertRange(i + 2, {Tok("S"c, "'" & typeName & "'"), Tok("O"c, ",")})
                            t(i).Text = "TSQL_CONVERT"
                        End If
                    End If
                ElseIf Inlined.ContainsKey(t(i).Name) Then
                    Dim close As Integer = MatchParen(t, i + 1)
                    Dim args As New List(Of List(Of SqlToken)), a As Integer = i + 2
                    While a < close
                        Dim c As Integer = Find(t, ",", a, close - 1)
                        If c < 0 Then c = close
                        args.Add(t.GetRange(a, c - a))
                        a = c + 1
                    End While
                    Dim body As List(Of SqlToken) = Lex(Inlined(t(i).Name))
                    For k As Integer = body.Count - 1 To 0 Step -1
                        Dim m As Match = Regex.Match(body(k).Text, "^__a(\d)$")
                        If m.Success Then
                            Dim n As Integer = CInt(m.Groups(1).Value)
                            body.RemoveAt(k)
                            body.InsertRange(k, {Tok("O"c, "(")}.Concat(If(n < args.Count, args(n), Lex("NULL"))).Concat({Tok("O"c, ")")}))
                        End If
                    Next
                    t.RemoveRange(i, close - i + 1)
                    t.InsertRange(i, {Tok("O"c, "(")}.Concat(body).Concat({Tok("O"c, ")")}))
                End If
                i += 1
            End While
        End Sub

        ' Date literals to ISO text, 'True'/'False' to 1/0.
        Private Shared Sub Literals(t As List(Of SqlToken))
            For i As Integer = 0 To t.Count - 1
                If t(i).Kind <> "S"c OrElse t(i).NoCollate Then Continue For
                Dim v As String = t(i).Value, iso As String = Nothing
                Dim alias_ As Boolean = i > 0 AndAlso t(i - 1).Up = "AS"
                ' Every string literal that parses as a date is rewritten, even where it is stored
                ' or compared as plain text. SQL Server keeps such text as written unless it is
                ' converted to a date type.
                If TryIsoDate(v, iso) Then
                    t(i).Text = "'" & iso & "'"
                ElseIf Not alias_ AndAlso (v.Equals("True", StringComparison.OrdinalIgnoreCase) OrElse v.Equals("False", StringComparison.OrdinalIgnoreCase)) Then
                    t(i) = New SqlToken("N"c, If(v.Length = 4, "1", "0"))
                End If
            Next
        End Sub

        ' SELECT [DISTINCT] TOP n .. -> SELECT [DISTINCT] .. LIMIT n at the end of that SELECT.
        Private Shared Sub TopToLimit(t As List(Of SqlToken))
            For i As Integer = t.Count - 1 To 0 Step -1
                If t(i).Up <> "SELECT" Then Continue For
                Dim j As Integer = i + 1
                If j < t.Count AndAlso (t(j).Up = "DISTINCT" OrElse t(j).Up = "ALL") Then j += 1
                If j + 1 >= t.Count OrElse t(j).Up <> "TOP" Then Continue For
                Dim count As List(Of SqlToken), last As Integer = j + 1
                If t(j + 1).Text = "(" Then last = MatchParen(t, j + 1) : count = t.GetRange(j + 2, last - j - 2) Else count = t.GetRange(j + 1, 1)
                t.RemoveRange(j, last - j + 1)
                Dim e As Integer = i + 1, depth As Integer = 0
                While e < t.Count
                    Dim u As String = t(e).Up
                    If u = "(" Then depth += 1
                    If u = ")" Then
                        If depth = 0 Then Exit While
                        depth -= 1
                    End If
                    If depth = 0 AndAlso (u = "UNION" OrElse u = "EXCEPT" OrElse u = "INTERSECT") Then Exit While
                    e += 1
                End While
                Dim prev As String = If(i > 0, t(i - 1).Up, "")
                Dim compound As Boolean = (e < t.Count AndAlso t(e).Kind = "I"c) OrElse prev = "UNION" OrElse prev = "ALL" OrElse prev = "EXCEPT" OrElse prev = "INTERSECT"
                If compound Then t.Insert(e, Tok("O"c, ")"))
                t.InsertRange(e, {Tok("I"c, "LIMIT")}.Concat(count))
                If compound Then t.InsertRange(i, Lex("SELECT * FROM ("))
            Next
        End Sub

        ' UPDATE t SET .. FROM t [alias] [[INNER] JOIN x ON c] [WHERE w]
        '   -> UPDATE t [AS alias] SET .. [FROM x WHERE (c) [AND (w)]] [WHERE w]
        Private Shared Sub UpdateFrom(t As List(Of SqlToken))
            If t.Count < 4 OrElse t(0).Up <> "UPDATE" Then Exit Sub
            Dim f As Integer = Find(t, "FROM", 2, t.Count - 1)
            If f < 0 OrElse f + 1 >= t.Count OrElse Not t(f + 1).Name.Equals(t(1).Name, StringComparison.OrdinalIgnoreCase) Then Exit Sub
            Dim k As Integer = f + 2, alias_ As SqlToken = Nothing
            If k < t.Count AndAlso t(k).Up = "AS" Then k += 1
            If k < t.Count AndAlso t(k).Kind = "I"c AndAlso Not Keywords.Contains(t(k).Up) Then alias_ = t(k) : k += 1
            If k < t.Count AndAlso (t(k).Up = "INNER" OrElse t(k).Up = "JOIN") Then
                If t(k).Up = "INNER" Then k += 1
                Dim o As Integer = Find(t, "ON", k + 1, t.Count - 1)
                If o < 0 Then Exit Sub
                Dim w As Integer = Find(t, "WHERE", o + 1, t.Count - 1)
                If w > 0 Then t(w) = Tok("O"c, ")") : t.InsertRange(w + 1, {Tok("I"c, "AND"), Tok("O"c, "(")})
                t.Add(Tok("O"c, ")"))
                t(o) = Tok("I"c, "WHERE")
                t.Insert(o + 1, Tok("O"c, "("))
                t.RemoveRange(f + 1, k - f)
            Else
                t.RemoveRange(f, k - f)
            End If
            If alias_ IsNot Nothing Then t.InsertRange(2, {Tok("I"c, "AS"), alias_})
        End Sub

        ' a + b + c -> TSQL_ADD(TSQL_ADD(a, b), c): SQL Server adds numbers and joins strings.
        Private Shared Sub PlusChains(t As List(Of SqlToken))
            Dim i As Integer = 0
            While i < t.Count
                Dim ends As New List(Of Integer)
                Dim e As Integer = Operand(t, i)
                While e > 0 AndAlso e < t.Count AndAlso t(e).Kind = "O"c AndAlso t(e).Text = "+"
                    ends.Add(e)
                    e = Operand(t, e + 1)
                End While
                If ends.Count > 0 AndAlso e > 0 Then
                    ends.Add(e)
                    For k As Integer = ends.Count - 1 To 1 Step -1
                        t.Insert(ends(k), Tok("O"c, ")"))
                        t(ends(k - 1)) = Tok("O"c, ",")
                    Next
                    For k As Integer = 1 To ends.Count - 1
                        t.InsertRange(i, {Tok("I"c, "TSQL_ADD"), Tok("O"c, "(")})
                    Next
                End If
                i += 1
            End While
        End Sub

        ' End (exclusive) of the operand of + that starts at i, or -1.
        Private Shared Function Operand(t As List(Of SqlToken), i As Integer) As Integer
            While i < t.Count AndAlso (t(i).Text = "-" OrElse t(i).Text = "~" OrElse t(i).Text = "+") : i += 1 : End While
            i = Primary(t, i)
            While i > 0 AndAlso i < t.Count AndAlso "*/%-&|^".Contains(t(i).Text) AndAlso t(i).Kind = "O"c
                Dim j As Integer = i + 1
                While j < t.Count AndAlso (t(j).Text = "-" OrElse t(j).Text = "~" OrElse t(j).Text = "+") : j += 1 : End While
                Dim k As Integer = Primary(t, j)
                If k < 0 Then Exit While
                i = k
            End While
            Return i
        End Function

        Private Shared Function Primary(t As List(Of SqlToken), i As Integer) As Integer
            If i >= t.Count Then Return -1
            Select Case t(i).Kind
                Case "S"c, "N"c, "V"c, "P"c
                    Return i + 1
                Case "O"c
                    Return If(t(i).Text = "(", MatchParen(t, i) + 1, -1)
            End Select
            Dim u As String = t(i).Up
            If u = "CASE" Then
                Dim depth As Integer = 0
                For k As Integer = i To t.Count - 1
                    If t(k).Up = "CASE" Then depth += 1
                    If t(k).Up = "END" Then depth -= 1 : If depth = 0 Then Return k + 1
                Next
                Return -1
            End If
            If Keywords.Contains(u) Then Return -1
            i += 1
            While i + 1 < t.Count AndAlso t(i).Text = "." : i += 2 : End While
            If i < t.Count AndAlso t(i).Text = "(" Then i = MatchParen(t, i) + 1
            If i + 1 < t.Count AndAlso t(i).Up = "OVER" AndAlso t(i + 1).Text = "(" Then i = MatchParen(t, i + 1) + 1
            Return i
        End Function

        ' Joins the tokens; string literals get COLLATE NOCASE unless they are aliases.
        Private Shared Function Emit(t As List(Of SqlToken)) As String
            Dim sb As New StringBuilder
            For i As Integer = 0 To t.Count - 1
                Dim tk As SqlToken = t(i)
                Dim glue As Boolean = tk.Text = "." OrElse tk.Text = ")" OrElse tk.Text = "," OrElse (i > 0 AndAlso (t(i - 1).Text = "." OrElse t(i - 1).Text = "(" OrElse (tk.Text = "(" AndAlso t(i - 1).Kind = "I"c)))
                If sb.Length > 0 AndAlso Not glue Then sb.Append(" "c)
                sb.Append(tk.Text)
                If tk.Kind = "S"c AndAlso Not tk.NoCollate AndAlso i > 0 Then
                    Dim p As SqlToken = t(i - 1)
                    Dim alias_ As Boolean = p.Up = "AS" OrElse p.Text = ")" OrElse p.Kind = "S"c OrElse p.Kind = "N"c OrElse (p.Kind = "I"c AndAlso Not Keywords.Contains(p.Up) AndAlso p.Up <> "CASE" AndAlso p.Up <> "NULL")
                    ' SQLite's NOCASE folds only ASCII letters, so accented letters still compare
                    ' case-sensitively, unlike a case-insensitive SQL Server collation.
                    If Not alias_ Then sb.Append(" COLLATE NOCASE")
                End If
            Next
            Return sb.ToString()
        End Function
    End Class
End Namespace
