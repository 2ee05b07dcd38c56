' SQL Server stand-in: SQL Server's comparison rules and functions, registered with SQLite.
'   SQLCI  - strings: case-insensitive, accent-sensitive, trailing spaces ignored (Latin1_General_CI_AS)
'   SQLDEC - money / decimal kept as exact text, compared as numbers
'   SQLDT  - datetime kept as text, compared as dates
'   GETDATE(), DATEDIFF(part, start, end)
Imports System.Collections.Concurrent
Imports System.Globalization
Imports Mono.Data.Sqlite

''' <summary>
''' Register adds the SQLCI, SQLDEC and SQLDT collations and the GETDATE and DATEDIFF functions to
''' SQLite on its first call only; ParseDate caches parsed date text and empties the cache once it
''' holds more than 100000 entries.
''' </summary>
Friend Module SqliteFunctions
    Private s_Registered As Boolean

    Public Sub Register()
        If s_Registered Then Return
        s_Registered = True
        SqliteFunction.RegisterFunction(GetType(StringCollation))
        SqliteFunction.RegisterFunction(GetType(DecimalCollation))
        SqliteFunction.RegisterFunction(GetType(DateCollation))
        SqliteFunction.RegisterFunction(GetType(GetDateFunction))
        SqliteFunction.RegisterFunction(GetType(DateDiffFunction))
    End Sub

    Private ReadOnly Dates As New ConcurrentDictionary(Of String, DateTime)

    Public Function ParseDate(s As String, ByRef d As DateTime) As Boolean
        If Dates.TryGetValue(s, d) Then Return True
        If Not SqlType.TryParseDate(s, d) Then Return False
        If Dates.Count > 100000 Then Dates.Clear()
        Dates(s) = d
        Return True
    End Function
End Module

<SqliteFunction(Name:="SQLCI", FuncType:=FunctionType.Collation)>
Friend Class StringCollation
    Inherits SqliteFunction
    Private Shared ReadOnly s_Info As CompareInfo = CultureInfo.InvariantCulture.CompareInfo

    Public Overrides Function Compare(param1 As String, param2 As String) As Integer
        Return s_Info.Compare(param1.TrimEnd(" "c), param2.TrimEnd(" "c), CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or CompareOptions.IgnoreWidth)
    End Function
End Class

<SqliteFunction(Name:="SQLDEC", FuncType:=FunctionType.Collation)>
Friend Class DecimalCollation
    Inherits SqliteFunction

    Public Overrides Function Compare(param1 As String, param2 As String) As Integer
        Dim a, b As Decimal
        If Decimal.TryParse(param1, NumberStyles.Float, CultureInfo.InvariantCulture, a) AndAlso Decimal.TryParse(param2, NumberStyles.Float, CultureInfo.InvariantCulture, b) Then Return a.CompareTo(b)
        Dim x, y As Double
        If Double.TryParse(param1, NumberStyles.Float, CultureInfo.InvariantCulture, x) AndAlso Double.TryParse(param2, NumberStyles.Float, CultureInfo.InvariantCulture, y) Then Return x.CompareTo(y)
        Return String.CompareOrdinal(param1, param2)
    End Function
End Class

<SqliteFunction(Name:="SQLDT", FuncType:=FunctionType.Collation)>
Friend Class DateCollation
    Inherits SqliteFunction

    Public Overrides Function Compare(param1 As String, param2 As String) As Integer
        Dim a, b As DateTime
        If ParseDate(param1, a) AndAlso ParseDate(param2, b) Then Return a.CompareTo(b)
        Return String.CompareOrdinal(param1, param2)
    End Function
End Class

<SqliteFunction(Name:="GETDATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
Friend Class GetDateFunction
    Inherits SqliteFunction

    Public Overrides Function Invoke(args As Object()) As Object
        Return SqlType.FormatDate(SqlType.RoundDate(DateTime.Now))
    End Function
End Class

''' <summary>DATEDIFF(datepart, startdate, enddate): the number of datepart boundaries crossed (the
''' datepart is checked when the statement is read; nothing may be thrown through SQLite).</summary>
<SqliteFunction(Name:="DATEDIFF", Arguments:=3, FuncType:=FunctionType.Scalar)>
Friend Class DateDiffFunction
    Inherits SqliteFunction

    Public Overrides Function Invoke(args As Object()) As Object
        If args(1) Is Nothing OrElse TypeOf args(1) Is DBNull OrElse args(2) Is Nothing OrElse TypeOf args(2) Is DBNull Then Return DBNull.Value
        Dim a, b As DateTime
        ' Date text that cannot be parsed gives null here, whereas SQL Server raises a conversion
        ' error.
        If Not ParseDate(Convert.ToString(args(1), CultureInfo.InvariantCulture), a) OrElse Not ParseDate(Convert.ToString(args(2), CultureInfo.InvariantCulture), b) Then Return DBNull.Value
        Select Case Convert.ToString(args(0)).ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return CLng(b.Year - a.Year)
            Case "quarter", "qq", "q" : Return CLng((b.Year - a.Year) * 4 + (b.Month - 1) \ 3 - (a.Month - 1) \ 3)
            Case "month", "mm", "m" : Return CLng((b.Year - a.Year) * 12 + b.Month - a.Month)
            Case "day", "dd", "d", "dayofyear", "dy", "y" : Return CLng((b.Date - a.Date).TotalDays)
            Case "week", "wk", "ww" : Return CLng((b.Date.AddDays(-b.DayOfWeek) - a.Date.AddDays(-a.DayOfWeek)).TotalDays / 7)
            Case "hour", "hh" : Return CLng(Math.Floor((b.Ticks \ TimeSpan.TicksPerHour) - (a.Ticks \ TimeSpan.TicksPerHour)))
            Case "minute", "mi", "n" : Return (b.Ticks \ TimeSpan.TicksPerMinute) - (a.Ticks \ TimeSpan.TicksPerMinute)
            Case "second", "ss", "s" : Return (b.Ticks \ TimeSpan.TicksPerSecond) - (a.Ticks \ TimeSpan.TicksPerSecond)
        End Select
        Return DBNull.Value
    End Function

    Public Shared Function IsDatePart(s As String) As Boolean
        ' Millisecond, microsecond and nanosecond are absent, so DATEDIFF with them gets error 155
        ' when rewritten, though SQL Server accepts them.
        Return Array.IndexOf({"year", "yy", "yyyy", "quarter", "qq", "q", "month", "mm", "m", "day", "dd", "d", "dayofyear", "dy", "y", "week", "wk", "ww", "hour", "hh", "minute", "mi", "n", "second", "ss", "s"}, s.ToLowerInvariant()) >= 0
    End Function
End Class
