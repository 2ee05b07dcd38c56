Public Class f_DataView

    Private Sub f_DataView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cGeneral.languagefile.LoadCaptions(Me)
        ' The grids are bound anew after the fill: under Mono a grid bound during the fill showed
        ' none of its table's rows (and one bound anew only after it showed an empty row too).
        DataGridView1.DataSource = Nothing
        DataGridView2.DataSource = Nothing
        ' ClearBeforeFill replaces existing rows on each fill.
        Me.Out_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_Products)
        Me.In_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.In_Products)
        DataGridView1.DataSource = InProductsBindingSource
        DataGridView2.DataSource = OutProductsBindingSource

    End Sub

    Private Sub Save_In_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_In_Btn.Click
        ' Saves only In_Products changes; edits in the other grid wait for their own button.
        Me.Validate()
        For Each row As DataRow In Me.SimplyfactDBDataSet.In_Products.Rows
            row.EndEdit()
        Next
        Me.In_ProductsTableAdapter.Update(Me.SimplyfactDBDataSet.In_Products)
    End Sub

    Private Sub Save_Out_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Out_Btn.Click
        Me.Validate()
        For Each row As DataRow In Me.SimplyfactDBDataSet.Out_Products.Rows
            row.EndEdit()
        Next
        Me.Out_ProductsTableAdapter.Update(Me.SimplyfactDBDataSet.Out_Products)
    End Sub
End Class
