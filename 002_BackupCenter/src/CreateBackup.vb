Imports SimplyFactClasses

Public Class CreateBackup
    Dim mMessages As pLanguageFile
    Dim mLang As pLanguageFile
    Dim mSaveLoc As String 'location of the backup
    ''' <summary>
    ''' Relative path, resolved against the current directory at copy time, as in RestoreBackup.
    ''' </summary>
    Dim MyDBName As String = "connection\simplyfactDB.mdf"

    Public Sub New()
        'initialize language variables
        mLang = pAllLanguages.languagefile
        mMessages = pAllLanguages.mMessages

        'This call is required by the windows form designer
        InitializeComponent()

        ' Must follow InitializeComponent so the controls exist.
        mLang.LoadCaptions(Me)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' On failure the dialog stays open for another choice.
        If createBackup() Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Select_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Select_btn.Click
        Dim currDir As String = Environment.CurrentDirectory 'the dialog can change the current directory
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            mSaveLoc = SaveFileDialog1.FileName  'save location for the backup
            'update text
            BULocationTextBox.Text = mSaveLoc
        End If
        Environment.CurrentDirectory = currDir
    End Sub

    Private Function createBackup() As Boolean
        Try
            ' Copies the working database to the chosen place, over an older backup of that name.
            My.Computer.FileSystem.CopyFile(MyDBName, mSaveLoc, True)
        Catch ex As Exception
            'creating backup error
            MessageBox.Show(mMessages.translateEntry("<Error while creating backup>"))
            Return False
        End Try
        'Successful creating backup
        MessageBox.Show(mMessages.translateEntry("<Backup created successfully>"))
        Return True
    End Function
End Class
