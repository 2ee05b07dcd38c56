''' <summary>
''' Shows a dialog for editing a remark, with the given text already in the box and captions loaded
''' from the shared language file. OK and Cancel set DialogResult and close the dialog.
''' </summary>
Public Class p_ChangeRemark
    Private mMessages As languageFile
    Private mLang As languageFile
    Public Sub New(ByVal whichRemark As String)

        ' This call is required by the designer.
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        ' Captions are loaded only after InitializeComponent has created the controls.
        mLang.LoadCaptions(Me)
        ' Add any initialization after the InitializeComponent() call.
        Comment_tb.Text = whichRemark
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
