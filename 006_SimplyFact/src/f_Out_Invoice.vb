' Creates a new outgoing invoice or edits an existing one in a Windows form. The constructor picks
' the mode: with no invoice passed, m_changingInvoice stays Nothing and the form adds a new
' invoice. The Load handler fills the dataset tables, sets the attachment folder, then calls
' setNewOrUpdate, which shows either Save or Change and copies the stored invoice into the
' controls. Entering a product row copies that row's values into the editing controls, clamped to
' each control's range, with quantity capped by remaining stock. The customer code box and the
' customer combo keep each other in step.
Imports System.Math
Imports System.IO
Imports System.IO.Path
Imports CarlosAg.ExcelXmlWriter
Imports SimplyFact.in_oo
Imports SimplyFact.mc_general
Partial Public Class f_Out_Invoice
    Inherits System.Windows.Forms.Form
    Friend WithEvents war_months As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_days As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nostockcount As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents quick_add_quantity As System.Windows.Forms.NumericUpDown
    Friend WithEvents quick_add_description As System.Windows.Forms.TextBox
    Friend WithEvents quick_add_name As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents quick_add_gross As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents quick_add_tax As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents quick_add_net As System.Windows.Forms.NumericUpDown
    Friend WithEvents quick_add_button As System.Windows.Forms.Button
    Friend WithEvents ProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter
    Friend WithEvents cb_taxrates As System.Windows.Forms.ComboBox
    Friend WithEvents tb_taxrate_spec_total As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' The designer only declares this adapter; the Load handler assigns a new instance before
    ''' anything on the form uses it.
    ''' </summary>
    Friend WithEvents InProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter

    ''' <summary>
    ''' New-invoice constructor. m_currentOutInvoiceId stays 0, so the FillByInv call in Load uses
    ''' id 0. Captions are loaded after InitializeComponent because the controls must exist before
    ''' they can be captioned.
    ''' </summary>
    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)
    End Sub
    ''' <summary>
    ''' Edit constructor. The invoice and its id are stored before InitializeComponent so that the
    ''' Load handler's FillByInv gets this invoice's product lines. The argument must not be
    ''' Nothing, because its id is read at once.
    ''' </summary>
    Public Sub New(ByVal which_changingInvoice As cOut_Invoice)
        m_changingInvoice = which_changingInvoice
        m_currentOutInvoiceId = which_changingInvoice.id
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)
    End Sub
    ''' <summary>
    ''' GetRandomFileName only builds a name and creates no file, so each form instance gets its own
    ''' name without touching the disk.
    ''' </summary>
    Private sTempFN As String = System.IO.Path.GetRandomFileName
    Private mLang As languageFile
    Private mMessages As languageFile
    'this is the object used by the form to change. If "Nothing" he's adding new.
    Private m_changingInvoice As cOut_Invoice
    ''' <summary>
    ''' setNewOrUpdate reads this invoice and also copies its id and refills the product view, so
    ''' setting it before Load is enough to open the form in edit mode.
    ''' </summary>
    Public Property changingInvoice() As cOut_Invoice
        Get
            Return m_changingInvoice
        End Get
        Set(ByVal value As cOut_Invoice)
            m_changingInvoice = value
        End Set
    End Property
    Private m_checkedCustomerAlready As Boolean = False
    Private m_CurrentCustomers As List(Of cTinyCustomer)
    Private m_customerCodeList As AutoCompleteStringCollection
    Private m_myCurrentBookyears As List(Of cBookyear)
    Private m_selectedBookyear As cBookyear
    Private m_previousCurrencyId As Long
    Private m_changedCustomer As cCustomer
    ''' <summary>
    ''' 1I is an Integer literal, widened to the Double 1.0.
    ''' </summary>
    Private m_changingFactor As Double = 1I
    Private m_currentOutInvoiceId As Int64 = 0
    Private m_currencyFactor As Double = 1.0
    ''' <summary>
    ''' Holds the per-user AppData\SimplyFact folder; setNewOrUpdate builds the attachments path
    ''' from it.
    ''' </summary>
    Private dezeDir As String
    ''' <summary>
    ''' The order matters: the lookup tables are filled before setNewOrUpdate selects values in the
    ''' combos, and dezeDir is set before setNewOrUpdate reads it.
    ''' </summary>
    Private Sub f_Out_Invoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_CurrentCustomers = Main.CurrentCustomers
        m_customerCodeList = Main.customerCodeList
        Me.Creditnote_productsTableAdapter.Fill(Me.SimplyfactDBDataSet.Creditnote_products)

        Me.Out_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_Products)

        Me.Out_CompleteProductsViewTableAdapter.FillByInv(Me.SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)

        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        Me.PaymentTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.PaymentTypes)
        Me.Out_InvoiceTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_Invoice)
        Me.BookyearsTableAdapter.Fill(Me.SimplyfactDBDataSet.Bookyears)
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
        Me.ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Products)
        Me.InProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter
        ' The form uses Main's collection itself as the suggestion source, so it offers the codes
        ' Main currently holds.
        CustomerCode_tb.AutoCompleteCustomSource = m_customerCodeList

        loadDefaultCurrency()
        dezeDir = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SimplyFact"
        setNewOrUpdate()
        ' A failure in computeTotals is logged instead of stopping the form from opening.
        Try
            computeTotals()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while computing totals>"))
        End Try

    End Sub

    Private Sub UseRemark_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseRemark_cb.CheckedChanged
        Remark_tb.Enabled = UseRemark_cb.Checked
    End Sub

    ''' <summary>
    ''' When the selected id is below 1 and the list is not empty, the first entry is selected; a
    ''' changed index raises this event again. The customer is then found by a linear search of
    ''' m_CurrentCustomers. Writing its code fires CustomerCode_tb_TextChanged, which finds the same
    ''' customer and sets the same SelectedValue, so the two handlers do not loop.
    ''' fillCustomerDefaults runs on every match here, whatever LoadCustPreferences_cb shows.
    ''' </summary>
    Private Sub Customer_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Customer_combo.SelectedIndexChanged

        If Customer_combo.SelectedValue < 1 Then
            If Customer_combo.Items.Count > 0 Then
                Customer_combo.SelectedIndex = 0
            End If
        End If
        If Not (Customer_combo.SelectedValue < 1) Then
            For Each foundCustomer As cTinyCustomer In m_CurrentCustomers
                If foundCustomer.mId = Customer_combo.SelectedValue Then
                    CustomerCode_tb.Text = foundCustomer.mCode

                    fillCustomerDefaults(foundCustomer.mId)
                    Exit For
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' The box turns orange-red, then light green once the text matches a customer code ignoring
    ''' case, and the first match wins. Typing "ab" then "ABC" with a stored code "abc" stays red
    ''' after "ab" and goes green at "ABC".
    ''' </summary>
    Private Sub CustomerCode_tb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerCode_tb.TextChanged

        CustomerCode_tb.BackColor = Drawing.Color.OrangeRed
        For Each foundCustomer As cTinyCustomer In m_CurrentCustomers
            If foundCustomer.mCode.ToUpper = CustomerCode_tb.Text.ToUpper Then
                Customer_combo.SelectedValue = foundCustomer.mId
                CustomerCode_tb.BackColor = Drawing.Color.LightGreen

                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' setMinimumInvoiceValue runs only for a new invoice. Both modes recheck the changed date, and
    ''' the expiration minimum always follows. setNewOrUpdate also fires this handler when it loads
    ''' the stored date.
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
    ''' Only ticking the box loads defaults; unticking leaves the fields as they are. A
    ''' SelectedValue that CLng cannot convert is caught and logged.
    ''' </summary>
    Private Sub LoadCustPreferences_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadCustPreferences_cb.CheckedChanged
        If LoadCustPreferences_cb.Checked Then
            If Customer_combo.SelectedValue IsNot Nothing Then
                Try
                    fillCustomerDefaults(CLng(Customer_combo.SelectedValue))

                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error on check customer defaults>"))
                End Try

            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies the entered row into the editors. A row with a serial locks the quantity and shows
    ''' that serial. Serial entry is allowed only when the row's quantity is exactly 1; otherwise
    ''' the split button is enabled instead.
    ''' </summary>
    Private Sub DataGridView1_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        If DataGridView1.Rows(e.RowIndex).Cells("serial").EditedFormattedValue.ToString.Length > 0 Then
            Quantity_nud.Enabled = False
            in_serial_tb.Text = DataGridView1.Rows(e.RowIndex).Cells("serial").EditedFormattedValue
        Else
            Quantity_nud.Enabled = True
            in_serial_tb.Text = ""
        End If

        If DataGridView1.Rows(e.RowIndex).Cells("quantity").EditedFormattedValue = 1 Then
            in_serial_tb.Enabled = True
            SplitToSerial_btn.Enabled = False
        Else
            in_serial_tb.Text = ""
            in_serial_tb.Enabled = False
            SplitToSerial_btn.Enabled = True
        End If

        ' The limit is reset first, so a row marked nostockcount is not held to the cap set by the
        ' row entered before it.
        Quantity_nud.Maximum = 999999999999D
        Dim nostockcount As Boolean = mc_general.mc_bool(DataGridView1.Rows(e.RowIndex).Cells("nostockcount").Value)

        If Not nostockcount Then
            Dim totalOutQuantity As Double = 0.0
            ' The cap is the stock received minus the quantity already sold against this incoming
            ' product, plus this row's own quantity. Example: In_Quantity 10, total out 7, row
            ' quantity 3 gives a maximum of 6. The total comes from the database, so unsaved grid
            ' edits are not counted.
            totalOutQuantity = mc_general.mc_dbl(Me.Out_ProductsTableAdapter.SelectTotalQuantityByProdInQuery(mc_general.mc_lng(DataGridView1.Rows(e.RowIndex).Cells("in_prod_id").Value)))
            Quantity_nud.Maximum = (DataGridView1.Rows(e.RowIndex).Cells("In_Quantity").EditedFormattedValue - totalOutQuantity) + (DataGridView1.Rows(e.RowIndex).Cells("quantity").EditedFormattedValue)
        End If
        ' A value outside a NumericUpDown's range is brought to the nearest limit of that
        ' control. A value that does not convert throws, and the Catch logs the error.
        Try

            Quantity_nud.Value = clampToRange(Quantity_nud, DataGridView1.Rows(e.RowIndex).Cells("quantity").EditedFormattedValue)
            nud_out_PricePerPiece.Value = clampToRange(nud_out_PricePerPiece, DataGridView1.Rows(e.RowIndex).Cells("out_price").EditedFormattedValue)
            nud_out_TaxRate.Value = clampToRange(nud_out_TaxRate, DataGridView1.Rows(e.RowIndex).Cells("out_tax").EditedFormattedValue)
            nud_out_discount_amount.Value = clampToRange(nud_out_discount_amount, DataGridView1.Rows(e.RowIndex).Cells("OutProd_discount_amount").EditedFormattedValue)
            nud_out_discount_percent.Value = clampToRange(nud_out_discount_percent, DataGridView1.Rows(e.RowIndex).Cells("OutProd_discount_percent").EditedFormattedValue)
            ' Warranty expiry is the invoice date plus years, then months, then days. From 31
            ' January, one month lands on the last day of February. It shows green only if it
            ' falls strictly after today; today itself shows red.
            Dim expdate As Date = InvoiceDate_dtp.Value

            expdate = expdate.AddYears(DataGridView1.Rows(e.RowIndex).Cells("war_years").EditedFormattedValue)
            expdate = expdate.AddMonths(DataGridView1.Rows(e.RowIndex).Cells("war_months").EditedFormattedValue)
            expdate = expdate.AddDays(DataGridView1.Rows(e.RowIndex).Cells("war_days").EditedFormattedValue)
            WarrantyExpirationDate_tb.Text = expdate.ToLongDateString()
            If expdate > Now.Date Then
                WarrantyExpirationDate_tb.BackColor = Drawing.Color.LightGreen
            Else
                WarrantyExpirationDate_tb.BackColor = Drawing.Color.Red
            End If
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading row values>"))
        End Try

    End Sub

    ''' <summary>
    ''' Clamps whichValue into the control's Minimum..Maximum. For a range 0..6, 9 becomes 6 and -2
    ''' becomes 0.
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
    ''' Any quantity other than 1 clears and locks the serial box. At 1 it unlocks only if the
    ''' selected row's stored quantity is also 1, and nothing happens when no row is selected.
    ''' </summary>
    Private Sub Quantity_nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Quantity_nud.ValueChanged
        If Not Quantity_nud.Value = 1 Then
            in_serial_tb.Text = ""
            in_serial_tb.Enabled = False
        Else
            If Not DataGridView1.SelectedRows.Count > 0 Then Exit Sub
            If DataGridView1.SelectedRows(0).Cells("quantity").EditedFormattedValue = 1 Then

                in_serial_tb.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the product editor for the selected row. The IC_useIcecat setting picks the extended
    ''' dialog; useIcecat is always True, so exactly one branch runs.
    ''' </summary>
    Private Sub DataGridView1_doubleclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        Dim useIcecat As Boolean = True
        If DataGridView1.SelectedRows.Count <= 0 Then Exit Sub
        Dim result As System.Windows.Forms.DialogResult
        Dim prod_id As Long = 0
        prod_id = DataGridView1.SelectedRows(0).Cells("Prod_id").EditedFormattedValue
        If Not My.Settings.IC_useIcecat Then
            Dim theProduct As New cProduct(prod_id)
            theProduct.loadPropertiesById()
            Dim prodDialog As New f_Product
            prodDialog.changingProduct = theProduct
            result = prodDialog.ShowDialog()
        ElseIf My.Settings.IC_useIcecat = useIcecat Then
            Dim theProduct As New cExtendedProduct(prod_id)
            theProduct.loadPropertiesById()
            Dim prodDialog As New f_ExtendedProduct
            prodDialog.changingExtendedProduct = theProduct
            result = prodDialog.ShowDialog()
        End If

        ' Only on OK are the lines reloaded from the database, then converted to the currency,
        ' then the totals recomputed, then the changing factor set, in that order.
        If result = Windows.Forms.DialogResult.OK Then

            Me.Out_CompleteProductsViewTableAdapter.FillByInv(Me.SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)
            changeTableToCurrency()
            computeTotals()
            setChangingFactor()
        End If
    End Sub

    ''' <summary>
    ''' TryCast gives Nothing for an item that is not a cTaxRateItem, and then the text box keeps
    ''' its previous value.
    ''' </summary>
    Private Sub cb_taxrates_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_taxrates.SelectedIndexChanged
        If cb_taxrates.Items.Count > 0 Then
            Dim selectedItem As cTaxRateItem = TryCast(cb_taxrates.SelectedItem, cTaxRateItem)
            If Not selectedItem Is Nothing Then
                tb_taxrate_spec_total.Text = selectedItem.taxratevalue
            End If
        End If

    End Sub
    ''' <summary>
    ''' Edit mode hides Save, shows Change, locks the invoice number and loads every stored field.
    ''' New mode shows Save, disables printing and sets the minimum invoice number. Values assigned
    ''' to NumericUpDown controls must lie within their ranges, or the assignment throws.
    ''' </summary>
    Private Sub setNewOrUpdate()
        If Not m_changingInvoice Is Nothing Then
            'we're changing the invoice
            LoadCustPreferences_cb.Checked = My.Settings.myInv_Change_UseCustDefaults
            Save_btn.Enabled = False
            Change_Button.Enabled = True
            Change_Button.Visible = True
            Save_btn.Enabled = False
            Save_btn.Visible = False


            m_currentOutInvoiceId = m_changingInvoice.id
            ' Selecting the customer fires Customer_combo_SelectedIndexChanged, and the lines that
            ' follow overwrite whatever that handler filled in.
            Customer_combo.SelectedValue = m_changingInvoice.customer
            InvoiceDate_dtp.Value = m_changingInvoice.invoice_date
            Out_InvoiceNr_nud.Value = m_changingInvoice.invoice_nr
            Out_InvoiceNr_nud.Enabled = False
            print_unsorted_btn.Enabled = True

            print_preview_button.Enabled = True
            IsPayed_cb.Checked = m_changingInvoice.payed
            InvoicePaymentDate_dtp.Value = m_changingInvoice.paydate
            PaymentType_combo.SelectedValue = m_changingInvoice.paymenttype.Id
            InvoiceExpirationDate_dtp.Value = m_changingInvoice.exp_date
            ' The currency is set to the default from settings, not to one read from the invoice.
            Currency_combo.SelectedValue = My.Settings.defaultCurrency
            ' When both discounts are set, percent wins over amount; when both are zero, No
            ' discount is chosen.
            If m_changingInvoice.percent_discount > 0 Then 'always 2 cases: both are zero or only one has got a value.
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
            prepaid_cb.Checked = m_changingInvoice.prepaid

            prepaid_date_dtp.Value = m_changingInvoice.prepaid_date
            prepaid_amount_nud.Value = m_changingInvoice.prepaid_amount
            ' A payment type of 0 or less leaves the prepaid combo untouched.
            If m_changingInvoice.prepaid_paytype > 0 Then
                prepaid_paymenttype_combo.SelectedValue = m_changingInvoice.prepaid_paytype
            End If
            Me.Out_CompleteProductsViewTableAdapter.FillByInv(Me.SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)
            ' Attachments sit in a subfolder named after the invoice id, and the ListBox gets
            ' their full paths. A missing folder adds nothing.
            Dim targetdir As String = dezeDir & "\outgoing_attachments\" & CStr(m_currentOutInvoiceId)
            If My.Computer.FileSystem.DirectoryExists(targetdir) Then
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(targetdir)
                    ListBox1.Items.Add(foundFile)
                Next
            End If

            ' The date check runs once more here, after every field has been loaded.
            checkChangedInvDate()
        Else
            LoadCustPreferences_cb.Checked = My.Settings.myInv_New_UseCustDefaults
            Save_btn.Enabled = True
            Save_btn.Visible = True
            Change_Button.Enabled = False
            Change_Button.Visible = False
            print_unsorted_btn.Enabled = False
            print_preview_button.Enabled = False

            setMinimumInvoiceValue()
        End If

    End Sub


End Class
