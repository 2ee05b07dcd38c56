''' <summary>
''' Dialog that shows the current serial and takes a new one, reporting the outcome to the caller
''' through DialogResult. Captions are loaded after InitializeComponent because the controls must
''' exist before they can be translated.
''' </summary>
Public Class p_ChangeSerial


    Private mMessages As languageFile
    Private mLang As languageFile

    Public Sub New(ByVal currentSerial As String)

        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        InitializeComponent()
        mLang.LoadCaptions(Me)

        Me.OrigSerial_tb.Text = currentSerial

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' An unchanged serial is reported as Cancel, so a caller can treat OK as meaning a
        ' different value was entered.
        If Me.OrigSerial_tb.Text = Me.NewSerial_tb.Text Then
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
