Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Threading.Tasks
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit

''' <summary>The programs beside SimplyFact: BackupCenter, DatabaseChecker, InstallHelper, SimplyFactUpdater.</summary>
<Collection("registry"), KeepsInstallValues>
Public Class OtherProgramsTests

    ' Every form of these tests runs on this one thread: Mono's WinForms keeps state of the first
    ' thread that showed a window.
    Private Shared ReadOnly UiWork As New System.Collections.Concurrent.BlockingCollection(Of Action)
    ''' <summary>
    ''' Shared field initialisers run in the order they are written, so UiWork already exists when
    ''' StartUiThread runs. The thread itself reads the queue only later, once it is running.
    ''' </summary>
    Private Shared ReadOnly UiThread As Thread = StartUiThread()

    ''' <summary>
    ''' Starts one background STA thread that runs queued actions one after another.
    ''' GetConsumingEnumerable blocks while the queue is empty, so the thread waits between tests
    ''' instead of ending, and every form is shown on the same thread.
    ''' </summary>
    Private Shared Function StartUiThread() As Thread
        Dim t As New Thread(Sub()
                                For Each work As Action In UiWork.GetConsumingEnumerable()
                                    work()
                                Next
                            End Sub)
        ' A background thread does not keep the test process alive, even while it is blocked on
        ' the empty queue.
        t.IsBackground = True
        ' WinForms message loops and modal dialogs need a single-threaded apartment. The apartment
        ' must be set before Start.
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Runs a form's message loop on the UI thread and answers every message box it raises with
    ''' answer; returns the texts of the message boxes in order.
    ''' </summary>
    Private Shared Function RunForm(ByVal makeForm As Func(Of Form), ByVal answer As DialogResult, ByVal timeoutMs As Integer) As List(Of String)
        ' Only the timer fills this list, on the UI thread. The caller reads it after done is
        ' signalled, or when the wait times out to build the failure message.
        Dim texts As New List(Of String)
        ' An exception thrown while building or running the form is caught on the UI thread. It is
        ' rethrown on the test thread, because an exception left on the UI thread would stop the
        ' shared loop and never reach xunit.
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        ' Work is queued, not run here, so every form runs on the one UI thread; a second RunForm
        ' waits behind the first.
        UiWork.Add(
            Sub()
                Try
                    Dim frm As Form = makeForm()
                    ' Mono posts WinForms async work (BackgroundWorker events) to the first thread
                    ' that made a window in this process; here it goes to this form's thread.
                    AddHandler frm.HandleCreated, Sub() SynchronizationContext.SetSynchronizationContext(New FormContext(frm))
                    ' A WinForms timer ticks through the thread's message loop. That includes the
                    ' nested loop a modal MessageBox runs, so boxes are answered while ShowDialog
                    ' is still blocking the form's code. It checks every 200 ms.
                    Dim clicker As New System.Windows.Forms.Timer() With {.Interval = 200}
                    AddHandler clicker.Tick,
                        Sub()
                            ' The open forms are copied to a list first, because closing a box
                            ' changes Application.OpenForms while it is being walked.
                            For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                ' The box is matched by type name because the Mono message box
                                ' class is not public.
                                If open.GetType().Name = "MessageBoxForm" Then
                                    texts.Add(MessageText(open))
                                    ' Setting DialogResult on a modal form ends its ShowDialog
                                    ' with that value, as if the user had clicked the button.
                                    open.DialogResult = answer
                                End If
                            Next
                        End Sub
                    clicker.Start()
                    ' Blocks until frm closes, so each test's form must close itself or be closed
                    ' by its code, or the caller's wait times out.
                    Application.Run(frm)
                    clicker.Stop()
                    clicker.Dispose()
                Catch ex As Exception
                    failure = ex
                Finally
                    ' This is set in Finally so the test thread wakes both on success and on an
                    ' exception.
                    done.Set()
                End Try
            End Sub)
        ' On timeout the assertion lists the message texts seen so far. The UI thread stays inside
        ' Application.Run, so later queued forms cannot start.
        Assert.True(done.Wait(timeoutMs), "the form did not close; message boxes: " & String.Join(" | ", texts))
        If failure IsNot Nothing Then Throw New Exception("form failed", failure)
        Return texts
    End Function

    ''' <summary>
    ''' Sends posted callbacks through this form's message queue. BackgroundWorker completion and
    ''' progress events then run on the form's thread.
    ''' </summary>
    Private Class FormContext
        Inherits SynchronizationContext
        Private ReadOnly m_Form As Form
        Public Sub New(ByVal frm As Form)
            m_Form = frm
        End Sub
        Public Overrides Sub Post(ByVal d As SendOrPostCallback, ByVal state As Object)
            ' BeginInvoke queues the callback without waiting. It needs the form's handle, which
            ' exists because the context is installed from HandleCreated.
            m_Form.BeginInvoke(d, state)
        End Sub
        Public Overrides Sub Send(ByVal d As SendOrPostCallback, ByVal state As Object)
            ' Invoke blocks the caller until the callback has run on the form's thread.
            m_Form.Invoke(d, state)
        End Sub
        ''' <summary>
        ''' A copy targets the same form, so copied contexts still post to its thread.
        ''' </summary>
        Public Overrides Function CreateCopy() As SynchronizationContext
            Return New FormContext(m_Form)
        End Function
    End Class

    ' Mono's message box keeps its text in a private field.
    Private Shared Function MessageText(ByVal box As Form) As String
        ' If the private field is not found, GetField returns Nothing and the box's caption is
        ' used instead.
        Dim field = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return If(field Is Nothing, box.Text, CStr(field.GetValue(box)))
    End Function

    ''' <summary>
    ''' Binding to port 0 lets the system choose an unused port. The number is read from the
    ''' endpoint and the listener is stopped, so the port is released for the caller.
    ''' </summary>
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
        ' The text "old" is the marker that a successful update must replace.
        File.WriteAllText(Path.Combine(installPath, "readme.txt"), "old")

        ' The update: a build with a changed file and a new language file.
        Dim build As String = Path.Combine(Path.GetTempPath(), "sfbuild_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(build, "languages", "English"))
        File.WriteAllText(Path.Combine(build, "readme.txt"), "new")
        File.WriteAllText(Path.Combine(build, "languages", "English", "messages.txt"), "<Yes>;Yes")
        ' The build folder is zipped next to itself, and the returned path is the archive the
        ' server is given.
        Dim zip As String = UpdateServer.UpdateServer.ZipBuild(build, build & ".zip")
        Dim server As New UpdateServer.UpdateServer(zip, FreeTcpPort())
        server.Start()
        Try
            ' LastUpdateDate is removed first, so its presence after the run shows that this run
            ' recorded the update.
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(InstallDir.Key)
                key.SetValue("DownloadUrl", server.Url)
                key.DeleteValue("LastUpdateDate", False)
            End Using

            ' "Update now?" is answered Yes; at the end SimplyFact.exe is not there to be started.
            Dim texts As List(Of String) = RunForm(Function() New SimplyUpdater.Form1(), DialogResult.Yes, 60000)

            ' Every box is answered Yes. The first one must be the update offer, otherwise nothing
            ' would be downloaded.
            Assert.StartsWith("New update available", texts(0))
            Assert.Equal("new", File.ReadAllText(Path.Combine(installPath, "readme.txt")))
            Assert.Equal("<Yes>;Yes", File.ReadAllText(Path.Combine(installPath, "languages", "English", "messages.txt")))
            ' The old installation went into a backup zip first; the downloaded zip is gone.
            Dim backups As String() = Directory.GetFiles(Path.Combine(installPath, "backupZips"), "*.zip")
            ' Exactly one backup zip: the previous installation is saved once before files are
            ' replaced.
            Assert.Single(backups)
            Assert.False(File.Exists(Path.Combine(installPath, "SimplyFact.zip")))
            Assert.Contains(texts, Function(s) s.StartsWith("Unable to launch SimplyFact"))
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(InstallDir.Key)
                Assert.NotNull(key.GetValue("LastUpdateDate"))
            End Using

            ' A download cut off half way: nothing is installed, the update is not noted as done,
            ' and SimplyFact is still started.
            Dim zipBytes As Byte() = File.ReadAllBytes(zip)
            ' The served zip is overwritten with its first half, using integer division; for
            ' example, 1001 bytes keep 500. The download then cannot be unzipped.
            File.WriteAllBytes(zip, zipBytes.Take(zipBytes.Length \ 2).ToArray())
            ' The marker is reset so that "old" afterwards shows nothing was extracted over it.
            File.WriteAllText(Path.Combine(installPath, "readme.txt"), "old")
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(InstallDir.Key)
                ' DeleteValue without a False argument throws when the value is missing. Here the
                ' first run has just written it.
                key.DeleteValue("LastUpdateDate")
            End Using
            texts = RunForm(Function() New SimplyUpdater.Form1(), DialogResult.Yes, 60000)
            Assert.Contains(texts, Function(s) s.StartsWith("Error while unzipping"))
            Assert.Contains(texts, Function(s) s.StartsWith("Unable to launch SimplyFact"))
            Assert.Equal("old", File.ReadAllText(Path.Combine(installPath, "readme.txt")))
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(InstallDir.Key)
                Assert.Null(key.GetValue("LastUpdateDate"))
            End Using

            ' The update server cannot be reached: the updater says so and still starts SimplyFact.
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(InstallDir.Key)
                ' A port that FreeTcpPort has just released has no listener, so the updater's
                ' connection is refused.
                key.SetValue("DownloadUrl", "http://127.0.0.1:" & FreeTcpPort() & "/")
            End Using
            ' Answered with OK because only informational boxes are expected on this path; OK
            ' closes each one.
            texts = RunForm(Function() New SimplyUpdater.Form1(), DialogResult.OK, 60000)
            Assert.StartsWith("Unable to check for updates", texts(0))
            Assert.Contains(texts, Function(s) s.StartsWith("Unable to launch SimplyFact"))
        Finally
            ' Stopped in Finally so the server's port is released even when an assertion fails.
            server.Stop()
        End Try
    End Sub

    ''' <summary>The trial clock's time server client, against a time server on this machine.</summary>
    <Fact>
    Public Sub SntpClientReadsTheServersReferenceTimeAndRefusesAKissOfDeath()
        Dim referenceTime As New DateTime(2024, 2, 29, 12, 30, 15, DateTimeKind.Utc)
        ' The socket binds to port 0 on loopback; the client only needs the port number chosen.
        Using server As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
            Dim port As Integer = CType(server.Client.LocalEndPoint, IPEndPoint).Port
            ' Serves exactly one request with the given stratum. Receive blocks until the client's
            ' request arrives and records where to send the reply.
            Dim answer = Sub(stratum As Byte)
                             Dim remote As IPEndPoint = Nothing
                             Dim request As Byte() = server.Receive(remote)
                             ' In VB the array bound is the upper index, so this is 48 bytes, the
                             ' length of an SNTP packet.
                             Dim reply(47) As Byte
                             reply(0) = &H1C ' version 3, mode 4 (server)
                             reply(1) = stratum
                             ' Whole seconds since the NTP epoch at 1900 UTC. UInteger holds the
                             ' unsigned 32-bit seconds field.
                             Dim seconds As UInteger = CUInt((referenceTime - New DateTime(1900, 1, 1, 0, 0, 0, DateTimeKind.Utc)).TotalSeconds)
                             ' Writes the seconds big-endian into bytes 16 to 19, the reference
                             ' timestamp. With i = 0 the shift is 24, giving the top byte; with i
                             ' = 3 the shift is 0, giving the lowest byte.
                             For i As Integer = 0 To 3
                                 reply(16 + i) = CByte((seconds >> (24 - 8 * i)) And &HFF)
                             Next
                             ' This is the top byte of the fraction field: 0x80 is 128/256.
                             reply(20) = &H80 ' half a second
                             server.Send(reply, reply.Length, remote)
                         End Sub

            Dim client As New SimplyUpdater.InternetTime.SNTPClient("127.0.0.1", port)
            ' The reply runs on another task because Connect blocks the test thread until an
            ' answer comes or 5000 ms pass.
            Dim serve As Task = Task.Run(Sub() answer(2))
            client.Connect(5000, False)
            serve.Wait()
            ' The expected value is the reference time plus the 500 ms fraction, converted to
            ' local time the way the client reports it.
            Assert.Equal(referenceTime.AddMilliseconds(500).ToLocalTime(), client.ReferenceTimestamp)

            ' In an SNTP reply, stratum 0 is a kiss-o'-death, which the client must refuse by
            ' throwing.
            serve = Task.Run(Sub() answer(0))
            Assert.ThrowsAny(Of Exception)(Sub() client.Connect(5000, False))
            ' Waiting on the task makes a failure in the reply surface, and keeps the socket from
            ' being disposed while the task still uses it.
            serve.Wait()
        End Using
    End Sub

    ''' <summary>Opens a BackupCenter dialog with its file chosen (as its Select button does) and clicks OK.</summary>
    Private Shared Function RunBackupDialog(ByVal makeDialog As Func(Of Form), ByVal fileField As String, ByVal fileName As String) As List(Of String)
        Return RunForm(
            Function()
                Dim dialog As Form = makeDialog()
                ' Writes the dialog's private file field directly. If no field has that name,
                ' GetField returns Nothing and the call throws.
                dialog.GetType().GetField(fileField, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(dialog, fileName)
                ' Find also searches nested containers; indexing the result throws if the button
                ' is missing.
                Dim okButton As Button = CType(dialog.Controls.Find("OK_Button", True)(0), Button)
                ' BeginInvoke delays the click until the Shown handler has returned and the dialog
                ' is running its loop. RunForm's timer then answers the result box with OK.
                AddHandler dialog.Shown, Sub() dialog.BeginInvoke(New Action(AddressOf okButton.PerformClick))
                Return dialog
            End Function, DialogResult.OK, 30000)
    End Function

    <Fact>
    Public Sub BackupCenterCreatesAndRestoresABackup()
        Dim installPath As String = InstallDir.Create()
        ' The Language value is written under both LocalMachine and CurrentUser.
        For Each hive As RegistryKey In {Registry.LocalMachine, Registry.CurrentUser}
            Using key As RegistryKey = hive.CreateSubKey(InstallDir.Key)
                key.SetValue("Language", "English")
            End Using
        Next
        InstallDir.WriteLanguageFile(installPath, "English", "English.txt", "<Create a backup>;Create a backup")
        InstallDir.WriteLanguageFile(installPath, "English", "messages.txt",
            "<Backup created successfully>;Backup created", "<Backup restored successfully>;Backup restored")
        Directory.CreateDirectory(Path.Combine(installPath, "connection"))
        Dim database As String = Path.Combine(installPath, "connection", "simplyfactDB.mdf")
        File.WriteAllText(database, "the data of Monday")
        Dim backup As String = Path.Combine(installPath, "monday.mdf")

        ' The language tables BackupCenter's main window loads before its dialogs open.
        Dim languages As New SimplyFactClasses.pAllLanguages()
        Dim currentDir As String = Environment.CurrentDirectory
        ' The dialogs run with the install folder as current directory. The previous directory is
        ' restored in Finally so later tests are unaffected.
        Environment.CurrentDirectory = installPath
        Try
            Dim texts As List(Of String) = RunBackupDialog(Function() New BackupCenter.CreateBackup(), "mSaveLoc", backup)
            ' Exactly one message box, and it is the success text taken from messages.txt.
            Assert.Equal({"Backup created"}, texts)
            Assert.Equal("the data of Monday", File.ReadAllText(backup))

            ' The database is changed first, so that the Monday text afterwards can only have come
            ' from the restore.
            File.WriteAllText(database, "the data of Tuesday")
            texts = RunBackupDialog(Function() New BackupCenter.RestoreBackup(), "mOpenLoc", backup)
            Assert.Equal({"Backup restored"}, texts)
            Assert.Equal("the data of Monday", File.ReadAllText(database))
        Finally
            Environment.CurrentDirectory = currentDir
        End Try
    End Sub

    <Fact>
    Public Sub InstallutilInstallsAndUninstallsInstallHelper()
        ' The installed folder: the custom action beside the programs.
        Dim target As String = Path.Combine(Path.GetTempPath(), "sfsetup_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(target)
        Dim helper As String = Path.Combine(target, "InstallHelper.dll")
        ' Copies the assembly that contains InstallerHelper into the target folder under the name
        ' installutil is given.
        File.Copy(GetType(InstallHelper.InstallerHelper).Assembly.Location, helper)
        ' installutil.exe is looked up in the running runtime's directory.
        Dim installutil As String = Path.Combine(Runtime.InteropServices.RuntimeEnvironment.GetRuntimeDirectory(), "installutil.exe")

        ' Runs installutil under mono, with args put before the file name, in the target folder.
        ' It returns standard output followed by standard error.
        Dim run = Function(args As String) As String
                      ' installutil takes every argument that starts with "/" for an option: the name is given relative.
                      Dim info As New ProcessStartInfo("mono", """" & installutil & """ " & args & "InstallHelper.dll") With {
                          .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .WorkingDirectory = target}
                      Using p As Process = Process.Start(info)
                          Dim output As String = p.StandardOutput.ReadToEnd() & p.StandardError.ReadToEnd()
                          p.WaitForExit()
                          Return output
                      End Using
                  End Function

        ' Install reads DP_TargetDir; Commit's folder and registry rights are refused by Mono and the
        ' installation goes on.
        Dim installed As String = run("")
        ' The output is checked for the installer's own event names and for the absence of
        ' installutil's load error.
        Assert.DoesNotContain("Can not create installer", installed)
        Assert.Contains("OnAfterInstall", installed)
        Assert.Contains("OnCommitted", installed)

        ' The "/u " prefix runs the same assembly as an uninstall.
        Dim uninstalled As String = run("/u ")
        Assert.DoesNotContain("Can not create installer", uninstalled)
        Assert.Contains("OnAfterUninstall", uninstalled)
    End Sub

    ' Adds a row with values @p0, @p1, ... and returns its id.
    Private Shared Function Insert(ByVal con As SqlClient.SqlConnection, ByVal sql As String, ByVal ParamArray values As Object()) As Long
        ' SCOPE_IDENTITY in the same batch returns the identity created by this INSERT. The cast
        ' to bigint makes ExecuteScalar's result convert to Long. If nothing is inserted, the NULL
        ' that comes back makes CLng throw.
        Using cmd As New SqlClient.SqlCommand(sql & "; SELECT CAST(SCOPE_IDENTITY() AS bigint)", con)
            ' Parameters are named by position: values(0) becomes @p0, values(1) becomes @p1.
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return CLng(cmd.ExecuteScalar())
        End Using
    End Function

    <Fact>
    Public Sub DatabaseCheckerTestsTheConnectionAndDeletesIllegalReferences()
        Using db As New SqlStandIn()
            ' An offer for an existing order and one for an order since deleted; an offer line of an
            ' existing offer and one of an offer that is gone.
            Dim offerLegal, offerIllegal, lineLegal, lineIllegal As Long
            Using con As New SqlClient.SqlConnection(db.ConnectionString)
                con.Open()
                Dim customer As Long = Insert(con, "INSERT INTO Customers (enabled, name, dutable, customersince) VALUES (1, @p0, 0, @p1)", "Customer", Today)
                Dim product As Long = Insert(con, "INSERT INTO Products (code, name) VALUES (@p0, @p1)", "P1", "Product")
                Dim order As Long = Insert(con, "INSERT INTO [Order] (customer, order_date) VALUES (@p0, @p1)", customer, Today)
                ' A second order is inserted and then deleted, so its id belongs to no existing
                ' order.
                Dim deletedOrder As Long = Insert(con, "INSERT INTO [Order] (customer, order_date) VALUES (@p0, @p1)", customer, Today)
                Using cmd As New SqlClient.SqlCommand("DELETE FROM [Order] WHERE id = @p0", con)
                    cmd.Parameters.AddWithValue("@p0", deletedOrder)
                    cmd.ExecuteNonQuery()
                End Using
                Dim addOffer = "INSERT INTO Offert (customer, order_id, offert_date, exp_date) VALUES (@p0, @p1, @p2, @p2)"
                offerLegal = Insert(con, addOffer, customer, order, Today)
                ' This offer points at the deleted order, which makes it the first invalid
                ' reference.
                offerIllegal = Insert(con, addOffer, customer, deletedOrder, Today)
                Dim addLine = "INSERT INTO Offert_Products (prod_id, offert_id, in_prod_id) VALUES (@p0, @p1, 0)"
                lineLegal = Insert(con, addLine, product, offerLegal)
                ' The line points at an id 1000 past the last inserted offer; for example,
                ' offerIllegal 2 gives 1002. That is the second invalid reference.
                lineIllegal = Insert(con, addLine, product, offerIllegal + 1000)
            End Using

            ' cConnector reads the connection string from centraldblocation.txt in the current folder.
            Dim folder As String = Path.Combine(db.Folder, "bin")
            Directory.CreateDirectory(folder)
            File.WriteAllText(Path.Combine(folder, "centraldblocation.txt"), db.ConnectionString)
            Dim currentDir As String = Environment.CurrentDirectory
            Environment.CurrentDirectory = folder
            Dim texts As List(Of String)
            Try
                texts = RunForm(
                    Function()
                        Dim frm As New DatabaseChecker.Main()
                        Dim testButton As Button = CType(frm.Controls.Find("TestConnection_btn", True)(0), Button)
                        Dim checkButton As Button = CType(frm.Controls.Find("CheckIllegalReferences", True)(0), Button)
                        ' Both clicks run in one callback after the form is visible: the
                        ' connection test first, then the check. Each button's message box is
                        ' modal and is answered by the timer. Close then ends Application.Run.
                        AddHandler frm.Shown, Sub() frm.BeginInvoke(New Action(
                            Sub()
                                testButton.PerformClick()
                                checkButton.PerformClick()
                                frm.Close()
                            End Sub))
                        Return frm
                    End Function, DialogResult.OK, 60000)
            Finally
                Environment.CurrentDirectory = currentDir
            End Try

            ' Exactly these two boxes, in this order; the count of 2 covers the orphaned offer and
            ' the orphaned line.
            Assert.Equal({"Connection succeeded", "2 invalid references removed"}, texts)
            Using con As New SqlClient.SqlConnection(db.ConnectionString)
                con.Open()
                ' Reads the first column of each row as an Int64 into a list.
                Dim ids = Function(sql As String) As List(Of Long)
                              Dim found As New List(Of Long)
                              Using reader As SqlClient.SqlDataReader = New SqlClient.SqlCommand(sql, con).ExecuteReader()
                                  While reader.Read()
                                      found.Add(reader.GetInt64(0))
                                  End While
                              End Using
                              Return found
                          End Function
                ' Only the legal rows remain in each table.
                Assert.Equal({offerLegal}, ids("SELECT id FROM Offert"))
                Assert.Equal({lineLegal}, ids("SELECT id FROM Offert_Products"))
            End Using
        End Using
    End Sub

End Class
