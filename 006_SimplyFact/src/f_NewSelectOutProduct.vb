''' <summary>
''' Picks sales items from stock: a product, then one of its incoming products that still has
''' items available, with a quantity, a net sell price, a tax rate and a remark. Prices are shown in
''' the currency given to the constructor and returned in listOfProductsOut in the default
''' currency, the one the documents store.
''' </summary>
Public Class f_NewSelectOutProduct
    Private mLang As languageFile
    Private mMessages As languageFile
    Private m_selectedCurrencyId As Long
    Private m_currencyFactor As Double = 1
    Private m_listOfProductsOut As New List(Of cProduct_Out)

    Public Sub New(ByVal whichCurrencyId As Long)
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        m_selectedCurrencyId = whichCurrencyId
        mLang.LoadCaptions(Me)
    End Sub

    Public ReadOnly Property listOfProductsOut() As List(Of cProduct_Out)
        Get
            Return m_listOfProductsOut
        End Get
    End Property

    Private Sub f_NewSelectOutProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_selectedCurrencyId > 0 Then
            Try
                m_currencyFactor = mc_dbl(CurrenciesTableAdapter.SelectValueByIdQuery(m_selectedCurrencyId))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            End Try
            If m_currencyFactor = 0 Then m_currencyFactor = 1
        End If
        Try
            ProductsTableAdapter.Fill(SimplyfactDBDataSet.Products)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading products>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading products>"))
        End Try
        setSelectedProductValues()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        setSelectedProductValues()
    End Sub

    ''' <summary>
    ''' Shows the selected product's sell price, divided by the currency factor, its tax rate and
    ''' its incoming products with items available.
    ''' </summary>
    Private Sub setSelectedProductValues()
        Dim row As DataRowView = TryCast(ProductsBindingSource.Current, DataRowView)
        If row Is Nothing Then Exit Sub
        NetPrice_nud.Value = CDec(Math.Round(mc_dbl(row("netoutprice")) / m_currencyFactor, 4))
        Tax_nud.Value = CDec(mc_dbl(row("outtaxrate")))
        Try
            StockOutViewTableAdapter.FillByProdIdAndAvailable(SimplyfactDBDataSet.StockOutView, 1, mc_lng(row("id")))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while filling available products>"))
            MessageBox.Show(mMessages.translateEntry("<Error while filling available products>"))
        End Try
    End Sub

    Private Sub Search_tb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Search_tb.TextChanged
        Dim escapedWord As String = Search_tb.Text.Replace("'", "''")
        If escapedWord = "" Then
            ProductsBindingSource.RemoveFilter()
        Else
            ProductsBindingSource.Filter = "code LIKE '%" & escapedWord & "%' OR name LIKE '%" & escapedWord & "%' OR description LIKE '%" & escapedWord & "%'"
        End If
    End Sub

    Private Sub Add_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add_btn.Click
        addSelectedItem()
    End Sub

    Private Function addSelectedItem() As Boolean
        Dim productRow As DataRowView = TryCast(ProductsBindingSource.Current, DataRowView)
        Dim stockRow As DataRowView = TryCast(StockOutViewBindingSource.Current, DataRowView)
        If productRow Is Nothing OrElse stockRow Is Nothing Then
            MessageBox.Show(mMessages.translateEntry("<No product in stock selected>"))
            Return False
        End If
        ' The price goes back in the default currency.
        Dim newItem As New cProduct_Out(mc_lng(stockRow("id")), Math.Round(NetPrice_nud.Value * m_currencyFactor, 4), Tax_nud.Value, Quantity_nud.Value, Comment_tb.Text, 0, 0)
        newItem.addProduct(New cProduct(mc_lng(productRow("id"))))
        m_listOfProductsOut.Add(newItem)
        Selected_lb.Items.Add(Quantity_nud.Value & " x " & mc_str(productRow("name")) & " (" & mc_lng(stockRow("id")) & ")")
        Return True
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' An item selected but not added yet is taken when nothing was added.
        If m_listOfProductsOut.Count = 0 AndAlso Not addSelectedItem() Then Exit Sub
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
