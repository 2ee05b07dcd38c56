''' <summary>
''' Shows a dialog in which the user picks a number within given bounds and precision; OK or Cancel
''' is passed back through DialogResult. The constructor takes the shared language files from
''' cGeneral, then builds the controls, loads translated captions and sets up the numeric field.
''' Paste copies clipboard text into that field. Any paste failure is logged through the main form
''' and reported with a translated message.
''' </summary>
Public Class p_ChangeDouble
    Private mMessages As languageFile
    Private mLang As languageFile
    Sub New(ByVal minValue As Double, ByVal maxValue As Double, ByVal defaultValue As Double, ByVal nrOfDecimals As Integer)
        ' This call is required by the designer.
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        ' Captions can only be loaded after InitializeComponent, because the controls do not exist
        ' before that call.
        mLang.LoadCaptions(Me)
        ' Add any initialization after the InitializeComponent() call.
        ToChangeValue_nud.Minimum = minValue
        ToChangeValue_nud.Maximum = maxValue
        ' Value is set after Minimum and Maximum, so defaultValue must lie within them. For
        ' example, with bounds 0 to 10 a default of 12 makes NumericUpDown throw
        ' ArgumentOutOfRangeException.
        ToChangeValue_nud.Value = defaultValue
        ToChangeValue_nud.DecimalPlaces = nrOfDecimals
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub p_ChangeDouble_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Paste_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Paste_btn.Click
        Try
            ' The outer handler covers failures while reading the clipboard. The inner one covers
            ' text that CDec cannot convert, such as "abc", or a value outside the range, such as
            ' pasting 3.5 when the maximum is 2.
            If Clipboard.GetDataObject.GetData(DataFormats.Text) IsNot Nothing Then
                Try
                    ToChangeValue_nud.Value = CDec(Clipboard.GetDataObject.GetData(DataFormats.Text))
                Catch ex As Exception
                    My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Tried to paste an illegal object into the change value field>"))
                    MessageBox.Show(mMessages.translateEntry("<Invalid number or format>"))
                End Try
            End If
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Tried to paste an illegal object into the change value field>"))
            MessageBox.Show(mMessages.translateEntry("<Invalid number or format>"))
        End Try

    End Sub
End Class
