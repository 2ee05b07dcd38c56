' A dialog that lets the user pick a backup file and restores it by copying it over the database
' file named in MyDBName, reporting the result in a translated message box.
Imports SimplyFactClasses

Public Class RestoreBackup
    Dim mMessages As pLanguageFile
    Dim mLang As pLanguageFile
    Dim mOpenLoc As String 'location to be restored
    ''' <summary>
    ''' This path is relative, so it resolves against the current directory at the time of the copy.
    ''' </summary>
    Dim MyDBName As String = "connection\simplyfactDB.mdf"

    Public Sub New()
        'initialize language variables
        mLang = pAllLanguages.languagefile
        mMessages = pAllLanguages.mMessages

        'This call is required by the windows form designer
        InitializeComponent()

        mLang.LoadCaptions(Me)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The dialog stays open when the restore fails, so the user can choose another file.
        If restoreBackup() Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Select_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Select_btn.Click
        Dim currDir As String = Environment.CurrentDirectory 'fix a problem with mdb dialog changing directories
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            mOpenLoc = OpenFileDialog1.FileName  'save location for restoring
            'update text 
            BULocationTextBox.Text = mOpenLoc
        End If
        ' The file dialog can change the current directory, which would redirect the relative
        ' MyDBName, so it is put back here.
        Environment.CurrentDirectory = currDir

    End Sub

    Private Function restoreBackup() As Boolean
        Try
            ' Overwrite is True, so an existing database file is replaced; if no file was
            ' selected, CopyFile throws and the catch reports the error.
            My.Computer.FileSystem.CopyFile(mOpenLoc, MyDBName, True)
        Catch ex As Exception
            'restoring backup error
            MessageBox.Show(mMessages.translateEntry("<Error while restoring backup>"))
            Return False
        End Try
        'Successful restoring backup
        MessageBox.Show(mMessages.translateEntry("<Backup restored successfully>"))
        Return True
    End Function
End Class
