''' <summary>
''' Picks products from the product list with a quantity, a net price, a tax rate, a serial and a
''' comment each. Prices are shown in the currency of selectedCurrencyId and returned in
''' listOfProductsIn in the default currency, the one the documents store.
''' </summary>
Public Class f_SelectProduct
    Private mLang As languageFile
    Private mMessages As languageFile
    ''' <summary>
    ''' True offers the products' sell prices and tax rates, False their purchase ones.
    ''' </summary>
    Private m_useOutPrice As Boolean
    Private m_selectedCurrencyId As Long
    Private m_currencyFactor As Double = 1
    Private m_listOfProductsIn As New List(Of cProduct_In)

    Public Sub New(ByVal useOutPrice As Boolean)
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        m_useOutPrice = useOutPrice
        mLang.LoadCaptions(Me)
    End Sub

    Public Property selectedCurrencyId() As Long
        Get
            Return m_selectedCurrencyId
        End Get
        Set(ByVal value As Long)
            m_selectedCurrencyId = value
        End Set
    End Property

    Public ReadOnly Property listOfProductsIn() As List(Of cProduct_In)
        Get
            Return m_listOfProductsIn
        End Get
    End Property

    Private Sub f_SelectProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
    ''' Shows the selected product's price, divided by the currency factor, and its tax rate.
    ''' </summary>
    Private Sub setSelectedProductValues()
        Dim row As DataRowView = TryCast(ProductsBindingSource.Current, DataRowView)
        If row Is Nothing Then Exit Sub
        If m_useOutPrice Then
            NetPrice_nud.Value = CDec(Math.Round(mc_dbl(row("netoutprice")) / m_currencyFactor, 4))
            Tax_nud.Value = CDec(mc_dbl(row("outtaxrate")))
        Else
            NetPrice_nud.Value = CDec(Math.Round(mc_dbl(row("netinprice")) / m_currencyFactor, 4))
            Tax_nud.Value = CDec(mc_dbl(row("intaxrate")))
        End If
    End Sub

    Private Sub Search_tb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Search_tb.TextChanged
        Dim escapedWord As String = Search_tb.Text.Replace("'", "''")
        If escapedWord = "" Then
            ProductsBindingSource.RemoveFilter()
        Else
            ProductsBindingSource.Filter = "code LIKE '%" & escapedWord & "%' OR name LIKE '%" & escapedWord & "%' OR description LIKE '%" & escapedWord & "%'"
        End If
    End Sub

    Private Sub UseSerial_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseSerial_cb.CheckedChanged
        Serial_tb.Enabled = UseSerial_cb.Checked
    End Sub

    Private Sub Add_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add_btn.Click
        addSelectedProduct()
    End Sub

    Private Function addSelectedProduct() As Boolean
        Dim row As DataRowView = TryCast(ProductsBindingSource.Current, DataRowView)
        If row Is Nothing Then
            MessageBox.Show(mMessages.translateEntry("<No product selected>"))
            Return False
        End If
        Dim serial As String = ""
        If UseSerial_cb.Checked Then serial = Serial_tb.Text
        ' The price goes back in the default currency.
        m_listOfProductsIn.Add(New cProduct_In(mc_lng(row("id")), Math.Round(NetPrice_nud.Value * m_currencyFactor, 4), Tax_nud.Value, Quantity_nud.Value, serial, Comment_tb.Text))
        Selected_lb.Items.Add(Quantity_nud.Value & " x " & mc_str(row("name")))
        Return True
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A product selected but not added yet is taken when nothing was added.
        If m_listOfProductsIn.Count = 0 AndAlso Not addSelectedProduct() Then Exit Sub
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
