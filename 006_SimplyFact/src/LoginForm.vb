' Login dialog that grants access when the typed password, after passing through cEncrypt, matches
' a user or master entry counted by the protection table adapter. OK_Click calls compareToDb,
' which in turn calls checkInput. A match sets DialogResult to OK, and a third failed attempt sets
' it to No. The invalidLogins counter lives as long as the form instance.
Imports System.Windows.Forms
Imports ZensaTo

Partial Public Class LoginForm
    Private mMessages As languageFile
    Private mLang As languageFile
    Dim invalidLogins As Integer = 0

#Region "RegisterForms"
    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        mLang.LoadCaptions(Me)
    End Sub
#End Region
#Region "Forms_ControlsEvents"

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_btn.Click

        Dim accessBool As Boolean = compareToDb()
        If accessBool Then
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            ' The counter is raised after compareToDb has shown its message, so failures one, two
            ' and three show 2, 1 and 0 attempts remaining, and the third sets No.
            invalidLogins = invalidLogins + 1
            If invalidLogins >= 3 Then
                DialogResult = Windows.Forms.DialogResult.No

            End If
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Help_btn.Click

    End Sub

    Private Sub LoginForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ProtectionTableAdapter.Fill(Me.SimplyfactDBDataSet.protection)
        status_lbl.Text = ""
        Me.TopMost = True
    End Sub

    Private Function checkInput() As String
        Dim tEncrypt As cEncrypt
        If PasswordTextBox.Text.Length > 0 Then
            tEncrypt = New cEncrypt(PasswordTextBox.Text)
        Else
            ' An empty password is replaced by a fixed word before encryption, so cEncrypt always
            ' receives non-empty text.
            tEncrypt = New cEncrypt("blank")
        End If
        Return tEncrypt.ExitPass
    End Function

    Private Function compareToDb() As Boolean

        ' The user query runs first, and the master query runs only when it counts no rows.
        ' checkInput encrypts the password again for the second query.
        Dim records As Integer = ProtectionTableAdapter.CountUserQuery(checkInput())
        If records = 0 Then
            records = ProtectionTableAdapter.CountMasterQuery(checkInput())
        End If
        If records > 0 Then
            Return True
        Else
            status_lbl.Text = mMessages.translateEntry("<Invalid password>") & ": " & (2 - invalidLogins) & " " & mMessages.translateEntry("<attempt(s) remaining>")
            Return False
        End If
    End Function

    Private Sub PasswordTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasswordTextBox.GotFocus
        PasswordTextBox.SelectionStart = 0
        PasswordTextBox.SelectionLength = PasswordTextBox.Text.Length
    End Sub


    Private Sub PasswordTextBox_TextChanged_1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PasswordTextBox.MouseDown
        PasswordTextBox.SelectionStart = 0
        PasswordTextBox.SelectionLength = PasswordTextBox.Text.Length
    End Sub

#End Region
End Class
