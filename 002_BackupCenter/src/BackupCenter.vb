''' <summary>
''' Backup hub window. Every way of creating a backup calls maakBackup, every way of restoring calls
''' zetBackupTerug, and every way of closing passes through FormClosing.
''' </summary>
Public Class BackupCenter
    Dim mMessages As SimplyFactClasses.pLanguageFile
    Dim mLang As SimplyFactClasses.pLanguageFile
    Dim mGeneral As SimplyFactClasses.pAllLanguages
    Public Sub New()

        mLang = SimplyFactClasses.pAllLanguages.languagefile
        mMessages = SimplyFactClasses.pAllLanguages.mMessages
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        '
        ' Load and Init the Languages - load the captions from the LanguageFile 
        mGeneral = New SimplyFactClasses.pAllLanguages
        ' These values are read again after pAllLanguages is constructed, so the values read
        ' before InitializeComponent are replaced.
        mLang = SimplyFactClasses.pAllLanguages.languagefile
        mMessages = SimplyFactClasses.pAllLanguages.mMessages
        ' This must come after InitializeComponent, because the controls whose captions are set
        ' must already exist.
        mLang.LoadCaptions(Me)
    End Sub
    Private Sub CreateBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateBackupToolStripMenuItem.Click
        maakBackup()
    End Sub

    Private Sub RestoreBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreBackupToolStripMenuItem.Click
        zetBackupTerug()
    End Sub

    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        maakBackup()
    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        zetBackupTerug()
    End Sub


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        eindeClasse()
    End Sub

    Private Sub MaakBUKnop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaakBUKnop.Click
        maakBackup()
    End Sub

    Private Sub ZetBUTerugKnop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZetBUTerugKnop.Click
        zetBackupTerug()
    End Sub

    Private Sub EindeBUKnop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EindeBUKnop.Click
        eindeClasse()
    End Sub
    Private Sub zetBackupTerug()
        Using backupForm As New RestoreBackup()
            ' The dialog result is not used, so OK and Cancel both return to this window.
            If backupForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            End If
        End Using
    End Sub
    Private Sub maakBackup()
        Using backupForm As New CreateBackup()
            If backupForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            End If
        End Using
    End Sub
    Private Sub eindeClasse()
        Me.Close()
    End Sub
    ' Herstart het programma om aanpassingen na de backup door te voeren 
    Public Sub RestartSimplyFactProg()
        Try

            ' SimplyFact.exe must sit in this application's own folder. If starting it fails, the
            ' exception is caught and the window closes without a restart.
            System.Diagnostics.Process.Start(IO.Path.GetFullPath(My.Application.Info.DirectoryPath & "\SimplyFact.exe"))
        Catch ex As Exception
            'als het programma afgesloten wordt dan worden er meerdere instanties gebracht en 2x afgebroken, als ik een afgebroken instantie wil herstarten dan krijg ik deze fout: The Object variable or with block variable is not set.
        End Try
    End Sub

    ''' <summary>
    ''' This runs on every close (the End button, Exit, or the window's close box), so the program
    ''' restarts each time.
    ''' </summary>
    Private Sub frmBackupCenter_exit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RestartSimplyFactProg()
    End Sub

End Class
