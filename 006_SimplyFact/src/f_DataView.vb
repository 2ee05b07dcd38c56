Public Class f_DataView

    Private Sub f_DataView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cGeneral.languagefile.LoadCaptions(Me)
        ' ClearBeforeFill replaces existing rows on each fill.
        Me.Out_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_Products)
        Me.In_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.In_Products)

    End Sub

    Private Sub Save_In_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_In_Btn.Click
        ' Saves only In_Products changes; edits in the other grid wait for their own button.
        Me.In_ProductsTableAdapter.Update(Me.SimplyfactDBDataSet.In_Products)
    End Sub

    Private Sub Save_Out_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Out_Btn.Click
        Me.Out_ProductsTableAdapter.Update(Me.SimplyfactDBDataSet.Out_Products)
    End Sub
End Class
