''' <summary>
''' Runs a login dialog that checks the typed username and password against two fixed pairs and
''' returns the result through DialogResult. Captions come from the shared language file and status
''' texts from the shared messages file. On a match, OK closes the dialog with DialogResult.OK.
''' Otherwise the dialog shows a red message, clears both boxes and stays open. Cancel closes it
''' with DialogResult.Cancel.
''' </summary>
Public Class f_AdminLogin

    Private mMessages As languageFile
    Private mLang As languageFile

    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If checkLogin() Then
            Error_lbl.ForeColor = Color.Green
            Error_lbl.Text = mMessages.translateEntry("<Valid login>")

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Error_lbl.ForeColor = Color.Red
            Error_lbl.Text = mMessages.translateEntry("<Invalid combination>")

            ' Both boxes are cleared, so the user must type the whole pair again.
            UsernameTextBox.Text = ""
            PasswordTextBox.Text = ""
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Function checkLogin() As Boolean
        Dim decryptedUsername As cEncrypt
        Dim decryptedPassword As cEncrypt

        ' Only ExitPass is compared, and username and password must match the same pair.
        decryptedUsername = New cEncrypt(UsernameTextBox.Text)
        decryptedPassword = New cEncrypt(PasswordTextBox.Text)

        If decryptedUsername.ExitPass = "<ENCRYPTED_ADMIN_USERNAME_1>" _
            AndAlso _
            decryptedPassword.ExitPass = "<ENCRYPTED_ADMIN_PASSWORD_1>" Then
            Return True
        ElseIf decryptedUsername.ExitPass = "<ENCRYPTED_ADMIN_USERNAME_2>" _
            AndAlso _
            decryptedPassword.ExitPass = "<ENCRYPTED_ADMIN_PASSWORD_2>" Then
            Return True
        End If

        ' Any other combination is rejected.
        Return False
    End Function

End Class
