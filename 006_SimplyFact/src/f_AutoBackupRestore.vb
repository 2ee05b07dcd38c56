''' <summary>
''' Dialog that restores a database backup, personal settings and XML settings from user-chosen
''' folders, each part optional.
''' </summary>
Public Class f_AutoBackupRestore

#Region " Declarations "
    'language
    Dim mMessages As languageFile
    'Language
    Dim mLang As languageFile

    Dim m_currentBakItems As List(Of String)
    Dim m_currentSettingsItems As List(Of String)

#End Region

#Region " Init/Load "
    Public Sub New()
        'Language
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'Load captions based on currently selected language & form tag
        mLang.LoadCaptions(Me)
    End Sub
    Private Sub f_AutoBackupRestore_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BULocationTextBox.Text = My.Settings.AutoSaveBackupLocation
        ' Personal settings are looked up in the UserConfig subfolder of the XML backup location,
        ' joined by plain string concatenation.
        SettingsLocation_textbox.Text = My.Settings.AutoSaveXmlBackupLocation & "UserConfig\"
        ' The automatic backup copies the application data and log folders into CompleteBackup.
        XmlSettingsLocation_textbox.Text = My.Settings.AutoSaveXmlBackupLocation & "CompleteBackup\"

        ' Setting the text above already fires BULocationTextBox_TextChanged, which fills the list
        ' when the folder exists; fillFolderList clears the list first, so filling twice adds no
        ' duplicates.
        fillFolderList(BULocationTextBox.Text)
        fillFolderList2(SettingsLocation_textbox.Text)
    End Sub
#End Region


#Region " Database selection methods "
    ''' <summary>
    ''' Change target folder (backup restore)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SelectTarget_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectTarget_btn.Click
        ' The process-wide current directory is saved here and put back after the dialog, so
        ' relative paths used elsewhere resolve as before.
        Dim initialPath As String = Environment.CurrentDirectory
        Dim response As Integer = FolderBrowserDialog1.ShowDialog()

        'Ok button
        If response = DialogResult.OK Then
            BULocationTextBox.Text = (FolderBrowserDialog1.SelectedPath + "\")
            fillFolderList(BULocationTextBox.Text)

            'Cancel button
        ElseIf response = DialogResult.Cancel Then
            FolderBrowserDialog1.Dispose()

            'Error
        Else
            MessageBox.Show(mMessages.translateEntry("<Error during folder selection>"), mMessages.translateEntry("<Error during folder selection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
        'Disposal of dialog
        FolderBrowserDialog1.Dispose()

        'restore path environchment before selecting folder
        Environment.CurrentDirectory = initialPath
    End Sub

    ''' <summary>
    ''' restore backup and/or settings
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Restore_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Restore_btn.Click
        ' The button is never re-enabled, because the form closes at the end of this handler;
        ' disabling it blocks a second restore from a repeated click.
        Me.Restore_btn.Enabled = False

        'get selected backup path & settings path
        Dim result1 As String = ""
        ' With no database selection, result1 stays empty and the database restore is skipped.
        If ListBox1.SelectedItem Is Nothing OrElse ListBox1.SelectedItem.ToString.Length < 1 Then
            'no selection (selection is optional)
        Else
            result1 = ListBox1.SelectedItem.ToString
        End If

        Dim result2 As String = ""
        If ListBox2.SelectedItem Is Nothing OrElse ListBox2.SelectedItem.ToString.Length < 1 Then
            'no personal settings selection is also allowed
        Else
            result2 = ListBox2.SelectedItem.ToString
        End If

        Dim backup As New cBackupAndRestore(10, 3)

        ' The database is restored first and personal settings last, so the restart prompt appears
        ' only after the database and XML restores have run.
        If result1 <> "" Then backup.restoreBackup(result1)
        ' The XML restore runs only when the box is ticked and the folder exists; an empty or
        ' missing folder is skipped without a message.
        If RestoreXmls_cb.Checked AndAlso XmlSettingsLocation_textbox.Text.Length > 0 AndAlso IO.Directory.Exists(XmlSettingsLocation_textbox.Text) Then backup.restoreXmlBackupSettings(XmlSettingsLocation_textbox.Text)

        'Restore settings (requires restart)
        If result2 <> "" Then
            'restore settings
            backup.restoreBackupSettings(result2)
            'ask for restart
            askForRestart()
        End If

        'Notify parent (success) & exit
        Me.DialogResult = Windows.Forms.DialogResult.OK

        'Dispose backup
        backup = Nothing

        'Close
        Me.Close()

    End Sub


    ''' <summary>
    ''' Change target folder (settings restore)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SelectSettingsTarget_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectSettingsTarget_btn.Click
        Dim initialPath As String = Environment.CurrentDirectory
        Dim response As Integer = FolderBrowserDialog2.ShowDialog()

        'Ok button
        If response = DialogResult.OK Then
            SettingsLocation_textbox.Text = (FolderBrowserDialog2.SelectedPath + "\")
            fillFolderList2(SettingsLocation_textbox.Text)

            'Cancel button
        ElseIf response = DialogResult.Cancel Then
            FolderBrowserDialog2.Dispose()

            'Error
        Else
            MessageBox.Show(mMessages.translateEntry("<Error during folder selection>"), mMessages.translateEntry("<Error during folder selection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
        'Disposal of dialog
        FolderBrowserDialog2.Dispose()

        'restore path environchment before selecting folder
        Environment.CurrentDirectory = initialPath
    End Sub

    ''' <summary>
    ''' Change target folder (xml settings restore)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ChangeXml_loc_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeXml_loc_button.Click
        Dim initialPath As String = Environment.CurrentDirectory
        Dim response As Integer = FolderBrowserDialog3.ShowDialog()

        'Ok button
        If response = DialogResult.OK Then
            ' The XML folder has no file list; it is only checked for existence when Restore is
            ' clicked.
            XmlSettingsLocation_textbox.Text = (FolderBrowserDialog3.SelectedPath + "\")

            'Cancel button
        ElseIf response = DialogResult.Cancel Then
            FolderBrowserDialog3.Dispose()

            'Error
        Else
            MessageBox.Show(mMessages.translateEntry("<Error during folder selection>"), mMessages.translateEntry("<Error during folder selection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
        'Disposal of dialog
        FolderBrowserDialog3.Dispose()

        'restore path environchment before selecting folder
        Environment.CurrentDirectory = initialPath
    End Sub

    ''' <summary>
    ''' Fill list box with all *.bak backups existing in backup containers
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fillFolderList(ByVal whichRoot As String)
        'clear
        ListBox1.Items.Clear()
        m_currentBakItems = New List(Of String)

        'fill
        If System.IO.Directory.Exists(whichRoot) Then
            ' GetFiles returns full paths from the top folder only, and the selected full path is
            ' what gets passed to restoreBackup.
            Dim containers() As String = System.IO.Directory.GetFiles(whichRoot)
            For p As Integer = 0 To containers.GetUpperBound(0)
                ' EndsWith here is case-sensitive, so a file ending in ".BAK" is not listed.
                If containers(p).EndsWith(".bak") Then
                    m_currentBakItems.Add(containers(p))
                    ListBox1.Items.Add(containers(p))
                End If
            Next
            containers = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Fill list box with all *.config settings existing in settings container
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fillFolderList2(ByVal whichRoot As String)
        'clear
        ListBox2.Items.Clear()
        m_currentSettingsItems = New List(Of String)

        'fill
        If System.IO.Directory.Exists(whichRoot) Then
            Dim containers() As String = System.IO.Directory.GetFiles(whichRoot)
            For p As Integer = 0 To containers.GetUpperBound(0)
                If containers(p).EndsWith(".config") Then
                    m_currentSettingsItems.Add(containers(p))
                    ListBox2.Items.Add(containers(p))
                End If
            Next
            containers = Nothing
        End If
    End Sub

    Private Sub askForRestart()
        Dim result1 As Integer = 0
        result1 = MessageBox.Show(mMessages.translateEntry("<Loading previous application settings requires a program restart, restart now ?>"), mMessages.translateEntry("<Restart required>"), MessageBoxButtons.YesNo, MessageBoxIcon.Error)

        ' 6 is the numeric value of DialogResult.Yes; any other answer leaves the program running.
        If result1 = 6 Then
            MessageBox.Show("restart")
            My.Forms.Main.restartProg()
        Else
            'not restart, do nothing
        End If
    End Sub

    ''' <summary>
    ''' This fires on every keystroke; while the text is not an existing folder, the previous list
    ''' stays on screen.
    ''' </summary>
    Private Sub SettingsLocation_textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsLocation_textbox.TextChanged
        Dim initialPath As String = Environment.CurrentDirectory
        If Not IO.Directory.Exists(SettingsLocation_textbox.Text) Then
            'no folder present -> do nothing
        Else
            'fill listbox with files present
            fillFolderList2(SettingsLocation_textbox.Text)
            'restore path environchment before selecting folder
            Environment.CurrentDirectory = initialPath
        End If
    End Sub

    Private Sub BULocationTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BULocationTextBox.TextChanged
        Dim initialPath As String = Environment.CurrentDirectory
        If Not IO.Directory.Exists(BULocationTextBox.Text) Then
            'no folder present -> do nothing
        Else
            'fill listbox with files present
            fillFolderList(BULocationTextBox.Text)
            'restore path environchment before selecting folder
            Environment.CurrentDirectory = initialPath
        End If
    End Sub
#End Region

End Class
