' Stands in for the SimplyFact update web server that SimplyFactUpdater (010) and SimplyFact reach
' through the DownloadUrl registry setting. A small HTTP server on 127.0.0.1 that serves a zip of
' this build as the update:
'   POST <DownloadUrl>simplyregister/lastModified.php  -> the date of the update (yyyy-MM-dd HH:mm:ss)
'   POST <DownloadUrl>simplyregister/updater.php       -> the update zip (with Content-Length)
'   GET  <DownloadUrl>updates/SimplyFact.zip           -> the update zip (with Last-Modified)
'   any registration request                           -> "fail," (this stand-in registers no one)
' With --host NAME it also answers requests for that host name (the registration server's, mapped to
' 127.0.0.1 in /etc/hosts), on the address NAME resolves to.
Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports System.Text
Imports System.Threading

Public Class UpdateServer
    Private m_Listener As HttpListener
    Private m_UpdateZip As String
    Private m_LastModified As DateTime

    Public ReadOnly Property Port As Integer
    ''' <summary>A host name answered beside 127.0.0.1, or Nothing.</summary>
    Public Property HostName As String
    Public ReadOnly Property Url As String
        Get
            Return "http://127.0.0.1:" & Port & "/"
        End Get
    End Property

    ''' <summary>Serves updateZip, a zip file made beforehand (see ZipBuild).</summary>
    Public Sub New(ByVal updateZip As String, ByVal port As Integer)
        m_UpdateZip = updateZip
        m_LastModified = File.GetLastWriteTime(updateZip)
        Me.Port = port
    End Sub

    ''' <summary>
    ''' Zips the program folder buildFolder as an update: every file, less the database folder
    ''' (connection), earlier backups (backupZips) and zip files.
    ''' </summary>
    Public Shared Function ZipBuild(ByVal buildFolder As String, ByVal zipFile As String) As String
        Dim root As String = Path.GetFullPath(buildFolder).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Using archive As ZipArchive = System.IO.Compression.ZipFile.Open(zipFile, ZipArchiveMode.Create)
            For Each f As String In Directory.GetFiles(root, "*", SearchOption.AllDirectories)
                Dim entryName As String = f.Substring(root.Length).Replace(Path.DirectorySeparatorChar, "/"c)
                Dim topFolder As String = entryName.Split("/"c)(0).ToLower
                If topFolder = "connection" OrElse topFolder = "backupzips" OrElse entryName.ToLower.EndsWith(".zip") Then Continue For
                archive.CreateEntryFromFile(f, entryName)
            Next
        End Using
        Return zipFile
    End Function

    Public Sub Start()
        m_Listener = New HttpListener()
        m_Listener.Prefixes.Add(Url)
        If HostName IsNot Nothing Then m_Listener.Prefixes.Add("http://" & HostName & ":" & Port & "/")
        m_Listener.Start()
        Dim t As New Thread(AddressOf Listen)
        t.IsBackground = True
        t.Start()
    End Sub

    Public Sub [Stop]()
        m_Listener.Close()
    End Sub

    Private Sub Listen()
        While m_Listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = m_Listener.GetContext()
            Catch ex As Exception
                Exit While
            End Try
            Try
                Answer(context)
            Catch ex As Exception
                Console.WriteLine("error: " & ex.Message)
            End Try
        End While
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim request As HttpListenerRequest = context.Request
        Dim response As HttpListenerResponse = context.Response
        ' The request body (form fields, or padding) is read and not used.
        Dim body As String = New StreamReader(request.InputStream, Encoding.ASCII).ReadToEnd()
        Dim page As String = request.Url.AbsolutePath.ToLower
        Console.WriteLine(request.HttpMethod & " " & request.Url.AbsolutePath & " (" & body.Length & " bytes)")

        If page.EndsWith("/simplyregister/lastmodified.php") Then
            Reply(response, m_LastModified.ToString("yyyy-MM-dd HH:mm:ss"))
        ElseIf page.EndsWith("/simplyregister/updater.php") OrElse page.EndsWith("/updates/simplyfact.zip") Then
            Dim data As Byte() = File.ReadAllBytes(m_UpdateZip)
            response.ContentType = "application/zip"
            response.ContentLength64 = data.Length
            response.AddHeader("Last-Modified", m_LastModified.ToUniversalTime.ToString("R"))
            response.OutputStream.Write(data, 0, data.Length)
            response.Close()
        ElseIf page.Contains("regist") Then
            Reply(response, "fail,")
        Else
            response.StatusCode = 404
            Reply(response, "not found")
        End If
    End Sub

    ' A text answer without Content-Length (sent chunked), as the update page gives its texts.
    Private Shared Sub Reply(ByVal response As HttpListenerResponse, ByVal text As String)
        response.ContentType = "text/plain"
        response.SendChunked = True
        Dim data As Byte() = Encoding.ASCII.GetBytes(text)
        response.OutputStream.Write(data, 0, data.Length)
        response.Close()
    End Sub
End Class

Public Module Program
    ''' <summary>
    ''' UpdateServer.exe [folder or zip] [--port N] [--host NAME]: serves a zip of folder (default: the folder this
    ''' program is in), or the given zip, on http://127.0.0.1:N/ (default port 18080) until stopped.
    ''' </summary>
    Public Sub Main(ByVal args As String())
        Dim source As String = AppDomain.CurrentDomain.BaseDirectory
        Dim port As Integer = 18080
        Dim hostName As String = Nothing
        Dim i As Integer = 0
        While i < args.Length
            If args(i) = "--port" AndAlso i + 1 < args.Length Then
                port = CInt(args(i + 1))
                i += 1
            ElseIf args(i) = "--host" AndAlso i + 1 < args.Length Then
                hostName = args(i + 1)
                i += 1
            Else
                source = args(i)
            End If
            i += 1
        End While

        Dim zip As String = source
        If Directory.Exists(source) Then
            zip = Path.Combine(Path.GetTempPath(), "SimplyFact_update_" & Guid.NewGuid().ToString("N") & ".zip")
            UpdateServer.ZipBuild(source, zip)
        End If
        Dim server As New UpdateServer(zip, port) With {.HostName = hostName}
        server.Start()
        Console.WriteLine("Update server on " & server.Url & " serving " & zip)
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
