''' <summary>
''' Lists paused subscription products: the form fills the dataset's paused-products table on load
''' and on either button, and refills it through a date-parameterised query whenever the date picker
''' changes. All loads share one table adapter and one table, so whichever fill ran last decides the
''' contents.
''' </summary>
Public Class f_Paused_SubscriptionProducts

    Private Sub f_Paused_SubscriptionProducts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CompleteSubscriptionProductsPausedViewTableAdapter.Fill(Me.SimplyfactDBDataSet.CompleteSubscriptionProductsPausedView)
    End Sub

    Private Sub Refresh_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_button.Click
        Me.CompleteSubscriptionProductsPausedViewTableAdapter.Fill(Me.SimplyfactDBDataSet.CompleteSubscriptionProductsPausedView)
    End Sub

    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Same full reload as the refresh button, which also discards any date filter.
        Me.CompleteSubscriptionProductsPausedViewTableAdapter.Fill(Me.SimplyfactDBDataSet.CompleteSubscriptionProductsPausedView)
    End Sub

    Private Sub Filter_Date_dtp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Filter_Date_dtp.ValueChanged
        ' Date drops the time of day, so 14:30 on a chosen day reaches the query as midnight of
        ' that day.
        Me.CompleteSubscriptionProductsPausedViewTableAdapter.FillByOneLastDate(Me.SimplyfactDBDataSet.CompleteSubscriptionProductsPausedView, Me.Filter_Date_dtp.Value.Date)
    End Sub
End Class
