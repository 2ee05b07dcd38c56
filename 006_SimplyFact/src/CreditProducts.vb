''' <summary>
''' Fills the dataset's credit-note products table when the form loads.
''' </summary>
Public Class CreditProducts

    Private Sub CreditProducts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Creditnote_productsTableAdapter.Fill(Me.SimplyfactDBDataSet.Creditnote_products)

    End Sub
End Class
