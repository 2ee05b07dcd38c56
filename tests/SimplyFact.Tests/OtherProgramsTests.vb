Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Threading.Tasks
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit

''' <summary>The programs beside SimplyFact: BackupCenter, DatabaseChecker, InstallHelper, SimplyFactUpdater.</summary>
<Collection("registry")>
Public Class OtherProgramsTests

    ''' <summary>
    ''' Runs a form's message loop on its own thread and answers every message box it raises with
    ''' answer; returns the texts of the message boxes in order.
    ''' </summary>
    Private Shared Function RunForm(ByVal makeForm As Func(Of Form), ByVal answer As DialogResult, ByVal timeoutMs As Integer) As List(Of String)
        Dim texts As New List(Of String)
        Dim failure As Exception = Nothing
        Dim t As New Thread(
            Sub()
                Try
                    Dim frm As Form = makeForm()
                    Dim clicker As New System.Windows.Forms.Timer() With {.Interval = 200}
                    AddHandler clicker.Tick,
                        Sub()
                            For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                If open.GetType().Name = "MessageBoxForm" Then
                                    texts.Add(MessageText(open))
                                    open.DialogResult = answer
                                End If
                            Next
                        End Sub
                    clicker.Start()
                    Application.Run(frm)
                    clicker.Stop()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Assert.True(t.Join(timeoutMs), "the form did not close; message boxes: " & String.Join(" | ", texts))
        If failure IsNot Nothing Then Throw New Exception("form failed", failure)
        Return texts
    End Function

    ' Mono's message box keeps its text in a private field.
    Private Shared Function MessageText(ByVal box As Form) As String
        Dim field = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return If(field Is Nothing, box.Text, CStr(field.GetValue(box)))
    End Function

    Private Shared Function FreeTcpPort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    <Fact>
    Public Sub SimplyUpdaterDownloadsAndAppliesAnUpdateFromTheStandIn()
        Dim installPath As String = InstallDir.Create()
        File.WriteAllText(Path.Combine(installPath, "readme.txt"), "old")

        ' The update: a build with a changed file and a new language file.
        Dim build As String = Path.Combine(Path.GetTempPath(), "sfbuild_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(build, "languages", "English"))
        File.WriteAllText(Path.Combine(build, "readme.txt"), "new")
        File.WriteAllText(Path.Combine(build, "languages", "English", "messages.txt"), "<Yes>;Yes")
        Dim zip As String = UpdateServer.UpdateServer.ZipBuild(build, build & ".zip")
        Dim server As New UpdateServer.UpdateServer(zip, FreeTcpPort())
        server.Start()
        Try
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Bumper.be\SimplyFact")
                key.SetValue("DownloadUrl", server.Url)
                key.DeleteValue("LastUpdateDate", False)
            End Using

            ' "Update now?" is answered Yes; at the end SimplyFact.exe is not there to be started.
            Dim texts As List(Of String) = RunForm(Function() New SimplyUpdater.Form1(), DialogResult.Yes, 60000)

            Assert.StartsWith("New update available", texts(0))
            Assert.Equal("new", File.ReadAllText(Path.Combine(installPath, "readme.txt")))
            Assert.Equal("<Yes>;Yes", File.ReadAllText(Path.Combine(installPath, "languages", "English", "messages.txt")))
            ' The old installation went into a backup zip first; the downloaded zip is gone.
            Dim backups As String() = Directory.GetFiles(Path.Combine(installPath, "backupZips"), "*.zip")
            Assert.Single(backups)
            Assert.False(File.Exists(Path.Combine(installPath, "SimplyFact.zip")))
            Assert.Contains(texts, Function(s) s.StartsWith("Unable to launch SimplyFact"))
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact")
                Assert.NotNull(key.GetValue("LastUpdateDate"))
            End Using
        Finally
            server.Stop()
        End Try
    End Sub

    ''' <summary>The trial clock's time server client, against a time server on this machine.</summary>
    <Fact>
    Public Sub SntpClientReadsTheServersReferenceTimeAndRefusesAKissOfDeath()
        Dim referenceTime As New DateTime(2024, 2, 29, 12, 30, 15, DateTimeKind.Utc)
        Using server As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
            Dim port As Integer = CType(server.Client.LocalEndPoint, IPEndPoint).Port
            Dim answer = Sub(stratum As Byte)
                             Dim remote As IPEndPoint = Nothing
                             Dim request As Byte() = server.Receive(remote)
                             Dim reply(47) As Byte
                             reply(0) = &H1C ' version 3, mode 4 (server)
                             reply(1) = stratum
                             Dim seconds As UInteger = CUInt((referenceTime - New DateTime(1900, 1, 1, 0, 0, 0, DateTimeKind.Utc)).TotalSeconds)
                             For i As Integer = 0 To 3
                                 reply(16 + i) = CByte((seconds >> (24 - 8 * i)) And &HFF)
                             Next
                             reply(20) = &H80 ' half a second
                             server.Send(reply, reply.Length, remote)
                         End Sub

            Dim client As New SimplyUpdater.InternetTime.SNTPClient("127.0.0.1", port)
            Dim serve As Task = Task.Run(Sub() answer(2))
            client.Connect(5000, False)
            serve.Wait()
            Assert.Equal(referenceTime.AddMilliseconds(500).ToLocalTime(), client.ReferenceTimestamp)

            serve = Task.Run(Sub() answer(0))
            Assert.ThrowsAny(Of Exception)(Sub() client.Connect(5000, False))
            serve.Wait()
        End Using
    End Sub

End Class
