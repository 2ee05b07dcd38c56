' SQL Server stand-in: the SQL Server Browser (UDP 1434 on 127.0.0.1) that tells SqlClient the TCP port of
' the named instance SQLEXPRESS, as for "Data Source=localhost\SQLEXPRESS".
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Friend Class SqlBrowser
    Private ReadOnly m_Udp As UdpClient
    Private ReadOnly m_Reply As Byte()

    Private Sub New(udp As UdpClient, tcpPort As Integer)
        m_Udp = udp
        Dim text As Byte() = Encoding.ASCII.GetBytes("ServerName;" & Dns.GetHostName() & ";InstanceName;SQLEXPRESS;IsClustered;No;Version;11.0.2100.60;tcp;" & tcpPort & ";;")
        m_Reply = New Byte(text.Length + 2) {}
        m_Reply(0) = 5
        m_Reply(1) = CByte(text.Length And &HFF)
        m_Reply(2) = CByte(text.Length >> 8)
        Array.Copy(text, 0, m_Reply, 3, text.Length)
    End Sub

    ''' <summary>Answers on UDP 1434; quietly nothing when that port is taken (another browser runs).</summary>
    Public Shared Sub Start(tcpPort As Integer)
        Dim udp As UdpClient
        Try
            udp = New UdpClient(New IPEndPoint(IPAddress.Loopback, 1434))
        Catch ex As SocketException
            Return
        End Try
        Dim browser As New SqlBrowser(udp, tcpPort)
        Dim t As New Thread(AddressOf browser.Serve) With {.IsBackground = True, .Name = "SQL Browser"}
        t.Start()
    End Sub

    Private Sub Serve()
        Do
            Try
                Dim from As New IPEndPoint(IPAddress.Any, 0)
                Dim request As Byte() = m_Udp.Receive(from)
                If request.Length = 0 Then Continue Do
                ' 2/3: all instances (broadcast / unicast), 4: one instance by name
                Dim wanted As Boolean = request(0) = 2 OrElse request(0) = 3
                If request(0) = 4 Then
                    Dim name As String = Encoding.ASCII.GetString(request, 1, request.Length - 1).TrimEnd(ChrW(0))
                    wanted = name.Equals("SQLEXPRESS", StringComparison.OrdinalIgnoreCase)
                End If
                If wanted Then m_Udp.Send(m_Reply, m_Reply.Length, from)
            Catch ex As SocketException
            End Try
        Loop
    End Sub
End Class
