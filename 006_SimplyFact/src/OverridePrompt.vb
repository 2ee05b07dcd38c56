''' <summary>
''' Dialog that asks the user to confirm, with captions loaded from the shared language file in the
''' constructor. OK closes with DialogResult.Yes and Cancel closes with DialogResult.Cancel. The
''' checkbox state is copied into doForAllItems, which stays readable after the dialog has closed.
''' </summary>
Public Class OverridePrompt

    Private mMessages As languageFile
    Private mLang As languageFile
    Private p_doForAllItems As Boolean = False
    Public Property doForAllItems() As Boolean
        Get
            Return p_doForAllItems
        End Get
        Set(ByVal value As Boolean)
            p_doForAllItems = value
        End Set
    End Property

    Public Sub New()

        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)


    End Sub

    Private Sub OverridePrompt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DoForAll_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoForAll_cb.CheckedChanged
        ' Stays False unless the checkbox is changed.
        p_doForAllItems = DoForAll_cb.Checked
    End Sub
End Class
