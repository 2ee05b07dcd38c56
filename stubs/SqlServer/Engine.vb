' SQL Server stand-in: runs T-SQL batches, stored procedures and BULK INSERT on the SQLite file that
' holds the database, with SQL Server's results (row counts, identities, typed result sets, errors).
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Mono.Data.Sqlite

''' <summary>The state SQL Server keeps per connection.</summary>
Friend Class Session
    Public InTransaction As Boolean
End Class

Friend Enum ResultKind
    Rows
    Count
    Plain
    ProcEnd
End Enum

Friend Class ResultColumn
    Public Name As String
    Public Type As SqlType
    Public Nullable As Boolean = True
End Class

''' <summary>What one statement answers: a result set, a row count, nothing, or the end of a procedure.</summary>
Friend Class StmtResult
    Public Kind As ResultKind
    Public Columns As List(Of ResultColumn)
    Public Rows As List(Of Object())
    Public Count As Long
    Public CurCmd As UShort
    Public InProc As Boolean
    Public ReturnStatus As Integer
End Class

''' <summary>The variables and identity of one batch, sp_executesql call or procedure call.</summary>
Friend Class Scope
    Public Session As Session
    Public InProc As Boolean
    Public ReadOnly Vars As New Dictionary(Of String, Object)
    Public ReadOnly VarTypes As New Dictionary(Of String, SqlType)
    Public ScopeIdentity As Object = DBNull.Value

    Public Sub SetVar(name As String, type As SqlType, sqliteValue As Object)
        name = name.ToLowerInvariant()
        Vars(name) = sqliteValue
        VarTypes(name) = type
    End Sub
End Class

''' <summary>A parameter as SqlClient sends it: name, type and .NET value.</summary>
Friend Class Param
    Public Name As String
    Public Type As SqlType
    Public Value As Object
End Class

Friend Class Engine
    Private Const SelectCmd As UShort = &HC1
    Private ReadOnly m_Path As String
    Private ReadOnly m_Lock As New Object()
    Private m_Conn As SqliteConnection
    Private m_Schema As Schema
    Private m_SchemaVersion As Long = -1

    Shared Sub New()
        SqliteFunctions.Register()
    End Sub

    ''' <summary>Opens the database file; when it is missing, makes it from the schema script.</summary>
    Public Sub New(path As String, schemaScript As String)
        m_Path = System.IO.Path.GetFullPath(path)
        If Not File.Exists(m_Path) Then Create(schemaScript)
    End Sub

    Private Sub Create(schemaScript As String)
        If Not File.Exists(schemaScript) Then Throw New FileNotFoundException("The database " & m_Path & " is missing and so is the schema script to make it.", schemaScript)
        Dim dir As String = System.IO.Path.GetDirectoryName(m_Path)
        If dir <> "" Then Directory.CreateDirectory(dir)
        Dim finalPath As String = m_Path
        Dim temp As String = m_Path & ".new"
        If File.Exists(temp) Then File.Delete(temp)
        Dim engine As New Engine(temp)
        Dim session As New Session()
        Dim n As Integer = 0
        For Each batch As String In Regex.Split(File.ReadAllText(schemaScript), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            n += 1
            If batch.Trim() = "" Then Continue For
            Try
                engine.RunBatch(session, batch, New List(Of Param), New List(Of StmtResult), False)
            Catch ex As SqlError
                File.Delete(temp)
                Throw New InvalidOperationException("The schema script " & schemaScript & " fails in batch " & n & ": " & ex.Message & vbLf & batch.Trim(), ex)
            End Try
        Next
        File.Move(temp, finalPath)
    End Sub

    Private Sub New(path As String)
        m_Path = path
    End Sub

    ' ---- connection and locking ----------------------------------------------------------------

    ''' <summary>Every request runs alone (SQLite has one writer); a transaction keeps the database for
    ''' its session until it ends. The file is opened per request so that a copied-over file (a restored
    ''' backup) is what the next request reads.</summary>
    Private Sub Enter(session As Session)
        ' Every connection shares this one lock, so requests from different connections run one
        ' after another, and an open transaction holds off all other connections until it ends.
        ' SQL Server runs sessions concurrently and locks rows, pages or tables.
        Monitor.Enter(m_Lock)
        If m_Conn Is Nothing Then OpenFile()
    End Sub

    Private Sub OpenFile()
        m_Conn = New SqliteConnection("Data Source=" & m_Path & ";Version=3;Pooling=False")
        m_Conn.Open()
        Exec("PRAGMA foreign_keys = ON")
        Exec("CREATE TABLE IF NOT EXISTS __procedures (name TEXT PRIMARY KEY COLLATE NOCASE, definition TEXT NOT NULL)")
    End Sub

    Private Sub Leave(session As Session)
        If Not session.InTransaction AndAlso m_Conn IsNot Nothing AndAlso Monitor.IsEntered(m_Lock) Then
            m_Conn.Close()
            m_Conn.Dispose()
            m_Conn = Nothing
        End If
        Monitor.Exit(m_Lock)
    End Sub

    Private Function Exec(sql As String) As Integer
        Using cmd As New SqliteCommand(sql, m_Conn)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>The tables and views, read again when the file's schema changed.</summary>
    Private ReadOnly Property CurrentSchema As Schema
        Get
            Dim version As Long
            Using cmd As New SqliteCommand("PRAGMA schema_version", m_Conn)
                version = Convert.ToInt64(cmd.ExecuteScalar())
            End Using
            If m_Schema Is Nothing OrElse version <> m_SchemaVersion Then
                m_Schema = Schema.Load(m_Conn)
                m_SchemaVersion = version
            End If
            Return m_Schema
        End Get
    End Property

    ' ---- transactions (TM requests and BEGIN TRAN / COMMIT / ROLLBACK) --------------------------

    Public Sub BeginTransaction(session As Session)
        Enter(session)
        ' BEGIN TRAN inside an open transaction is an error here. SQL Server accepts it and counts
        ' the nesting in @@TRANCOUNT.
        If session.InTransaction Then Leave(session) : Throw New SqlError(3902, "Nested transactions are not supported by this server.")
        Exec("BEGIN")
        session.InTransaction = True
        ' the lock stays taken until the transaction ends
    End Sub

    Public Sub EndTransaction(session As Session, commit As Boolean)
        If Not session.InTransaction Then Throw New SqlError(3902, "The " & If(commit, "COMMIT", "ROLLBACK") & " TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        Try
            Exec(If(commit, "COMMIT", "ROLLBACK"))
        Finally
            session.InTransaction = False
            Leave(session) ' the lock taken when the transaction began
        End Try
    End Sub

    ''' <summary>A connection that ends inside a transaction rolls it back.</summary>
    Public Sub Disconnect(session As Session)
        If session.InTransaction Then
            Try
                EndTransaction(session, False)
            Catch
            End Try
        End If
    End Sub

    ' ---- batches ------------------------------------------------------------------------------

    ''' <summary>Runs a batch (SQL batch or sp_executesql) and adds its results; an error is thrown
    ''' as SqlError after the results of the statements before it.</summary>
    Public Sub RunBatch(session As Session, sql As String, params As List(Of Param), results As List(Of StmtResult), inProc As Boolean)
        Enter(session)
        Try
            Dim scope As New Scope With {.Session = session, .InProc = inProc}
            For Each p As Param In params
                If p.Name <> "" Then scope.SetVar(p.Name, p.Type, p.Type.ToSqlite(p.Value))
            Next
            RunStatements(SplitStatements(Tokenize(sql)), scope, results)
        Finally
            Leave(session)
        End Try
    End Sub

    ''' <summary>Calls a stored procedure by name with the parameters of an RPC request.</summary>
    Public Function CallProcedure(session As Session, name As String, params As List(Of Param), results As List(Of StmtResult)) As Integer
        Enter(session)
        Try
            Return RunProcedure(session, name, params, results)
        Finally
            Leave(session)
        End Try
    End Function

    Private Sub RunStatements(stmts As List(Of List(Of Tok)), scope As Scope, results As List(Of StmtResult))
        For Each stmt As List(Of Tok) In stmts
            RunStatement(stmt, scope, results)
        Next
    End Sub

    Private Sub Add(results As List(Of StmtResult), scope As Scope, kind As ResultKind, Optional count As Long = 0, Optional curCmd As UShort = 0)
        results.Add(New StmtResult With {.Kind = kind, .Count = count, .CurCmd = curCmd, .InProc = scope.InProc})
    End Sub

    Private Sub RunStatement(t As List(Of Tok), scope As Scope, results As List(Of StmtResult))
        Dim first As Tok = t(0)
        If first.Kind <> TokKind.Word Then Throw New SqlError(102, "Incorrect syntax near '" & first.Text & "'.")
        Select Case first.Text.ToUpperInvariant()
            Case "SELECT"
                Query(t, scope, results)
            Case "INSERT", "UPDATE", "DELETE"
                Modify(t, scope, results)
            Case "TRUNCATE"
                Truncate(t, scope, results)
            Case "CREATE", "ALTER"
                Ddl(t, scope)
                Add(results, scope, ResultKind.Plain)
            Case "EXEC", "EXECUTE"
                ExecStatement(t, scope, results)
            Case "BULK"
                BulkInsert(t, scope, results)
            Case "BACKUP", "RESTORE"
                BackupOrRestore(t, scope)
                Add(results, scope, ResultKind.Plain)
            ' Every other statement is refused here, including DECLARE, SET, IF, PRINT and DROP.
            ' SQL Server runs them.
            Case Else
                Throw New SqlError(40000, "'" & first.Text & "' is not supported by this server.")
        End Select
    End Sub

    ' ---- SELECT / INSERT / UPDATE / DELETE ----------------------------------------------------------

    Private Function Prepare(t As List(Of Tok), scope As Scope, ByRef ctx As TypeContext) As SqliteCommand
        StripSchema(t)
        ctx = New TypeContext(CurrentSchema, scope.VarTypes, t)
        Rewrite(t, ctx)
        Dim cmd As New SqliteCommand(Render(t), m_Conn)
        Dim bound As New HashSet(Of String)
        For Each k As Tok In t
            If k.Kind <> TokKind.Var Then Continue For
            Dim name As String = k.Text.ToLowerInvariant()
            If Not bound.Add(name) Then Continue For
            Dim value As Object = Nothing
            Select Case name
                Case "@__scope_identity" : value = scope.ScopeIdentity
                Case Else
                    If Not scope.Vars.TryGetValue(name, value) Then Throw New SqlError(137, "Must declare the scalar variable """ & k.Text & """.")
            End Select
            cmd.Parameters.Add(New SqliteParameter(name, value))
        Next
        Return cmd
    End Function

    Private Sub Query(t As List(Of Tok), scope As Scope, results As List(Of StmtResult))
        Dim ctx As TypeContext = Nothing
        Dim items As List(Of SelectItem)
        Using cmd As SqliteCommand = Prepare(t, scope, ctx)
            items = SelectItems(t, 0)
            Dim cols As New List(Of ResultColumn)
            Dim rows As New List(Of Object())
            Using r As SqliteDataReader = Run(Function() cmd.ExecuteReader())
                Dim n As Integer = r.FieldCount
                Dim positional As Boolean = items.Count = n AndAlso Not items.Exists(Function(it) it.Tokens.Count > 0 AndAlso it.Tokens(it.Tokens.Count - 1).IsOp("*"))
                Dim outer As Boolean = t.Exists(Function(x) x.IsWord("LEFT", "RIGHT", "FULL", "OUTER"))
                For i As Integer = 0 To n - 1
                    Dim col As New ResultColumn With {.Name = r.GetName(i), .Type = SqlType.Parse(r.GetDataTypeName(i))}
                    If positional Then
                        Dim item As SelectItem = items(i)
                        If col.Type Is Nothing Then col.Type = ctx.Infer(item.Tokens)
                        col.Name = item.Name
                        If item.Name <> "" AndAlso item.Tokens.Count > 0 AndAlso item.Tokens(item.Tokens.Count - 1).IsIdent Then
                            Dim c As ColumnDef = ctx.ResolveColumn(item.Tokens)
                            If c IsNot Nothing Then col.Nullable = outer OrElse Not c.NotNull
                        End If
                    ElseIf col.Type Is Nothing Then
                        col.Type = ctx.Resolve(Nothing, col.Name)
                    End If
                    cols.Add(col)
                Next
                While Run(Function() r.Read())
                    Dim row(n - 1) As Object
                    For i As Integer = 0 To n - 1
                        Dim column As Integer = i
                        row(i) = Run(Function() r.GetValue(column))
                    Next
                    rows.Add(row)
                End While
            End Using
            For i As Integer = 0 To cols.Count - 1
                If cols(i).Type Is Nothing Then cols(i).Type = TypeOfValues(rows, i)
                For Each row As Object() In rows
                    row(i) = ConvertValue(cols(i).Type, row(i))
                    If TypeOf row(i) Is DBNull Then cols(i).Nullable = True
                Next
            Next
            results.Add(New StmtResult With {.Kind = ResultKind.Rows, .Columns = cols, .Rows = rows, .Count = rows.Count, .CurCmd = SelectCmd, .InProc = scope.InProc})
        End Using
    End Sub

    Private Shared Function ConvertValue(type As SqlType, v As Object) As Object
        Try
            Return type.FromSqlite(v)
        Catch ex As SqlError
            Throw
        Catch ex As Exception
            Throw New SqlError(8114, "Error converting data type to " & type.TypeName() & ": " & Convert.ToString(v, CultureInfo.InvariantCulture))
        End Try
    End Function

    ''' <summary>The type of a column no declaration types, from its values.</summary>
    Private Shared Function TypeOfValues(rows As List(Of Object()), i As Integer) As SqlType
        For Each row As Object() In rows
            Dim v As Object = row(i)
            If TypeOf v Is Long OrElse TypeOf v Is Integer Then Return New SqlType(SqlKind.BigInt)
            If TypeOf v Is Double Then Return New SqlType(SqlKind.Float)
            If TypeOf v Is Decimal Then Return SqlType.Dec(38, 10)
            If TypeOf v Is Boolean Then Return New SqlType(SqlKind.Bit)
            If TypeOf v Is DateTime Then Return New SqlType(SqlKind.DateTime)
            If TypeOf v Is String Then Return New SqlType(SqlKind.NVarChar, -1)
            If TypeOf v Is Byte() Then Return New SqlType(SqlKind.VarBinary, -1)
        Next
        Return New SqlType(SqlKind.Int)
    End Function

    Private Sub Modify(t As List(Of Tok), scope As Scope, results As List(Of StmtResult))
        Dim verb As String = t(0).Text.ToUpperInvariant()
        Dim target As TableDef = Nothing
        Dim k As Integer = 1
        If verb = "INSERT" AndAlso k < t.Count AndAlso t(k).IsWord("INTO") Then k += 1
        If verb = "DELETE" AndAlso k < t.Count AndAlso t(k).IsWord("FROM") Then k += 1
        If k + 2 < t.Count AndAlso t(k + 1).Kind = TokKind.Dot Then k += 2
        If k < t.Count AndAlso t(k).IsIdent Then target = CurrentSchema.Find(t(k).Text)
        ' INSERT ... EXEC is refused here. SQL Server inserts the procedure's result set.
        If verb = "INSERT" AndAlso t.Exists(Function(x) x.IsWord("EXEC", "EXECUTE")) Then Throw New SqlError(40000, "INSERT ... EXEC is not supported by this server.")
        Dim ctx As TypeContext = Nothing
        Dim count As Long
        Using cmd As SqliteCommand = Prepare(t, scope, ctx)
            count = Run(Function() cmd.ExecuteNonQuery())
        End Using
        If verb = "INSERT" AndAlso count > 0 AndAlso target IsNot Nothing AndAlso target.Identity Then
            Using cmd As New SqliteCommand("SELECT last_insert_rowid()", m_Conn)
                scope.ScopeIdentity = cmd.ExecuteScalar()
            End Using
        End If
        Add(results, scope, ResultKind.Count, count, If(verb = "INSERT", &HC3US, If(verb = "DELETE", &HC4US, &HC5US)))
    End Sub

    Private Sub Truncate(t As List(Of Tok), scope As Scope, results As List(Of StmtResult))
        StripSchema(t)
        If t.Count <> 3 OrElse Not t(1).IsWord("TABLE") OrElse Not t(2).IsIdent Then Throw New SqlError(102, "Incorrect syntax near 'TRUNCATE'.")
        Dim def As TableDef = CurrentSchema.Find(t(2).Text)
        If def Is Nothing OrElse def.IsView Then Throw New SqlError(4701, "Cannot find the object """ & t(2).Text & """ because it does not exist or you do not have permissions.")
        Run(Function() Exec("DELETE FROM [" & def.Name & "]"))
        ' Deleting the sqlite_sequence row makes numbering restart at 1, whatever seed the table
        ' declared. After TRUNCATE, SQL Server restarts at the declared seed.
        If def.Identity Then
            Using cmd As New SqliteCommand("DELETE FROM sqlite_sequence WHERE name = @n", m_Conn)
                cmd.Parameters.Add(New SqliteParameter("@n", def.Name))
                cmd.ExecuteNonQuery()
            End Using
        End If
        Add(results, scope, ResultKind.Plain)
    End Sub

    ' ---- EXEC and stored procedures ----------------------------------------------------------

    ''' <summary>EXEC name [@param =] literal, ...: a stored procedure with literal arguments.</summary>
    Private Sub ExecStatement(t As List(Of Tok), scope As Scope, results As List(Of StmtResult))
        StripSchema(t)
        If t.Count < 2 OrElse Not t(1).IsIdent Then Throw New SqlError(102, "Incorrect syntax near '" & t(0).Text & "'.")
        Dim params As New List(Of Param)
        For Each part As List(Of Tok) In SplitCommas(t, 2, t.Count)
            Dim p As New Param With {.Name = ""}
            If part.Count = 3 AndAlso part(0).Kind = TokKind.Var AndAlso part(1).IsOp("=") Then
                p.Name = part(0).Text
                part = part.GetRange(2, 1)
            End If
            ' Only literal values are accepted as arguments. SQL Server also takes variables,
            ' DEFAULT and OUTPUT parameters.
            If part.Count <> 1 OrElse Not (part(0).Kind = TokKind.Str OrElse part(0).Kind = TokKind.Num OrElse part(0).IsWord("NULL")) Then
                Throw New SqlError(40000, "EXEC takes literal arguments only on this server.")
            End If
            p.Value = If(part(0).IsWord("NULL"), DBNull.Value, CObj(part(0).Text))
            p.Type = New SqlType(SqlKind.NVarChar, -1)
            params.Add(p)
        Next
        Dim status As Integer = RunProcedure(scope.Session, t(1).Text, params, results)
        results.Add(New StmtResult With {.Kind = ResultKind.ProcEnd, .ReturnStatus = status, .InProc = scope.InProc, .CurCmd = &HE0US})
    End Sub

    Private Function ProcedureDefinition(name As String) As String
        Using cmd As New SqliteCommand("SELECT definition FROM __procedures WHERE name = @n", m_Conn)
            cmd.Parameters.Add(New SqliteParameter("@n", name))
            Return TryCast(cmd.ExecuteScalar(), String)
        End Using
    End Function

    ''' <summary>Runs a stored procedure (CREATE PROCEDURE name @p type, ... AS statements) with its
    ''' arguments by name or position; returns its status (0).</summary>
    Private Function RunProcedure(session As Session, name As String, params As List(Of Param), results As List(Of StmtResult)) As Integer
        Dim def As String = ProcedureDefinition(name)
        If def Is Nothing Then Throw New SqlError(2812, "Could not find stored procedure '" & name & "'.")
        Dim t As List(Of Tok) = Tokenize(def)
        StripSchema(t)
        Dim asAt As Integer = t.FindIndex(3, Function(x) x.IsWord("AS"))
        If asAt < 0 Then Throw New SqlError(102, "Incorrect syntax near '" & name & "'.")
        Dim scope As New Scope With {.Session = session, .InProc = True}
        Dim position As Integer = 0
        For Each part As List(Of Tok) In SplitCommas(t, 3, asAt)
            Dim pname As String = part(0).Text
            Dim ptype As SqlType = SqlType.Parse(Render(part.GetRange(1, part.Count - 1)))
            If part(0).Kind <> TokKind.Var OrElse ptype Is Nothing Then Throw New SqlError(102, "Incorrect syntax near '" & Render(part) & "'.")
            Dim arg As Param = params.Find(Function(x) x.Name.Equals(pname, StringComparison.OrdinalIgnoreCase))
            If arg Is Nothing AndAlso position < params.Count AndAlso params(position).Name = "" Then arg = params(position)
            position += 1
            If arg Is Nothing Then Throw New SqlError(201, "Procedure or function '" & name & "' expects parameter '" & pname & "', which was not supplied.")
            Dim value As Object = arg.Value
            If Not (TypeOf value Is DateTime AndAlso ptype.Kind = SqlKind.DateTime) Then value = arg.Type.ToSqlite(value)
            scope.SetVar(pname, ptype, ptype.ToSqlite(ConvertValue(ptype, value)))
        Next
        For Each p As Param In params
            If p.Name <> "" AndAlso Not scope.Vars.ContainsKey(p.Name.ToLowerInvariant()) Then Throw New SqlError(8145, p.Name & " is not a parameter for procedure " & name & ".")
        Next
        If position < params.Count Then Throw New SqlError(8144, "Procedure or function " & name & " has too many arguments specified.")
        RunStatements(SplitStatements(t.GetRange(asAt + 1, t.Count - asAt - 1)), scope, results)
        ' The status is always 0 here. SQL Server returns the value given to RETURN, or 0 when
        ' none is given.
        Return 0
    End Function

    ' ---- CREATE / ALTER / DROP ----------------------------------------------------------------

    ''' <summary>CREATE TABLE / VIEW / TRIGGER / PROCEDURE of the schema script, and ALTER TABLE ...
    ''' DROP CONSTRAINT (which the stand-in cannot do: SQLite keeps its constraints).</summary>
    Private Sub Ddl(t As List(Of Tok), scope As Scope)
        Dim original As List(Of Tok) = New List(Of Tok)(t)
        StripSchema(t)
        If t.Count < 4 Then Throw New SqlError(102, "Incorrect syntax near '" & t(t.Count - 1).Text & "'.")
        m_Schema = Nothing
        Select Case t(0).Text.ToUpperInvariant() & " " & t(1).Text.ToUpperInvariant()
            Case "CREATE TABLE"
                Run(Function() Exec(CreateTable(t)))
            Case "CREATE VIEW"
                Dim asAt As Integer = t.FindIndex(Function(x) x.IsWord("AS"))
                If asAt < 0 Then Throw New SqlError(102, "Incorrect syntax near '" & t(2).Text & "'.")
                Dim body As List(Of Tok) = t.GetRange(asAt + 1, t.Count - asAt - 1)
                Rewrite(body, New TypeContext(CurrentSchema, scope.VarTypes, body))
                Run(Function() Exec("CREATE VIEW " & Render(t.GetRange(2, asAt - 2)) & " AS " & Render(body)))
            Case "CREATE TRIGGER"
                For Each sql As String In CreateTrigger(t, scope)
                    Run(Function() Exec(sql))
                Next
            Case "CREATE PROCEDURE", "CREATE PROC"
                Dim name As String = t(2).Text
                If ProcedureDefinition(name) IsNot Nothing Then Throw New SqlError(2714, "There is already an object named '" & name & "' in the database.")
                Using cmd As New SqliteCommand("INSERT INTO __procedures (name, definition) VALUES (@n, @d)", m_Conn)
                    cmd.Parameters.Add(New SqliteParameter("@n", name))
                    cmd.Parameters.Add(New SqliteParameter("@d", Render(original)))
                    cmd.ExecuteNonQuery()
                End Using
            Case "ALTER TABLE"
                Dim def As TableDef = CurrentSchema.Find(t(2).Text)
                If def Is Nothing OrElse def.IsView Then Throw New SqlError(4902, "Cannot find the object """ & t(2).Text & """ because it does not exist or you do not have permissions.")
                If t.Count = 6 AndAlso t(3).IsWord("DROP") AndAlso t(4).IsWord("CONSTRAINT") AndAlso
                        Not Regex.IsMatch(def.Sql, "CONSTRAINT\s+\[?" & Regex.Escape(t(5).Text) & "\]?\s", RegexOptions.IgnoreCase) Then
                    Throw New SqlError(3728, "'" & t(5).Text & "' is not a constraint.")
                End If
                ' ALTER TABLE always ends in an error here, even when the constraint exists. SQL
                ' Server performs DROP CONSTRAINT, ADD and ALTER COLUMN.
                Throw New SqlError(40000, "'" & Render(t.GetRange(0, Math.Min(5, t.Count))) & "' is not supported by this server.")
            Case Else
                ' CREATE INDEX, CREATE FUNCTION, ALTER VIEW and ALTER PROCEDURE are refused here.
                ' SQL Server accepts them.
                Throw New SqlError(40000, "'" & t(0).Text & " " & t(1).Text & "' is not supported by this server.")
        End Select
        m_Schema = Nothing
    End Sub

    Private Class TableSql
        Public IdentityColumn As String
        Public Seed As Long = 1
    End Class

    ''' <summary>CREATE TABLE in SQLite's words: identity = INTEGER PRIMARY KEY AUTOINCREMENT (never
    ''' reused), strings compare like SQL Server (SQLCI), money / decimal / datetime kept exact.</summary>
    Private Function CreateTable(t As List(Of Tok)) As String
        Dim name As String = t(2).Text
        Dim open As Integer = 3
        If open >= t.Count OrElse t(open).Kind <> TokKind.LParen Then Throw New SqlError(102, "Incorrect syntax near '" & name & "'.")
        Dim close As Integer = MatchParen(t, open)
        Dim table As New TableSql()
        Dim parts As New List(Of String)
        Dim constraints As New List(Of List(Of Tok))
        For Each part As List(Of Tok) In SplitCommas(t, open + 1, close)
            If part(0).IsWord("CONSTRAINT", "PRIMARY", "FOREIGN", "UNIQUE", "CHECK") Then
                constraints.Add(part)
            Else
                parts.Add(ColumnSql(part, table))
            End If
        Next
        For Each c As List(Of Tok) In constraints
            Dim kept As List(Of Tok) = c.FindAll(Function(x) Not x.IsWord("CLUSTERED", "NONCLUSTERED"))
            Dim pk As Integer = kept.FindIndex(Function(x) x.IsWord("PRIMARY"))
            If pk >= 0 AndAlso table.IdentityColumn IsNot Nothing Then
                Dim cols As List(Of Tok) = kept.FindAll(Function(x) x.IsIdent AndAlso Not x.IsWord("PRIMARY", "KEY", "ASC", "DESC", "CONSTRAINT"))
                If cols.Count >= 1 AndAlso cols(cols.Count - 1).Text.Equals(table.IdentityColumn, StringComparison.OrdinalIgnoreCase) Then Continue For
            End If
            Dim withAt As Integer = kept.FindIndex(Function(x) x.IsWord("WITH"))
            If withAt > 0 Then kept = kept.GetRange(0, withAt)
            parts.Add(Render(kept))
        Next
        Dim sql As String = "CREATE TABLE [" & name & "] (" & String.Join(", ", parts) & ")"
        If table.IdentityColumn IsNot Nothing AndAlso table.Seed <> 1 Then
            sql &= "; INSERT INTO sqlite_sequence (name, seq) VALUES ('" & name.Replace("'", "''") & "', " & (table.Seed - 1) & ")"
        End If
        Return sql
    End Function

    Private Function ColumnSql(part As List(Of Tok), table As TableSql) As String
        Dim name As String = part(0).Text
        Dim k As Integer = 1
        Dim typeStart As Integer = k
        While k < part.Count AndAlso part(k).IsIdent AndAlso Not IsColumnKeyword(part(k))
            k += 1
        End While
        If k < part.Count AndAlso part(k).Kind = TokKind.LParen Then k = MatchParen(part, k) + 1
        Dim typeName As String = If(k > typeStart, part(typeStart).Text, "")
        Dim type As SqlType = SqlType.Parse(Render(part.GetRange(typeStart, k - typeStart)))
        If type Is Nothing Then Throw New SqlError(2715, "Column, parameter, or variable #" & name & ": Cannot find data type " & typeName & ".")
        Dim identity As Boolean = False, primary As Boolean = False, notNull As Boolean = False, unique As Boolean = False
        Dim extra As New StringBuilder()
        While k < part.Count
            Dim x As Tok = part(k)
            If x.IsWord("IDENTITY") Then
                identity = True
                If k + 1 < part.Count AndAlso part(k + 1).Kind = TokKind.LParen Then
                    Dim e As Integer = MatchParen(part, k + 1)
                    Dim args As List(Of List(Of Tok)) = SplitCommas(part, k + 2, e)
                    table.Seed = CLng(Render(args(0)))
                    ' SQL Server accepts any nonzero increment, such as IDENTITY(1, 10). Here
                    ' anything but 1 is refused.
                    If args.Count > 1 AndAlso Render(args(1)) <> "1" Then Throw New SqlError(40000, "IDENTITY with an increment other than 1 is not supported by this server.")
                    k = e
                End If
            ElseIf x.IsWord("NOT") AndAlso k + 1 < part.Count AndAlso part(k + 1).IsWord("NULL") Then
                notNull = True : k += 1
            ElseIf x.IsWord("NULL", "CLUSTERED", "NONCLUSTERED", "ROWGUIDCOL", "SPARSE", "ASC", "DESC") Then
            ElseIf x.IsWord("PRIMARY") Then
                primary = True : k += 1
            ElseIf x.IsWord("UNIQUE") Then
                unique = True
            ElseIf x.IsWord("CONSTRAINT") Then
                k += 1
            ElseIf x.IsWord("COLLATE") Then
                ' Only the collation name is skipped, so a declared COLLATE has no effect on the
                ' column. SQL Server applies it.
                k += 1
            ElseIf x.IsWord("DEFAULT") Then
                Dim e As Integer = k + 1
                If part(e).Kind = TokKind.LParen Then
                    e = MatchParen(part, e)
                ElseIf part(e).IsOp("-") Then
                    e += 1
                ElseIf e + 1 < part.Count AndAlso part(e + 1).Kind = TokKind.LParen Then
                    e = MatchParen(part, e + 1)
                End If
                Dim expr As List(Of Tok) = part.GetRange(k + 1, e - k)
                Rewrite(expr, New TypeContext(New Schema(), New Dictionary(Of String, SqlType), expr))
                extra.Append(" DEFAULT (" & Render(expr) & ")")
                k = e
            ElseIf x.IsWord("REFERENCES", "CHECK") Then
                Dim e As Integer = k + 1
                If x.IsWord("REFERENCES") Then e += 1
                If e < part.Count AndAlso part(e).Kind = TokKind.LParen Then e = MatchParen(part, e)
                While e + 2 < part.Count AndAlso part(e + 1).IsWord("ON") AndAlso part(e + 2).IsWord("DELETE", "UPDATE")
                    e += If(e + 4 < part.Count AndAlso part(e + 3).IsWord("NO", "SET"), 4, 3)
                End While
                extra.Append(" " & Render(part.GetRange(k, e - k + 1)))
                k = e
            Else
                Throw New SqlError(102, "Incorrect syntax near '" & x.Text & "'.")
            End If
            k += 1
        End While
        Dim sb As New StringBuilder("[" & name & "] ")
        If identity Then
            If Not type.IsInteger Then Throw New SqlError(2749, "Identity column '" & name & "' must be of data type int, bigint, smallint, tinyint, or decimal or numeric with a scale of 0, and constrained to be nonnullable.")
            table.IdentityColumn = name
            sb.Append("INTEGER PRIMARY KEY AUTOINCREMENT NOT NULL")
        Else
            sb.Append(type.SqliteDecl(typeName))
            If primary Then sb.Append(" PRIMARY KEY")
            If notNull Then sb.Append(" NOT NULL")
            If unique Then sb.Append(" UNIQUE")
        End If
        sb.Append(extra.ToString())
        If (type.Kind = SqlKind.NVarChar OrElse type.Kind = SqlKind.VarBinary) AndAlso type.Length > 0 Then
            ' SQL Server refuses a longer value (trailing blanks of a string aside)
            sb.Append(" CONSTRAINT [len_" & name & "] CHECK (length(" & If(type.IsString, "rtrim([" & name & "], ' ')", "[" & name & "]") & ") <= " & type.Length & ")")
        End If
        Return sb.ToString()
    End Function

    Private Shared Function IsColumnKeyword(x As Tok) As Boolean
        Return x.IsWord("IDENTITY", "NOT", "NULL", "PRIMARY", "UNIQUE", "CONSTRAINT", "DEFAULT", "REFERENCES", "CHECK", "COLLATE", "ROWGUIDCOL", "SPARSE")
    End Function

    ''' <summary>CREATE TRIGGER ... ON t AFTER UPDATE AS body: one SQLite row trigger per event, with
    ''' the pseudo-tables inserted / deleted as the row's NEW / OLD values.</summary>
    Private Function CreateTrigger(t As List(Of Tok), scope As Scope) As List(Of String)
        Dim name As String = t(2).Text
        If t.Count < 7 OrElse Not t(3).IsWord("ON") Then Throw New SqlError(102, "Incorrect syntax near '" & name & "'.")
        Dim def As TableDef = CurrentSchema.Find(t(4).Text)
        If def Is Nothing Then Throw New SqlError(8197, "The object '" & t(4).Text & "' does not exist or is invalid for this operation.")
        ' INSTEAD OF triggers are refused here. SQL Server supports them on tables and views.
        If Not t(5).IsWord("AFTER", "FOR") Then Throw New SqlError(40000, "Only AFTER triggers are supported by this server.")
        Dim asAt As Integer = t.FindIndex(Function(x) x.IsWord("AS"))
        Dim events As List(Of Tok) = t.GetRange(6, asAt - 6).FindAll(Function(x) x.IsWord("INSERT", "UPDATE", "DELETE"))
        Dim stmts As List(Of List(Of Tok)) = SplitStatements(t.GetRange(asAt + 1, t.Count - asAt - 1))
        Dim result As New List(Of String)
        For Each ev As Tok In events
            Dim body As New StringBuilder()
            For Each s As List(Of Tok) In stmts
                If s(0).IsWord("SET") AndAlso s.Count = 3 AndAlso s(1).IsWord("NOCOUNT") Then Continue For
                If Not s(0).IsWord("INSERT", "UPDATE", "DELETE", "SELECT") Then Throw New SqlError(40000, "'" & s(0).Text & "' in a trigger is not supported by this server.")
                Dim x As New List(Of Tok)(s)
                For j As Integer = x.Count - 1 To 1 Step -1
                    If x(j).IsWord("inserted", "deleted") AndAlso x(j - 1).IsWord("FROM", "JOIN") Then
                        Dim isNew As Boolean = x(j).IsWord("inserted")
                        Dim present As Boolean = If(isNew, Not ev.IsWord("DELETE"), Not ev.IsWord("INSERT"))
                        Dim cols As New List(Of String)
                        For Each c As ColumnDef In def.Columns
                            cols.Add(If(present, If(isNew, "NEW", "OLD") & ".[" & c.Name & "]", "NULL") & " AS [" & c.Name & "]")
                        Next
                        Dim hasAlias As Boolean = j + 1 < x.Count AndAlso (x(j + 1).IsWord("AS") OrElse (x(j + 1).IsIdent AndAlso Not x(j + 1).IsWord("WHERE", "ON", "INNER", "LEFT", "JOIN", "GROUP", "ORDER")))
                        Dim src As String = "(SELECT " & String.Join(", ", cols) & If(present, "", " WHERE 0") & ")" & If(hasAlias, "", " AS [" & x(j).Text & "]")
                        x(j) = New Tok(TokKind.Word, src)
                    End If
                Next
                Rewrite(x, New TypeContext(CurrentSchema, scope.VarTypes, x))
                body.Append(Render(x)).Append("; ")
            Next
            Dim tname As String = If(result.Count = 0, name, name & "__" & ev.Text.ToLowerInvariant())
            ' A FOR EACH ROW trigger runs its body once per changed row, so an UPDATE of three
            ' rows fires three times here. SQL Server fires once per statement, with all three
            ' rows in inserted and deleted.
            result.Add("CREATE TRIGGER [" & tname & "] AFTER " & ev.Text.ToUpperInvariant() & " ON [" & def.Name & "] FOR EACH ROW BEGIN " & body.ToString() & "END")
        Next
        Return result
    End Function

    ' ---- BULK INSERT ---------------------------------------------------------------------------

    ''' <summary>BULK INSERT table FROM 'file' WITH (FIELDTERMINATOR = ..., ROWTERMINATOR = ...): the
    ''' server reads the file; empty fields are NULL; all rows or none.</summary>
    Private Sub BulkInsert(t As List(Of Tok), scope As Scope, results As List(Of StmtResult))
        StripSchema(t)
        If t.Count < 5 OrElse Not t(1).IsWord("INSERT") OrElse Not t(3).IsWord("FROM") Then Throw New SqlError(102, "Incorrect syntax near 'BULK'.")
        If t(4).Kind <> TokKind.Str Then Throw New SqlError(102, "Incorrect syntax near '" & t(4).Text & "'.")
        Dim def As TableDef = CurrentSchema.Find(t(2).Text)
        If def Is Nothing OrElse def.IsView Then Throw New SqlError(208, "Invalid object name '" & t(2).Text & "'.")
        Dim fieldTerm As String = vbTab, rowTerm As String = vbCrLf
        If t.Count > 6 AndAlso t(5).IsWord("WITH") AndAlso t(6).Kind = TokKind.LParen Then
            For Each opt As List(Of Tok) In SplitCommas(t, 7, MatchParen(t, 6))
                Dim value As String = If(opt.Count >= 3, opt(2).Text, "")
                Select Case opt(0).Text.ToUpperInvariant()
                    Case "FIELDTERMINATOR" : fieldTerm = Terminator(value, False)
                    Case "ROWTERMINATOR" : rowTerm = Terminator(value, True)
                    ' Other options, such as FIRSTROW, KEEPNULLS, KEEPIDENTITY and CODEPAGE, are
                    ' refused here. SQL Server accepts them.
                    Case Else : Throw New SqlError(40000, "BULK INSERT option " & opt(0).Text & " is not supported by this server.")
                End Select
            Next
        End If
        Dim path As String = t(4).Text
        If Not File.Exists(path) Then Throw New SqlError(4860, "Cannot bulk load. The file """ & path & """ does not exist or you don't have file access rights.")
        Dim lines As String() = File.ReadAllText(path, Encoding.UTF8).Split({rowTerm}, StringSplitOptions.None)
        Dim names As New List(Of String)
        For Each c As ColumnDef In def.Columns
            names.Add("[" & c.Name & "]")
        Next
        Dim count As Long = 0
        Exec("SAVEPOINT bulk")
        Try
            ' Every column takes a field from the file, including the identity column, and the
            ' file's identity values are stored. By default SQL Server ignores identity values in
            ' the file and numbers the rows itself unless KEEPIDENTITY is given.
            Using cmd As New SqliteCommand("INSERT INTO [" & def.Name & "] (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", Enumerable.Range(0, names.Count).Select(Function(i) "@p" & i)) & ")", m_Conn)
                For i As Integer = 0 To names.Count - 1
                    cmd.Parameters.Add(New SqliteParameter("@p" & i))
                Next
                For lineNo As Integer = 0 To lines.Length - 1
                    If lineNo = lines.Length - 1 AndAlso lines(lineNo) = "" Then Exit For
                    Dim fields As String() = lines(lineNo).Split({fieldTerm}, StringSplitOptions.None)
                    If fields.Length <> names.Count Then Throw New SqlError(4832, "Bulk load: an unexpected end of file was encountered in the data file (row " & (lineNo + 1) & " has " & fields.Length & " of " & names.Count & " columns).")
                    For i As Integer = 0 To names.Count - 1
                        Dim type As SqlType = def.Columns(i).Type
                        Dim f As String = fields(i)
                        ' An empty field always becomes NULL here. By default SQL Server inserts
                        ' the column's default, and keeps NULL only with KEEPNULLS.
                        If f = "" Then
                            cmd.Parameters(i).Value = DBNull.Value
                        Else
                            Try
                                cmd.Parameters(i).Value = type.ToSqlite(type.FromSqlite(f))
                            Catch ex As Exception
                                Throw New SqlError(4864, "Bulk load data conversion error (type mismatch or invalid character for the specified codepage) for row " & (lineNo + 1) & ", column " & (i + 1) & " (" & def.Columns(i).Name & ").")
                            End Try
                        End If
                    Next
                    count += Run(Function() cmd.ExecuteNonQuery())
                Next
            End Using
            Exec("RELEASE bulk")
        Catch
            Exec("ROLLBACK TO bulk")
            Exec("RELEASE bulk")
            Throw
        End Try
        Add(results, scope, ResultKind.Count, count, &HF0US)
    End Sub

    ' ---- BACKUP / RESTORE --------------------------------------------------------------------------

    ''' <summary>BACKUP DATABASE db TO DISK = file [WITH INIT] writes a copy of the database file;
    ''' RESTORE DATABASE db FROM DISK = file [WITH REPLACE] puts such a copy in its place.</summary>
    Private Sub BackupOrRestore(t As List(Of Tok), scope As Scope)
        Dim backup As Boolean = t(0).IsWord("BACKUP")
        If t.Count < 7 OrElse Not t(1).IsWord("DATABASE") OrElse Not t(3).IsWord(If(backup, "TO", "FROM")) OrElse Not t(4).IsWord("DISK") OrElse Not t(5).IsOp("=") Then
            Throw New SqlError(102, "Incorrect syntax near '" & t(0).Text & "'.")
        End If
        Dim db As String = Convert.ToString(TokenValue(t(2), scope))
        Dim file As String = Convert.ToString(TokenValue(t(6), scope))
        Dim options As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For k As Integer = 7 To t.Count - 1
            If t(k).Kind = TokKind.Word AndAlso Not t(k).IsWord("WITH") Then options.Add(t(k).Text)
        Next
        ' Only a database named simplyfactDB is recognized. Any other name gives error 911.
        If Not db.Equals("simplyfactDB", StringComparison.OrdinalIgnoreCase) Then Throw New SqlError(911, "Database '" & db & "' does not exist. Make sure that the name is entered correctly.")
        If scope.Session.InTransaction Then Throw New SqlError(3021, "Cannot perform a backup or restore operation within a transaction.")
        If backup Then
            If System.IO.File.Exists(file) Then
                ' Without WITH INIT, SQL Server appends a new backup set to an existing file. Here
                ' that case is an error.
                If Not options.Contains("INIT") AndAlso Not options.Contains("FORMAT") Then Throw New SqlError(40000, "Adding a backup set to an existing backup file is not supported by this server (use WITH INIT).")
                System.IO.File.Delete(file)
            End If
            ' The backup is a copy of the SQLite database file, not SQL Server's backup format.
            ' Because of the header check below, RESTORE accepts only such copies and refuses a
            ' SQL Server backup file with error 3241.
            Using cmd As New SqliteCommand("VACUUM INTO @file", m_Conn)
                cmd.Parameters.Add(New SqliteParameter("@file", file))
                Run(Function() cmd.ExecuteNonQuery())
            End Using
            Return
        End If
        If Not System.IO.File.Exists(file) Then Throw New SqlError(3201, "Cannot open backup device '" & file & "'. Operating system error 2(The system cannot find the file specified.).")
        Dim head(15) As Byte
        Using fs As FileStream = System.IO.File.OpenRead(file)
            fs.Read(head, 0, 16)
        End Using
        If Encoding.ASCII.GetString(head) <> "SQLite format 3" & ChrW(0) Then Throw New SqlError(3241, "The media family on device '" & file & "' is incorrectly formed. SQL Server cannot process this media family.")
        ' On restore, the options are not read, so WITH REPLACE is not needed. Whatever options
        ' are given, the copy overwrites the database file.
        m_Conn.Close()
        m_Conn.Dispose()
        m_Conn = Nothing
        System.IO.File.Copy(file, m_Path, True)
        OpenFile()
        m_Schema = Nothing
    End Sub

    Private Shared Function TokenValue(k As Tok, scope As Scope) As Object
        If k.Kind <> TokKind.Var Then Return k.Text
        Dim v As Object = Nothing
        If Not scope.Vars.TryGetValue(k.Text.ToLowerInvariant(), v) Then Throw New SqlError(137, "Must declare the scalar variable """ & k.Text & """.")
        Return v
    End Function

    Private Shared Function Terminator(value As String, row As Boolean) As String
        If value.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then Return ChrW(Convert.ToInt32(value.Substring(2), 16))
        Select Case value
            Case "\t" : Return vbTab
            Case "\n" : Return If(row, vbCrLf, vbLf)
        End Select
        Return value
    End Function

    ' ---- SQLite errors as SQL Server's ---------------------------------------------------------

    Private Shared Function Run(Of T)(f As Func(Of T)) As T
        Try
            Return f()
        Catch ex As SqliteException
            Throw Translate(ex)
        End Try
    End Function

    Private Shared Function Translate(ex As SqliteException) As SqlError
        Dim msg As String = ex.Message
        Dim nl As Integer = msg.LastIndexOf(vbLf, StringComparison.Ordinal)
        If nl >= 0 Then msg = msg.Substring(nl + 1).Trim()
        Dim m As Match = Regex.Match(msg, "^no such table: (?:main\.)?(.+)$")
        If m.Success Then Return New SqlError(208, "Invalid object name '" & m.Groups(1).Value & "'.")
        m = Regex.Match(msg, "^no such column: (.+)$")
        If m.Success Then Return New SqlError(207, "Invalid column name '" & m.Groups(1).Value & "'.")
        m = Regex.Match(msg, "^(?:table|view|index|trigger) \[?(.+?)\]? already exists$")
        If m.Success Then Return New SqlError(2714, "There is already an object named '" & m.Groups(1).Value & "' in the database.")
        m = Regex.Match(msg, "^UNIQUE constraint failed: ([^.]+)\.")
        ' Every unique failure, primary keys included, gives 2627 with UNIQUE KEY wording and
        ' names only the table. SQL Server names the constraint and uses PRIMARY KEY wording for
        ' key violations.
        If m.Success Then Return New SqlError(2627, "Violation of UNIQUE KEY constraint. Cannot insert duplicate key in object 'dbo." & m.Groups(1).Value & "'.")
        m = Regex.Match(msg, "^NOT NULL constraint failed: ([^.]+)\.(.+)$")
        If m.Success Then Return New SqlError(515, "Cannot insert the value NULL into column '" & m.Groups(2).Value & "', table 'simplyfactDB.dbo." & m.Groups(1).Value & "'; column does not allow nulls. The statement fails.")
        If msg.StartsWith("CHECK constraint failed: len_") Then Return New SqlError(8152, "String or binary data would be truncated.")
        ' The message names neither the constraint, the table nor the column. SQL Server's 547
        ' message names all three.
        If msg.StartsWith("FOREIGN KEY constraint failed") Then Return New SqlError(547, "The statement conflicted with a FOREIGN KEY constraint. The conflict occurred in database 'simplyfactDB'.")
        m = Regex.Match(msg, "^near ""(.+)"": syntax error$")
        If m.Success Then Return New SqlError(102, "Incorrect syntax near '" & m.Groups(1).Value & "'.")
        m = Regex.Match(msg, "^no such function: (.+)$")
        If m.Success Then Return New SqlError(195, "'" & m.Groups(1).Value & "' is not a recognized built-in function name.")
        ' Any other SQLite error becomes number 50000 with SQLite's own text, not the number SQL
        ' Server would give.
        Return New SqlError(50000, msg)
    End Function
End Class
