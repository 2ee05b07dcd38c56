''' <summary>
''' Dialog that sets the pay-within term of every subscription to one value with a single database
''' query. Loading fills the Subscriptions table. OK runs the update and turns success into OK and
''' failure into No. Cancel closes the dialog without touching the data.
''' </summary>
Public Class p_ChangeSubscriptionPaymentTerm

    Private mMessages As languageFile
    Private mLang As languageFile

    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        mLang.LoadCaptions(Me)
    End Sub

    Private Sub p_ChangeSubscriptionPaymentTerm_Load(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SubscriptionsTableAdapter.Fill(Me.SimplyfactDBDataSet.Subscriptions)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' No rather than Cancel lets the caller tell a failed update apart from the user backing
        ' out.
        If ChangeAllSubPayDates() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.No
        End If
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Function ChangeAllSubPayDates() As Boolean
        Try
            ' CInt rounds the Decimal from the numeric control with banker's rounding, so 2.5
            ' becomes 2, and the query applies that one value to all rows at once.
            Me.SubscriptionsTableAdapter.UpdateAllToPayWithinQuery(CInt(Me.ToChangeValue_nud.Value))
        Catch ex As Exception
            ' The exception is logged and shown to the user, then False makes OK_Button_Click
            ' report No.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while updating payment dates>"))
            MessageBox.Show(mMessages.translateEntry("<Error while updating payment dates>"))
            Return False
        End Try
        MessageBox.Show(mMessages.translateEntry("<All subscriptions succesfully updates>"))
        Return True
    End Function

   
End Class
