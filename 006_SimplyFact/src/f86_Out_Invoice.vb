' Edits one outgoing invoice: the same form either creates a new invoice or changes the
' cOut_Invoice given to it. On Load it fills the dataset tables through their table adapters and
' selects the default currency, then setNewOrUpdate either copies the existing invoice into the
' controls and lists its attachment files, or proposes the next invoice number from the bookyear
' that holds the invoice date. Control events then keep dependent controls enabled and call
' computeTotals again. The invoice and its id must be set before Load, because setNewOrUpdate and
' the product view fill both read them.
Imports ZensaTo.simplyfactDBDataSetTableAdapters


Partial Public Class f86_Out_Invoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring these with WithEvents lets a Handles clause in this class attach to them, as
    ''' cb_taxrates_SelectedIndexChanged does for cb_taxrates.
    ''' </summary>
    Friend WithEvents war_days As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nostockcount As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents OutProd_discount_amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutProd_discount_percent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InProd_InvId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InProd_netinprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InProd_intax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents manual As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents InvoicePaymentDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cb_taxrates As System.Windows.Forms.ComboBox
    Friend WithEvents tb_taxrate_spec_total As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Replaced by a new In_ProductsTableAdapter instance in the Load handler.
    ''' </summary>
    Friend WithEvents InProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter

    ''' <summary>
    ''' A value of Nothing puts the form in new-invoice mode, both in setNewOrUpdate and in the
    ''' invoice date handler. Setting it after construction but before Load is enough, because
    ''' setNewOrUpdate copies its id into m_currentOutInvoiceId.
    ''' </summary>
    Public Property changingInvoice() As cOut_Invoice
        Get
            Return m_changingInvoice
        End Get
        Set(ByVal value As cOut_Invoice)
            m_changingInvoice = value
        End Set
    End Property

    ''' <summary>
    ''' Constructor for a new invoice. mLang and mMessages are set before InitializeComponent, and
    ''' LoadCaptions runs after it so that the controls whose captions it loads already exist.
    ''' </summary>
    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        mLang.LoadCaptions(Me)
    End Sub

    ''' <summary>
    ''' Constructor for changing an invoice; reading .id means a Nothing argument throws a
    ''' NullReferenceException here.
    ''' </summary>
    Public Sub New(ByVal which_changingInvoice As cOut_Invoice)
        m_changingInvoice = which_changingInvoice
        m_currentOutInvoiceId = which_changingInvoice.id
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        mLang.LoadCaptions(Me)
    End Sub

    ''' <summary>
    ''' The order matters: the Currencies fill comes before loadDefaultCurrency, which does nothing
    ''' while Currency_combo has no items, and dezeDir is set before setNewOrUpdate builds the
    ''' attachment folder path from it. An exception from computeTotals is logged, so the form still
    ''' opens.
    ''' </summary>
    Private Sub f_Out_Invoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        m_CurrentCustomers = My.Forms.Main.CurrentCustomers
        m_customerCodeList = My.Forms.Main.customerCodeList
        Me.Creditnote_productsTableAdapter.Fill(Me.SimplyfactDBDataSet.Creditnote_products)
        Me.Out_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_Products)
        ' Only the product rows of the invoice with m_currentOutInvoiceId are loaded into the
        ' grid's view.
        Me.Out_CompleteProductsViewTableAdapter.FillByInv(Me.SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)
        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        Me.PaymentTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.PaymentTypes)
        Me.Out_InvoiceTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_Invoice)
        Me.BookyearsTableAdapter.Fill(Me.SimplyfactDBDataSet.Bookyears)
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
        Me.ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Products)
        InProductsTableAdapter = New In_ProductsTableAdapter
        CustomerCode_tb.AutoCompleteCustomSource = m_customerCodeList
        loadDefaultCurrency()
        ' For invoice id 42 the attachment folder becomes the user's ApplicationData folder plus
        ' \SimplyFact\outgoing_attachments\42.
        dezeDir = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SimplyFact"
        setNewOrUpdate()
        Try
            computeTotals()
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while computing totals>"))
        End Try
    End Sub

    Private Sub UseRemark_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseRemark_cb.CheckedChanged
        Remark_tb.Enabled = UseRemark_cb.Checked
    End Sub

    ''' <summary>
    ''' A selected value below 1 falls back to the first item. Then the customer with the matching
    ''' id in m_CurrentCustomers supplies the code text and the defaults, and the search stops at
    ''' the first match.
    ''' </summary>
    Private Sub Customer_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Customer_combo.SelectedIndexChanged
        If Customer_combo.SelectedValue < 1 Then
            If Customer_combo.Items.Count > 0 Then
                Customer_combo.SelectedIndex = 0
            End If
        End If
        If Not Customer_combo.SelectedValue < 1 Then
            For Each customer As cTinyCustomer In m_CurrentCustomers
                If customer.mId = Customer_combo.SelectedValue Then
                    ' Setting this text raises CustomerCode_tb_TextChanged, which finds the same
                    ' code and sets SelectedValue to the same id.
                    CustomerCode_tb.Text = customer.mCode
                    fillCustomerDefaults(customer.mId)
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The box stays orange-red until the typed code matches a customer code ignoring case, so
    ''' "abc" matches "ABC". The first match selects that customer in the combo and turns the box
    ''' light green.
    ''' </summary>
    Private Sub CustomerCode_tb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerCode_tb.TextChanged
        CustomerCode_tb.BackColor = Color.OrangeRed
        For Each customer As cTinyCustomer In m_CurrentCustomers
            If customer.mCode.ToUpper = CustomerCode_tb.Text.ToUpper Then
                Customer_combo.SelectedValue = customer.mId
                CustomerCode_tb.BackColor = Color.LightGreen
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' For a new invoice the proposed number is worked out again first, because a new date can fall
    ''' in another bookyear. In both modes the date check and the minimum expiration date follow.
    ''' </summary>
    Private Sub InvoiceDate_dtp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvoiceDate_dtp.ValueChanged
        If changingInvoice Is Nothing Then
            setMinimumInvoiceValue()
            checkChangedInvDate()
        Else
            checkChangedInvDate()
        End If
        setMinimumExpDate()
    End Sub

    Private Sub InvoiceExpirationDate_dtp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvoiceExpirationDate_dtp.ValueChanged
        setMinimumExpDate()
    End Sub

    Private Sub IsPayed_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsPayed_cb.CheckedChanged
        InvoicePaymentDate_dtp.Enabled = IsPayed_cb.Checked
    End Sub

    Private Sub Currency_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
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

    ''' <summary>
    ''' Only checking the box loads the defaults. Unchecking it leaves the values already filled in,
    ''' and a failure is logged instead of shown.
    ''' </summary>
    Private Sub LoadCustPreferences_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadCustPreferences_cb.CheckedChanged
        If LoadCustPreferences_cb.Checked Then
            If Customer_combo.SelectedValue IsNot Nothing Then
                Try
                    fillCustomerDefaults(CLng(Customer_combo.SelectedValue))
                Catch ex As Exception
                    My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error on check customer defaults>"))
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the entered row into the edit controls. A row with a serial locks the quantity, and
    ''' only a quantity of exactly 1 allows a serial.
    ''' </summary>
    Private Sub DataGridView1_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        Dim totalOutQuantity As Double
        If DataGridView1.Rows(e.RowIndex).Cells("serial").EditedFormattedValue.ToString.Length > 0 Then
            Quantity_nud.Enabled = False
            in_serial_tb.Text = CStr(DataGridView1.Rows(e.RowIndex).Cells("serial").EditedFormattedValue)
        Else
            Quantity_nud.Enabled = True
        End If
        If DataGridView1.Rows(e.RowIndex).Cells("quantity").EditedFormattedValue = 1 Then
            in_serial_tb.Enabled = True
            SplitToSerial_btn.Enabled = False
        Else
            in_serial_tb.Text = ""
            in_serial_tb.Enabled = False
            SplitToSerial_btn.Enabled = True
        End If
        totalOutQuantity = 0
        totalOutQuantity = mc_general.mc_dbl(Out_ProductsTableAdapter.SelectTotalQuantityByProdInQuery(mc_general.mc_lng(DataGridView1.Rows(e.RowIndex).Cells("in_prod_id").Value)))
        ' The maximum is the stock received, minus all quantity already sold from that received
        ' line, plus this row's own quantity, which is counted in that total. Example: received
        ' 10, sold 7 of which 3 are on this row, gives 10 - 7 + 3 = 6.
        Quantity_nud.Maximum = CDec(DataGridView1.Rows(e.RowIndex).Cells("In_Quantity").EditedFormattedValue - totalOutQuantity + DataGridView1.Rows(e.RowIndex).Cells("quantity").EditedFormattedValue)
        ' Each value is copied in turn. A value outside a control's range is brought to the
        ' nearest limit of that control.
        Try
            ' Quantity is copied after its Maximum is set, so clamping uses the new limit. If a
            ' cell does not convert to Decimal, the catch stops the copy there and later controls
            ' keep their old values.
            Quantity_nud.Value = clampToRange(Quantity_nud, CDec(DataGridView1.Rows(e.RowIndex).Cells("quantity").EditedFormattedValue))
            nud_out_PricePerPiece.Value = clampToRange(nud_out_PricePerPiece, CDec(DataGridView1.Rows(e.RowIndex).Cells("out_price").EditedFormattedValue))
            nud_out_TaxRate.Value = clampToRange(nud_out_TaxRate, CDec(DataGridView1.Rows(e.RowIndex).Cells("out_tax").EditedFormattedValue))
            nud_out_discount_amount.Value = clampToRange(nud_out_discount_amount, CDec(DataGridView1.Rows(e.RowIndex).Cells("OutProd_discount_amount").EditedFormattedValue))
            nud_out_discount_percent.Value = clampToRange(nud_out_discount_percent, CDec(DataGridView1.Rows(e.RowIndex).Cells("OutProd_discount_percent").EditedFormattedValue))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Example: with Minimum 0 and Maximum 6, a value of 9 returns 6, -2 returns 0 and 4 returns 4.
    ''' </summary>
    Private Function clampToRange(ByVal whichControl As System.Windows.Forms.NumericUpDown, ByVal whichValue As Decimal) As Decimal
        Return Math.Min(whichControl.Maximum, Math.Max(whichControl.Minimum, whichValue))
    End Function

    Private Sub prepaid_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prepaid_cb.CheckedChanged
        prepaid_date_dtp.Enabled = prepaid_cb.Checked
        prepaid_amount_nud.Enabled = prepaid_cb.Checked
        prepaid_paymenttype_combo.Enabled = prepaid_cb.Checked
    End Sub

    ''' <summary>
    ''' Any quantity other than 1 clears and disables the serial box. A quantity of 1 re-enables it
    ''' only when the selected row's own quantity is also 1.
    ''' </summary>
    Private Sub Quantity_nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Quantity_nud.ValueChanged
        If Quantity_nud.Value <> 1 Then
            in_serial_tb.Text = ""
            in_serial_tb.Enabled = False
        Else
            If DataGridView1.SelectedRows.Count <= 0 Then
                Exit Sub
            End If
            If DataGridView1.SelectedRows(0).Cells("quantity").EditedFormattedValue = 1 Then in_serial_tb.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the product of the selected row in the plain or the extended product form, as the
    ''' IC_useIcecat setting chooses. Only an OK result reloads the invoice's product view and calls
    ''' the currency, totals and changing-factor updates again. With no selected row, nothing
    ''' happens.
    ''' </summary>
    Private Sub DataGridView1_doubleclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        Dim result As DialogResult
        Dim prodId As Long
        Dim productForm As f_Product
        Dim product As cProduct
        Dim extendedProductForm As f_ExtendedProduct
        Dim extendedProduct As cExtendedProduct
        If DataGridView1.SelectedRows.Count <= 0 Then
        Else
            prodId = 0
            prodId = CLng(DataGridView1.SelectedRows(0).Cells("Prod_id").EditedFormattedValue)
            Select Case My.Settings.IC_useIcecat
                Case False
                    product = New cProduct(prodId)
                    product.loadPropertiesById()
                    productForm = New f_Product
                    productForm.changingProduct = product
                    result = productForm.ShowDialog
                Case True
                    extendedProduct = New cExtendedProduct(prodId)
                    extendedProduct.loadPropertiesById()
                    extendedProductForm = New f_ExtendedProduct
                    extendedProductForm.changingExtendedProduct = extendedProduct
                    result = extendedProductForm.ShowDialog
            End Select
            If result = DialogResult.OK Then
                Me.Out_CompleteProductsViewTableAdapter.FillByInv(Me.SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)
                changeTableToCurrency()
                computeTotals()
                setChangingFactor()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Items that are not cTaxRateItem leave the total box unchanged.
    ''' </summary>
    Private Sub cb_taxrates_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_taxrates.SelectedIndexChanged
        Dim taxRateItem As cTaxRateItem
        If cb_taxrates.Items.Count > 0 Then
            taxRateItem = TryCast(cb_taxrates.SelectedItem, cTaxRateItem)
            If taxRateItem IsNot Nothing Then tb_taxrate_spec_total.Text = CStr(taxRateItem.taxratevalue)
        End If
    End Sub

    ''' <summary>
    ''' Switches the buttons between save mode and change mode. In change mode it copies every
    ''' stored field of the invoice into its control and lists the invoice's attachment files.
    ''' </summary>
    Private Sub setNewOrUpdate()
        Dim attachmentDir As String
        If m_changingInvoice IsNot Nothing Then
            LoadCustPreferences_cb.Checked = My.Settings.myInv_Change_UseCustDefaults
            Save_btn.Enabled = False
            Change_Button.Enabled = True
            Change_Button.Visible = True
            Save_btn.Enabled = False
            Save_btn.Visible = False
            m_currentOutInvoiceId = m_changingInvoice.id
            Customer_combo.SelectedValue = m_changingInvoice.customer
            InvoiceDate_dtp.Value = m_changingInvoice.invoice_date
            Out_InvoiceNr_nud.Value = m_changingInvoice.invoice_nr
            Out_InvoiceNr_nud.Enabled = False
            InvoiceExpirationDate_dtp.Value = m_changingInvoice.exp_date
            Currency_combo.SelectedValue = My.Settings.defaultCurrency
            TabControl1.SelectedTab = tab_payment
            IsPayed_cb.Checked = m_changingInvoice.payed
            InvoicePaymentDate_dtp.Value = m_changingInvoice.paydate
            ' Reading .Id means the invoice must carry a payment type object here.
            PaymentType_combo.SelectedValue = m_changingInvoice.paymenttype.Id
            prepaid_cb.Checked = m_changingInvoice.prepaid
            prepaid_date_dtp.Value = m_changingInvoice.prepaid_date
            prepaid_amount_nud.Value = m_changingInvoice.prepaid_amount
            ' A prepaid payment type of 0 or less leaves the combo at its current selection.
            If m_changingInvoice.prepaid_paytype > 0 Then
                prepaid_paymenttype_combo.SelectedValue = m_changingInvoice.prepaid_paytype
            End If
            TabControl1.SelectedTab = tab_general
            ' If both discounts are stored, the percentage one wins. With neither above 0 the
            ' invoice shows no discount.
            If m_changingInvoice.percent_discount > 0 Then
                DiscountPercent_rb.Checked = True
                DiscountPercent_nud.Value = m_changingInvoice.percent_discount
            ElseIf m_changingInvoice.amount_discount > 0 Then
                DiscountAmount_rb.Checked = True
                DiscountAmount_nud.Value = m_changingInvoice.amount_discount
            Else
                NoDiscount_rb.Checked = True
            End If
            IsTaxFree_cb.Checked = m_changingInvoice.taxFree
            UseRemark_cb.Checked = m_changingInvoice.useRemark
            Remark_tb.Text = m_changingInvoice.remark
            Me.Out_CompleteProductsViewTableAdapter.FillByInv(Me.SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)
            attachmentDir = dezeDir & "\outgoing_attachments\" & CStr(m_currentOutInvoiceId)
            ' A missing folder leaves ListBox1 empty; each file found is added with its full path.
            If My.Computer.FileSystem.DirectoryExists(attachmentDir) Then
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(attachmentDir)
                    ListBox1.Items.Add(foundFile)
                Next
            End If
            checkChangedInvDate()
        Else
            ' In new mode the invoice number is proposed from the current invoice date.
            LoadCustPreferences_cb.Checked = My.Settings.myInv_New_UseCustDefaults
            Save_btn.Enabled = True
            Save_btn.Visible = True
            Change_Button.Enabled = False
            Change_Button.Visible = False
            setMinimumInvoiceValue()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the customer list and the code autocomplete list from enabled customers only. The
    ''' first row that fails to convert is logged and shown, and the loop stops, keeping the
    ''' customers added before it.
    ''' </summary>
    Private Sub loadCurrentCustomers()
        m_CurrentCustomers = New List(Of cTinyCustomer)
        m_customerCodeList = New AutoCompleteStringCollection
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
        Dim i As Integer
        Dim customersTable As DataTable = CustomersTableAdapter.GetData
        i = 0
        For i = 0 To customersTable.Rows.Count - 1
            If customersTable.Rows(i)("enabled") = True Then
                Try
                    m_CurrentCustomers.Add(New cTinyCustomer(CLng(customersTable.Rows(i)("id")), CStr(customersTable.Rows(i)("code"))))
                    m_customerCodeList.Add(CStr(customersTable.Rows(i)("code")))
                Catch ex As Exception
                    My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current customers>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while loading current customers>"))
                    Exit For
                End Try
            End If
        Next
        ' The new collection must be assigned again, because the old binding still points to the
        ' previous collection.
        CustomerCode_tb.AutoCompleteCustomSource = m_customerCodeList
    End Sub

    ''' <summary>
    ''' A defaultCurrency setting of 0 is treated as no default, and the combo is left as it is.
    ''' </summary>
    Private Sub loadDefaultCurrency()
        If Currency_combo.Items.Count > 0 Then
            If My.Settings.defaultCurrency <> 0 Then
                Currency_combo.SelectedValue = My.Settings.defaultCurrency
                setSelectedCurrency()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds m_myCurrentBookyears again on each call from a fresh GetData result. An empty table
    ''' leaves the list empty.
    ''' </summary>
    Private Sub loadCurrentBookyears()
        m_myCurrentBookyears = New List(Of cBookyear)
        Dim bookyearsTable As DataTable
        If BookyearsTableAdapter Is Nothing Then
            Me.BookyearsTableAdapter.Fill(Me.SimplyfactDBDataSet.Bookyears)
        Else
            Me.BookyearsTableAdapter.Update(Me.SimplyfactDBDataSet.Bookyears)
        End If
        bookyearsTable = New DataTable
        bookyearsTable = BookyearsTableAdapter.GetData
        If bookyearsTable.Rows.Count > 0 Then
            For Each row As DataRow In bookyearsTable.Rows
                m_myCurrentBookyears.Add(New cBookyear(CLng(row("id")), CStr(row("name")), CDate(row("startdate")), CDate(row("enddate"))))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns the first bookyear, in table order, whose containsDate accepts the date. It returns
    ''' Nothing when none matches or when loading the bookyears fails, and the caller then uses its
    ''' fallback without a bookyear.
    ''' </summary>
    Private Function fetchBookyear(ByVal whichDate As Date) As cBookyear
        Try
            loadCurrentBookyears()
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current bookyears>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading current bookyears>"))
            Return Nothing
        End Try
        For Each bookyear As cBookyear In m_myCurrentBookyears
            If bookyear.containsDate(whichDate) Then
                Return bookyear
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the result of the latest-invoice query over the bookyear's start and end dates as a
    ''' Long. On any failure it logs the error, shows the full exception text and returns 0.
    ''' </summary>
    Private Function fetchMinValue(ByVal whichBookyear As cBookyear) As Long
        Dim minValue As Long
        Try
            minValue = CLng(Out_InvoiceTableAdapter.SelectLatestFactIdByMinAndMaxDateQuery(whichBookyear.startDate, whichBookyear.endDate))
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching min value>"))
            MessageBox.Show(ex.ToString)
            minValue = 0
        End Try
        Return minValue
    End Function

    ''' <summary>
    ''' A failed query, for example a null result that CDate cannot convert, gives 1900-01-01, and
    ''' so does any date not after it. The time part is dropped, so only whole days are compared.
    ''' </summary>
    Private Function fetchPreviousDate(ByVal whichBookyear As cBookyear, ByVal whichCurrentId As Long) As Date
        Dim previousDate As Date
        Try
            previousDate = CDate(Out_InvoiceTableAdapter.SelectPreviousByInvnrAndDateQuery(whichBookyear.startDate, whichBookyear.endDate, whichCurrentId))
        Catch ex As Exception
            previousDate = New Date(1900, 1, 1)
        End Try
        If Not previousDate > New Date(1900, 1, 1) Then previousDate = New Date(1900, 1, 1)
        Return previousDate.Date
    End Function

    ''' <summary>
    ''' A failed query gives 2999-12-31. A result on or before 1900-01-01 is also changed to
    ''' 2999-12-31, so the upper bound never falls below the lower fallback.
    ''' </summary>
    Private Function fetchNextDate(ByVal whichBookyear As cBookyear, ByVal whichCurrentId As Long) As Date
        Dim nextDate As Date
        Try
            nextDate = CDate(Out_InvoiceTableAdapter.SelectNextByInvnrAndDateQuery(whichBookyear.startDate, whichBookyear.endDate, whichCurrentId))
        Catch ex As Exception
            nextDate = New Date(2999, 12, 31)
        End Try
        If Not nextDate > New Date(1900, 1, 1) Then nextDate = New Date(2999, 12, 31)
        Return nextDate.Date
    End Function

    ''' <summary>
    ''' Picks the bookyear from the invoice date. It takes the latest invoice id of that bookyear,
    ''' or the last known id when no bookyear holds the date, and passes it to calculateNewInvNr. A
    ''' result of 0 counts as failure: a message is shown, False is returned and the number box is
    ''' left unchanged.
    ''' </summary>
    Private Function setMinimumInvoiceValue() As Boolean
        Me.m_selectedBookyear = Me.fetchBookyear(InvoiceDate_dtp.Value.Date)
        Dim lastFactId As Long = 0
        Dim newInvNr As Long = 0
        If m_selectedBookyear IsNot Nothing Then
            lastFactId = fetchMinValue(m_selectedBookyear)
            newInvNr = calculateNewInvNr(lastFactId)
        Else
            lastFactId = fetchLastKnownFactIdWithoutBookyear()
            newInvNr = calculateNewInvNr(lastFactId)
        End If
        If newInvNr = 0 Then
            MessageBox.Show(mMessages.translateEntry("<Error while generating next invoice number>"))
            Return False
        Else
            ' Minimum is raised before Value is set, because a NumericUpDown rejects a Value below
            ' its Minimum. With 105 the box shows 105 and cannot be lowered below it.
            Out_InvoiceNr_nud.Minimum = newInvNr
            Out_InvoiceNr_nud.Value = newInvNr
            Return True
        End If
    End Function

End Class
