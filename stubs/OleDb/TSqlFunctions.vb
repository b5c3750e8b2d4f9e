' Stands in for: the SQL Server built-in functions and the program's scalar functions
' (dbo.getYearMonthDayV3, dbo.getYearMonthDayAge, dbo.RemoveNonNumericChar) that the program's
' T-SQL calls, registered with SQLite through Mono.Data.Sqlite. TSqlRewriter.vb renames the
' calls SQLite can't parse (LEFT, RIGHT, CONVERT, CAST AS DATE, TRY_PARSE, +) to the TSQL_*
' names here. Dates are ISO text 'yyyy-MM-dd HH:mm:ss', as the stand-in stores them.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend MustInherit Class TSqlFunction
        Inherits SqliteFunction
        Private Shared registered As Boolean

        Public Shared Sub Register()
            If registered Then Exit Sub
            registered = True
            For Each t As Type In {GetType(FnGetDate), GetType(FnAdd), GetType(FnLeft), GetType(FnRight), GetType(FnLen),
                    GetType(FnPatIndex), GetType(FnIsNumeric), GetType(FnYear), GetType(FnMonth), GetType(FnDateAdd), GetType(FnDateDiff),
                    GetType(FnConvert), GetType(FnStuff), GetType(FnYearMonthDayV3), GetType(FnYearMonthDayAge), GetType(FnRemoveNonNumericChar)}
                SqliteFunction.RegisterFunction(t)
            Next
        End Sub

        Public Shared Function IsNull(v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull
        End Function

        Public Shared Function ToDate(v As Object, ByRef d As DateTime) As Boolean
            If IsNull(v) Then Return False
            If TypeOf v Is DateTime Then d = CDate(v) : Return True
            Dim iso As String = Nothing
            If Not TSqlRewriter.TryIsoDate(CStr(v).Trim(), iso) Then Return False
            d = DateTime.ParseExact(iso, TSqlRewriter.IsoFormat, CultureInfo.InvariantCulture)
            Return True
        End Function

        Public Shared Function Iso(d As DateTime) As String
            Return d.ToString(TSqlRewriter.IsoFormat, CultureInfo.InvariantCulture)
        End Function

        ' Text of a value as SQL Server converts it to varchar.
        Public Shared Function Text(v As Object) As String
            If TypeOf v Is Double Then
                Dim x As Double = CDbl(v)
                Return If(x = Math.Floor(x) AndAlso Math.Abs(x) < 1.0E+15, CLng(x).ToString(CultureInfo.InvariantCulture), x.ToString(CultureInfo.InvariantCulture))
            End If
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function

        Public Shared Function Number(v As Object, ByRef x As Double) As Boolean
            If TypeOf v Is Long OrElse TypeOf v Is Double Then x = CDbl(v) : Return True
            Return Double.TryParse(Text(v).Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, x)
        End Function

        Public Shared Function Part(p As Object) As String
            Select Case CStr(p).ToLowerInvariant()
                Case "year", "yy", "yyyy" : Return "y"
                Case "month", "mm", "m" : Return "m"
                ' Every part other than year and month is taken as day, so hour, minute or week in
                ' DATEADD and DATEDIFF count days here, unlike SQL Server.
                Case Else : Return "d"
            End Select
        End Function
    End Class

    <SqliteFunction(Name:="GETDATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend Class FnGetDate
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            ' The time is ISO text cut to whole seconds, while SQL Server's GETDATE returns a
            ' datetime value with milliseconds.
            Return Iso(DateTime.Now)
        End Function
    End Class

    ' a + b: joins when both are text, otherwise adds (a date plus a number adds days).
    <SqliteFunction(Name:="TSQL_ADD", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class FnAdd
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim a As Object = args(0), b As Object = args(1), x As Double, y As Double, d As DateTime
            If IsNull(a) OrElse IsNull(b) Then Return DBNull.Value
            If TypeOf a Is String AndAlso TypeOf b Is String Then Return CStr(a) & CStr(b)
            If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return CLng(a) + CLng(b)
            If TypeOf a Is String AndAlso Number(b, y) AndAlso ToDate(a, d) Then Return Iso(d.AddDays(y))
            If Number(a, x) AndAlso Number(b, y) Then Return x + y
            Return Text(a) & Text(b)
        End Function
    End Class

    <SqliteFunction(Name:="TSQL_LEFT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class FnLeft
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If IsNull(args(0)) OrElse IsNull(args(1)) Then Return DBNull.Value
            Dim s As String = Text(args(0))
            ' A negative length gives an empty string here, while SQL Server's LEFT raises an
            ' invalid length error.
            Return s.Substring(0, CInt(Math.Max(0, Math.Min(s.Length, CLng(args(1))))))
        End Function
    End Class

    <SqliteFunction(Name:="TSQL_RIGHT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class FnRight
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If IsNull(args(0)) OrElse IsNull(args(1)) Then Return DBNull.Value
            Dim s As String = Text(args(0))
            Dim n As Integer = CInt(Math.Max(0, Math.Min(s.Length, CLng(args(1)))))
            Return s.Substring(s.Length - n)
        End Function
    End Class

    <SqliteFunction(Name:="LEN", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnLen
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If IsNull(args(0)) Then Return DBNull.Value
            Return CLng(Text(args(0)).TrimEnd(" "c).Length)
        End Function
    End Class

    ' PATINDEX('%[0-9]%', s): position of the LIKE pattern, [..] classes included.
    <SqliteFunction(Name:="PATINDEX", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class FnPatIndex
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If IsNull(args(0)) OrElse IsNull(args(1)) Then Return DBNull.Value
            Dim p As String = Text(args(0)), rx As New StringBuilder(If(p.StartsWith("%"), "", "^"))
            For Each c As Char In p.Trim("%"c)
                rx.Append(If(c = "_"c, ".", If(c = "%"c, ".*", If("[]^-".IndexOf(c) >= 0, c.ToString(), Regex.Escape(c.ToString())))))
            Next
            If Not p.EndsWith("%") Then rx.Append("$")
            Dim m As Match = Regex.Match(Text(args(1)), rx.ToString(), RegexOptions.IgnoreCase)
            Return If(m.Success, CLng(m.Index + 1), 0L)
        End Function
    End Class

    <SqliteFunction(Name:="ISNUMERIC", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnIsNumeric
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim x As Double
            ' Only text that Double.TryParse reads counts as numeric, so some values that SQL
            ' Server's ISNUMERIC accepts, such as a lone currency sign, give 0 here.
            Return If(Not IsNull(args(0)) AndAlso Number(args(0), x), 1L, 0L)
        End Function
    End Class

    <SqliteFunction(Name:="YEAR", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnYear
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim d As DateTime
            Return If(ToDate(args(0), d), CObj(CLng(d.Year)), DBNull.Value)
        End Function
    End Class

    <SqliteFunction(Name:="MONTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnMonth
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim d As DateTime
            Return If(ToDate(args(0), d), CObj(CLng(d.Month)), DBNull.Value)
        End Function
    End Class

    <SqliteFunction(Name:="DATEADD", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend Class FnDateAdd
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim d As DateTime, n As Double
            If Not ToDate(args(2), d) OrElse Not Number(args(1), n) Then Return DBNull.Value
            Dim k As Integer = CInt(Math.Truncate(n))
            Select Case Part(args(0))
                Case "y" : d = d.AddYears(k)
                Case "m" : d = d.AddMonths(k)
                Case Else : d = d.AddDays(k)
            End Select
            Return Iso(d)
        End Function
    End Class

    ' DATEDIFF counts the year, month or day boundaries crossed, as SQL Server does.
    <SqliteFunction(Name:="DATEDIFF", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend Class FnDateDiff
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim a As DateTime, b As DateTime
            If Not ToDate(args(1), a) OrElse Not ToDate(args(2), b) Then Return DBNull.Value
            Select Case Part(args(0))
                Case "y" : Return CLng(b.Year - a.Year)
                Case "m" : Return CLng((b.Year - a.Year) * 12 + b.Month - a.Month)
                Case Else : Return CLng((b.Date - a.Date).TotalDays)
            End Select
        End Function
    End Class

    ' CONVERT(type, value[, style]), CAST(value AS date..) and TRY_PARSE(value AS type).
    <SqliteFunction(Name:="TSQL_CONVERT", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Friend Class FnConvert
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim v As Object = args(1), d As DateTime, x As Double
            If IsNull(v) Then Return DBNull.Value
            Dim type As String = CStr(args(0))
            If type Like "*date*" Then
                If Not ToDate(v, d) Then Return DBNull.Value
                Return Iso(If(type = "date", d.Date, d))
            ElseIf type Like "*char*" Then
                Dim style As Integer = If(args.Length > 2 AndAlso Not IsNull(args(2)), CInt(args(2)), -1)
                ' Without a style, a date comes back as its ISO text, while SQL Server's default
                ' style for a datetime gives month-name text with an AM/PM time.
                If style < 0 OrElse Not ToDate(v, d) Then Return Text(v)
                Select Case style
                    Case 103 : Return d.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
                    Case 109 : Return d.ToString("MMM ", CultureInfo.InvariantCulture) & d.Day.ToString().PadLeft(2) & d.ToString(" yyyy h:mm:ss:ffftt", CultureInfo.InvariantCulture)
                    Case 121 : Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
                    ' Any style other than 103, 109 and 121 also gives ISO text, while SQL Server
                    ' formats each style its own way.
                    Case Else : Return Iso(d)
                End Select
            ElseIf Not Number(v, x) Then
                ' Text that is not a number gives NULL, as TRY_PARSE does, while SQL Server's
                ' CONVERT and CAST raise a conversion error.
                Return DBNull.Value
            ElseIf type Like "*int" Then
                Return CLng(Math.Truncate(x))
            ElseIf type = "bit" Then
                Return If(x <> 0, 1L, 0L)
            End If
            Return x
        End Function
    End Class

    ' STUFF(s, start, length, insert)
    <SqliteFunction(Name:="STUFF", Arguments:=4, FuncType:=FunctionType.Scalar)>
    Friend Class FnStuff
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If IsNull(args(0)) OrElse IsNull(args(1)) OrElse IsNull(args(2)) Then Return DBNull.Value
            Dim s As String = Text(args(0)), start As Integer = CInt(args(1)) - 1
            If start < 0 OrElse start >= s.Length Then Return DBNull.Value
            Return s.Remove(start, Math.Min(CInt(args(2)), s.Length - start)).Insert(start, If(IsNull(args(3)), "", Text(args(3))))
        End Function
    End Class

    ' dbo.getYearMonthDayV3(birth, asOf): the age as YYYMMDD, e.g. "0350412" is 35 years,
    ' 4 months and 12 days (PatientDischarge and SCHNB_Samples read it by position).
    <SqliteFunction(Name:="getYearMonthDayV3", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class FnYearMonthDayV3
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim b As DateTime, a As DateTime
            If Not ToDate(args(0), b) OrElse Not ToDate(args(1), a) Then Return DBNull.Value
            b = b.Date : a = a.Date
            Dim y As Integer = a.Year - b.Year, m As Integer = a.Month - b.Month, d As Integer = a.Day - b.Day
            If d < 0 Then
                m -= 1
                Dim prev As DateTime = a.AddMonths(-1)
                d += DateTime.DaysInMonth(prev.Year, prev.Month)
            End If
            If m < 0 Then y -= 1 : m += 12
            If y < 0 Then y = 0 : m = 0 : d = 0
            Return y.ToString("000") & m.ToString("00") & d.ToString("00")
        End Function
    End Class

    ' dbo.getYearMonthDayAge(PatientTrackAge): the stored age code YYMMDD or YYYMMDD shown as
    ' "35 Y 4 M 12 D" for the reports; other text is returned as it is.
    <SqliteFunction(Name:="getYearMonthDayAge", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnYearMonthDayAge
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If IsNull(args(0)) Then Return DBNull.Value
            Dim s As String = Text(args(0)).Trim()
            If Not Regex.IsMatch(s, "^\d{6,7}$") Then Return s
            Dim y As Integer = CInt(s.Substring(0, s.Length - 4))
            Return y & " Y " & CInt(s.Substring(s.Length - 4, 2)) & " M " & CInt(s.Substring(s.Length - 2)) & " D"
        End Function
    End Class

    <SqliteFunction(Name:="RemoveNonNumericChar", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnRemoveNonNumericChar
        Inherits TSqlFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If IsNull(args(0)) Then Return DBNull.Value
            Return Regex.Replace(Text(args(0)), "[^0-9]", "")
        End Function
    End Class
End Namespace
