' Runs automatic backups of the application's data when it starts, on a repeating timer and when
' it shuts down, each controlled by user settings. Startup calls checkAutoStartBackup, which may
' back up at once and start the timer; the timer's Elapsed handler and the Shutdown handler both
' go through doBackup. doBackup may be entered from the timer's thread and the UI thread, so it
' uses a lock-guarded flag and skips any call made while a backup is already running. The file
' also tests network reach by pinging up to four configured servers in turn and releases the data
' set and table adapters.
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Timers
Imports System.Net.NetworkInformation
Imports Microsoft.Win32
Imports System.Management

Namespace My
Partial Class MyApplication

    ''' <summary>
    ''' Declared but not used by any code in this class.
    ''' </summary>
    Dim splash As SplashScreen1


    ''' <summary>
    ''' A System.Timers.Timer raises Elapsed on a thread-pool thread, so a timed backup can overlap
    ''' one started from the UI thread.
    ''' </summary>
    Public WithEvents myBackupTimer As New Timers.Timer
    ''' <summary>
    ''' Set to True when a backup starts and back to False when it ends; doBackup reads and sets it
    ''' under backupLock so only one caller sees False.
    ''' </summary>
    Dim backupIsInProgress As Boolean = False
    Private ReadOnly backupLock As New Object
    ''' <summary>
    ''' The SimplyFact folder under the user's roaming application data, which doBackup copies whole
    ''' into the CompleteBackup folder.
    ''' </summary>
    Dim dezeDir As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\SimplyFact"
    Private _IgnoreBackupOnExit As Boolean


    ''' <summary>
    ''' When True, the Shutdown handler skips the exit backup even if BackupOnExit is enabled.
    ''' </summary>
    Public Property IgnoreBackupOnExit() As Boolean
        Get
            Return _IgnoreBackupOnExit
        End Get
        Set(ByVal value As Boolean)
            _IgnoreBackupOnExit = value
        End Set
    End Property

    ''' <summary>
    ''' Disposes the data set and every table adapter in turn; after this none of them should be
    ''' used again.
    ''' </summary>
    Public Sub disposeConnections()
        Me.SimplyfactDBDataSet.Dispose()
        Me.ProductsTableAdapter.Dispose()
        Me.ABTableAdapter.Dispose()
        Me.BnksTableAdapter.Dispose()
        Me.BkyearsTableAdapter.Dispose()
        Me.ccvTableAdapter.Dispose()
        Me.contTableAdapter.Dispose()
        Me.conTypesTableAdapter.Dispose()
        Me.cntrsTableAdapter.Dispose()
        Me.currTableAdapter.Dispose()
        Me.custTableAdapter.Dispose()
        Me.ininvTableAdapter.Dispose()
        Me.inprodTableAdapter.Dispose()
        Me.incompprodTableAdapter.Dispose()
        Me.offprodTableAdapter.Dispose()
        Me.outcompinvTableAdapter.Dispose()
        Me.outcompprodTableAdapter.Dispose()
        Me.outinvTableAdapter.Dispose()
        Me.outprodTableAdapter.Dispose()
        Me.paymentTableAdapter.Dispose()
        Me.prodsTableAdapter.Dispose()
        Me.sectrsTableAdapter.Dispose()
        Me.spplrscontactsTableAdapter.Dispose()
        Me.supplierTableAdapter.Dispose()
    End Sub

    ''' <summary>
    ''' Performs the startup backup and starts the autosave timer if the settings ask for them.
    ''' </summary>
    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        checkAutoStartBackup()
    End Sub

    Private Sub MyApplication_Exit(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown


        'Backup enabled ?
        Dim myTempEvent = e
        e = System.EventArgs.Empty
        ' The exit backup runs only if no caller has set IgnoreBackupOnExit.
        If Not _IgnoreBackupOnExit Then
            checkAutoEndBackup()
        End If
        e = myTempEvent

    End Sub

    ' catch unhandled exceptions
    Private Sub MyApplication_unhandled(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        ' Appends the inner exception's text when there is one; if showing the message fails, the
        ' error is swallowed so the handler itself never throws.
        Try
            Dim innerDetails As String = ""
            If e.Exception.InnerException IsNot Nothing Then innerDetails = e.Exception.InnerException.ToString
            MessageBox.Show("An unhandled exception has occured... emergency backup has been created if enabled..." & vbNewLine & "Details : " & vbNewLine & e.Exception.Message & vbNewLine & innerDetails, "Unhandled exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch myException As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True on the first configured server that answers a ping, and sets that server's
    ''' online setting; it returns False if the network is down, a ping fails or throws, or it
    ''' reaches a server left blank.
    ''' </summary>
    Friend Function IsNetAvail() As Boolean
        Dim server1, server2, server3, server4 As String
        server1 = My.Settings.testServerLocation1.ToString
        server2 = My.Settings.testServerLocation2.ToString
        server3 = My.Settings.testServerLocation3.ToString
        server4 = My.Settings.testServerLocation4.ToString

        ' Static keeps one Ping object that is reused on every call.
        Static ping As New System.Net.NetworkInformation.Ping
        If Not My.Computer.Network.IsAvailable Then
            Return False
        End If
        ' A blank setting becomes "test", and reaching a "test" server ends the search with False,
        ' so servers listed after a blank one are never pinged.
        If server1.Length < 1 Then server1 = "test"
        If server2.Length < 1 Then server2 = "test"
        If server3.Length < 1 Then server3 = "test"
        If server4.Length < 1 Then server4 = "test"
        ' CHECK server 1
        Try
            Dim pingReply As System.Net.NetworkInformation.PingReply = Nothing
            If Not server1 = "test" Then
                ' Only this first ping has a 100 ms timeout; the later ones use Ping.Send's
                ' default timeout.
                pingReply = ping.Send(server1, 100)
            Else
                ' test server
                Return False
            End If

            If pingReply IsNot Nothing AndAlso pingReply.Status = IPStatus.Success Then
                My.Settings.server1Online = True
                Return True
            End If
            ' CHECK SERVER 2
            Try
                Dim pingReply2 As System.Net.NetworkInformation.PingReply = Nothing
                If Not server2 = "test" Then
                    pingReply2 = ping.Send(server2)
                Else
                    'test server
                    Return False
                End If

                If pingReply2 IsNot Nothing AndAlso pingReply2.Status = IPStatus.Success Then
                    My.Settings.server2Online = True
                    Return True
                End If
                ' CHECK SERVER 3
                Try
                    Dim pingReply3 As System.Net.NetworkInformation.PingReply = Nothing
                    If Not server3 = "test" Then
                        pingReply3 = ping.Send(server3)
                    Else
                        Return False
                    End If

                    If pingReply3 IsNot Nothing AndAlso pingReply3.Status = IPStatus.Success Then
                        My.Settings.server3Online = True
                        Return True
                    End If
                    ' CHECK SERVER 4
                    Try
                        Dim pingReply4 As System.Net.NetworkInformation.PingReply = Nothing
                        If Not server4 = "test" Then
                            pingReply4 = ping.Send(server4)
                        Else
                            Return False
                        End If

                        If pingReply4 IsNot Nothing AndAlso pingReply4.Status = IPStatus.Success Then
                            My.Settings.server4Online = True
                            Return True
                        End If
                        Return False

                    Catch ex4 As Exception
                        Return False
                    End Try
                Catch ex3 As Exception
                    Return False
                End Try
            Catch ex2 As Exception
                Return False
            End Try
        Catch ex As Exception
            ' Only an exception from the first server's check shows this message; failures on
            ' servers 2 to 4 are caught by their own handlers and return False silently.
            MessageBox.Show("Network not found")
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Pads a month or day to two digits, so 7 gives "07" and 12 gives "12"; the number is
    ''' converted to a string implicitly.
    ''' </summary>
    Private Function setUniDate(ByVal whichInt As Integer) As String
        If whichInt < 10 Then
            Return "0" & whichInt
        Else
            Return whichInt
        End If
    End Function

    ''' <summary>
    ''' Reads InstallPath from the current user's registry key; if the key is absent, GetValue on
    ''' Nothing throws and the catch returns an empty string, which tells doBackup to skip the
    ''' languages copy.
    ''' </summary>
    Private Function getInstallDir() As String
        Dim nReturnValue As String = ""
        Try
            Using regKey As Microsoft.Win32.RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)
                nReturnValue = CType(regKey.GetValue("InstallPath", ""), String)
            End Using
        Catch ex As Exception
            Return ""
        End Try
        Return nReturnValue
    End Function

    Public Sub checkAutoStartBackup()
        ' auto backup on startup enabled ?
        If My.Settings.BackupOnStartup = True Then
            doBackup()
        End If
        ' auto save enabled ?
        If My.Settings.doAutoSave = True Then
            startAutoSave(My.Settings.AutoSaveMinutes)
        End If
    End Sub

    Public Sub checkAutoEndBackup()
        'Backup on exit enabled ?
        If My.Settings.BackupOnExit = True Then
            doBackup()
        End If
    End Sub


    ''' <summary>
    ''' The check and the set of the flag happen inside one lock, so two overlapping callers cannot
    ''' both start a backup; the loser simply returns.
    ''' </summary>
    Public Sub doBackup()
        ' updated  29/07/2008 17:09
        'check if backup is already in progress, if so cancel... should not happen if I program flawsless... ;)
        Dim alreadyRunning As Boolean
        SyncLock backupLock
            alreadyRunning = backupIsInProgress
            backupIsInProgress = True
        End SyncLock
        If alreadyRunning = True Then

        Else
        Try

            Dim myBackup As New cBackupAndRestore(My.Settings.MaxBackups, My.Settings.MaxDailyBackups)
            ' The name is built from the current date, so for month 3 and day 7 it ends with
            ' "_03_07" after the year.
            Dim backupInfo As String = "autobackup_" & Now.Year & "_" & setUniDate(Now.Month) & "_" & setUniDate(Now.Day)

            ' do home folder backups
            Try

                ' A failure here is only reported; the complete copies below still run.
                myBackup.doBackup(My.Settings.AutoSaveBackupLocation, backupInfo, My.Settings.AutoSaveXmlBackupLocation)
            Catch ex As Exception
                MessageBox.Show("Error on creating backup: " & vbNewLine & ex.ToString)
            End Try

            ' complete appdata backup
            If myBackup.illegalCompleteBackupLocation = True Then
                backupIsInProgress = False
                Return
            End If

            ' The destination is the setting concatenated directly with "CompleteBackup", so the
            ' setting must end with a path separator for the folder to land inside it.
            myBackup.completeCopy(dezeDir, My.Settings.AutoSaveXmlBackupLocation & "CompleteBackup", True)
            myBackup.completeCopy(My.Settings.myInvoiceLogLocation, My.Settings.AutoSaveXmlBackupLocation & "CompleteBackup" & "\Invoices_log", True)
            myBackup.completeCopy(My.Settings.myOrderLogLocation, My.Settings.AutoSaveXmlBackupLocation & "CompleteBackup" & "\Orders_log", True)
            myBackup.completeCopy(My.Settings.myOffertLogLocation, My.Settings.AutoSaveXmlBackupLocation & "CompleteBackup" & "\Offerts_log", True)
            myBackup.completeCopy(My.Settings.myDelNotesLogLocation, My.Settings.AutoSaveXmlBackupLocation & "CompleteBackup" & "\Delnotes_log", True)
            myBackup.completeCopy(My.Settings.myCreditNotesLogLocation, My.Settings.AutoSaveXmlBackupLocation & "CompleteBackup" & "\Creditnotes_log", True)
            myBackup.completeCopy(My.Settings.myWorkfichesLogLocation, My.Settings.AutoSaveXmlBackupLocation & "CompleteBackup" & "\Workfiches_log", True)
            myBackup.completeCopy(My.Settings.myEmailLogLocation, My.Settings.AutoSaveXmlBackupLocation & "CompleteBackup" & "\Emails_log", True)
            ' lang files
            Dim installDir As String = getInstallDir()
            ' installDir is joined to "languages" with no separator, so InstallPath must end with
            ' one.
            If installDir <> "" Then myBackup.completeCopy(installDir & "languages", My.Settings.AutoSaveXmlBackupLocation & "CompleteBackup" & "\languages", True)

            myBackup.errorShow()
        Catch ex As Exception
            backupIsInProgress = False
            MessageBox.Show("Error while creating backup, details: " & vbNewLine & ex.ToString)
        Finally
            ' Clears the flag on every path, including errors and the early Return, so later
            ' backups are not blocked.
            backupIsInProgress = False
        End Try
        End If
    End Sub

    ''' <summary>
    ''' Stopping first makes the new interval apply from now; minutes are converted to milliseconds,
    ''' so 5 gives 300000, and a value of 0 or less makes the Interval assignment throw.
    ''' </summary>
    Public Sub startAutoSave(ByVal whichMinuteInterval As Integer)
        myBackupTimer.Stop()
        myBackupTimer.Interval = whichMinuteInterval * 60000
        myBackupTimer.Start()
    End Sub

    Public Sub stopAutoSave()
        myBackupTimer.Stop()
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread; doBackup's lock stops it from overlapping a backup already in
    ''' progress.
    ''' </summary>
    Private Sub myBackupTimer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles myBackupTimer.Elapsed
        doBackup()
    End Sub

End Class
End Namespace
