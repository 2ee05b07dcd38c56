Partial Class f86_Out_Invoice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tab_general = New System.Windows.Forms.TabPage()
        Me.Currency_combo = New System.Windows.Forms.ComboBox()
        Me.CurrenciesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.PaymentType_combo = New System.Windows.Forms.ComboBox()
        Me.PaymentTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Customer_combo = New System.Windows.Forms.ComboBox()
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.InvoiceExpirationDate_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LoadCustPreferences_cb = New System.Windows.Forms.CheckBox()
        Me.Paste_btn = New System.Windows.Forms.Button()
        Me.CustomerCode_tb = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Out_InvoiceNr_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.InvoiceDate_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_Supplier = New System.Windows.Forms.Label()
        Me.tab_products = New System.Windows.Forms.TabPage()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cb_taxrates = New System.Windows.Forms.ComboBox()
        Me.tb_taxrate_spec_total = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.quick_add_button = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.quick_add_gross = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.quick_add_tax = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.quick_add_net = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.quick_add_quantity = New System.Windows.Forms.NumericUpDown()
        Me.quick_add_description = New System.Windows.Forms.TextBox()
        Me.quick_add_name = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.eancode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.thename = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.serial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.out_price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.netoutprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.out_tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.outtaxrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.In_Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OutProd_remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.inv_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.in_prod_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InProd_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prod_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.netinprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intaxrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.war_years = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.war_months = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.war_days = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nostockcount = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.OutProd_discount_amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OutProd_discount_percent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InProd_InvId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InProd_netinprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InProd_intax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.manual = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.OutCompleteProductsViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DeleteItem_btn = New System.Windows.Forms.Button()
        Me.totalInclVat_tb = New System.Windows.Forms.TextBox()
        Me.totalVat_tb = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SubTotal_tb = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TotalDiscount_tb = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.totalExclVat_tb = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.nud_out_discount_percent = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.nud_out_discount_amount = New System.Windows.Forms.NumericUpDown()
        Me.SplitToSerial_btn = New System.Windows.Forms.Button()
        Me.in_serial_tb = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ChangeDetails_button = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.nud_out_TaxRate = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Quantity_nud = New System.Windows.Forms.NumericUpDown()
        Me.nud_out_PricePerPiece = New System.Windows.Forms.NumericUpDown()
        Me.AddExistingItem_btn = New System.Windows.Forms.Button()
        Me.tab_payment = New System.Windows.Forms.TabPage()
        Me.InvoicePaymentDate_dtp = New System.Windows.Forms.DateTimePicker()
        Me.prepaid_paymenttype_combo = New System.Windows.Forms.ComboBox()
        Me.PaymentTypesBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.AmountCurrency_label = New System.Windows.Forms.Label()
        Me.prepaid_amount_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.prepaid_date_dtp = New System.Windows.Forms.DateTimePicker()
        Me.prepaid_cb = New System.Windows.Forms.CheckBox()
        Me.IsPayed_cb = New System.Windows.Forms.CheckBox()
        Me.tab_extra = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.AttEdit_btn = New System.Windows.Forms.Button()
        Me.Delete_Btn = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.AttBrowse_btn = New System.Windows.Forms.Button()
        Me.AttScanItem_btn = New System.Windows.Forms.Button()
        Me.UseRemark_cb = New System.Windows.Forms.CheckBox()
        Me.Remark_tb = New System.Windows.Forms.TextBox()
        Me.NoDiscount_rb = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CurrentCurrency_label = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.IsTaxFree_cb = New System.Windows.Forms.CheckBox()
        Me.DiscountAmount_rb = New System.Windows.Forms.RadioButton()
        Me.DiscountAmount_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DiscountPercent_rb = New System.Windows.Forms.RadioButton()
        Me.DiscountPercent_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Change_Button = New System.Windows.Forms.Button()
        Me.Save_btn = New System.Windows.Forms.Button()
        Me.Cancel_btn = New System.Windows.Forms.Button()
        Me.CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter()
        Me.BookyearsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BookyearsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.BookyearsTableAdapter()
        Me.OutInvoiceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Out_InvoiceTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_InvoiceTableAdapter()
        Me.PaymentTypesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter()
        Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter()
        Me.Out_CompleteProductsViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_CompleteProductsViewTableAdapter()
        Me.OutProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Out_ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.CreditnoteproductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Creditnote_productsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Creditnote_productsTableAdapter()
        Me.cb_close_on_save = New System.Windows.Forms.CheckBox()
        Me.ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter()
        Me.ProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.tab_general.SuspendLayout()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Out_InvoiceNr_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_products.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.quick_add_gross, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.quick_add_tax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.quick_add_net, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.quick_add_quantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutCompleteProductsViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.nud_out_discount_percent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_out_discount_amount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_out_TaxRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Quantity_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_out_PricePerPiece, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_payment.SuspendLayout()
        CType(Me.PaymentTypesBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prepaid_amount_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_extra.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DiscountAmount_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountPercent_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BookyearsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutInvoiceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditnoteproductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.tab_general)
        Me.TabControl1.Controls.Add(Me.tab_products)
        Me.TabControl1.Controls.Add(Me.tab_payment)
        Me.TabControl1.Controls.Add(Me.tab_extra)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(760, 505)
        Me.TabControl1.TabIndex = 44
        Me.TabControl1.Tag = "<Tab>"
        '
        'tab_general
        '
        Me.tab_general.AllowDrop = True
        Me.tab_general.BackColor = System.Drawing.Color.MediumTurquoise
        Me.tab_general.Controls.Add(Me.Currency_combo)
        Me.tab_general.Controls.Add(Me.PaymentType_combo)
        Me.tab_general.Controls.Add(Me.Customer_combo)
        Me.tab_general.Controls.Add(Me.InvoiceExpirationDate_dtp)
        Me.tab_general.Controls.Add(Me.Label6)
        Me.tab_general.Controls.Add(Me.Label5)
        Me.tab_general.Controls.Add(Me.Label9)
        Me.tab_general.Controls.Add(Me.LoadCustPreferences_cb)
        Me.tab_general.Controls.Add(Me.Paste_btn)
        Me.tab_general.Controls.Add(Me.CustomerCode_tb)
        Me.tab_general.Controls.Add(Me.Label14)
        Me.tab_general.Controls.Add(Me.Label13)
        Me.tab_general.Controls.Add(Me.Out_InvoiceNr_nud)
        Me.tab_general.Controls.Add(Me.Label3)
        Me.tab_general.Controls.Add(Me.InvoiceDate_dtp)
        Me.tab_general.Controls.Add(Me.Label2)
        Me.tab_general.Controls.Add(Me.lbl_Supplier)
        Me.tab_general.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_general.Location = New System.Drawing.Point(4, 32)
        Me.tab_general.Name = "tab_general"
        Me.tab_general.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_general.Size = New System.Drawing.Size(752, 469)
        Me.tab_general.TabIndex = 0
        Me.tab_general.Tag = "<General>"
        Me.tab_general.Text = "General"
        '
        'Currency_combo
        '
        Me.Currency_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Currency_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Currency_combo.DataSource = Me.CurrenciesBindingSource
        Me.Currency_combo.DisplayMember = "name"
        Me.Currency_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Currency_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Currency_combo.FormattingEnabled = True
        Me.Currency_combo.Location = New System.Drawing.Point(252, 232)
        Me.Currency_combo.Name = "Currency_combo"
        Me.Currency_combo.Size = New System.Drawing.Size(450, 28)
        Me.Currency_combo.TabIndex = 42
        Me.Currency_combo.ValueMember = "id"
        '
        'CurrenciesBindingSource
        '
        Me.CurrenciesBindingSource.DataMember = "Currencies"
        Me.CurrenciesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PaymentType_combo
        '
        Me.PaymentType_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PaymentType_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PaymentType_combo.DataSource = Me.PaymentTypesBindingSource
        Me.PaymentType_combo.DisplayMember = "name"
        Me.PaymentType_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PaymentType_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaymentType_combo.FormattingEnabled = True
        Me.PaymentType_combo.Location = New System.Drawing.Point(252, 266)
        Me.PaymentType_combo.Name = "PaymentType_combo"
        Me.PaymentType_combo.Size = New System.Drawing.Size(450, 28)
        Me.PaymentType_combo.TabIndex = 41
        Me.PaymentType_combo.ValueMember = "id"
        '
        'PaymentTypesBindingSource
        '
        Me.PaymentTypesBindingSource.DataMember = "PaymentTypes"
        Me.PaymentTypesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Customer_combo
        '
        Me.Customer_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Customer_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Customer_combo.DataSource = Me.CustomersBindingSource
        Me.Customer_combo.DisplayMember = "name"
        Me.Customer_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Customer_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Customer_combo.FormattingEnabled = True
        Me.Customer_combo.Location = New System.Drawing.Point(252, 50)
        Me.Customer_combo.Name = "Customer_combo"
        Me.Customer_combo.Size = New System.Drawing.Size(450, 28)
        Me.Customer_combo.TabIndex = 40
        Me.Customer_combo.ValueMember = "id"
        '
        'CustomersBindingSource
        '
        Me.CustomersBindingSource.DataMember = "Customers"
        Me.CustomersBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'InvoiceExpirationDate_dtp
        '
        Me.InvoiceExpirationDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvoiceExpirationDate_dtp.Location = New System.Drawing.Point(252, 300)
        Me.InvoiceExpirationDate_dtp.Name = "InvoiceExpirationDate_dtp"
        Me.InvoiceExpirationDate_dtp.Size = New System.Drawing.Size(294, 26)
        Me.InvoiceExpirationDate_dtp.TabIndex = 39
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 305)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 20)
        Me.Label6.TabIndex = 38
        Me.Label6.Tag = "<Expiration date>"
        Me.Label6.Text = "Expiration date"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 269)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 20)
        Me.Label5.TabIndex = 37
        Me.Label5.Tag = "<Payment type>"
        Me.Label5.Text = "Payment type"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(11, 235)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 20)
        Me.Label9.TabIndex = 35
        Me.Label9.Tag = "<Currency>"
        Me.Label9.Text = "Currency"
        '
        'LoadCustPreferences_cb
        '
        Me.LoadCustPreferences_cb.AutoSize = True
        Me.LoadCustPreferences_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadCustPreferences_cb.Location = New System.Drawing.Point(18, 200)
        Me.LoadCustPreferences_cb.Name = "LoadCustPreferences_cb"
        Me.LoadCustPreferences_cb.Size = New System.Drawing.Size(188, 24)
        Me.LoadCustPreferences_cb.TabIndex = 31
        Me.LoadCustPreferences_cb.Tag = "<Use customer defaults>"
        Me.LoadCustPreferences_cb.Text = "Use customer defaults"
        Me.LoadCustPreferences_cb.UseVisualStyleBackColor = True
        '
        'Paste_btn
        '
        Me.Paste_btn.Image = My.Resources.Resources.RAM
        Me.Paste_btn.Location = New System.Drawing.Point(481, 146)
        Me.Paste_btn.Name = "Paste_btn"
        Me.Paste_btn.Size = New System.Drawing.Size(31, 26)
        Me.Paste_btn.TabIndex = 30
        Me.Paste_btn.Tag = "<ignore>"
        Me.Paste_btn.UseVisualStyleBackColor = True
        '
        'CustomerCode_tb
        '
        Me.CustomerCode_tb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CustomerCode_tb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CustomerCode_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerCode_tb.Location = New System.Drawing.Point(252, 82)
        Me.CustomerCode_tb.Name = "CustomerCode_tb"
        Me.CustomerCode_tb.Size = New System.Drawing.Size(450, 26)
        Me.CustomerCode_tb.TabIndex = 29
        Me.CustomerCode_tb.Tag = "<ignore>"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(31, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 13)
        Me.Label14.TabIndex = 28
        Me.Label14.Tag = "<or>"
        Me.Label14.Text = "or"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 83)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 20)
        Me.Label13.TabIndex = 27
        Me.Label13.Tag = "<Customer code>"
        Me.Label13.Text = "Customer code"
        '
        'Out_InvoiceNr_nud
        '
        Me.Out_InvoiceNr_nud.AllowDrop = True
        Me.Out_InvoiceNr_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Out_InvoiceNr_nud.Location = New System.Drawing.Point(252, 146)
        Me.Out_InvoiceNr_nud.Maximum = New Decimal(New Integer() {1661992959, 1808227885, 5, 0})
        Me.Out_InvoiceNr_nud.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Out_InvoiceNr_nud.Name = "Out_InvoiceNr_nud"
        Me.Out_InvoiceNr_nud.Size = New System.Drawing.Size(223, 26)
        Me.Out_InvoiceNr_nud.TabIndex = 26
        Me.Out_InvoiceNr_nud.Tag = "<ignore>"
        Me.Out_InvoiceNr_nud.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 20)
        Me.Label3.TabIndex = 25
        Me.Label3.Tag = "<Invoice nr>"
        Me.Label3.Text = "Invoice nr"
        '
        'InvoiceDate_dtp
        '
        Me.InvoiceDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvoiceDate_dtp.Location = New System.Drawing.Point(252, 114)
        Me.InvoiceDate_dtp.Name = "InvoiceDate_dtp"
        Me.InvoiceDate_dtp.Size = New System.Drawing.Size(260, 26)
        Me.InvoiceDate_dtp.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 20)
        Me.Label2.TabIndex = 23
        Me.Label2.Tag = "<Date>"
        Me.Label2.Text = "Date"
        '
        'lbl_Supplier
        '
        Me.lbl_Supplier.AutoSize = True
        Me.lbl_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Supplier.Location = New System.Drawing.Point(12, 53)
        Me.lbl_Supplier.Name = "lbl_Supplier"
        Me.lbl_Supplier.Size = New System.Drawing.Size(139, 20)
        Me.lbl_Supplier.TabIndex = 22
        Me.lbl_Supplier.Tag = "<Select customer>"
        Me.lbl_Supplier.Text = "Select customer"
        '
        'tab_products
        '
        Me.tab_products.AllowDrop = True
        Me.tab_products.BackColor = System.Drawing.Color.MediumTurquoise
        Me.tab_products.Controls.Add(Me.Label31)
        Me.tab_products.Controls.Add(Me.Label30)
        Me.tab_products.Controls.Add(Me.cb_taxrates)
        Me.tab_products.Controls.Add(Me.tb_taxrate_spec_total)
        Me.tab_products.Controls.Add(Me.GroupBox8)
        Me.tab_products.Controls.Add(Me.DataGridView1)
        Me.tab_products.Controls.Add(Me.DeleteItem_btn)
        Me.tab_products.Controls.Add(Me.totalInclVat_tb)
        Me.tab_products.Controls.Add(Me.totalVat_tb)
        Me.tab_products.Controls.Add(Me.Label8)
        Me.tab_products.Controls.Add(Me.Label7)
        Me.tab_products.Controls.Add(Me.SubTotal_tb)
        Me.tab_products.Controls.Add(Me.Label17)
        Me.tab_products.Controls.Add(Me.TotalDiscount_tb)
        Me.tab_products.Controls.Add(Me.Label16)
        Me.tab_products.Controls.Add(Me.totalExclVat_tb)
        Me.tab_products.Controls.Add(Me.Label4)
        Me.tab_products.Controls.Add(Me.GroupBox6)
        Me.tab_products.Controls.Add(Me.AddExistingItem_btn)
        Me.tab_products.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_products.Location = New System.Drawing.Point(4, 32)
        Me.tab_products.Name = "tab_products"
        Me.tab_products.Size = New System.Drawing.Size(752, 469)
        Me.tab_products.TabIndex = 2
        Me.tab_products.Tag = "<Products>"
        Me.tab_products.Text = "Products"
        Me.tab_products.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(112, 421)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(16, 13)
        Me.Label31.TabIndex = 177
        Me.Label31.Tag = "<ignore>"
        Me.Label31.Text = "%"
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(19, 420)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(26, 13)
        Me.Label30.TabIndex = 176
        Me.Label30.Tag = "<Vat>"
        Me.Label30.Text = "Vat"
        '
        'cb_taxrates
        '
        Me.cb_taxrates.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cb_taxrates.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.cb_taxrates.FormattingEnabled = True
        Me.cb_taxrates.Location = New System.Drawing.Point(58, 416)
        Me.cb_taxrates.Name = "cb_taxrates"
        Me.cb_taxrates.Size = New System.Drawing.Size(51, 21)
        Me.cb_taxrates.TabIndex = 175
        Me.cb_taxrates.Tag = "<ignore>"
        '
        'tb_taxrate_spec_total
        '
        Me.tb_taxrate_spec_total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_taxrate_spec_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_taxrate_spec_total.Location = New System.Drawing.Point(195, 417)
        Me.tb_taxrate_spec_total.Name = "tb_taxrate_spec_total"
        Me.tb_taxrate_spec_total.ReadOnly = True
        Me.tb_taxrate_spec_total.Size = New System.Drawing.Size(110, 20)
        Me.tb_taxrate_spec_total.TabIndex = 174
        Me.tb_taxrate_spec_total.Tag = "<ignore>"
        Me.tb_taxrate_spec_total.Text = "0"
        Me.tb_taxrate_spec_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox8.Controls.Add(Me.quick_add_button)
        Me.GroupBox8.Controls.Add(Me.Label29)
        Me.GroupBox8.Controls.Add(Me.quick_add_gross)
        Me.GroupBox8.Controls.Add(Me.Label28)
        Me.GroupBox8.Controls.Add(Me.quick_add_tax)
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Controls.Add(Me.quick_add_net)
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Controls.Add(Me.quick_add_quantity)
        Me.GroupBox8.Controls.Add(Me.quick_add_description)
        Me.GroupBox8.Controls.Add(Me.quick_add_name)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 212)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(743, 65)
        Me.GroupBox8.TabIndex = 173
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Tag = "<Quick Add Product (non-stock)>"
        Me.GroupBox8.Text = "Quick Add Product (non-stock)"
        '
        'quick_add_button
        '
        Me.quick_add_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.quick_add_button.BackColor = System.Drawing.Color.GreenYellow
        Me.quick_add_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quick_add_button.Image = My.Resources.Resources.Search
        Me.quick_add_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.quick_add_button.Location = New System.Drawing.Point(590, 18)
        Me.quick_add_button.Name = "quick_add_button"
        Me.quick_add_button.Size = New System.Drawing.Size(140, 40)
        Me.quick_add_button.TabIndex = 180
        Me.quick_add_button.Tag = "<Add>"
        Me.quick_add_button.Text = "Add"
        Me.quick_add_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quick_add_button.UseVisualStyleBackColor = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(433, 45)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(34, 13)
        Me.Label29.TabIndex = 179
        Me.Label29.Tag = "<Gross>"
        Me.Label29.Text = "Gross"
        '
        'quick_add_gross
        '
        Me.quick_add_gross.DecimalPlaces = 2
        Me.quick_add_gross.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quick_add_gross.Location = New System.Drawing.Point(482, 42)
        Me.quick_add_gross.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.quick_add_gross.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.quick_add_gross.Name = "quick_add_gross"
        Me.quick_add_gross.Size = New System.Drawing.Size(70, 20)
        Me.quick_add_gross.TabIndex = 178
        Me.quick_add_gross.Tag = "<ignore>"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(304, 45)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(25, 13)
        Me.Label28.TabIndex = 177
        Me.Label28.Tag = "<Tax>"
        Me.Label28.Text = "Tax"
        '
        'quick_add_tax
        '
        Me.quick_add_tax.DecimalPlaces = 2
        Me.quick_add_tax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quick_add_tax.Location = New System.Drawing.Point(345, 42)
        Me.quick_add_tax.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.quick_add_tax.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.quick_add_tax.Name = "quick_add_tax"
        Me.quick_add_tax.Size = New System.Drawing.Size(70, 20)
        Me.quick_add_tax.TabIndex = 176
        Me.quick_add_tax.Tag = "<ignore>"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(169, 45)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(24, 13)
        Me.Label27.TabIndex = 175
        Me.Label27.Tag = "<Net>"
        Me.Label27.Text = "Net"
        '
        'quick_add_net
        '
        Me.quick_add_net.DecimalPlaces = 2
        Me.quick_add_net.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quick_add_net.Location = New System.Drawing.Point(211, 42)
        Me.quick_add_net.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.quick_add_net.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.quick_add_net.Name = "quick_add_net"
        Me.quick_add_net.Size = New System.Drawing.Size(70, 20)
        Me.quick_add_net.TabIndex = 174
        Me.quick_add_net.Tag = "<ignore>"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(13, 45)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(46, 13)
        Me.Label22.TabIndex = 172
        Me.Label22.Tag = "<Quantity>"
        Me.Label22.Text = "Quantity"
        '
        'quick_add_quantity
        '
        Me.quick_add_quantity.DecimalPlaces = 4
        Me.quick_add_quantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quick_add_quantity.Location = New System.Drawing.Point(78, 42)
        Me.quick_add_quantity.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.quick_add_quantity.Minimum = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.quick_add_quantity.Name = "quick_add_quantity"
        Me.quick_add_quantity.Size = New System.Drawing.Size(70, 20)
        Me.quick_add_quantity.TabIndex = 173
        Me.quick_add_quantity.Tag = "<ignore>"
        Me.quick_add_quantity.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'quick_add_description
        '
        Me.quick_add_description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.quick_add_description.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quick_add_description.Location = New System.Drawing.Point(265, 18)
        Me.quick_add_description.Name = "quick_add_description"
        Me.quick_add_description.Size = New System.Drawing.Size(287, 20)
        Me.quick_add_description.TabIndex = 171
        Me.quick_add_description.Tag = "<ignore>"
        Me.quick_add_description.Text = "Description"
        '
        'quick_add_name
        '
        Me.quick_add_name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quick_add_name.Location = New System.Drawing.Point(11, 18)
        Me.quick_add_name.MaxLength = 50
        Me.quick_add_name.Name = "quick_add_name"
        Me.quick_add_name.Size = New System.Drawing.Size(230, 20)
        Me.quick_add_name.TabIndex = 170
        Me.quick_add_name.Tag = "<ignore>"
        Me.quick_add_name.Text = "Name"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.LightCyan
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.code, Me.eancode, Me.thename, Me.quantity, Me.serial, Me.out_price, Me.netoutprice, Me.out_tax, Me.outtaxrate, Me.id, Me.In_Quantity, Me.OutProd_remark, Me.inv_id, Me.in_prod_id, Me.InProd_id, Me.Prod_id, Me.description, Me.netinprice, Me.intaxrate, Me.war_years, Me.war_months, Me.war_days, Me.nostockcount, Me.OutProd_discount_amount, Me.OutProd_discount_percent, Me.remark, Me.InProd_InvId, Me.InProd_netinprice, Me.InProd_intax, Me.manual})
        Me.DataGridView1.DataSource = Me.OutCompleteProductsViewBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.MinimumSize = New System.Drawing.Size(0, 100)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(743, 179)
        Me.DataGridView1.TabIndex = 67
        '
        'code
        '
        Me.code.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.code.DataPropertyName = "code"
        Me.code.FillWeight = 60.0!
        Me.code.HeaderText = "code"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        '
        'eancode
        '
        Me.eancode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.eancode.DataPropertyName = "eancode"
        Me.eancode.FillWeight = 50.0!
        Me.eancode.HeaderText = "ean"
        Me.eancode.Name = "eancode"
        Me.eancode.ReadOnly = True
        '
        'thename
        '
        Me.thename.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.thename.DataPropertyName = "name"
        Me.thename.HeaderText = "name"
        Me.thename.Name = "thename"
        Me.thename.ReadOnly = True
        '
        'quantity
        '
        Me.quantity.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.quantity.DataPropertyName = "quantity"
        Me.quantity.FillWeight = 50.0!
        Me.quantity.HeaderText = "quantity"
        Me.quantity.Name = "quantity"
        Me.quantity.ReadOnly = True
        '
        'serial
        '
        Me.serial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.serial.DataPropertyName = "serial"
        Me.serial.FillWeight = 60.0!
        Me.serial.HeaderText = "serial"
        Me.serial.Name = "serial"
        Me.serial.ReadOnly = True
        '
        'out_price
        '
        Me.out_price.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.out_price.DataPropertyName = "out_price"
        Me.out_price.FillWeight = 50.0!
        Me.out_price.HeaderText = "out price"
        Me.out_price.Name = "out_price"
        Me.out_price.ReadOnly = True
        '
        'netoutprice
        '
        Me.netoutprice.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.netoutprice.DataPropertyName = "netoutprice"
        Me.netoutprice.FillWeight = 50.0!
        Me.netoutprice.HeaderText = "netoutprice"
        Me.netoutprice.Name = "netoutprice"
        Me.netoutprice.ReadOnly = True
        Me.netoutprice.Visible = False
        '
        'out_tax
        '
        Me.out_tax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.out_tax.DataPropertyName = "out_tax"
        Me.out_tax.FillWeight = 50.0!
        Me.out_tax.HeaderText = "out tax"
        Me.out_tax.Name = "out_tax"
        Me.out_tax.ReadOnly = True
        Me.out_tax.Visible = False
        '
        'outtaxrate
        '
        Me.outtaxrate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.outtaxrate.DataPropertyName = "outtaxrate"
        Me.outtaxrate.FillWeight = 50.0!
        Me.outtaxrate.HeaderText = "outtaxrate"
        Me.outtaxrate.Name = "outtaxrate"
        Me.outtaxrate.ReadOnly = True
        Me.outtaxrate.Visible = False
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Visible = False
        '
        'In_Quantity
        '
        Me.In_Quantity.DataPropertyName = "In_Quantity"
        Me.In_Quantity.HeaderText = "In_Quantity"
        Me.In_Quantity.Name = "In_Quantity"
        Me.In_Quantity.ReadOnly = True
        Me.In_Quantity.Visible = False
        '
        'OutProd_remark
        '
        Me.OutProd_remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.OutProd_remark.DataPropertyName = "OutProd_remark"
        Me.OutProd_remark.HeaderText = "remark"
        Me.OutProd_remark.Name = "OutProd_remark"
        Me.OutProd_remark.ReadOnly = True
        Me.OutProd_remark.Visible = False
        '
        'inv_id
        '
        Me.inv_id.DataPropertyName = "inv_id"
        Me.inv_id.HeaderText = "inv_id"
        Me.inv_id.Name = "inv_id"
        Me.inv_id.ReadOnly = True
        Me.inv_id.Visible = False
        '
        'in_prod_id
        '
        Me.in_prod_id.DataPropertyName = "in_prod_id"
        Me.in_prod_id.HeaderText = "in_prod_id"
        Me.in_prod_id.Name = "in_prod_id"
        Me.in_prod_id.ReadOnly = True
        Me.in_prod_id.Visible = False
        '
        'InProd_id
        '
        Me.InProd_id.DataPropertyName = "InProd_id"
        Me.InProd_id.HeaderText = "InProd_id"
        Me.InProd_id.Name = "InProd_id"
        Me.InProd_id.ReadOnly = True
        Me.InProd_id.Visible = False
        '
        'Prod_id
        '
        Me.Prod_id.DataPropertyName = "Prod_id"
        Me.Prod_id.HeaderText = "Prod_id"
        Me.Prod_id.Name = "Prod_id"
        Me.Prod_id.ReadOnly = True
        Me.Prod_id.Visible = False
        '
        'description
        '
        Me.description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.description.DataPropertyName = "description"
        Me.description.HeaderText = "description"
        Me.description.Name = "description"
        Me.description.ReadOnly = True
        Me.description.Visible = False
        '
        'netinprice
        '
        Me.netinprice.DataPropertyName = "netinprice"
        Me.netinprice.HeaderText = "netinprice"
        Me.netinprice.Name = "netinprice"
        Me.netinprice.ReadOnly = True
        Me.netinprice.Visible = False
        '
        'intaxrate
        '
        Me.intaxrate.DataPropertyName = "intaxrate"
        Me.intaxrate.HeaderText = "intaxrate"
        Me.intaxrate.Name = "intaxrate"
        Me.intaxrate.ReadOnly = True
        Me.intaxrate.Visible = False
        '
        'war_years
        '
        Me.war_years.DataPropertyName = "war_years"
        Me.war_years.HeaderText = "war_years"
        Me.war_years.Name = "war_years"
        Me.war_years.ReadOnly = True
        Me.war_years.Visible = False
        '
        'war_months
        '
        Me.war_months.DataPropertyName = "war_months"
        Me.war_months.HeaderText = "war_months"
        Me.war_months.Name = "war_months"
        Me.war_months.ReadOnly = True
        Me.war_months.Visible = False
        '
        'war_days
        '
        Me.war_days.DataPropertyName = "war_days"
        Me.war_days.HeaderText = "war_days"
        Me.war_days.Name = "war_days"
        Me.war_days.ReadOnly = True
        Me.war_days.Visible = False
        '
        'nostockcount
        '
        Me.nostockcount.DataPropertyName = "nostockcount"
        Me.nostockcount.HeaderText = "nostockcount"
        Me.nostockcount.Name = "nostockcount"
        Me.nostockcount.ReadOnly = True
        Me.nostockcount.Visible = False
        '
        'OutProd_discount_amount
        '
        Me.OutProd_discount_amount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.OutProd_discount_amount.DataPropertyName = "OutProd_discount_amount"
        Me.OutProd_discount_amount.FillWeight = 30.0!
        Me.OutProd_discount_amount.HeaderText = "discount"
        Me.OutProd_discount_amount.Name = "OutProd_discount_amount"
        Me.OutProd_discount_amount.ReadOnly = True
        '
        'OutProd_discount_percent
        '
        Me.OutProd_discount_percent.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.OutProd_discount_percent.DataPropertyName = "OutProd_discount_percent"
        Me.OutProd_discount_percent.FillWeight = 30.0!
        Me.OutProd_discount_percent.HeaderText = "discount %"
        Me.OutProd_discount_percent.Name = "OutProd_discount_percent"
        Me.OutProd_discount_percent.ReadOnly = True
        '
        'remark
        '
        Me.remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.remark.DataPropertyName = "remark"
        Me.remark.HeaderText = "remark"
        Me.remark.Name = "remark"
        Me.remark.ReadOnly = True
        Me.remark.Visible = False
        '
        'InProd_InvId
        '
        Me.InProd_InvId.DataPropertyName = "InProd_InvId"
        Me.InProd_InvId.HeaderText = "InProd_InvId"
        Me.InProd_InvId.Name = "InProd_InvId"
        Me.InProd_InvId.ReadOnly = True
        Me.InProd_InvId.Visible = False
        '
        'InProd_netinprice
        '
        Me.InProd_netinprice.DataPropertyName = "InProd_netinprice"
        Me.InProd_netinprice.HeaderText = "InProd_netinprice"
        Me.InProd_netinprice.Name = "InProd_netinprice"
        Me.InProd_netinprice.ReadOnly = True
        Me.InProd_netinprice.Visible = False
        '
        'InProd_intax
        '
        Me.InProd_intax.DataPropertyName = "InProd_intax"
        Me.InProd_intax.HeaderText = "InProd_intax"
        Me.InProd_intax.Name = "InProd_intax"
        Me.InProd_intax.ReadOnly = True
        Me.InProd_intax.Visible = False
        '
        'manual
        '
        Me.manual.DataPropertyName = "manual"
        Me.manual.HeaderText = "manual"
        Me.manual.Name = "manual"
        Me.manual.ReadOnly = True
        Me.manual.Visible = False
        '
        'OutCompleteProductsViewBindingSource
        '
        Me.OutCompleteProductsViewBindingSource.DataMember = "Out_CompleteProductsView"
        Me.OutCompleteProductsViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'DeleteItem_btn
        '
        Me.DeleteItem_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DeleteItem_btn.BackColor = System.Drawing.Color.Red
        Me.DeleteItem_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteItem_btn.ForeColor = System.Drawing.Color.White
        Me.DeleteItem_btn.Image = My.Resources.Resources.ErrorCircle
        Me.DeleteItem_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DeleteItem_btn.Location = New System.Drawing.Point(596, 180)
        Me.DeleteItem_btn.Name = "DeleteItem_btn"
        Me.DeleteItem_btn.Size = New System.Drawing.Size(150, 31)
        Me.DeleteItem_btn.TabIndex = 66
        Me.DeleteItem_btn.Tag = "<Remove>"
        Me.DeleteItem_btn.Text = "Remove"
        Me.DeleteItem_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DeleteItem_btn.UseVisualStyleBackColor = False
        '
        'totalInclVat_tb
        '
        Me.totalInclVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalInclVat_tb.Enabled = False
        Me.totalInclVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.totalInclVat_tb.Location = New System.Drawing.Point(593, 443)
        Me.totalInclVat_tb.Name = "totalInclVat_tb"
        Me.totalInclVat_tb.ReadOnly = True
        Me.totalInclVat_tb.Size = New System.Drawing.Size(110, 20)
        Me.totalInclVat_tb.TabIndex = 65
        Me.totalInclVat_tb.Tag = "<ignore>"
        Me.totalInclVat_tb.Text = "0"
        Me.totalInclVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'totalVat_tb
        '
        Me.totalVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalVat_tb.Enabled = False
        Me.totalVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.totalVat_tb.Location = New System.Drawing.Point(195, 443)
        Me.totalVat_tb.Name = "totalVat_tb"
        Me.totalVat_tb.ReadOnly = True
        Me.totalVat_tb.Size = New System.Drawing.Size(110, 20)
        Me.totalVat_tb.TabIndex = 64
        Me.totalVat_tb.Tag = "<ignore>"
        Me.totalVat_tb.Text = "0"
        Me.totalVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(441, 446)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 13)
        Me.Label8.TabIndex = 63
        Me.Label8.Tag = "<Total incl vat>"
        Me.Label8.Text = "Total incl vat"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(18, 446)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 62
        Me.Label7.Tag = "<Total vat>"
        Me.Label7.Text = "Total vat"
        '
        'SubTotal_tb
        '
        Me.SubTotal_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubTotal_tb.Enabled = False
        Me.SubTotal_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.SubTotal_tb.Location = New System.Drawing.Point(593, 417)
        Me.SubTotal_tb.Name = "SubTotal_tb"
        Me.SubTotal_tb.ReadOnly = True
        Me.SubTotal_tb.Size = New System.Drawing.Size(110, 20)
        Me.SubTotal_tb.TabIndex = 61
        Me.SubTotal_tb.Tag = "<ignore>"
        Me.SubTotal_tb.Text = "0"
        Me.SubTotal_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.Location = New System.Drawing.Point(441, 420)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(54, 13)
        Me.Label17.TabIndex = 60
        Me.Label17.Tag = "<Subtotal>"
        Me.Label17.Text = "Subtotal"
        '
        'TotalDiscount_tb
        '
        Me.TotalDiscount_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalDiscount_tb.Enabled = False
        Me.TotalDiscount_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.TotalDiscount_tb.Location = New System.Drawing.Point(593, 391)
        Me.TotalDiscount_tb.Name = "TotalDiscount_tb"
        Me.TotalDiscount_tb.ReadOnly = True
        Me.TotalDiscount_tb.Size = New System.Drawing.Size(110, 20)
        Me.TotalDiscount_tb.TabIndex = 59
        Me.TotalDiscount_tb.Tag = "<ignore>"
        Me.TotalDiscount_tb.Text = "0"
        Me.TotalDiscount_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(441, 394)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 13)
        Me.Label16.TabIndex = 58
        Me.Label16.Tag = "<Discount>"
        Me.Label16.Text = "Discount"
        '
        'totalExclVat_tb
        '
        Me.totalExclVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalExclVat_tb.Enabled = False
        Me.totalExclVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.totalExclVat_tb.Location = New System.Drawing.Point(195, 391)
        Me.totalExclVat_tb.Name = "totalExclVat_tb"
        Me.totalExclVat_tb.ReadOnly = True
        Me.totalExclVat_tb.Size = New System.Drawing.Size(110, 20)
        Me.totalExclVat_tb.TabIndex = 57
        Me.totalExclVat_tb.Tag = "<ignore>"
        Me.totalExclVat_tb.Text = "0"
        Me.totalExclVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(18, 394)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 56
        Me.Label4.Tag = "<Total excl vat>"
        Me.Label4.Text = "Total excl vat"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.nud_out_discount_percent)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.nud_out_discount_amount)
        Me.GroupBox6.Controls.Add(Me.SplitToSerial_btn)
        Me.GroupBox6.Controls.Add(Me.in_serial_tb)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.ChangeDetails_button)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.nud_out_TaxRate)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Quantity_nud)
        Me.GroupBox6.Controls.Add(Me.nud_out_PricePerPiece)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 283)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(746, 102)
        Me.GroupBox6.TabIndex = 55
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Tag = "<Change details>"
        Me.GroupBox6.Text = "Change details"
        '
        'nud_out_discount_percent
        '
        Me.nud_out_discount_percent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nud_out_discount_percent.DecimalPlaces = 2
        Me.nud_out_discount_percent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_out_discount_percent.Location = New System.Drawing.Point(336, 47)
        Me.nud_out_discount_percent.Name = "nud_out_discount_percent"
        Me.nud_out_discount_percent.Size = New System.Drawing.Size(70, 20)
        Me.nud_out_discount_percent.TabIndex = 179
        Me.nud_out_discount_percent.Tag = "<ignore>"
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(239, 51)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(88, 13)
        Me.Label26.TabIndex = 178
        Me.Label26.Tag = "<Discount percent>"
        Me.Label26.Text = "Discount percent"
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(239, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(87, 13)
        Me.Label25.TabIndex = 177
        Me.Label25.Tag = "<Discount amount>"
        Me.Label25.Text = "Discount amount"
        '
        'nud_out_discount_amount
        '
        Me.nud_out_discount_amount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nud_out_discount_amount.DecimalPlaces = 4
        Me.nud_out_discount_amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_out_discount_amount.Location = New System.Drawing.Point(336, 21)
        Me.nud_out_discount_amount.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.nud_out_discount_amount.Name = "nud_out_discount_amount"
        Me.nud_out_discount_amount.Size = New System.Drawing.Size(70, 20)
        Me.nud_out_discount_amount.TabIndex = 176
        Me.nud_out_discount_amount.Tag = "<ignore>"
        '
        'SplitToSerial_btn
        '
        Me.SplitToSerial_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SplitToSerial_btn.Enabled = False
        Me.SplitToSerial_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplitToSerial_btn.Image = My.Resources.Resources._0095
        Me.SplitToSerial_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SplitToSerial_btn.Location = New System.Drawing.Point(466, 69)
        Me.SplitToSerial_btn.Name = "SplitToSerial_btn"
        Me.SplitToSerial_btn.Size = New System.Drawing.Size(137, 27)
        Me.SplitToSerial_btn.TabIndex = 172
        Me.SplitToSerial_btn.Tag = "<Split to serial>"
        Me.SplitToSerial_btn.Text = "Split to serial"
        Me.SplitToSerial_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SplitToSerial_btn.UseVisualStyleBackColor = True
        '
        'in_serial_tb
        '
        Me.in_serial_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.in_serial_tb.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.in_serial_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.in_serial_tb.Location = New System.Drawing.Point(336, 73)
        Me.in_serial_tb.MaxLength = 50
        Me.in_serial_tb.Name = "in_serial_tb"
        Me.in_serial_tb.Size = New System.Drawing.Size(124, 20)
        Me.in_serial_tb.TabIndex = 171
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label24.Location = New System.Drawing.Point(239, 76)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 13)
        Me.Label24.TabIndex = 170
        Me.Label24.Tag = "<Serial>"
        Me.Label24.Text = "Serial"
        '
        'ChangeDetails_button
        '
        Me.ChangeDetails_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChangeDetails_button.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChangeDetails_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeDetails_button.Image = My.Resources.Resources.APP11V
        Me.ChangeDetails_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ChangeDetails_button.Location = New System.Drawing.Point(613, 24)
        Me.ChangeDetails_button.Name = "ChangeDetails_button"
        Me.ChangeDetails_button.Size = New System.Drawing.Size(127, 72)
        Me.ChangeDetails_button.TabIndex = 162
        Me.ChangeDetails_button.Tag = "<Change>"
        Me.ChangeDetails_button.Text = "Change"
        Me.ChangeDetails_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChangeDetails_button.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label18.Location = New System.Drawing.Point(8, 50)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 13)
        Me.Label18.TabIndex = 43
        Me.Label18.Tag = "<Net out price>"
        Me.Label18.Text = "Net out price"
        '
        'nud_out_TaxRate
        '
        Me.nud_out_TaxRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nud_out_TaxRate.DecimalPlaces = 2
        Me.nud_out_TaxRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.nud_out_TaxRate.Location = New System.Drawing.Point(114, 74)
        Me.nud_out_TaxRate.Name = "nud_out_TaxRate"
        Me.nud_out_TaxRate.Size = New System.Drawing.Size(70, 20)
        Me.nud_out_TaxRate.TabIndex = 42
        Me.nud_out_TaxRate.Tag = "<ignore>"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label19.Location = New System.Drawing.Point(8, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(46, 13)
        Me.Label19.TabIndex = 38
        Me.Label19.Tag = "<Quantity>"
        Me.Label19.Text = "Quantity"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label20.Location = New System.Drawing.Point(8, 76)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(43, 13)
        Me.Label20.TabIndex = 41
        Me.Label20.Tag = "<Taxrate>"
        Me.Label20.Text = "Taxrate"
        '
        'Quantity_nud
        '
        Me.Quantity_nud.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Quantity_nud.DecimalPlaces = 4
        Me.Quantity_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Quantity_nud.Location = New System.Drawing.Point(114, 22)
        Me.Quantity_nud.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.Quantity_nud.Minimum = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.Quantity_nud.Name = "Quantity_nud"
        Me.Quantity_nud.Size = New System.Drawing.Size(70, 20)
        Me.Quantity_nud.TabIndex = 39
        Me.Quantity_nud.Tag = "<ignore>"
        Me.Quantity_nud.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nud_out_PricePerPiece
        '
        Me.nud_out_PricePerPiece.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nud_out_PricePerPiece.DecimalPlaces = 2
        Me.nud_out_PricePerPiece.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.nud_out_PricePerPiece.Location = New System.Drawing.Point(114, 48)
        Me.nud_out_PricePerPiece.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.nud_out_PricePerPiece.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.nud_out_PricePerPiece.Name = "nud_out_PricePerPiece"
        Me.nud_out_PricePerPiece.Size = New System.Drawing.Size(70, 20)
        Me.nud_out_PricePerPiece.TabIndex = 40
        Me.nud_out_PricePerPiece.Tag = "<ignore>"
        '
        'AddExistingItem_btn
        '
        Me.AddExistingItem_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddExistingItem_btn.BackColor = System.Drawing.Color.GreenYellow
        Me.AddExistingItem_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddExistingItem_btn.Image = My.Resources.Resources.Search
        Me.AddExistingItem_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddExistingItem_btn.Location = New System.Drawing.Point(3, 179)
        Me.AddExistingItem_btn.Name = "AddExistingItem_btn"
        Me.AddExistingItem_btn.Size = New System.Drawing.Size(241, 31)
        Me.AddExistingItem_btn.TabIndex = 40
        Me.AddExistingItem_btn.Tag = "<Add existing item>"
        Me.AddExistingItem_btn.Text = "Add existing item"
        Me.AddExistingItem_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AddExistingItem_btn.UseVisualStyleBackColor = False
        '
        'tab_payment
        '
        Me.tab_payment.AllowDrop = True
        Me.tab_payment.BackColor = System.Drawing.Color.MediumTurquoise
        Me.tab_payment.Controls.Add(Me.InvoicePaymentDate_dtp)
        Me.tab_payment.Controls.Add(Me.prepaid_paymenttype_combo)
        Me.tab_payment.Controls.Add(Me.Label23)
        Me.tab_payment.Controls.Add(Me.AmountCurrency_label)
        Me.tab_payment.Controls.Add(Me.prepaid_amount_nud)
        Me.tab_payment.Controls.Add(Me.Label21)
        Me.tab_payment.Controls.Add(Me.prepaid_date_dtp)
        Me.tab_payment.Controls.Add(Me.prepaid_cb)
        Me.tab_payment.Controls.Add(Me.IsPayed_cb)
        Me.tab_payment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_payment.Location = New System.Drawing.Point(4, 32)
        Me.tab_payment.Name = "tab_payment"
        Me.tab_payment.Size = New System.Drawing.Size(752, 469)
        Me.tab_payment.TabIndex = 3
        Me.tab_payment.Tag = "<Payment>"
        Me.tab_payment.Text = "Payment"
        Me.tab_payment.UseVisualStyleBackColor = True
        '
        'InvoicePaymentDate_dtp
        '
        Me.InvoicePaymentDate_dtp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InvoicePaymentDate_dtp.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.InvoicePaymentDate_dtp.Enabled = False
        Me.InvoicePaymentDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.InvoicePaymentDate_dtp.Location = New System.Drawing.Point(252, 50)
        Me.InvoicePaymentDate_dtp.Name = "InvoicePaymentDate_dtp"
        Me.InvoicePaymentDate_dtp.Size = New System.Drawing.Size(294, 26)
        Me.InvoicePaymentDate_dtp.TabIndex = 28
        '
        'prepaid_paymenttype_combo
        '
        Me.prepaid_paymenttype_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.prepaid_paymenttype_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.prepaid_paymenttype_combo.DataSource = Me.PaymentTypesBindingSource1
        Me.prepaid_paymenttype_combo.DisplayMember = "name"
        Me.prepaid_paymenttype_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.prepaid_paymenttype_combo.Enabled = False
        Me.prepaid_paymenttype_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prepaid_paymenttype_combo.FormattingEnabled = True
        Me.prepaid_paymenttype_combo.Location = New System.Drawing.Point(252, 146)
        Me.prepaid_paymenttype_combo.Name = "prepaid_paymenttype_combo"
        Me.prepaid_paymenttype_combo.Size = New System.Drawing.Size(294, 28)
        Me.prepaid_paymenttype_combo.TabIndex = 41
        Me.prepaid_paymenttype_combo.ValueMember = "id"
        '
        'PaymentTypesBindingSource1
        '
        Me.PaymentTypesBindingSource1.DataMember = "PaymentTypes"
        Me.PaymentTypesBindingSource1.DataSource = Me.SimplyfactDBDataSet
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(21, 149)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(105, 20)
        Me.Label23.TabIndex = 40
        Me.Label23.Tag = "<Payment type>"
        Me.Label23.Text = "Payment type"
        '
        'AmountCurrency_label
        '
        Me.AmountCurrency_label.AutoSize = True
        Me.AmountCurrency_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountCurrency_label.Location = New System.Drawing.Point(371, 116)
        Me.AmountCurrency_label.Name = "AmountCurrency_label"
        Me.AmountCurrency_label.Size = New System.Drawing.Size(72, 20)
        Me.AmountCurrency_label.TabIndex = 38
        Me.AmountCurrency_label.Tag = "<Currency>"
        Me.AmountCurrency_label.Text = "Currency"
        '
        'prepaid_amount_nud
        '
        Me.prepaid_amount_nud.DecimalPlaces = 4
        Me.prepaid_amount_nud.Enabled = False
        Me.prepaid_amount_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prepaid_amount_nud.Location = New System.Drawing.Point(252, 114)
        Me.prepaid_amount_nud.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.prepaid_amount_nud.Name = "prepaid_amount_nud"
        Me.prepaid_amount_nud.Size = New System.Drawing.Size(113, 26)
        Me.prepaid_amount_nud.TabIndex = 37
        Me.prepaid_amount_nud.Tag = "<ignore>"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(21, 116)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 20)
        Me.Label21.TabIndex = 36
        Me.Label21.Tag = "<Amount>"
        Me.Label21.Text = "Amount"
        '
        'prepaid_date_dtp
        '
        Me.prepaid_date_dtp.Enabled = False
        Me.prepaid_date_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prepaid_date_dtp.Location = New System.Drawing.Point(252, 82)
        Me.prepaid_date_dtp.Name = "prepaid_date_dtp"
        Me.prepaid_date_dtp.Size = New System.Drawing.Size(294, 26)
        Me.prepaid_date_dtp.TabIndex = 35
        '
        'prepaid_cb
        '
        Me.prepaid_cb.AutoSize = True
        Me.prepaid_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prepaid_cb.Location = New System.Drawing.Point(24, 84)
        Me.prepaid_cb.Name = "prepaid_cb"
        Me.prepaid_cb.Size = New System.Drawing.Size(82, 24)
        Me.prepaid_cb.TabIndex = 34
        Me.prepaid_cb.Tag = "<Prepaid>"
        Me.prepaid_cb.Text = "Prepaid"
        Me.prepaid_cb.UseVisualStyleBackColor = True
        '
        'IsPayed_cb
        '
        Me.IsPayed_cb.AutoSize = True
        Me.IsPayed_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsPayed_cb.Location = New System.Drawing.Point(24, 54)
        Me.IsPayed_cb.Name = "IsPayed_cb"
        Me.IsPayed_cb.Size = New System.Drawing.Size(72, 24)
        Me.IsPayed_cb.TabIndex = 26
        Me.IsPayed_cb.Tag = "<Payed>"
        Me.IsPayed_cb.Text = "Payed"
        Me.IsPayed_cb.UseVisualStyleBackColor = True
        '
        'tab_extra
        '
        Me.tab_extra.AllowDrop = True
        Me.tab_extra.BackColor = System.Drawing.Color.MediumTurquoise
        Me.tab_extra.Controls.Add(Me.GroupBox5)
        Me.tab_extra.Controls.Add(Me.UseRemark_cb)
        Me.tab_extra.Controls.Add(Me.Remark_tb)
        Me.tab_extra.Controls.Add(Me.NoDiscount_rb)
        Me.tab_extra.Controls.Add(Me.Label15)
        Me.tab_extra.Controls.Add(Me.CurrentCurrency_label)
        Me.tab_extra.Controls.Add(Me.Label12)
        Me.tab_extra.Controls.Add(Me.IsTaxFree_cb)
        Me.tab_extra.Controls.Add(Me.DiscountAmount_rb)
        Me.tab_extra.Controls.Add(Me.DiscountAmount_nud)
        Me.tab_extra.Controls.Add(Me.Label11)
        Me.tab_extra.Controls.Add(Me.DiscountPercent_rb)
        Me.tab_extra.Controls.Add(Me.DiscountPercent_nud)
        Me.tab_extra.Controls.Add(Me.Label10)
        Me.tab_extra.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_extra.Location = New System.Drawing.Point(4, 32)
        Me.tab_extra.Name = "tab_extra"
        Me.tab_extra.Size = New System.Drawing.Size(752, 469)
        Me.tab_extra.TabIndex = 4
        Me.tab_extra.Tag = "<Extra>"
        Me.tab_extra.Text = "Extra"
        Me.tab_extra.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.AttEdit_btn)
        Me.GroupBox5.Controls.Add(Me.Delete_Btn)
        Me.GroupBox5.Controls.Add(Me.ListBox1)
        Me.GroupBox5.Controls.Add(Me.AttBrowse_btn)
        Me.GroupBox5.Controls.Add(Me.AttScanItem_btn)
        Me.GroupBox5.Location = New System.Drawing.Point(22, 337)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(713, 96)
        Me.GroupBox5.TabIndex = 51
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Tag = "<Attachment(s)>"
        Me.GroupBox5.Text = "Attachment(s)"
        '
        'AttEdit_btn
        '
        Me.AttEdit_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AttEdit_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AttEdit_btn.Image = My.Resources.Resources.Search
        Me.AttEdit_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AttEdit_btn.Location = New System.Drawing.Point(554, 20)
        Me.AttEdit_btn.Name = "AttEdit_btn"
        Me.AttEdit_btn.Size = New System.Drawing.Size(150, 31)
        Me.AttEdit_btn.TabIndex = 43
        Me.AttEdit_btn.Tag = "<Edit>"
        Me.AttEdit_btn.Text = "Edit"
        Me.AttEdit_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AttEdit_btn.UseVisualStyleBackColor = True
        '
        'Delete_Btn
        '
        Me.Delete_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Delete_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Delete_Btn.Image = My.Resources.Resources.ErrorCircle
        Me.Delete_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Delete_Btn.Location = New System.Drawing.Point(554, 57)
        Me.Delete_Btn.Name = "Delete_Btn"
        Me.Delete_Btn.Size = New System.Drawing.Size(150, 31)
        Me.Delete_Btn.TabIndex = 42
        Me.Delete_Btn.Tag = "<Delete>"
        Me.Delete_Btn.Text = "Delete"
        Me.Delete_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Delete_Btn.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(167, 20)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(381, 68)
        Me.ListBox1.TabIndex = 39
        '
        'AttBrowse_btn
        '
        Me.AttBrowse_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AttBrowse_btn.Image = My.Resources.Resources.FolderYellow
        Me.AttBrowse_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AttBrowse_btn.Location = New System.Drawing.Point(11, 19)
        Me.AttBrowse_btn.Name = "AttBrowse_btn"
        Me.AttBrowse_btn.Size = New System.Drawing.Size(150, 31)
        Me.AttBrowse_btn.TabIndex = 38
        Me.AttBrowse_btn.Tag = "<Browse>"
        Me.AttBrowse_btn.Text = "Browse"
        Me.AttBrowse_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AttBrowse_btn.UseVisualStyleBackColor = True
        '
        'AttScanItem_btn
        '
        Me.AttScanItem_btn.Enabled = False
        Me.AttScanItem_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AttScanItem_btn.Image = My.Resources.Resources.Scanner_1
        Me.AttScanItem_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AttScanItem_btn.Location = New System.Drawing.Point(11, 56)
        Me.AttScanItem_btn.Name = "AttScanItem_btn"
        Me.AttScanItem_btn.Size = New System.Drawing.Size(150, 31)
        Me.AttScanItem_btn.TabIndex = 37
        Me.AttScanItem_btn.Tag = "<Scan item>"
        Me.AttScanItem_btn.Text = "Scan item"
        Me.AttScanItem_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AttScanItem_btn.UseVisualStyleBackColor = True
        '
        'UseRemark_cb
        '
        Me.UseRemark_cb.AutoSize = True
        Me.UseRemark_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UseRemark_cb.Location = New System.Drawing.Point(27, 179)
        Me.UseRemark_cb.Name = "UseRemark_cb"
        Me.UseRemark_cb.Size = New System.Drawing.Size(110, 24)
        Me.UseRemark_cb.TabIndex = 38
        Me.UseRemark_cb.Tag = "<Use remark>"
        Me.UseRemark_cb.Text = "Use remark"
        Me.UseRemark_cb.UseVisualStyleBackColor = True
        '
        'Remark_tb
        '
        Me.Remark_tb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Remark_tb.Enabled = False
        Me.Remark_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Remark_tb.Location = New System.Drawing.Point(27, 206)
        Me.Remark_tb.Multiline = True
        Me.Remark_tb.Name = "Remark_tb"
        Me.Remark_tb.Size = New System.Drawing.Size(708, 72)
        Me.Remark_tb.TabIndex = 37
        Me.Remark_tb.Tag = "<ignore>"
        '
        'NoDiscount_rb
        '
        Me.NoDiscount_rb.AutoSize = True
        Me.NoDiscount_rb.Checked = True
        Me.NoDiscount_rb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoDiscount_rb.Location = New System.Drawing.Point(27, 19)
        Me.NoDiscount_rb.Name = "NoDiscount_rb"
        Me.NoDiscount_rb.Size = New System.Drawing.Size(14, 13)
        Me.NoDiscount_rb.TabIndex = 36
        Me.NoDiscount_rb.TabStop = True
        Me.NoDiscount_rb.Tag = "<ignore>"
        Me.NoDiscount_rb.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(65, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(93, 20)
        Me.Label15.TabIndex = 35
        Me.Label15.Tag = "<No discount>"
        Me.Label15.Text = "No discount"
        '
        'CurrentCurrency_label
        '
        Me.CurrentCurrency_label.AutoSize = True
        Me.CurrentCurrency_label.Enabled = False
        Me.CurrentCurrency_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentCurrency_label.Location = New System.Drawing.Point(348, 78)
        Me.CurrentCurrency_label.Name = "CurrentCurrency_label"
        Me.CurrentCurrency_label.Size = New System.Drawing.Size(72, 20)
        Me.CurrentCurrency_label.TabIndex = 34
        Me.CurrentCurrency_label.Tag = "<Currency>"
        Me.CurrentCurrency_label.Text = "Currency"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(348, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 20)
        Me.Label12.TabIndex = 33
        Me.Label12.Tag = "<%>"
        Me.Label12.Text = "%"
        '
        'IsTaxFree_cb
        '
        Me.IsTaxFree_cb.AutoSize = True
        Me.IsTaxFree_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsTaxFree_cb.Location = New System.Drawing.Point(27, 110)
        Me.IsTaxFree_cb.Name = "IsTaxFree_cb"
        Me.IsTaxFree_cb.Size = New System.Drawing.Size(105, 24)
        Me.IsTaxFree_cb.TabIndex = 32
        Me.IsTaxFree_cb.Tag = "<     Tax free>"
        Me.IsTaxFree_cb.Text = "     Tax free"
        Me.IsTaxFree_cb.UseVisualStyleBackColor = True
        '
        'DiscountAmount_rb
        '
        Me.DiscountAmount_rb.AutoSize = True
        Me.DiscountAmount_rb.Enabled = False
        Me.DiscountAmount_rb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountAmount_rb.Location = New System.Drawing.Point(27, 80)
        Me.DiscountAmount_rb.Name = "DiscountAmount_rb"
        Me.DiscountAmount_rb.Size = New System.Drawing.Size(14, 13)
        Me.DiscountAmount_rb.TabIndex = 31
        Me.DiscountAmount_rb.Tag = "<ignore>"
        Me.DiscountAmount_rb.UseVisualStyleBackColor = True
        '
        'DiscountAmount_nud
        '
        Me.DiscountAmount_nud.Enabled = False
        Me.DiscountAmount_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountAmount_nud.Location = New System.Drawing.Point(229, 76)
        Me.DiscountAmount_nud.Name = "DiscountAmount_nud"
        Me.DiscountAmount_nud.Size = New System.Drawing.Size(113, 26)
        Me.DiscountAmount_nud.TabIndex = 30
        Me.DiscountAmount_nud.Tag = "<ignore>"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Enabled = False
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(65, 78)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(130, 20)
        Me.Label11.TabIndex = 29
        Me.Label11.Tag = "<Discount amount>"
        Me.Label11.Text = "Discount amount"
        '
        'DiscountPercent_rb
        '
        Me.DiscountPercent_rb.AutoSize = True
        Me.DiscountPercent_rb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountPercent_rb.Location = New System.Drawing.Point(27, 48)
        Me.DiscountPercent_rb.Name = "DiscountPercent_rb"
        Me.DiscountPercent_rb.Size = New System.Drawing.Size(14, 13)
        Me.DiscountPercent_rb.TabIndex = 28
        Me.DiscountPercent_rb.Tag = "<ignore>"
        Me.DiscountPercent_rb.UseVisualStyleBackColor = True
        '
        'DiscountPercent_nud
        '
        Me.DiscountPercent_nud.Enabled = False
        Me.DiscountPercent_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountPercent_nud.Location = New System.Drawing.Point(295, 44)
        Me.DiscountPercent_nud.Name = "DiscountPercent_nud"
        Me.DiscountPercent_nud.Size = New System.Drawing.Size(47, 26)
        Me.DiscountPercent_nud.TabIndex = 27
        Me.DiscountPercent_nud.Tag = "<ignore>"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(65, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 20)
        Me.Label10.TabIndex = 26
        Me.Label10.Tag = "<Discount percent>"
        Me.Label10.Text = "Discount percent"
        '
        'Change_Button
        '
        Me.Change_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Change_Button.BackColor = System.Drawing.Color.GreenYellow
        Me.Change_Button.Enabled = False
        Me.Change_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change_Button.Image = My.Resources.Resources.APP11V
        Me.Change_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Change_Button.Location = New System.Drawing.Point(462, 523)
        Me.Change_Button.Name = "Change_Button"
        Me.Change_Button.Size = New System.Drawing.Size(150, 31)
        Me.Change_Button.TabIndex = 163
        Me.Change_Button.Tag = "<Change>"
        Me.Change_Button.Text = "Change"
        Me.Change_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Change_Button.UseVisualStyleBackColor = False
        Me.Change_Button.Visible = False
        '
        'Save_btn
        '
        Me.Save_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_btn.BackColor = System.Drawing.Color.GreenYellow
        Me.Save_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_btn.Image = My.Resources.Resources.OKShield
        Me.Save_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_btn.Location = New System.Drawing.Point(618, 523)
        Me.Save_btn.Name = "Save_btn"
        Me.Save_btn.Size = New System.Drawing.Size(150, 31)
        Me.Save_btn.TabIndex = 162
        Me.Save_btn.Tag = "<Save>"
        Me.Save_btn.Text = "Save"
        Me.Save_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Save_btn.UseVisualStyleBackColor = False
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cancel_btn.BackColor = System.Drawing.Color.Red
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_btn.ForeColor = System.Drawing.Color.White
        Me.Cancel_btn.Image = My.Resources.Resources.ErrorCircle
        Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_btn.Location = New System.Drawing.Point(17, 523)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(150, 31)
        Me.Cancel_btn.TabIndex = 164
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_btn.UseVisualStyleBackColor = False
        '
        'CustomersTableAdapter
        '
        Me.CustomersTableAdapter.ClearBeforeFill = True
        '
        'BookyearsBindingSource
        '
        Me.BookyearsBindingSource.DataMember = "Bookyears"
        Me.BookyearsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'BookyearsTableAdapter
        '
        Me.BookyearsTableAdapter.ClearBeforeFill = True
        '
        'OutInvoiceBindingSource
        '
        Me.OutInvoiceBindingSource.DataMember = "Out_Invoice"
        Me.OutInvoiceBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Out_InvoiceTableAdapter
        '
        Me.Out_InvoiceTableAdapter.ClearBeforeFill = True
        '
        'PaymentTypesTableAdapter
        '
        Me.PaymentTypesTableAdapter.ClearBeforeFill = True
        '
        'CurrenciesTableAdapter
        '
        Me.CurrenciesTableAdapter.ClearBeforeFill = True
        '
        'Out_CompleteProductsViewTableAdapter
        '
        Me.Out_CompleteProductsViewTableAdapter.ClearBeforeFill = True
        '
        'OutProductsBindingSource
        '
        Me.OutProductsBindingSource.DataMember = "Out_Products"
        Me.OutProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Out_ProductsTableAdapter
        '
        Me.Out_ProductsTableAdapter.ClearBeforeFill = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'CreditnoteproductsBindingSource
        '
        Me.CreditnoteproductsBindingSource.DataMember = "Creditnote_products"
        Me.CreditnoteproductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Creditnote_productsTableAdapter
        '
        Me.Creditnote_productsTableAdapter.ClearBeforeFill = True
        '
        'cb_close_on_save
        '
        Me.cb_close_on_save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cb_close_on_save.AutoSize = True
        Me.cb_close_on_save.Checked = True
        Me.cb_close_on_save.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_close_on_save.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_close_on_save.Location = New System.Drawing.Point(315, 528)
        Me.cb_close_on_save.Name = "cb_close_on_save"
        Me.cb_close_on_save.Size = New System.Drawing.Size(116, 21)
        Me.cb_close_on_save.TabIndex = 165
        Me.cb_close_on_save.Tag = "<Close on save>"
        Me.cb_close_on_save.Text = "Close on save"
        Me.cb_close_on_save.UseVisualStyleBackColor = True
        '
        'ProductsTableAdapter
        '
        Me.ProductsTableAdapter.ClearBeforeFill = True
        '
        'ProductsBindingSource
        '
        Me.ProductsBindingSource.DataMember = "Products"
        Me.ProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'f86_Out_Invoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumTurquoise
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.cb_close_on_save)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Controls.Add(Me.Change_Button)
        Me.Controls.Add(Me.Save_btn)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "f86_Out_Invoice"
        Me.Tag = "<Create invoice>"
        Me.Text = "Create invoice"
        Me.TabControl1.ResumeLayout(False)
        Me.tab_general.ResumeLayout(False)
        Me.tab_general.PerformLayout()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Out_InvoiceNr_nud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_products.ResumeLayout(False)
        Me.tab_products.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.quick_add_gross, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.quick_add_tax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.quick_add_net, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.quick_add_quantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutCompleteProductsViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.nud_out_discount_percent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_out_discount_amount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_out_TaxRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Quantity_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_out_PricePerPiece, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_payment.ResumeLayout(False)
        Me.tab_payment.PerformLayout()
        CType(Me.PaymentTypesBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prepaid_amount_nud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_extra.ResumeLayout(False)
        Me.tab_extra.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.DiscountAmount_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountPercent_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BookyearsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutInvoiceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditnoteproductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
