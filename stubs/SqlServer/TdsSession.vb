' SQL Server stand-in: one client connection speaking TDS 7.x the way SqlClient does — PRELOGIN (no
' encryption), LOGIN7 (SQL login), SQL batches, RPC (sp_executesql, procedures by name,
' sp_reset_connection), transaction manager requests and attention — answered with LOGINACK,
' ENVCHANGE, COLMETADATA, ROW, DONE / DONEPROC / DONEINPROC, RETURNSTATUS and ERROR tokens.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Run reads whole TDS messages, ends the connection on any message other than PRELOGIN or LOGIN7
''' until a login has succeeded, and hands batches, RPC calls and transaction requests to the Engine
''' with this connection's Session. Every reply is built in memory by a delegate given to Send,
''' which sends an ERROR token instead if building throws and cuts the bytes into packets of the
''' size agreed at login. When the loop ends for any reason the Session is disconnected and the
''' socket closed.
''' </summary>
Friend Class TdsSession
    Private Const DatabaseName As String = "simplyfactDB"
    Private ReadOnly m_Client As TcpClient
    Private ReadOnly m_Stream As NetworkStream
    Private ReadOnly m_Engine As Engine
    Private ReadOnly m_Session As New Session()
    Private ReadOnly m_Spid As Integer
    Private m_PacketSize As Integer = 4096
    Private m_PacketId As Byte
    Private m_LoggedIn As Boolean

    Public Sub New(client As TcpClient, engine As Engine, spid As Integer)
        m_Client = client
        m_Stream = client.GetStream()
        m_Engine = engine
        m_Spid = spid
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte
                Dim msg As Byte() = ReadMessage(type)
                If msg Is Nothing Then Exit Do
                If Not m_LoggedIn AndAlso type <> &H12 AndAlso type <> &H10 Then Exit Do
                Select Case type
                    Case &H12 : PreLogin()
                    Case &H10 : Login(msg)
                    Case &H1 : SqlBatch(msg)
                    Case &H3 : Rpc(msg)
                    Case &HE : TransactionRequest(msg)
                    ' Attention is only acknowledged by a DONE with its attention bit; a request
                    ' here has already run to its end before the next message is read, so nothing
                    ' is cancelled, whereas SQL Server stops the running request.
                    Case &H6 : Send(Sub(w) Done(w, &HFD, &H20, 0, 0))
                    Case Else : Exit Do
                End Select
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("SqlServerStandIn: connection ended: " & ex.ToString())
        Finally
            m_Engine.Disconnect(m_Session)
            m_Client.Close()
        End Try
    End Sub

    ' ---- packets -------------------------------------------------------------------------------

    ''' <summary>Reads one message (its packets up to end-of-message); Nothing when the client left.</summary>
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim body As New MemoryStream()
        Dim header(7) As Byte
        Do
            If Not ReadExactly(header, 8) Then Return Nothing
            type = header(0)
            Dim status As Byte = header(1)
            Dim length As Integer = (CInt(header(2)) << 8) Or header(3)
            If length < 8 Then Return Nothing
            Dim data(length - 9) As Byte
            If length > 8 AndAlso Not ReadExactly(data, length - 8) Then Return Nothing
            body.Write(data, 0, length - 8)
            If (status And 1) <> 0 Then Exit Do
        Loop
        Return body.ToArray()
    End Function

    Private Function ReadExactly(buffer As Byte(), count As Integer) As Boolean
        Dim read As Integer = 0
        While read < count
            Dim n As Integer = m_Stream.Read(buffer, read, count - read)
            If n <= 0 Then Return False
            read += n
        End While
        Return True
    End Function

    ''' <summary>Sends a tabular result (message type 4) built by write, in packets of the agreed size;
    ''' an error while building it is sent instead.</summary>
    Private Sub Send(write As Action(Of BinaryWriter))
        Dim data As Byte()
        Try
            data = Build(write)
        Catch ex As Exception
            Dim e As SqlError = AsSqlError(ex)
            data = Build(Sub(w)
                             ErrorToken(w, e.Number, e.Message)
                             Done(w, &HFD, 2, 0, 0)
                         End Sub)
        End Try
        Dim chunk As Integer = m_PacketSize - 8
        Dim pos As Integer = 0
        Do
            Dim n As Integer = Math.Min(chunk, data.Length - pos)
            Dim last As Boolean = pos + n >= data.Length
            Dim packet(n + 7) As Byte
            packet(0) = 4
            packet(1) = CByte(If(last, 1, 0))
            packet(2) = CByte((n + 8) >> 8)
            packet(3) = CByte((n + 8) And &HFF)
            packet(4) = CByte(m_Spid >> 8)
            packet(5) = CByte(m_Spid And &HFF)
            m_PacketId = CByte((m_PacketId + 1) And &HFF)
            packet(6) = m_PacketId
            Array.Copy(data, pos, packet, 8, n)
            m_Stream.Write(packet, 0, packet.Length)
            pos += n
            If last Then Exit Do
        Loop
        m_Stream.Flush()
    End Sub

    Private Shared Function Build(write As Action(Of BinaryWriter)) As Byte()
        Dim ms As New MemoryStream()
        Using w As New BinaryWriter(ms, Encoding.Unicode, True)
            write(w)
        End Using
        Return ms.ToArray()
    End Function

    ' ---- PRELOGIN and LOGIN7 -------------------------------------------------------------------

    Private Sub PreLogin()
        ' VERSION 11.0.2100, ENCRYPTION = not supported, INSTOPT = 0 (instance matches), MARS = off
        Dim options As Byte()() = {New Byte() {11, 0, &H8, &H34, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim ids As Byte() = {0, 1, 2, 4}
        Send(Sub(w)
                 Dim offset As Integer = ids.Length * 5 + 1
                 For i As Integer = 0 To ids.Length - 1
                     w.Write(ids(i))
                     w.Write(CByte(offset >> 8)) : w.Write(CByte(offset And &HFF))
                     w.Write(CByte(0)) : w.Write(CByte(options(i).Length))
                     offset += options(i).Length
                 Next
                 w.Write(CByte(&HFF))
                 For Each o As Byte() In options
                     w.Write(o)
                 Next
             End Sub)
    End Sub

    Private Sub Login(msg As Byte())
        ' Only the TDS version, packet size and database are read from LOGIN7; the user name and
        ' password are not checked, so every login to an allowed database succeeds, whereas SQL
        ' Server checks them and fails with error 18456.
        Dim tdsVersion As UInteger = BitConverter.ToUInt32(msg, 4)
        Dim packetSize As Integer = BitConverter.ToInt32(msg, 8)
        Dim database As String = LoginString(msg, 68)
        If database = "" Then database = DatabaseName
        If Not database.Equals(DatabaseName, StringComparison.OrdinalIgnoreCase) AndAlso Not database.Equals("master", StringComparison.OrdinalIgnoreCase) Then
            Send(Sub(w)
                     ErrorToken(w, 4060, "Cannot open database """ & database & """ requested by the login. The login failed.")
                     Done(w, &HFD, 2, 0, 0)
                 End Sub)
            Return
        End If
        If tdsVersion < &H72090002UI Then tdsVersion = &H72090002UI
        Dim oldSize As Integer = m_PacketSize
        If packetSize >= 512 AndAlso packetSize <= 32767 Then m_PacketSize = packetSize
        Send(Sub(w)
                 EnvChange(w, 1, database, "master")
                 EnvChangeBytes(w, 7, SqlType.Collation, New Byte() {})
                 EnvChange(w, 2, "us_english", "")
                 EnvChange(w, 4, CStr(m_PacketSize), CStr(oldSize))
                 ' LOGINACK: interface T-SQL, TDS version (high byte first), "Microsoft SQL Server" 11.0.2100
                 Dim prog As Byte() = Encoding.Unicode.GetBytes("Microsoft SQL Server")
                 w.Write(CByte(&HAD))
                 w.Write(CUShort(1 + 4 + 1 + prog.Length + 4))
                 w.Write(CByte(1))
                 w.Write(CByte(tdsVersion >> 24)) : w.Write(CByte((tdsVersion >> 16) And &HFF)) : w.Write(CByte((tdsVersion >> 8) And &HFF)) : w.Write(CByte(tdsVersion And &HFF))
                 w.Write(CByte(prog.Length \ 2)) : w.Write(prog)
                 w.Write(New Byte() {11, 0, &H8, &H34})
                 Done(w, &HFD, 0, 0, 0)
             End Sub)
        m_LoggedIn = True
    End Sub

    Private Shared Function LoginString(msg As Byte(), at As Integer) As String
        Dim offset As Integer = BitConverter.ToUInt16(msg, at)
        Dim chars As Integer = BitConverter.ToUInt16(msg, at + 2)
        If chars = 0 OrElse offset + chars * 2 > msg.Length Then Return ""
        Return Encoding.Unicode.GetString(msg, offset, chars * 2)
    End Function

    ' ---- requests ------------------------------------------------------------------------------

    Private Shared Function SkipHeaders(msg As Byte()) As Integer
        If msg.Length >= 4 Then
            Dim total As Integer = BitConverter.ToInt32(msg, 0)
            If total >= 4 AndAlso total <= msg.Length Then Return total
        End If
        Return 0
    End Function

    Private Sub SqlBatch(msg As Byte())
        Dim start As Integer = SkipHeaders(msg)
        Dim sql As String = Encoding.Unicode.GetString(msg, start, msg.Length - start)
        Dim results As New List(Of StmtResult)
        Dim failure As SqlError = Nothing
        Try
            m_Engine.RunBatch(m_Session, sql, New List(Of Param), results, False)
        Catch ex As Exception
            failure = AsSqlError(ex)
        End Try
        Send(Sub(w)
                 WriteResults(w, results)
                 If failure IsNot Nothing Then ErrorToken(w, failure.Number, failure.Message)
                 Done(w, &HFD, CUShort(If(failure IsNot Nothing, 2, 0)), 0, 0)
             End Sub)
    End Sub

    Private Shared ReadOnly ProcIds As String() = {"", "sp_cursor", "sp_cursoropen", "sp_cursorprepare", "sp_cursorexecute", "sp_cursorprepexec",
        "sp_cursorunprepare", "sp_cursorfetch", "sp_cursoroption", "sp_cursorclose", "sp_executesql", "sp_prepare", "sp_execute", "sp_prepexec", "sp_prepexecrpc", "sp_unprepare"}

    Private Sub Rpc(msg As Byte())
        Dim start As Integer = SkipHeaders(msg)
        Dim r As New BinaryReader(New MemoryStream(msg, start, msg.Length - start))
        Dim s As Stream = r.BaseStream
        Send(Sub(w)
                 While s.Position < s.Length
                     Dim name As String
                     Dim results As New List(Of StmtResult)
                     Dim failure As SqlError = Nothing
                     Dim status As Integer = 0
                     Try
                         Dim nameLen As UShort = r.ReadUInt16()
                         If nameLen = &HFFFFUS Then
                             Dim id As Integer = r.ReadUInt16()
                             name = If(id < ProcIds.Length, ProcIds(id), CStr(id))
                         Else
                             name = Encoding.Unicode.GetString(r.ReadBytes(nameLen * 2))
                         End If
                         r.ReadUInt16() ' option flags
                         Dim params As New List(Of Param)
                         While s.Position < s.Length
                             Dim b As Integer = msg(start + CInt(s.Position))
                             If b = &H80 OrElse b = &HFF OrElse b = &HFE Then s.Position += 1 : Exit While
                             Dim pname As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
                             Dim flags As Byte = r.ReadByte()
                             Dim type As SqlType = SqlType.ReadTypeInfo(r)
                             params.Add(New Param With {.Name = pname, .Type = type, .Value = type.ReadValue(r)})
                             ' OUTPUT parameters, which SQL Server returns to the caller, are
                             ' refused here.
                             If (flags And 1) <> 0 Then Throw New SqlError(40000, "OUTPUT parameters are not supported by this server.")
                         End While
                         status = Execute(name, params, results)
                     Catch ex As Exception
                         failure = AsSqlError(ex)
                     End Try
                     WriteResults(w, results)
                     If failure IsNot Nothing Then
                         ErrorToken(w, failure.Number, failure.Message)
                     Else
                         w.Write(CByte(&H79)) : w.Write(status)
                     End If
                     Dim more As Boolean = failure Is Nothing AndAlso s.Position < s.Length
                     Done(w, &HFE, CUShort(If(failure IsNot Nothing, 2, 0) Or If(more, 1, 0)), 0, 0)
                     If failure IsNot Nothing Then Exit While
                 End While
             End Sub)
    End Sub

    Private Function Execute(name As String, params As List(Of Param), results As List(Of StmtResult)) As Integer
        Select Case name.ToLowerInvariant()
            Case "sp_executesql"
                If params.Count = 0 OrElse Not TypeOf params(0).Value Is String Then Throw New SqlError(214, "Procedure expects parameter '@statement' of type 'ntext/nchar/nvarchar'.")
                Dim values As List(Of Param) = params.Skip(If(params.Count > 1 AndAlso (params(1).Name = "" OrElse params(1).Name.Equals("@params", StringComparison.OrdinalIgnoreCase)), 2, 1)).ToList()
                m_Engine.RunBatch(m_Session, CStr(params(0).Value), values, results, True)
                Return 0
            Case "sp_reset_connection"
                ' Nothing is reset: the Session keeps its state, whereas SQL Server resets the
                ' connection's session state on this call.
                Return 0
            Case Else
                ' The cursor and prepared-statement procedures that SQL Server provides are
                ' refused here.
                If name.StartsWith("sp_", StringComparison.OrdinalIgnoreCase) AndAlso Array.IndexOf(ProcIds, name.ToLowerInvariant()) >= 0 Then
                    Throw New SqlError(40000, name & " is not supported by this server.")
                End If
                Return m_Engine.CallProcedure(m_Session, name, params, results)
        End Select
    End Function

    Private Sub TransactionRequest(msg As Byte())
        Dim start As Integer = SkipHeaders(msg)
        Dim kind As Integer = BitConverter.ToUInt16(msg, start)
        Dim failure As SqlError = Nothing
        Dim envType As Byte = 0
        Try
            Select Case kind
                Case 5 : m_Engine.BeginTransaction(m_Session) : envType = 8
                Case 7 : m_Engine.EndTransaction(m_Session, True) : envType = 9
                Case 8 : m_Engine.EndTransaction(m_Session, False) : envType = 10
                ' Save points and the distributed-transaction requests that SQL Server handles are
                ' refused here; only begin, commit and rollback work.
                Case Else : Throw New SqlError(40000, "This transaction manager request is not supported by this server.")
            End Select
        Catch ex As Exception
            failure = AsSqlError(ex)
        End Try
        Dim descriptor As Byte() = BitConverter.GetBytes(CLng(m_Spid))
        Send(Sub(w)
                 If failure IsNot Nothing Then
                     ErrorToken(w, failure.Number, failure.Message)
                 ElseIf envType = 8 Then
                     EnvChangeBytes(w, envType, descriptor, New Byte() {})
                 Else
                     EnvChangeBytes(w, envType, New Byte() {}, descriptor)
                 End If
                 Done(w, &HFD, CUShort(If(failure IsNot Nothing, 2, 0)), 0, 0)
             End Sub)
    End Sub

    Private Shared Function AsSqlError(ex As Exception) As SqlError
        Dim e As SqlError = TryCast(ex, SqlError)
        If e IsNot Nothing Then Return e
        Console.Error.WriteLine("SqlServerStandIn: " & ex.ToString())
        Return New SqlError(50000, "The SQL Server stand-in failed: " & ex.Message)
    End Function

    ' ---- tokens --------------------------------------------------------------------------------

    Private Sub WriteResults(w As BinaryWriter, results As List(Of StmtResult))
        For Each r As StmtResult In results
            Dim token As Byte = CByte(If(r.InProc, &HFF, &HFD))
            Const countFlag As UShort = &H10
            Select Case r.Kind
                Case ResultKind.Rows
                    w.Write(CByte(&H81))
                    w.Write(CUShort(r.Columns.Count))
                    For Each c As ResultColumn In r.Columns
                        w.Write(0UI)
                        w.Write(CUShort(If(c.Nullable, 1, 0) Or 8))
                        c.Type.WriteTypeInfo(w, c.Nullable)
                        B_VarChar(w, c.Name)
                    Next
                    For Each row As Object() In r.Rows
                        w.Write(CByte(&HD1))
                        For i As Integer = 0 To row.Length - 1
                            r.Columns(i).Type.WriteValue(w, row(i), r.Columns(i).Nullable)
                        Next
                    Next
                    Done(w, token, 1US Or countFlag, r.CurCmd, r.Count)
                Case ResultKind.Count
                    Done(w, token, 1US Or countFlag, r.CurCmd, r.Count)
                Case ResultKind.Plain
                    Done(w, token, 1US, r.CurCmd, 0)
                Case ResultKind.ProcEnd
                    w.Write(CByte(&H79)) : w.Write(r.ReturnStatus)
                    Done(w, &HFE, 1US, r.CurCmd, 0)
            End Select
        Next
    End Sub

    Private Shared Sub Done(w As BinaryWriter, token As Byte, status As UShort, curCmd As UShort, count As Long)
        w.Write(token) : w.Write(status) : w.Write(curCmd) : w.Write(count)
    End Sub

    Private Shared Sub B_VarChar(w As BinaryWriter, s As String)
        w.Write(CByte(s.Length))
        w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Shared Sub EnvChange(w As BinaryWriter, type As Byte, newValue As String, oldValue As String)
        w.Write(CByte(&HE3))
        w.Write(CUShort(1 + 1 + newValue.Length * 2 + 1 + oldValue.Length * 2))
        w.Write(type)
        B_VarChar(w, newValue)
        B_VarChar(w, oldValue)
    End Sub

    Private Shared Sub EnvChangeBytes(w As BinaryWriter, type As Byte, newValue As Byte(), oldValue As Byte())
        w.Write(CByte(&HE3))
        w.Write(CUShort(1 + 1 + newValue.Length + 1 + oldValue.Length))
        w.Write(type)
        w.Write(CByte(newValue.Length)) : w.Write(newValue)
        w.Write(CByte(oldValue.Length)) : w.Write(oldValue)
    End Sub

    Private Shared Sub ErrorToken(w As BinaryWriter, number As Integer, message As String)
        If message.Length > 4000 Then message = message.Substring(0, 4000)
        Dim server As String = "SQLEXPRESS"
        w.Write(CByte(&HAA))
        w.Write(CUShort(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4))
        w.Write(number)
        w.Write(CByte(1)) ' state
        w.Write(CByte(16)) ' class
        w.Write(CUShort(message.Length)) : w.Write(Encoding.Unicode.GetBytes(message))
        B_VarChar(w, server)
        B_VarChar(w, "")
        w.Write(1)
    End Sub
End Class
