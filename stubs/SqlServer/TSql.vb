' SQL Server stand-in: reads T-SQL (tokens, statements) and writes the SQLite statement that does the
' same: [brackets], dbo., @parameters, SCOPE_IDENTITY(), TOP n, INSERT without INTO, DATEDIFF, + on
' strings, CREATE TABLE / VIEW / TRIGGER with SQL Server's types.
Imports System.Globalization
Imports System.Text

''' <summary>
''' Tokenize turns T-SQL text into Tok values, SplitStatements cuts a batch into statements without
''' needing semicolons, and Rewrite edits one statement's tokens in place before Render joins them
''' into SQLite text, with Tok.Sql quoting each token. MatchParen, SplitCommas and HasTopLevel work
''' on the same token lists by counting parenthesis depth, so commas, words and TOP scopes inside
''' parentheses are kept apart from those at the statement's own level.
''' </summary>
Friend Enum TokKind
    Word
    Name
    Str
    Num
    Var
    Op
    LParen
    RParen
    Comma
    Semi
    Dot
End Enum

Friend Class Tok
    Public Kind As TokKind
    Public Text As String
    Public Pos As Integer

    Public Sub New(kind As TokKind, text As String, Optional pos As Integer = 0)
        Me.Kind = kind
        Me.Text = text
        Me.Pos = pos
    End Sub

    Public Function IsWord(ParamArray words As String()) As Boolean
        If Kind <> TokKind.Word Then Return False
        For Each w As String In words
            If String.Equals(Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    Public ReadOnly Property IsIdent As Boolean
        Get
            Return Kind = TokKind.Word OrElse Kind = TokKind.Name
        End Get
    End Property

    Public Function IsOp(op As String) As Boolean
        Return Kind = TokKind.Op AndAlso Text = op
    End Function

    ''' <summary>The token as SQLite reads it.</summary>
    Public Function Sql() As String
        Select Case Kind
            Case TokKind.Name : Return "[" & Text & "]"
            Case TokKind.Str : Return "'" & Text.Replace("'", "''") & "'"
            Case TokKind.Var : Return Text.ToLowerInvariant()
            Case TokKind.Num
                If Text.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then Return "X'" & Text.Substring(2) & If(Text.Length Mod 2 = 1, "0", "") & "'"
                Return Text
            Case Else : Return Text
        End Select
    End Function

    Public Overrides Function ToString() As String
        Return Sql()
    End Function
End Class

Friend Module TSql
    ''' <summary>Splits T-SQL text into tokens (comments and white space dropped).</summary>
    Public Function Tokenize(s As String) As List(Of Tok)
        Dim list As New List(Of Tok)
        Dim i As Integer = 0
        Dim n As Integer = s.Length
        While i < n
            Dim c As Char = s(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso s(i + 1) = "-"c Then
                While i < n AndAlso s(i) <> vbLf(0)
                    i += 1
                End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso s(i + 1) = "*"c Then
                Dim e As Integer = s.IndexOf("*/", i + 2, StringComparison.Ordinal)
                If e < 0 Then Throw New SqlError(113, "Missing end comment mark '*/'.")
                i = e + 2
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso s(i + 1) = "'"c) Then
                Dim start As Integer = i
                If c <> "'"c Then i += 1
                i += 1
                Dim sb As New StringBuilder()
                Do
                    If i >= n Then Throw New SqlError(105, "Unclosed quotation mark after the character string '" & sb.ToString() & "'.")
                    If s(i) = "'"c Then
                        If i + 1 < n AndAlso s(i + 1) = "'"c Then
                            sb.Append("'"c) : i += 2
                        Else
                            i += 1 : Exit Do
                        End If
                    Else
                        sb.Append(s(i)) : i += 1
                    End If
                Loop
                list.Add(New Tok(TokKind.Str, sb.ToString(), start))
            ElseIf c = "["c OrElse c = """"c Then
                Dim start As Integer = i
                Dim close As Char = If(c = "["c, "]"c, """"c)
                i += 1
                Dim sb As New StringBuilder()
                Do
                    If i >= n Then Throw New SqlError(105, "Unclosed quotation mark after the character string '" & sb.ToString() & "'.")
                    If s(i) = close Then
                        If i + 1 < n AndAlso s(i + 1) = close Then
                            sb.Append(close) : i += 2
                        Else
                            i += 1 : Exit Do
                        End If
                    Else
                        sb.Append(s(i)) : i += 1
                    End If
                Loop
                list.Add(New Tok(TokKind.Name, sb.ToString(), start))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(s(i + 1))) Then
                Dim start As Integer = i
                If c = "0"c AndAlso i + 1 < n AndAlso (s(i + 1) = "x"c OrElse s(i + 1) = "X"c) Then
                    i += 2
                    While i < n AndAlso Uri.IsHexDigit(s(i))
                        i += 1
                    End While
                Else
                    While i < n AndAlso (Char.IsDigit(s(i)) OrElse s(i) = "."c)
                        i += 1
                    End While
                    If i < n AndAlso (s(i) = "e"c OrElse s(i) = "E"c) Then
                        i += 1
                        If i < n AndAlso (s(i) = "+"c OrElse s(i) = "-"c) Then i += 1
                        While i < n AndAlso Char.IsDigit(s(i))
                            i += 1
                        End While
                    End If
                End If
                list.Add(New Tok(TokKind.Num, s.Substring(start, i - start), start))
            ElseIf c = "@"c OrElse Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim start As Integer = i
                i += 1
                If c = "@"c AndAlso i < n AndAlso s(i) = "@"c Then i += 1
                While i < n AndAlso (Char.IsLetterOrDigit(s(i)) OrElse s(i) = "_"c OrElse s(i) = "$"c OrElse s(i) = "#"c OrElse s(i) = "@"c)
                    i += 1
                End While
                list.Add(New Tok(If(c = "@"c, TokKind.Var, TokKind.Word), s.Substring(start, i - start), start))
            Else
                Dim two As String = If(i + 1 < n, s.Substring(i, 2), "")
                Select Case two
                    Case "<>", "!=", "<=", ">=", "||", "!<", "!>"
                        list.Add(New Tok(TokKind.Op, two, i)) : i += 2 : Continue While
                End Select
                Select Case c
                    Case "("c : list.Add(New Tok(TokKind.LParen, "(", i))
                    Case ")"c : list.Add(New Tok(TokKind.RParen, ")", i))
                    Case ","c : list.Add(New Tok(TokKind.Comma, ",", i))
                    Case ";"c : list.Add(New Tok(TokKind.Semi, ";", i))
                    Case "."c : list.Add(New Tok(TokKind.Dot, ".", i))
                    Case "="c, "<"c, ">"c, "+"c, "-"c, "*"c, "/"c, "%"c, "&"c, "|"c, "^"c, "~"c
                        list.Add(New Tok(TokKind.Op, c, i))
                    Case Else
                        Throw New SqlError(102, "Incorrect syntax near '" & c & "'.")
                End Select
                i += 1
            End If
        End While
        Return list
    End Function

    Private ReadOnly StatementStarts As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "INSERT", "UPDATE", "DELETE", "TRUNCATE", "CREATE", "ALTER", "DROP", "EXEC", "EXECUTE", "SET",
        "DECLARE", "BULK", "IF", "ELSE", "WHILE", "BEGIN", "END", "PRINT", "RETURN", "USE", "COMMIT", "ROLLBACK", "GO"}

    ''' <summary>Splits a batch into statements (T-SQL needs no ';' between them). A CREATE PROCEDURE or
    ''' TRIGGER takes the rest of the batch, as in SQL Server.</summary>
    Public Function SplitStatements(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim result As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth As Integer = 0
        Dim caseDepth As Integer = 0
        Dim i As Integer = 0
        While i < toks.Count
            Dim t As Tok = toks(i)
            If depth = 0 AndAlso t.Kind = TokKind.Semi Then
                If cur.Count > 0 Then result.Add(cur) : cur = New List(Of Tok)
                i += 1 : Continue While
            End If
            If depth = 0 AndAlso caseDepth = 0 AndAlso cur.Count > 0 AndAlso t.Kind = TokKind.Word AndAlso StartsStatement(t, cur) Then
                result.Add(cur) : cur = New List(Of Tok)
            End If
            cur.Add(t)
            If t.Kind = TokKind.LParen Then depth += 1
            If t.Kind = TokKind.RParen Then depth -= 1
            If t.IsWord("CASE") Then caseDepth += 1
            If t.IsWord("END") AndAlso caseDepth > 0 Then caseDepth -= 1
            If cur.Count = 2 AndAlso cur(0).IsWord("CREATE", "ALTER") AndAlso cur(1).IsWord("PROCEDURE", "PROC", "TRIGGER", "FUNCTION") Then
                cur.AddRange(toks.GetRange(i + 1, toks.Count - i - 1))
                i = toks.Count
            End If
            i += 1
        End While
        If cur.Count > 0 Then result.Add(cur)
        Return result
    End Function

    Private Function StartsStatement(t As Tok, cur As List(Of Tok)) As Boolean
        If Not StatementStarts.Contains(t.Text) Then Return False
        Dim prev As Tok = cur(cur.Count - 1)
        If prev.IsWord("ON", "UNION", "ALL", "EXCEPT", "INTERSECT", "INSERT", "INTO", "AFTER", "FOR", "OF", "BULK") Then Return False
        If prev.Kind = TokKind.Comma Then Return False
        Dim first As Tok = cur(0)
        If t.IsWord("SELECT") Then
            If first.IsWord("INSERT") AndAlso Not HasTopLevel(cur, "VALUES", "SELECT") Then Return False
            If first.IsWord("CREATE", "ALTER") AndAlso Not HasTopLevel(cur, "SELECT") Then Return False
            If first.IsWord("WITH") AndAlso Not HasTopLevel(cur, "SELECT") Then Return False
        End If
        If t.IsWord("SET") AndAlso first.IsWord("UPDATE") AndAlso Not HasTopLevel(cur, "SET") Then Return False
        If t.IsWord("INSERT", "UPDATE", "DELETE") AndAlso first.IsWord("CREATE", "ALTER") AndAlso cur.Count > 1 AndAlso cur(1).IsWord("TRIGGER") Then Return False
        If t.IsWord("TRUNCATE", "BEGIN") AndAlso first.IsWord("BEGIN", "COMMIT", "ROLLBACK") AndAlso cur.Count = 1 Then Return False
        Return True
    End Function

    Private Function HasTopLevel(cur As List(Of Tok), ParamArray words As String()) As Boolean
        Dim depth As Integer = 0
        For k As Integer = 1 To cur.Count - 1
            If cur(k).Kind = TokKind.LParen Then depth += 1
            If cur(k).Kind = TokKind.RParen Then depth -= 1
            If depth = 0 AndAlso cur(k).IsWord(words) Then Return True
        Next
        Return False
    End Function

    ''' <summary>Index of the token closing the parenthesis opened at index open.</summary>
    Public Function MatchParen(t As List(Of Tok), open As Integer) As Integer
        Dim depth As Integer = 0
        For k As Integer = open To t.Count - 1
            If t(k).Kind = TokKind.LParen Then depth += 1
            If t(k).Kind = TokKind.RParen Then
                depth -= 1
                If depth = 0 Then Return k
            End If
        Next
        Throw New SqlError(102, "Incorrect syntax near '('.")
    End Function

    ''' <summary>Splits tokens [lo, hi) at top-level commas.</summary>
    Public Function SplitCommas(t As List(Of Tok), lo As Integer, hi As Integer) As List(Of List(Of Tok))
        Dim parts As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth As Integer = 0
        For k As Integer = lo To hi - 1
            If t(k).Kind = TokKind.LParen Then depth += 1
            If t(k).Kind = TokKind.RParen Then depth -= 1
            If depth = 0 AndAlso t(k).Kind = TokKind.Comma Then
                parts.Add(cur) : cur = New List(Of Tok)
            Else
                cur.Add(t(k))
            End If
        Next
        If cur.Count > 0 Then parts.Add(cur)
        Return parts
    End Function

    Public Function Render(t As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder()
        Dim prev As Tok = Nothing
        For Each k As Tok In t
            If prev IsNot Nothing AndAlso Not (k.Kind = TokKind.Dot OrElse prev.Kind = TokKind.Dot OrElse k.Kind = TokKind.Comma OrElse
                    (k.Kind = TokKind.LParen AndAlso prev.Kind = TokKind.Word) OrElse prev.Kind = TokKind.LParen OrElse k.Kind = TokKind.RParen) Then sb.Append(" "c)
            sb.Append(k.Sql())
            prev = k
        Next
        Return sb.ToString()
    End Function

    ''' <summary>Drops the schema prefix dbo. (and a database name before it).</summary>
    Public Sub StripSchema(t As List(Of Tok))
        Dim k As Integer = 0
        While k + 2 < t.Count
            If t(k).IsIdent AndAlso t(k + 1).Kind = TokKind.Dot AndAlso t(k).Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso t(k + 2).IsIdent Then
                Dim from As Integer = k
                If k >= 2 AndAlso t(k - 1).Kind = TokKind.Dot AndAlso t(k - 2).IsIdent Then from = k - 2
                t.RemoveRange(from, k + 2 - from)
                k = from
            Else
                k += 1
            End If
        End While
    End Sub

    ''' <summary>The T-SQL forms SQLite writes differently, rewritten in place: SCOPE_IDENTITY(), TOP n,
    ''' INSERT without INTO, DATEDIFF(day, ...), string + string.</summary>
    Public Sub Rewrite(t As List(Of Tok), types As TypeContext)
        StripSchema(t)
        Dim k As Integer = 0
        While k < t.Count
            Dim tk As Tok = t(k)
            If tk.IsWord("SCOPE_IDENTITY") AndAlso k + 2 < t.Count AndAlso t(k + 1).Kind = TokKind.LParen AndAlso t(k + 2).Kind = TokKind.RParen Then
                t.RemoveRange(k, 3) : t.Insert(k, New Tok(TokKind.Var, "@__scope_identity"))
            ElseIf tk.IsWord("INSERT") AndAlso k + 1 < t.Count AndAlso Not t(k + 1).IsWord("INTO") Then
                t.Insert(k + 1, New Tok(TokKind.Word, "INTO"))
            ElseIf tk.IsWord("DATEDIFF") AndAlso k + 2 < t.Count AndAlso t(k + 1).Kind = TokKind.LParen AndAlso t(k + 2).Kind = TokKind.Word Then
                If Not DateDiffFunction.IsDatePart(t(k + 2).Text) Then Throw New SqlError(155, "'" & t(k + 2).Text & "' is not a recognized datediff option.")
                t(k + 2) = New Tok(TokKind.Str, t(k + 2).Text.ToLowerInvariant())
            ElseIf tk.IsWord("SELECT") AndAlso k + 1 < t.Count Then
                RewriteTop(t, k)
            End If
            k += 1
        End While
        ' + between strings is concatenation.
        For k = 1 To t.Count - 2
            If t(k).IsOp("+") AndAlso (types.IsStringOperand(t, k - 1, True) OrElse types.IsStringOperand(t, k + 1, False)) Then
                t(k) = New Tok(TokKind.Op, "||")
            End If
        Next
    End Sub

    ''' <summary>SELECT [DISTINCT] TOP (n) ... becomes SELECT ... LIMIT n at the end of the SELECT's
    ''' scope.</summary>
    Private Sub RewriteTop(t As List(Of Tok), sel As Integer)
        Dim p As Integer = sel + 1
        If t(p).IsWord("DISTINCT", "ALL") Then p += 1
        If p >= t.Count OrElse Not t(p).IsWord("TOP") Then Return
        Dim countToks As New List(Of Tok)
        Dim e As Integer
        If t(p + 1).Kind = TokKind.LParen Then
            e = MatchParen(t, p + 1)
            countToks.AddRange(t.GetRange(p + 2, e - p - 2))
        Else
            e = p + 1
            countToks.Add(t(e))
        End If
        ' TOP ... PERCENT and TOP ... WITH TIES, both valid in SQL Server, are refused here.
        If e + 1 < t.Count AndAlso t(e + 1).IsWord("PERCENT", "WITH") Then Throw New SqlError(40000, "TOP ... " & t(e + 1).Text & " is not supported by this server.")
        t.RemoveRange(p, e - p + 1)
        ' end of this SELECT's scope: the closing parenthesis of its level or the end of the statement
        Dim depth As Integer = 0
        Dim stopAt As Integer = t.Count
        For q As Integer = sel + 1 To t.Count - 1
            If t(q).Kind = TokKind.LParen Then depth += 1
            If t(q).Kind = TokKind.RParen Then
                depth -= 1
                If depth < 0 Then stopAt = q : Exit For
            End If
        Next
        Dim limit As New List(Of Tok) From {New Tok(TokKind.Word, "LIMIT"), New Tok(TokKind.LParen, "(")}
        limit.AddRange(countToks)
        limit.Add(New Tok(TokKind.RParen, ")"))
        t.InsertRange(stopAt, limit)
    End Sub
End Module
