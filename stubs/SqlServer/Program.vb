' Stands in for SQL Server Express (instance SQLEXPRESS) for the suite's programs and tests, which reach
' it through System.Data.SqlClient: a TDS server on 127.0.0.1 whose database lives in a SQLite file, by
' default connection/simplyfactDB.mdf next to this program (made from connection/simplyfactDB.sql when
' missing).
'   mono SqlServerStandIn.exe [database file] [--port N] [--no-browser] [--exit-with-stdin]
' --port 0 takes a free port; the port in use is printed ("listening on 127.0.0.1:<port>").
' --exit-with-stdin ends the stand-in when its standard input closes (the process that started it ended).
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Function Main(args As String()) As Integer
        Dim baseDir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim database As String = Path.Combine(baseDir, "connection", "simplyfactDB.mdf")
        Dim port As Integer = 14330
        Dim browser As Boolean = True
        Dim i As Integer = 0
        While i < args.Length
            Select Case args(i)
                Case "--port" : i += 1 : port = Integer.Parse(args(i))
                Case "--no-browser" : browser = False
                Case "--exit-with-stdin"
                    Dim watch As New Thread(Sub()
                                                Console.In.ReadToEnd()
                                                Environment.Exit(0)
                                            End Sub) With {.IsBackground = True}
                    watch.Start()
                Case Else : database = args(i)
            End Select
            i += 1
        End While
        Dim engine As Engine
        Try
            engine = New Engine(database, Path.Combine(baseDir, "connection", "simplyfactDB.sql"))
        Catch ex As Exception
            Console.Error.WriteLine("SqlServerStandIn: " & ex.Message)
            Return 1
        End Try
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        port = CType(listener.LocalEndpoint, IPEndPoint).Port
        If browser Then SqlBrowser.Start(port)
        Console.WriteLine("SqlServerStandIn: listening on 127.0.0.1:" & port & " (database " & Path.GetFullPath(database) & ")")
        Console.Out.Flush()
        Dim spid As Integer = 50
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            client.NoDelay = True
            spid = If(spid >= 32000, 51, spid + 1)
            Dim session As New TdsSession(client, engine, spid)
            Dim t As New Thread(AddressOf session.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function
End Module
