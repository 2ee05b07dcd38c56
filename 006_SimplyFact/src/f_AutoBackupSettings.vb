''' <summary>
''' Lets the user edit backup and auto-save options, taking shared language files from cGeneral so
''' that captions and messages are translated. On load, the checkboxes set which numeric spinners
''' are enabled and what their minimums are, and three unbound values are then copied from
''' My.Settings into the spinners. Save reverses that copy, persists My.Settings and restarts the
''' application's auto-save with the chosen minutes. Two folder buttons fill the backup and XML
''' location text boxes. Both keep the process's current directory unchanged.
''' </summary>
Public Class f_AutoBackupSettings

    Private mMessages As languageFile
    Private mLang As languageFile
    Sub New()

        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Captions can only be applied once InitializeComponent has created the controls.
        mLang.LoadCaptions(Me)
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub f_AutoBackupSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The minimums are set before loadUnboundSettings assigns values, so the assigned values
        ' are checked against those ranges.
        setMinBackups()
        setAutoMinEnabled()

        loadUnboundSettings()


        ' On the network version the location box becomes editable, so a path can be typed by hand
        ' instead of browsed.
        If My.Settings.usingNetworkVersion = True Then
            MessageBox.Show(mMessages.translateEntry("<Attention when using backups on a network version: if you are backupping from a different machine then the machine sql server is running on, no rotation will be used and you won't be able to restore a backup from the remote machine>"))
            BULocationTextBox.ReadOnly = False
        End If


    End Sub

    Private Sub SelectTarget_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectTarget_btn.Click
        ' The current directory is saved here and restored at the end, so the dialog cannot leave
        ' it changed.
        Dim st As String = Environment.CurrentDirectory
        Select Case FolderBrowserDialog1.ShowDialog

            Case DialogResult.OK
                ' A trailing backslash is appended, so the stored location always ends with a
                ' separator.
                BULocationTextBox.Text = FolderBrowserDialog1.SelectedPath & "\"
            Case DialogResult.Cancel
                FolderBrowserDialog1.Dispose()
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Error during folder selection>"), mMessages.translateEntry("<Error during folder selection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
        FolderBrowserDialog1.Dispose()
        Environment.CurrentDirectory = st
    End Sub

    Private Sub Save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_btn.Click
        Select Case True
            Case Else
                saveUnboundSettings()
                My.Settings.Save()
                ' Auto-save is stopped in both branches, so only one timer ever runs, using the
                ' new minutes when enabled.
                Select Case AutoSaveMinutes_cb.Checked
                    Case False
                        My.Application.stopAutoSave()
                    Case True
                        My.Application.stopAutoSave()
                        My.Application.startAutoSave(AutoSaveMinutes_nud.Value)
                End Select
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
        End Select
    End Sub

    Private Sub MaxSaveItems_nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxSaveItems_nud.ValueChanged
        ' The daily limit can never exceed the total limit. For example, if the total drops from
        ' 10 to 4 while the daily limit is 6, NumericUpDown lowers the daily value to 4.
        MaxDailySaveItems_nud.Maximum = MaxSaveItems_nud.Value
    End Sub

    Private Sub Backup_OnStartup_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Backup_OnStartup_cb.CheckedChanged
        setMinBackups()
    End Sub

    Private Sub Backup_OnExit_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Backup_OnExit_cb.CheckedChanged
        setMinBackups()
    End Sub

    Private Sub AutoSaveMinutes_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoSaveMinutes_cb.CheckedChanged
        setAutoMinEnabled()
    End Sub


    Private Sub setMinBackups()
        ' If either backup trigger is on, both limits must be at least 1. If both triggers are
        ' off, the limits are disabled and may be 0.
        Select Case Backup_OnStartup_cb.Checked OrElse Backup_OnExit_cb.Checked
            Case True
                MaxSaveItems_nud.Enabled = True
                MaxDailySaveItems_nud.Enabled = True
                MaxSaveItems_nud.Minimum = 1
                MaxDailySaveItems_nud.Minimum = 1
            Case False
                MaxSaveItems_nud.Enabled = False
                MaxDailySaveItems_nud.Enabled = False
                MaxSaveItems_nud.Minimum = 0
                MaxDailySaveItems_nud.Minimum = 0
        End Select
    End Sub

    Private Sub setAutoMinEnabled()
        AutoSaveMinutes_nud.Enabled = AutoSaveMinutes_cb.Checked
    End Sub

    Private Sub loadUnboundSettings()
        ' MaxBackups is loaded first; its ValueChanged handler raises the daily maximum before
        ' MaxDailyBackups is assigned. NumericUpDown throws if a value falls outside
        ' Minimum..Maximum.
        MaxSaveItems_nud.Value = My.Settings.MaxBackups
        MaxDailySaveItems_nud.Value = My.Settings.MaxDailyBackups
        AutoSaveMinutes_nud.Value = My.Settings.AutoSaveMinutes
    End Sub

    Private Sub saveUnboundSettings()
        ' The spinner values are Decimal and are converted to whatever type each setting has.
        My.Settings.MaxBackups = MaxSaveItems_nud.Value
        My.Settings.MaxDailyBackups = MaxDailySaveItems_nud.Value
        My.Settings.AutoSaveMinutes = AutoSaveMinutes_nud.Value
    End Sub

    Private Sub SelectXmlTarget_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectXmlTarget_btn.Click
        Dim st As String = Environment.CurrentDirectory
        ' This works the same way as SelectTarget_btn_Click, but for the XML backup location.
        Select Case FolderBrowserDialog2.ShowDialog

            Case DialogResult.OK
                BU_xml_LocationTextBox.Text = FolderBrowserDialog2.SelectedPath & "\"
            Case DialogResult.Cancel
                FolderBrowserDialog2.Dispose()
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Error during folder selection>"), mMessages.translateEntry("<Error during folder selection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
        FolderBrowserDialog2.Dispose()
        Environment.CurrentDirectory = st
    End Sub
End Class
