' Builds a form for entering a new order or showing an existing one, kept in sync through the
' shared data set and its table adapters. The Load handler fills the tables first. It then applies
' the default currency and, when an order was passed in, copies that order into the controls.
' Discount and currency controls all feed computeTotals, which sums the grid rows into the total
' boxes. Changing currency also rescales the amount discount by the ratio of the previous and new
' currency values, using m_previousCurrencyId as state carried between selections.
Imports ZensaTo

Partial Public Class f_Order
    Inherits System.Windows.Forms.Form

    Friend WithEvents IsDelivered_cb As System.Windows.Forms.CheckBox
    Friend WithEvents theId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents theName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents eancode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents net_out_price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents out_tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prod_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents in_prod_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents order_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents inv_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents in_quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents serial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents in_product_netprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents in_tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents in_prod_remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents manual As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents product_netinprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents product_in_tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents product_net_out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents product_out_tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_years As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_months As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_days As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nostockcount As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents isPayed_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PrepaidPaymentType_combo As System.Windows.Forms.ComboBox
    Friend WithEvents PrepaidDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents PaymentTypesBindingSource As System.Windows.Forms.BindingSource

    Friend WithEvents PaymentTypesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter

    ''' <summary>
    ''' Stays 0 for a new order, so the product view is filled with no lines. When an order is
    ''' passed in, it holds that order's id, which filters the product view and names the attachment
    ''' folder.
    ''' </summary>
    Dim m_currentOrderId As Long = 0

    Public mLang As languageFile
    Public mMessages As languageFile

    Dim sTempFN As String = System.IO.Path.GetRandomFileName

    ''' <summary>
    ''' Nothing means a new order; setNewOrUpdate only fills the controls when this is set.
    ''' </summary>
    Dim m_changingOrder As cOrder
    ''' <summary>
    ''' Written by setChangingFactor; a stored currency value of 0 is replaced by 1 so it can be
    ''' used as a divisor.
    ''' </summary>
    Dim m_changingFactor As Double = 1.0
    Dim m_defaultCurrency As Long

    ''' <summary>
    ''' Taken from Main in the Load handler; both customer handlers search this list to keep the
    ''' combo and the code box in agreement.
    ''' </summary>
    Dim m_currentCustomers As List(Of cTinyCustomer)
    Dim m_customerCodeList As AutoCompleteStringCollection
    ''' <summary>
    ''' Value of the currently selected currency, with 0 replaced by 1. changeTableToCurrency reads
    ''' the value for m_previousCurrencyId before overwriting it, to rescale the amount discount.
    ''' </summary>
    Dim m_currencyFactor As Double = 1.0
    Dim m_previousCurrencyId As Long
    ''' <summary>
    ''' Set in the Load handler before setNewOrUpdate runs, because the attachment path is built
    ''' from it.
    ''' </summary>
    Dim dezeDir As String

    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        mLang.LoadCaptions(Me)
    End Sub

    ''' <summary>
    ''' The order id is stored before InitializeComponent so the Load handler can filter the product
    ''' view by it.
    ''' </summary>
    Public Sub New(which_changingOrder As cOrder)
        m_changingOrder = which_changingOrder
        m_currentOrderId = which_changingOrder.id
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        mLang.LoadCaptions(Me)
    End Sub

    ''' <summary>
    ''' Tables are filled before any selection is made, so the combos have values to select. The
    ''' default currency is applied and dezeDir is set before setNewOrUpdate uses them. A failure
    ''' while computing totals is logged rather than stopping the form from opening.
    ''' </summary>
    Private Sub f_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        m_currentCustomers = Main.CurrentCustomers
        m_customerCodeList = Main.customerCodeList
        Me.PaymentTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.PaymentTypes)
        Me.Order_CompleteProductsViewTableAdapter.FillByOrderId(Me.SimplyfactDBDataSet.Order_CompleteProductsView, m_currentOrderId)
        Me.Order_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Order_Products)
        Me.OrderTableAdapter.Fill(Me.SimplyfactDBDataSet.Order)
        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)

        ' Lets the code box suggest the customer codes shared from Main.
        CustomerCode_tb.AutoCompleteCustomSource = m_customerCodeList

        loadDefaultCurrency()

        dezeDir = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SimplyFact"

        setNewOrUpdate()
        Try
            computeTotals()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while computing totals>"))
        End Try
    End Sub

#Region "Form actions"

    Private Sub UseRemark_cb_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles UseRemark_cb.CheckedChanged
        Remark_tb.Enabled = UseRemark_cb.Checked
    End Sub

    Private Sub Customer_combo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Customer_combo.SelectedIndexChanged
        ' A selection below 1 falls back to the first item when there is one. After that, the
        ' matching customer's code is written into the code box.
        If Customer_combo.SelectedValue < 1 Then
            If Customer_combo.Items.Count > 0 Then
                Customer_combo.SelectedIndex = 0
            End If
        End If
        If Not Customer_combo.SelectedValue < 1 Then
            'find and set customer
            For Each c As cTinyCustomer In m_currentCustomers
                If c.mId = Customer_combo.SelectedValue Then
                    CustomerCode_tb.Text = c.mCode
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The box stays orange-red until a customer code matches, ignoring case; for example "ab1"
    ''' matches "AB1". Setting the combo's value then runs its handler, which writes the stored code
    ''' back into this box.
    ''' </summary>
    Private Sub CustomerCode_tb_TextChanged(sender As System.Object, e As System.EventArgs) Handles CustomerCode_tb.TextChanged
        'find and set customer
        CustomerCode_tb.BackColor = Color.OrangeRed
        For Each c As cTinyCustomer In m_currentCustomers
            If c.mCode.ToUpper = CustomerCode_tb.Text.ToUpper Then
                Customer_combo.SelectedValue = c.mId
                CustomerCode_tb.BackColor = Color.LightGreen
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' The currency is applied first, so the discount amount is already rescaled when the totals
    ''' are recomputed.
    ''' </summary>
    Private Sub Currency_combo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
        setSelectedCurrency()
        computeTotals()
    End Sub

    Private Sub DiscountPercent_nud_ValueChanged(sender As System.Object, e As System.EventArgs) Handles DiscountPercent_nud.ValueChanged
        computeTotals()
    End Sub
    ''' <summary>
    ''' One handler covers both the amount value and its radio button, so either change refreshes
    ''' the totals.
    ''' </summary>
    Private Sub DiscountAmount_Changed(sender As System.Object, e As System.EventArgs) Handles DiscountAmount_nud.ValueChanged, DiscountAmount_rb.CheckedChanged
        computeTotals()
    End Sub
    Private Sub DiscountPercent_rb_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles DiscountPercent_rb.CheckedChanged
        DiscountPercent_nud.Enabled = DiscountPercent_rb.Checked
        computeTotals()
    End Sub

    ''' <summary>
    ''' Marking the prepayment as paid is only possible with a positive amount. Dropping the amount
    ''' to 0 also unchecks it, and that disables the date and payment type through the handler
    ''' below.
    ''' </summary>
    Private Sub AdvancePayed_nud_ValueChanged(sender As System.Object, e As System.EventArgs) Handles AdvancePayed_nud.ValueChanged
        If AdvancePayed_nud.Value > 0 Then
            isPayed_cb.Enabled = True
        Else
            isPayed_cb.Enabled = False
            isPayed_cb.Checked = False
        End If
    End Sub

    Private Sub isPayed_cb_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles isPayed_cb.CheckedChanged
        PrepaidDate_dtp.Enabled = isPayed_cb.Checked
        PrepaidPaymentType_combo.Enabled = isPayed_cb.Checked
    End Sub

#End Region

#Region "Private functions"

    ''' <summary>
    ''' Does nothing for a new order. For an existing order it swaps Save for Change and loads every
    ''' stored field into the controls.
    ''' </summary>
    Private Sub setNewOrUpdate()
        If Not m_changingOrder Is Nothing Then
            Save_btn.Enabled = False
            Change_Button.Enabled = True
            Change_Button.Visible = True

            m_currentOrderId = m_changingOrder.id

            Customer_combo.SelectedValue = m_changingOrder.customer

            OrderDate_dtp.Value = m_changingOrder.order_date
            OrderDate_dtp.Enabled = False
            ExpectedDeliveryDate_dtp.Value = m_changingOrder.exp_date
            IsDelivered_cb.Checked = m_changingOrder.isDelivered

            ' Setting the amount raises the handler that disables and unchecks isPayed_cb when the
            ' amount is 0. The paid flag is therefore set afterwards so that handler cannot clear
            ' it.
            AdvancePayed_nud.Value = m_changingOrder.prepaidAmount 'this as first because of event catching
            isPayed_cb.Checked = m_changingOrder.isPayed
            PrepaidDate_dtp.Value = m_changingOrder.prepaid_payed_date
            PrepaidPaymentType_combo.SelectedValue = m_changingOrder.prepaid_payed_method

            ' Selects the default currency from the settings, not a value stored on the order; the
            ' selection change rescales the discount and recomputes the totals.
            Currency_combo.SelectedValue = My.Settings.defaultCurrency

            ' If both discounts are above 0, the percentage wins and the stored amount is not
            ' shown.
            If m_changingOrder.percent_discount > 0 Then
                DiscountPercent_rb.Checked = True
                DiscountPercent_nud.Value = m_changingOrder.percent_discount
            ElseIf m_changingOrder.amount_discount > 0 Then
                DiscountAmount_rb.Checked = True
                DiscountAmount_nud.Value = m_changingOrder.amount_discount
            Else
                NoDiscount_rb.Checked = True
            End If

            IsTaxFree_cb.Checked = m_changingOrder.taxFree

            UseRemark_cb.Checked = m_changingOrder.useRemark
            Remark_tb.Text = m_changingOrder.remark

            'first: fill orderproducts:
            Me.Order_CompleteProductsViewTableAdapter.FillByOrderId(Me.SimplyfactDBDataSet.Order_CompleteProductsView, m_currentOrderId)

            'then, try to fetch attachments listing
            Dim fullQuotePath As String = dezeDir & "\order_attachments\" & m_currentOrderId
            ' Each file in this order's attachment folder is listed by its full path; a missing
            ' folder leaves the list empty.
            If My.Computer.FileSystem.DirectoryExists(fullQuotePath) Then
                For Each f As String In My.Computer.FileSystem.GetFiles(fullQuotePath)
                    ListBox1.Items.Add(f)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sums every grid row into net, discount, subtotal, VAT and total, then rounds each to 2
    ''' decimals. Example at 10% discount: 2 × 50 at 21% tax gives net 100, discount 10, subtotal
    ''' 90, VAT 18.9 and total 108.9.
    ''' </summary>
    Private Sub computeTotals()
        Dim netTotal As Double = 0
        Dim totalDiscount As Double = 0
        Dim Netdetotal As Double = 0
        Dim totalVat As Double = 0
        Dim totalRevision As Double = 0
        Dim localPercentage As Double
        ' The percentage is zero only when no discount is chosen. An amount discount is turned
        ' into the matching percentage of the net total; otherwise the percent box value is used.
        If NoDiscount_rb.Checked Then
            localPercentage = 0
        ElseIf DiscountAmount_rb.Checked Then
            localPercentage = amountAsPercentage()
        Else
            localPercentage = DiscountPercent_nud.Value
        End If
        ' With no rows, the total boxes keep whatever they showed before.
        If DataGridView1.Rows.Count > 0 Then
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' A row whose cells fail to convert is logged, and the loop moves on to the next
                ' row.
                Try
                    Dim quantity_d As Double = 1.0
                    quantity_d = row.Cells("quantity").Value
                    netTotal += quantity_d * CDbl(row.Cells("net_out_price").Value)
                    totalDiscount += quantity_d * CDbl(row.Cells("net_out_price").Value) * (localPercentage / 100)
                    Netdetotal = netTotal - totalDiscount
                    ' VAT is charged on the discounted line value, (qty × price − discount share)
                    ' × tax/100, so the discount lowers the VAT as well.
                    totalVat += (quantity_d * CDbl(row.Cells("net_out_price").Value) - quantity_d * CDbl(row.Cells("net_out_price").Value) * (localPercentage / 100)) * (CDbl(row.Cells("out_tax").Value) / 100)
                    totalRevision = Netdetotal + totalVat
                Catch ex As Exception
                    Main.err.appendError(ex, "")
                End Try
            Next
            ' Rounding happens only after all rows are summed, so per-row fractions do not add up
            ' errors.
            netTotal = Math.Round(netTotal, 2)
            totalDiscount = Math.Round(totalDiscount, 2)
            Netdetotal = Math.Round(Netdetotal, 2)
            totalVat = Math.Round(totalVat, 2)
            totalRevision = Math.Round(totalRevision, 2)
            totalExclVat_tb.Text = netTotal
            TotalDiscount_tb.Text = totalDiscount
            SubTotal_tb.Text = Netdetotal
            totalInclVat_tb.Text = totalRevision
            totalVat_tb.Text = totalVat
        End If

    End Sub

    ''' <summary>
    ''' Expresses the amount discount as a percentage of the undiscounted net total. For example, an
    ''' amount of 20 on a total of 200 gives 10. Rows that fail to convert are left out of the
    ''' total.
    ''' </summary>
    Private Function amountAsPercentage() As Double
        Dim grossTotal As Double = 0
        For Each row As DataGridViewRow In DataGridView1.Rows
            Try
                grossTotal += CDbl(row.Cells("quantity").Value) * CDbl(row.Cells("net_out_price").Value)
            Catch ex As Exception
            End Try
        Next
        ' Avoids dividing by zero when the grid is empty or every line is worth 0.
        If grossTotal = 0 Then Return 0
        Return CDbl(DiscountAmount_nud.Value) / grossTotal * 100
    End Function

    ''' <summary>
    ''' On a lookup failure the previous factor is kept and the user is told.
    ''' </summary>
    Private Sub setChangingFactor()
        Try
            m_changingFactor = CurrenciesTableAdapter.SelectValueByIdQuery(Currency_combo.SelectedValue)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            Exit Sub
        End Try
        If m_changingFactor = 0 Then
            m_changingFactor = 1.0
        End If
    End Sub

    ''' <summary>
    ''' Nothing happens when the combo is empty or the default currency setting is 0.
    ''' </summary>
    Private Sub loadDefaultCurrency()
        If Currency_combo.Items.Count > 0 Then
            'selectedValue makes everything correct
            If Not My.Settings.defaultCurrency = 0 Then
                Currency_combo.SelectedValue = My.Settings.defaultCurrency
                setSelectedCurrency()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both currency labels get the selected currency's symbol, or the translated no-default text
    ''' when nothing is selected or the lookup fails. In the failing case the discount is not
    ''' rescaled either.
    ''' </summary>
    Private Sub setSelectedCurrency()
        Dim currentCurrencySymbol As String = mMessages.translateEntry("<No default>")
        If Not Currency_combo.SelectedIndex < 0 Then
            Try
                currentCurrencySymbol = CurrenciesTableAdapter.SelectSymbolByIdQuery(Currency_combo.SelectedValue)
                changeTableToCurrency()
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<No default currency found>"))
                currentCurrencySymbol = mMessages.translateEntry("<No default>")
            End Try
        End If
        CurrentCurrency_label.Text = currentCurrencySymbol
        CurrentCurrency_label_2.Text = currentCurrencySymbol
    End Sub

    ''' <summary>
    ''' Converts the amount discount from the previous currency into the newly selected one. A
    ''' selected value of Nothing or 0 leaves everything unchanged.
    ''' </summary>
    Private Sub changeTableToCurrency()
        Dim newcurrencyID As Long = 0
        If Not Currency_combo.SelectedValue Is Nothing Then
            newcurrencyID = Currency_combo.SelectedValue
        End If
        If Not newcurrencyID = 0 Then
            'first, get value from previous currencyID
            Dim previousCurrenyFactor = 1.0
            Try
                previousCurrenyFactor = CurrenciesTableAdapter.SelectValueByIdQuery(m_previousCurrencyId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                Exit Sub
            End Try
            If previousCurrenyFactor = 0 Then previousCurrenyFactor = 1
            'then, get value from new currencyID
            'and make m_currencyfactor the coefficient
            m_currencyFactor = 1
            ' If either currency lookup fails, the method exits without rescaling and
            ' m_previousCurrencyId keeps its old value.
            Try
                m_currencyFactor = CurrenciesTableAdapter.SelectValueByIdQuery(newcurrencyID)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Exit Sub
            End Try
            If m_currencyFactor = 0 Then m_currencyFactor = 1
            'then, there are only a few arrangements for this, considering discount from percent or amount
            'discount by percent can stay the same
            'discount by amount: newamount = oldamount * previousfactor / factorfactor

            m_previousCurrencyId = newcurrencyID 'copy to previous currencyID

            ' Example: an amount of 100 with a previous value of 1 and a new value of 2 becomes
            ' 100 × 1 / 2 = 50, rounded to 4 decimals.
            DiscountAmount_nud.Value = Math.Round(DiscountAmount_nud.Value * previousCurrenyFactor / m_currencyFactor, 4)
        End If
    End Sub

#End Region

End Class
