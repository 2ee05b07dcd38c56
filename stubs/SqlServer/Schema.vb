' SQL Server stand-in: the tables and views of the database with their declared T-SQL types, and the
' types of expressions (result columns, operands of +) the way SQL Server types them.
Imports System.Globalization
Imports Mono.Data.Sqlite

''' <summary>
''' Reads the tables and views from the SQLite catalog into TableDef and ColumnDef, keeping each
''' declared type as parsed by SqlType. A TypeContext is built per statement from its tokens: it
''' maps FROM, JOIN, UPDATE and INTO targets and their aliases to those definitions. Infer splits an
''' expression at top-level operators, Primary types each operand (literals, variables, columns and
''' a few functions), and Combine merges the operand types left to right. Column types of views and
''' derived tables are worked out when first asked for, by typing their SELECT items, and are kept
''' in the column definitions; nesting stops past depth 8.
''' </summary>
Friend Class ColumnDef
    Public Name As String
    Public Type As SqlType
    Public NotNull As Boolean
    Public Inferred As Boolean
End Class

Friend Class TableDef
    Public Name As String
    Public IsView As Boolean
    Public Sql As String
    Public Identity As Boolean
    Public Columns As New List(Of ColumnDef)
    Public Derived As List(Of Tok)

    Public Function Column(name As String) As ColumnDef
        For Each c As ColumnDef In Columns
            If c.Name.Equals(name, StringComparison.OrdinalIgnoreCase) Then Return c
        Next
        Return Nothing
    End Function
End Class

Friend Class Schema
    Public ReadOnly Tables As New Dictionary(Of String, TableDef)(StringComparer.OrdinalIgnoreCase)

    Public Shared Function Load(conn As SqliteConnection) As Schema
        Dim s As New Schema()
        Using cmd As New SqliteCommand("SELECT type, name, sql FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite_%' AND name NOT LIKE '\_\_%' ESCAPE '\'", conn)
            Using r As SqliteDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim t As New TableDef With {.Name = r.GetString(1), .IsView = r.GetString(0) = "view", .Sql = r.GetString(2)}
                    t.Identity = Not t.IsView AndAlso t.Sql.IndexOf("AUTOINCREMENT", StringComparison.OrdinalIgnoreCase) >= 0
                    s.Tables(t.Name) = t
                End While
            End Using
        End Using
        For Each t As TableDef In s.Tables.Values
            Using cmd As New SqliteCommand("PRAGMA table_info([" & t.Name & "])", conn)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        Dim decl As String = If(r.IsDBNull(2), "", r.GetString(2))
                        t.Columns.Add(New ColumnDef With {.Name = r.GetString(1), .Type = SqlType.Parse(decl), .NotNull = Convert.ToInt64(r.GetValue(3)) <> 0})
                    End While
                End Using
            End Using
        Next
        Return s
    End Function

    Public Function Find(name As String) As TableDef
        Dim t As TableDef = Nothing
        Tables.TryGetValue(name, t)
        Return t
    End Function
End Class

''' <summary>Types of the expressions of one statement: its tables and aliases, its variables.</summary>
Friend Class TypeContext
    Private ReadOnly m_Schema As Schema
    Private ReadOnly m_Vars As Dictionary(Of String, SqlType)
    Private ReadOnly m_Aliases As New Dictionary(Of String, TableDef)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly m_Tables As New List(Of TableDef)
    Private ReadOnly m_Depth As Integer

    Private Shared ReadOnly NotAlias As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "ON", "WHERE", "INNER", "LEFT", "RIGHT", "FULL", "OUTER", "CROSS", "JOIN", "SET", "GROUP", "ORDER", "VALUES", "HAVING",
        "UNION", "SELECT", "WITH", "DEFAULT", "OUTPUT", "EXCEPT", "INTERSECT", "LIMIT", "FROM", "AS"}

    Public Sub New(schema As Schema, vars As Dictionary(Of String, SqlType), t As List(Of Tok), Optional depth As Integer = 0)
        m_Schema = schema
        m_Vars = vars
        m_Depth = depth
        For k As Integer = 0 To t.Count - 2
            If Not t(k).IsWord("FROM", "JOIN", "UPDATE", "INTO") Then Continue For
            Dim def As TableDef = Nothing
            Dim after As Integer
            If t(k + 1).Kind = TokKind.LParen AndAlso k + 2 < t.Count AndAlso t(k + 2).IsWord("SELECT") Then
                Dim close As Integer = MatchParen(t, k + 1)
                def = New TableDef With {.Name = "", .Derived = t.GetRange(k + 2, close - k - 2)}
                after = close + 1
            ElseIf t(k + 1).IsIdent Then
                def = schema.Find(t(k + 1).Text)
                If def Is Nothing Then Continue For
                m_Aliases(def.Name) = def
                after = k + 2
            Else
                Continue For
            End If
            m_Tables.Add(def)
            If after < t.Count AndAlso t(after).IsWord("AS") Then after += 1
            If after < t.Count AndAlso t(after).IsIdent AndAlso Not NotAlias.Contains(t(after).Text) Then m_Aliases(t(after).Text) = def
        Next
    End Sub

    Private Function ColumnType(def As TableDef, name As String) As SqlType
        If def.Derived IsNot Nothing AndAlso def.Columns.Count = 0 Then
            If m_Depth > 8 Then Return Nothing
            Dim inner As New TypeContext(m_Schema, m_Vars, def.Derived, m_Depth + 1)
            For Each item As SelectItem In SelectItems(def.Derived, 0)
                def.Columns.Add(New ColumnDef With {.Name = item.Name, .Type = inner.Infer(item.Tokens), .Inferred = True})
            Next
        End If
        Dim c As ColumnDef = def.Column(name)
        If c Is Nothing Then Return Nothing
        If c.Type Is Nothing AndAlso def.IsView AndAlso Not c.Inferred AndAlso m_Depth <= 8 Then
            c.Inferred = True
            Dim vt As List(Of Tok) = Tokenize(def.Sql)
            Dim sel As Integer = vt.FindIndex(Function(x) x.IsWord("SELECT"))
            If sel >= 0 Then
                Dim body As List(Of Tok) = vt.GetRange(sel, vt.Count - sel)
                Dim inner As New TypeContext(m_Schema, m_Vars, body, m_Depth + 1)
                For Each item As SelectItem In SelectItems(body, 0)
                    If item.Name.Equals(name, StringComparison.OrdinalIgnoreCase) Then c.Type = inner.Infer(item.Tokens) : Exit For
                Next
            End If
        End If
        Return c.Type
    End Function

    Public Function Resolve(qualifier As String, name As String) As SqlType
        If qualifier IsNot Nothing Then
            Dim def As TableDef = Nothing
            If m_Aliases.TryGetValue(qualifier, def) Then Return ColumnType(def, name)
            Return Nothing
        End If
        For Each def As TableDef In m_Tables
            If def.Derived IsNot Nothing OrElse def.Column(name) IsNot Nothing Then
                Dim ty As SqlType = ColumnType(def, name)
                If ty IsNot Nothing Then Return ty
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>The table column a column reference (name or alias.name) stands for.</summary>
    Public Function ResolveColumn(t As List(Of Tok)) As ColumnDef
        If t.Count = 1 AndAlso t(0).IsIdent Then
            For Each def As TableDef In m_Tables
                Dim c As ColumnDef = def.Column(t(0).Text)
                If c IsNot Nothing Then Return c
            Next
        ElseIf t.Count = 3 AndAlso t(0).IsIdent AndAlso t(1).Kind = TokKind.Dot AndAlso t(2).IsIdent Then
            Dim def As TableDef = Nothing
            If m_Aliases.TryGetValue(t(0).Text, def) Then Return def.Column(t(2).Text)
        End If
        Return Nothing
    End Function

    ''' <summary>Whether the operand of + that ends (left) or starts (right) at index k is a string.</summary>
    Public Function IsStringOperand(t As List(Of Tok), k As Integer, left As Boolean) As Boolean
        Dim lo As Integer = k, hi As Integer = k + 1
        If left Then
            If t(k).Kind = TokKind.RParen Then
                Dim depth As Integer = 0
                For j As Integer = k To 0 Step -1
                    If t(j).Kind = TokKind.RParen Then depth += 1
                    If t(j).Kind = TokKind.LParen Then depth -= 1
                    If depth = 0 Then lo = j : Exit For
                Next
                If lo > 0 AndAlso t(lo - 1).Kind = TokKind.Word Then lo -= 1
            ElseIf k >= 2 AndAlso t(k - 1).Kind = TokKind.Dot Then
                lo = k - 2
            End If
        Else
            If t(k).Kind = TokKind.LParen Then
                hi = MatchParen(t, k) + 1
            ElseIf t(k).Kind = TokKind.Word AndAlso k + 1 < t.Count AndAlso t(k + 1).Kind = TokKind.LParen Then
                hi = MatchParen(t, k + 1) + 1
            ElseIf k + 2 < t.Count AndAlso t(k + 1).Kind = TokKind.Dot Then
                hi = k + 3
            End If
        End If
        Dim ty As SqlType = Infer(t.GetRange(lo, hi - lo))
        Return ty IsNot Nothing AndAlso ty.IsString
    End Function

    ''' <summary>The type SQL Server gives an expression; Nothing when it cannot be told.</summary>
    Public Function Infer(t As List(Of Tok)) As SqlType
        If t.Count = 0 Then Return Nothing
        ' operands at the top level, split by binary operators
        Dim operands As New List(Of List(Of Tok))
        Dim ops As New List(Of String)
        Dim cur As New List(Of Tok)
        Dim depth As Integer = 0
        For k As Integer = 0 To t.Count - 1
            Dim x As Tok = t(k)
            If x.Kind = TokKind.LParen Then depth += 1
            If x.Kind = TokKind.RParen Then depth -= 1
            If depth = 0 AndAlso x.Kind = TokKind.Op AndAlso cur.Count > 0 AndAlso "+-*/%||".Contains(x.Text) Then
                operands.Add(cur) : ops.Add(x.Text) : cur = New List(Of Tok)
            ElseIf depth = 0 AndAlso x.Kind = TokKind.Op AndAlso "=<>!".Contains(x.Text(0)) Then
                Return New SqlType(SqlKind.Int)
            Else
                cur.Add(x)
            End If
        Next
        If cur.Count = 0 Then Return Nothing
        operands.Add(cur)
        Dim result As SqlType = Primary(operands(0))
        For k As Integer = 1 To operands.Count - 1
            result = Combine(result, Primary(operands(k)), ops(k - 1))
        Next
        Return result
    End Function

    Private Function Primary(t As List(Of Tok)) As SqlType
        If t.Count > 1 AndAlso t(0).Kind = TokKind.Op AndAlso (t(0).Text = "-" OrElse t(0).Text = "+") Then t = t.GetRange(1, t.Count - 1)
        Dim n As Integer = t.Count
        Dim f As Tok = t(0)
        If n = 1 Then
            Select Case f.Kind
                Case TokKind.Num
                    If f.Text.Contains("e") OrElse f.Text.Contains("E") Then Return New SqlType(SqlKind.Float)
                    Dim dot As Integer = f.Text.IndexOf("."c)
                    ' An integer literal of ten or more characters is typed bigint here, whereas
                    ' SQL Server types integer constants by value and makes those beyond the int
                    ' range numeric, so 1000000000 is int there but bigint here.
                    If dot < 0 Then Return New SqlType(If(f.Text.Length > 9, SqlKind.BigInt, SqlKind.Int))
                    Return SqlType.Dec(f.Text.Length - 1, f.Text.Length - dot - 1)
                Case TokKind.Str : Return New SqlType(SqlKind.NVarChar, Math.Max(1, f.Text.Length))
                Case TokKind.Var
                    If f.Text = "@__scope_identity" Then Return SqlType.Dec(38, 0)
                    Dim vt As SqlType = Nothing
                    m_Vars.TryGetValue(f.Text.ToLowerInvariant(), vt)
                    Return vt
                Case TokKind.Word, TokKind.Name
                    If f.IsWord("NULL") Then Return Nothing
                    Return Resolve(Nothing, f.Text)
            End Select
            Return Nothing
        End If
        If n = 3 AndAlso f.IsIdent AndAlso t(1).Kind = TokKind.Dot AndAlso t(2).IsIdent Then Return Resolve(f.Text, t(2).Text)
        If f.Kind = TokKind.LParen AndAlso MatchParen(t, 0) = n - 1 Then
            If t(1).IsWord("SELECT") Then Return Nothing
            Return Infer(t.GetRange(1, n - 2))
        End If
        If f.Kind = TokKind.Word AndAlso t(1).Kind = TokKind.LParen AndAlso MatchParen(t, 1) = n - 1 Then
            Dim args As List(Of List(Of Tok)) = SplitCommas(t, 2, n - 1)
            Dim first As SqlType = If(args.Count > 0, Infer(args(0)), Nothing)
            Select Case f.Text.ToUpperInvariant()
                Case "COUNT", "DATEDIFF" : Return New SqlType(SqlKind.Int)
                Case "GETDATE" : Return New SqlType(SqlKind.DateTime)
                Case "SUM"
                    If first Is Nothing Then Return Nothing
                    If first.Kind = SqlKind.Decimal Then Return SqlType.Dec(38, first.Scale)
                    If first.Kind = SqlKind.Bit OrElse first.Kind = SqlKind.TinyInt OrElse first.Kind = SqlKind.SmallInt Then Return New SqlType(SqlKind.Int)
                    Return first
                Case "AVG"
                    If first Is Nothing Then Return Nothing
                    If first.Kind = SqlKind.Decimal Then Return SqlType.Dec(38, Math.Max(6, CInt(first.Scale)))
                    If first.Kind = SqlKind.Bit OrElse first.Kind = SqlKind.TinyInt OrElse first.Kind = SqlKind.SmallInt Then Return New SqlType(SqlKind.Int)
                    Return first
                Case "MIN", "MAX", "ROUND", "NULLIF"
                    Return first
                Case "COALESCE"
                    If first IsNot Nothing Then Return first
                    Return If(args.Count > 1, Infer(args(1)), Nothing)
            End Select
        End If
        Return Nothing
    End Function

    Private Shared Function Combine(a As SqlType, b As SqlType, op As String) As SqlType
        ' Concatenation comes out as nvarchar(max) here whatever the operands, while SQL Server
        ' sizes the result from the operand lengths.
        If op = "||" Then Return New SqlType(SqlKind.NVarChar, -1)
        If a Is Nothing OrElse b Is Nothing Then
            If op = "+" AndAlso ((a IsNot Nothing AndAlso a.IsString) OrElse (b IsNot Nothing AndAlso b.IsString)) Then Return New SqlType(SqlKind.NVarChar, -1)
            Return Nothing
        End If
        ' Any string operand makes + a string here; SQL Server goes by data type precedence
        ' instead, converting the string to the numeric operand's type, and sizes a string result
        ' from its operands.
        If a.IsString OrElse b.IsString Then Return If(op = "+", New SqlType(SqlKind.NVarChar, -1), Nothing)
        ' real with real gives float here, while SQL Server keeps real.
        If a.Kind = SqlKind.Float OrElse b.Kind = SqlKind.Float OrElse a.Kind = SqlKind.Real OrElse b.Kind = SqlKind.Real Then Return New SqlType(SqlKind.Float)
        If a.Kind = SqlKind.DateTime OrElse b.Kind = SqlKind.DateTime Then Return New SqlType(SqlKind.DateTime)
        If a.IsExact OrElse b.IsExact Then
            If (a.Kind = SqlKind.Money OrElse a.IsInteger) AndAlso (b.Kind = SqlKind.Money OrElse b.IsInteger) Then Return New SqlType(SqlKind.Money, 8, 19, 4)
            Dim sa As Integer = If(a.IsExact, a.Scale, 0), sb As Integer = If(b.IsExact, b.Scale, 0)
            Dim s As Integer
            Select Case op
                Case "*" : s = sa + sb
                ' SQL Server's division scale is max(6, s1 + p2 + 1), using the divisor's
                ' precision, which this stub does not look at.
                Case "/" : s = Math.Max(6, sa + 1)
                Case Else : s = Math.Max(sa, sb)
            End Select
            ' Precision is always 38 here and scale is capped at 10, whereas SQL Server derives
            ' both from the operands: decimal(5,2) * decimal(5,2) is decimal(11,4) there and
            ' decimal(38,4) here.
            Return SqlType.Dec(38, Math.Min(s, 10))
        End If
        Return New SqlType(If(a.Kind = SqlKind.BigInt OrElse b.Kind = SqlKind.BigInt, SqlKind.BigInt, SqlKind.Int))
    End Function
End Class

Friend Class SelectItem
    Public Name As String
    Public Tokens As List(Of Tok)
End Class

Friend Module SelectList
    ''' <summary>The select-list items of the first top-level SELECT at or after index start, each with
    ''' the column name SQL Server gives it ("" for an expression without alias).</summary>
    Public Function SelectItems(t As List(Of Tok), start As Integer) As List(Of SelectItem)
        Dim items As New List(Of SelectItem)
        Dim depth As Integer = 0
        Dim sel As Integer = -1
        For k As Integer = start To t.Count - 1
            If t(k).Kind = TokKind.LParen Then depth += 1
            If t(k).Kind = TokKind.RParen Then depth -= 1
            If depth = 0 AndAlso t(k).IsWord("SELECT") Then sel = k : Exit For
        Next
        If sel < 0 Then Return items
        Dim lo As Integer = sel + 1
        If lo < t.Count AndAlso t(lo).IsWord("DISTINCT", "ALL") Then lo += 1
        Dim hi As Integer = t.Count
        depth = 0
        For k As Integer = lo To t.Count - 1
            If t(k).Kind = TokKind.LParen Then depth += 1
            If t(k).Kind = TokKind.RParen Then depth -= 1
            If depth < 0 OrElse (depth = 0 AndAlso t(k).IsWord("FROM", "INTO", "UNION", "ORDER", "WHERE", "GROUP", "LIMIT", "EXCEPT", "INTERSECT")) Then hi = k : Exit For
        Next
        For Each part As List(Of Tok) In SplitCommas(t, lo, hi)
            Dim item As New SelectItem With {.Name = "", .Tokens = part}
            Dim n As Integer = part.Count
            If n >= 3 AndAlso part(n - 2).IsWord("AS") AndAlso (part(n - 1).IsIdent OrElse part(n - 1).Kind = TokKind.Str) Then
                item.Name = part(n - 1).Text : item.Tokens = part.GetRange(0, n - 2)
            ElseIf n >= 3 AndAlso part(1).IsOp("=") AndAlso part(0).IsIdent Then
                item.Name = part(0).Text : item.Tokens = part.GetRange(2, n - 2)
            ElseIf n = 1 AndAlso part(0).IsIdent Then
                item.Name = part(0).Text
            ElseIf n = 3 AndAlso part(1).Kind = TokKind.Dot AndAlso part(2).IsIdent Then
                item.Name = part(2).Text
            ElseIf n >= 2 AndAlso part(n - 1).IsIdent AndAlso (part(n - 2).Kind = TokKind.RParen OrElse part(n - 2).IsIdent OrElse part(n - 2).Kind = TokKind.Num OrElse part(n - 2).Kind = TokKind.Str OrElse part(n - 2).Kind = TokKind.Var) AndAlso Not part(n - 1).IsWord("END") Then
                item.Name = part(n - 1).Text : item.Tokens = part.GetRange(0, n - 1)
            End If
            items.Add(item)
        Next
        Return items
    End Function
End Module
