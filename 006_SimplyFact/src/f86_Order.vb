' Edits an order in a Windows form. One constructor opens it blank, and the other takes an
' existing cOrder, whose fields setNewOrUpdate copies into the controls after the Load handler has
' filled the data set tables. The customer combo and the customer-code textbox keep each other in
' step through the customer list shared from Main. A currency change fetches the new symbol,
' rescales the fixed discount amount by the ratio of the old and new currency values, and then
' computeTotals rebuilds the totals from the product grid.
Imports System.Math
Imports System.Data.OleDb
Imports SimplyFact.cGeneral
Imports SimplyFact.cTinyCustomer

Partial Public Class f86_Order
    Inherits System.Windows.Forms.Form

    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents Change_Button As System.Windows.Forms.Button
    Friend WithEvents Save_btn As System.Windows.Forms.Button
    Friend WithEvents CurrentCurrency_label_2 As System.Windows.Forms.Label
    Friend WithEvents AdvancePayed_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PrepaidDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PrepaidPaymentType_combo As System.Windows.Forms.ComboBox
    Friend WithEvents isPayed_cb As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents AttEdit_btn As System.Windows.Forms.Button
    Friend WithEvents Delete_Btn As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents AttBrowse_btn As System.Windows.Forms.Button
    Friend WithEvents AttScanItem_btn As System.Windows.Forms.Button
    Friend WithEvents UseRemark_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Remark_tb As System.Windows.Forms.TextBox
    Friend WithEvents NoDiscount_rb As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CurrentCurrency_label As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents IsTaxFree_cb As System.Windows.Forms.CheckBox
    Friend WithEvents DiscountAmount_rb As System.Windows.Forms.RadioButton
    Friend WithEvents DiscountAmount_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DiscountPercent_rb As System.Windows.Forms.RadioButton
    Friend WithEvents DiscountPercent_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label

    ''' <summary>
    ''' Value of the selected currency as read from the Currencies table. It stays 1 by default and
    ''' whenever the stored value is zero, because it is used as a divisor.
    ''' </summary>
    Private m_currencyFactor As Double = 1
    ''' <summary>
    ''' Random file name made once per form instance with Path.GetRandomFileName.
    ''' </summary>
    Private sTempFN As String = System.IO.Path.GetRandomFileName()
    Private m_changingFactor As Double = 1.0
    ''' <summary>
    ''' Id of the currency the discount amount is currently expressed in. It is 0 until
    ''' changeTableToCurrency first completes.
    ''' </summary>
    Private m_previousCurrencyId As Long
    Private m_changingOrder As cOrder
    ''' <summary>
    ''' Stays 0 for a new order, so the products view filled in Load is queried with order id 0.
    ''' </summary>
    Private m_currentOrderId As Long = 0
    Private mLang As languageFile
    Private mMessages As languageFile
    Private m_CurrentCustomers As List(Of cTinyCustomer)
    Private m_customerCodeList As AutoCompleteStringCollection

    ''' <summary>
    ''' Opens a blank order. m_changingOrder stays Nothing, so setNewOrUpdate leaves the controls at
    ''' their defaults. LoadCaptions runs after InitializeComponent because it needs the controls to
    ''' exist.
    ''' </summary>
    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        mLang.LoadCaptions(Me)
    End Sub

    ''' <summary>
    ''' Opens an existing order. The id is stored before Load runs because Load's FillByOrderId
    ''' depends on it.
    ''' </summary>
    Public Sub New(ByVal which_changingOrder As cOrder)
        m_changingOrder = which_changingOrder
        m_currentOrderId = which_changingOrder.id
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        mLang.LoadCaptions(Me)
    End Sub

    ''' <summary>
    ''' Table fills come first so the combos have data before the default currency and the order's
    ''' values are selected. dezeDir must be set before setNewOrUpdate builds the attachment folder
    ''' path from it.
    ''' </summary>
    Private Sub f_Order_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_CurrentCustomers = Main.CurrentCustomers
        m_customerCodeList = Main.customerCodeList
        Me.PaymentTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.PaymentTypes)
        Me.Order_CompleteProductsViewTableAdapter.FillByOrderId(Me.SimplyfactDBDataSet.Order_CompleteProductsView, m_currentOrderId)
        Me.Order_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Order_Products)
        Me.OrderTableAdapter.Fill(Me.SimplyfactDBDataSet.Order)
        Me.CurrenciesTableAdapter.Fill(SimplyfactDBDataSet.Currencies)
        Me.CustomersTableAdapter.Fill(SimplyfactDBDataSet.Customers)

        CustomerCode_tb.AutoCompleteCustomSource = m_customerCodeList

        'set default currency
        Call Me.loadDefaultCurrency()

        dezeDir = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\SimplyFact"

        setNewOrUpdate()
        ' A failure in the totals is logged but not shown to the user, so the form still opens.
        Try
            computeTotals()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while computing totals>"))
        End Try
    End Sub

    Private Sub UseRemark_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseRemark_cb.CheckedChanged
        Remark_tb.Enabled = UseRemark_cb.Checked
    End Sub

    Private Sub Customer_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Customer_combo.SelectedIndexChanged
        'value changed, update the textbox with the new code
        If Customer_combo.SelectedValue < 1 Then
            If Customer_combo.Items.Count > 0 Then
                Customer_combo.SelectedIndex = 0
            End If
        End If

        If Not Customer_combo.SelectedValue < 1 Then

            ' Writing the code into the textbox raises CustomerCode_tb_TextChanged, which matches
            ' the same code and re-selects this customer.
            For Each cust In m_CurrentCustomers
                If cust.mId = Customer_combo.SelectedValue Then
                    CustomerCode_tb.Text = cust.mCode
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The box stays orange-red until the typed text matches a known customer code ignoring case.
    ''' On a match it selects that customer in the combo and turns light green.
    ''' </summary>
    Private Sub CustomerCode_tb_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CustomerCode_tb.TextChanged
        'code changed, update the combo with correct
        CustomerCode_tb.BackColor = Color.OrangeRed

        For Each cust In m_CurrentCustomers
            If cust.mCode.ToUpper = CustomerCode_tb.Text.ToUpper Then
                Customer_combo.SelectedValue = cust.mId
                CustomerCode_tb.BackColor = Color.LightGreen
                Exit For
            End If
        Next

    End Sub

    Private Sub Currency_combo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
        setSelectedCurrency()
        computeTotals()
    End Sub

    Private Sub DiscountPercent_nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscountPercent_nud.ValueChanged
        computeTotals()
    End Sub

    Private Sub DiscountPercent_rb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscountPercent_rb.CheckedChanged
        DiscountPercent_nud.Enabled = DiscountPercent_rb.Checked
        computeTotals()
    End Sub

    Private Sub AdvancePayed_nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvancePayed_nud.ValueChanged
        ' Zero means no advance was paid. Unchecking isPayed_cb also disables the prepaid date and
        ' payment type through its CheckedChanged handler.
        If AdvancePayed_nud.Value > 0 Then
            isPayed_cb.Enabled = True
        Else
            isPayed_cb.Enabled = False
            isPayed_cb.Checked = False
        End If
    End Sub

    Private Sub isPayed_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles isPayed_cb.CheckedChanged
        PrepaidDate_dtp.Enabled = isPayed_cb.Checked
        PrepaidPaymentType_combo.Enabled = isPayed_cb.Checked
    End Sub

#Region "details doc"
    ''' <summary>
    ''' Only acts when editing an existing order. Save is disabled and Change is shown, so the edit
    ''' goes through the Change button.
    ''' </summary>
    Private Sub setNewOrUpdate()
        If Not m_changingOrder Is Nothing Then
            Save_btn.Enabled = False
            Change_Button.Enabled = True
            Change_Button.Visible = True

            m_currentOrderId = m_changingOrder.id
            Customer_combo.SelectedValue = m_changingOrder.customer
            OrderDate_dtp.Value = m_changingOrder.order_date
            OrderDate_dtp.Enabled = False 'disable changing invoice date, else number scheme errors could occur
            ExpectedDeliveryDate_dtp.Value = m_changingOrder.exp_date
            IsDelivered_cb.Checked = m_changingOrder.isDelivered
            AdvancePayed_nud.Value = m_changingOrder.prepaidAmount
            isPayed_cb.Checked = m_changingOrder.isPayed
            PrepaidDate_dtp.Value = m_changingOrder.prepaid_payed_date
            PrepaidPaymentType_combo.SelectedValue = m_changingOrder.prepaid_payed_method
            'set to the default currency
            Currency_combo.SelectedValue = My.Settings.defaultCurrency

            ' A positive percentage wins over an amount, and only one discount mode is restored.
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

            'attachments
            Order_CompleteProductsViewTableAdapter.FillByOrderId(SimplyfactDBDataSet.Order_CompleteProductsView, m_currentOrderId)
            ' Attachments are kept per order in a folder named after the order id. GetFiles
            ' returns full paths, so the list box shows full paths.
            Dim sCurrDir As String = (dezeDir & "\order_attachments\" & m_currentOrderId)
            If My.Computer.FileSystem.DirectoryExists(sCurrDir) Then
                For Each avf In My.Computer.FileSystem.GetFiles(sCurrDir)
                    ListBox1.Items.Add(avf)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the no-discount option is not checked, the percentage box is used. Example: quantity 2,
    ''' net price 10, discount 5 and tax 21 give total 20, discount 1, subtotal 19, VAT 19 × 0.21 =
    ''' 3.99 and total including VAT 22.99.
    ''' </summary>
    Private Sub computeTotals()
        Dim dblTotal As Double = 0.0
        Dim dblTotalDiscount As Double = 0.0
        Dim dblTotalSub As Double = 0.0
        Dim dblTotalVat As Double = 0.0
        Dim dblTotalInclVat As Double = 0.0
        Dim discPerc As Double
        If NoDiscount_rb.Checked Then
            discPerc = 0.0
        Else
            discPerc = DiscountPercent_nud.Value
        End If

        ' With no rows, the total textboxes keep their previous text and are not reset to zero.
        If DataGridView1.Rows.Count > 0 Then
            For Each r As DataGridViewRow In DataGridView1.Rows
                ' A row whose cells cannot be read, for example an empty row, is logged and
                ' skipped. The running sums from earlier rows are kept.
                Try
                    Dim dblQuantity As Double = 1.0

                    dblQuantity = r.Cells("quantity").Value
                    dblTotal += dblQuantity * r.Cells("net_out_price").Value
                    dblTotalDiscount += dblQuantity * r.Cells("net_out_price").Value * (discPerc / 100) 'discount per product
                    ' Subtotal and total including VAT are rebuilt from the running sums on every
                    ' row, so after the loop they reflect all rows read.
                    dblTotalSub = dblTotal - dblTotalDiscount
                    dblTotalVat += (dblQuantity * r.Cells("net_out_price").Value - dblQuantity * r.Cells("net_out_price").Value * (discPerc / 100)) * (r.Cells("out_tax").Value / 100)
                    dblTotalInclVat = dblTotalSub + dblTotalVat
                Catch ex As Exception
                    'no cells where there
                    Main.err.appendError(ex, "")
                End Try

            Next
            ' Rounding happens only once, after summing, so rows add up at full precision.
            dblTotal = Math.Round(dblTotal, 2)
            dblTotalDiscount = Math.Round(dblTotalDiscount, 2)
            dblTotalSub = Math.Round(dblTotalSub, 2)
            dblTotalVat = Math.Round(dblTotalVat, 2)
            dblTotalInclVat = Math.Round(dblTotalInclVat, 2)
            totalExclVat_tb.Text = dblTotal
            TotalDiscount_tb.Text = dblTotalDiscount
            SubTotal_tb.Text = dblTotalSub
            totalInclVat_tb.Text = dblTotalInclVat
            totalVat_tb.Text = dblTotalVat
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Reads the selected currency's value into m_changingFactor. If the query fails, the error is
    ''' logged and shown, and the previous factor is kept.
    ''' </summary>
    Private Sub setChangingFactor()
        Try
            m_changingFactor = CurrenciesTableAdapter.SelectValueByIdQuery(Currency_combo.SelectedValue)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            Exit Sub
        End Try

        ' A stored value of zero is treated as 1 so that the factor can later be used as a
        ' divisor.
        If (m_changingFactor = 0) Then
            m_changingFactor = 1.0
        End If
    End Sub

    Private Sub loadDefaultCurrency()
        If Currency_combo.Items.Count > 0 Then
            If Not (My.Settings.defaultCurrency = 0) Then
                Currency_combo.SelectedValue = My.Settings.defaultCurrency
                'change the currency indication
                setSelectedCurrency()
            End If
        End If
    End Sub

    Private Sub setSelectedCurrency()
        Dim currencyText As String = mMessages.translateEntry("<No default>")
        ' A negative index means no currency is selected, so both labels show the translated
        ' no-default text.
        If (Not Currency_combo.SelectedIndex < 0) Then 'is there a selected currency

            'set the currency symbol of label next to amount 
            Try
                currencyText = CurrenciesTableAdapter.SelectSymbolByIdQuery(Currency_combo.SelectedValue)

                'percent to amount and vice versa
                Me.changeTableToCurrency()

            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<No default currency found>"))
                currencyText = mMessages.translateEntry("<No default>")
            End Try
        End If
        'set on both labels
        CurrentCurrency_label.Text = currencyText
        CurrentCurrency_label_2.Text = currencyText
    End Sub

    ''' <summary>
    ''' Converts the fixed discount amount from the previous currency to the chosen one. If either
    ''' value cannot be read, the method exits with a message and leaves the amount, factor and
    ''' previous id unchanged.
    ''' </summary>
    Private Sub changeTableToCurrency() 'changes amount values in the datagrid and others
        Dim choosenCurrency As Long = 0
        ' A SelectedValue of Nothing leaves the choice at 0, and nothing is converted.
        If Not Currency_combo.SelectedValue Is Nothing Then
            choosenCurrency = Currency_combo.SelectedValue
        End If

        If Not (choosenCurrency = 0) Then 'there is a choice made.

            'amounts to percentages
            Dim oldFactor As Double = 1
            Try
                ' On the first conversion the previous id is still 0, so the value is looked up
                ' for id 0.
                oldFactor = CurrenciesTableAdapter.SelectValueByIdQuery(m_previousCurrencyId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                Exit Sub
            End Try

            If (oldFactor = 0) Then
                oldFactor = 1
            End If

            m_currencyFactor = 1
            Try
                m_currencyFactor = CurrenciesTableAdapter.SelectValueByIdQuery(choosenCurrency)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Exit Sub
            End Try
            'prevent division by zero
            If (m_currencyFactor = 0) Then
                m_currencyFactor = 1
            End If
            ' Recorded only after both values were read, so the next change converts from this
            ' currency.
            m_previousCurrencyId = choosenCurrency

            ' Example: an amount of 10 with an old value of 1 and a new value of 2 becomes 10 × 1
            ' / 2 = 5, rounded to 4 decimals.
            DiscountAmount_nud.Value = Math.Round(System.Convert.ToDouble(DiscountAmount_nud.Value) * oldFactor / m_currencyFactor, 4)
        End If
    End Sub
End Class
