''' <summary>
''' A Windows Forms dialog for editing the sale net price, tax rate, quantity and remark of one
''' product, opened from either a cProduct_In or a cProduct. On Load it reloads the product by id
''' and fills the controls. The per-piece net price and the total gross price recompute each other
''' through the tax rate, depending on which radio option is checked. OK writes the rounded net
''' price, tax rate, remark and quantity back to the held objects and closes with DialogResult.OK,
''' and callers then read them through MyProduct and MyProductIn.
''' </summary>
Public Class p_ProdSellItem

    Private m_MyProductIn As cProduct_In
    Private m_MyProduct As cProduct
    ''' <summary>
    ''' The id is the only value that loadCurrentProps uses from the constructor argument.
    ''' </summary>
    Private m_myProdId As Long

    Public Sub New(ByVal CurrentProdIn As cProduct_In)

        m_MyProductIn = CurrentProdIn
        m_myProdId = m_MyProductIn.prodid

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Public Sub New(ByVal CurrentProd As cProduct)

        m_MyProduct = CurrentProd
        m_myProdId = m_MyProduct.id

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub p_ProdSellItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadCurrentProps()
    End Sub

    Public ReadOnly Property MyProduct() As cProduct
        Get
            Return m_MyProduct
        End Get
    End Property
    Public ReadOnly Property MyProductIn() As cProduct_In
        Get
            Return m_MyProductIn
        End Get
    End Property
    Public Sub loadCurrentProps()
        ' The product is rebuilt from the stored id, so a cProduct passed to the constructor is
        ' replaced and MyProduct afterwards returns this new object.
        m_MyProduct = New cProduct(m_myProdId)
        m_MyProduct.loadPropertiesById()

        If m_MyProductIn Is Nothing Then
            ' A placeholder is created so that OK_Button_Click can always set the remark and
            ' quantity, even when the dialog was opened from a cProduct.
            m_MyProductIn = New cProduct_In(0)
        End If
        out_useNetPrice.Checked = True
        ' The tax rate is set before the net price, so the gross total computed when the price
        ' changes uses the loaded rate.
        nud_out_TaxRate.Value = m_MyProduct.out_taxrate
        nud_out_PricePerPiece.Value = m_MyProduct.price_out_net
        SelProd_Name.Text = m_MyProduct.name
        SelProd_Code.Text = m_MyProduct.code
        SelProd_Ean.Text = m_MyProduct.eanCode
        If m_MyProductIn Is Nothing Then
            Me.SelProd_quantity.Enabled = True
            Me.SelProd_quantity.Value = 1
        Else
            Me.SelProd_quantity.Value = m_MyProductIn.quantity
            ' A quantity of zero is shown as 1.
            If Me.SelProd_quantity.Value = 0 Then
                Me.SelProd_quantity.Value = 1
            End If
        End If
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The net price is rounded to 4 decimals with midpoints away from zero, so 1.23455 becomes
        ' 1.2346.
        m_MyProduct.price_out_net = Math.Round(nud_out_PricePerPiece.Value, 4, MidpointRounding.AwayFromZero)
        m_MyProduct.out_taxrate = nud_out_TaxRate.Value

        m_MyProductIn.remark = Comment_tb.Text
        m_MyProductIn.quantity = SelProd_quantity.Value

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub nud_in_PricePerPiece_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_out_PricePerPiece.ValueChanged
        If Me.out_useNetPrice.Checked Then
            ' Gross equals net times (1 + rate/100), so net 10 at rate 20 gives 12. The mode check
            ' stops the total's handler from writing back.
            nud_out_TotalPrice.Value = nud_out_PricePerPiece.Value * (1 + nud_out_TaxRate.Value / 100)
        End If
    End Sub
    Private Sub nud_in_TotalPrice_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_out_TotalPrice.ValueChanged
        If Me.out_useEndPrice.Checked Then
            ' This is the inverse calculation, so a total of 12 at rate 20 gives 12 / 1.2 = 10.
            nud_out_PricePerPiece.Value = nud_out_TotalPrice.Value / (1 + nud_out_TaxRate.Value / 100)
        End If
    End Sub

    Private Sub out_useNetPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles out_useNetPrice.CheckedChanged
        nud_out_TotalPrice.Enabled = False
        nud_out_PricePerPiece.Enabled = True
    End Sub

    Private Sub out_useEndPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles out_useEndPrice.CheckedChanged
        nud_out_TotalPrice.Enabled = True
        nud_out_PricePerPiece.Enabled = False
    End Sub

    Private Sub nud_out_TaxRate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_out_TaxRate.ValueChanged
        Dim m_useEndPrice As Boolean = True
        Dim m_useNetPrice As Boolean = False
        ' Checked is matched against the two local flags. False (gross mode) recomputes net from
        ' the total, and True recomputes the total from net, so the box the user edits keeps its
        ' value.
        Select Case Me.out_useNetPrice.Checked
            Case m_useNetPrice
                nud_out_PricePerPiece.Value = nud_out_TotalPrice.Value / (1 + nud_out_TaxRate.Value / 100)
            Case m_useEndPrice
                nud_out_TotalPrice.Value = nud_out_PricePerPiece.Value * (1 + nud_out_TaxRate.Value / 100)
        End Select

    End Sub

End Class
