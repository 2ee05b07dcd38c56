Partial Class f86_Order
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
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter()
        Me.CurrenciesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OrderBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.OrderTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.OrderTableAdapter()
        Me.OrderProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Order_ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Order_ProductsTableAdapter()
        Me.OrderCompleteProductsViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Order_CompleteProductsViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Order_CompleteProductsViewTableAdapter()
        Me.PaymentTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PaymentTypesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tab_general = New System.Windows.Forms.TabPage()
        Me.tab_products = New System.Windows.Forms.TabPage()
        Me.tab_payment = New System.Windows.Forms.TabPage()
        Me.tab_extra = New System.Windows.Forms.TabPage()
        Me.Currency_combo = New System.Windows.Forms.ComboBox()
        Me.Customer_combo = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CustomerCode_tb = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.OrderDate_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_Supplier = New System.Windows.Forms.Label()
        Me.ExpectedDeliveryDate_dtp = New System.Windows.Forms.DateTimePicker()
        Me.IsDelivered_cb = New System.Windows.Forms.CheckBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.theId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.theName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.eancode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.net_out_price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.out_tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.prod_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.in_prod_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.order_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.inv_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.in_quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.serial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.in_product_netprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.in_tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.in_prod_remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.manual = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.product_netinprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.product_in_tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.product_net_out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.product_out_tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.war_years = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.war_months = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.war_days = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nostockcount = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.AddExistingProduct_btn = New System.Windows.Forms.Button()
        Me.Totals_gb = New System.Windows.Forms.GroupBox()
        Me.TotalDiscount_tb = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.totalExclVat_tb = New System.Windows.Forms.TextBox()
        Me.totalInclVat_tb = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.totalVat_tb = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SubTotal_tb = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DeleteItem_btn = New System.Windows.Forms.Button()
        Me.AddExistingItem_btn = New System.Windows.Forms.Button()
        Me.AddNewItem_btn = New System.Windows.Forms.Button()
        Me.Cancel_btn = New System.Windows.Forms.Button()
        Me.Change_Button = New System.Windows.Forms.Button()
        Me.Save_btn = New System.Windows.Forms.Button()
        Me.CurrentCurrency_label_2 = New System.Windows.Forms.Label()
        Me.AdvancePayed_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PrepaidDate_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PrepaidPaymentType_combo = New System.Windows.Forms.ComboBox()
        Me.isPayed_cb = New System.Windows.Forms.CheckBox()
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
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderCompleteProductsViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tab_general.SuspendLayout()
        Me.tab_products.SuspendLayout()
        Me.tab_payment.SuspendLayout()
        Me.tab_extra.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Totals_gb.SuspendLayout()
        CType(Me.AdvancePayed_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DiscountAmount_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountPercent_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CustomersBindingSource
        '
        Me.CustomersBindingSource.DataMember = "Customers"
        Me.CustomersBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'CustomersTableAdapter
        '
        Me.CustomersTableAdapter.ClearBeforeFill = True
        '
        'CurrenciesBindingSource
        '
        Me.CurrenciesBindingSource.DataMember = "Currencies"
        Me.CurrenciesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'CurrenciesTableAdapter
        '
        Me.CurrenciesTableAdapter.ClearBeforeFill = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OrderBindingSource
        '
        Me.OrderBindingSource.DataMember = "Order"
        Me.OrderBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'OrderTableAdapter
        '
        Me.OrderTableAdapter.ClearBeforeFill = True
        '
        'OrderProductsBindingSource
        '
        Me.OrderProductsBindingSource.DataMember = "Order_Products"
        Me.OrderProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Order_ProductsTableAdapter
        '
        Me.Order_ProductsTableAdapter.ClearBeforeFill = True
        '
        'OrderCompleteProductsViewBindingSource
        '
        Me.OrderCompleteProductsViewBindingSource.DataMember = "Order_CompleteProductsView"
        Me.OrderCompleteProductsViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Order_CompleteProductsViewTableAdapter
        '
        Me.Order_CompleteProductsViewTableAdapter.ClearBeforeFill = True
        '
        'PaymentTypesBindingSource
        '
        Me.PaymentTypesBindingSource.DataMember = "PaymentTypes"
        Me.PaymentTypesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'PaymentTypesTableAdapter
        '
        Me.PaymentTypesTableAdapter.ClearBeforeFill = True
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
        Me.TabControl1.TabIndex = 1
        Me.TabControl1.Tag = "<Tab>"
        '
        'tab_general
        '
        Me.tab_general.AllowDrop = True
        Me.tab_general.BackColor = System.Drawing.Color.MediumTurquoise
        Me.tab_general.Controls.Add(Me.IsDelivered_cb)
        Me.tab_general.Controls.Add(Me.ExpectedDeliveryDate_dtp)
        Me.tab_general.Controls.Add(Me.Currency_combo)
        Me.tab_general.Controls.Add(Me.Customer_combo)
        Me.tab_general.Controls.Add(Me.Label6)
        Me.tab_general.Controls.Add(Me.Label9)
        Me.tab_general.Controls.Add(Me.CustomerCode_tb)
        Me.tab_general.Controls.Add(Me.Label14)
        Me.tab_general.Controls.Add(Me.Label13)
        Me.tab_general.Controls.Add(Me.OrderDate_dtp)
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
        'tab_products
        '
        Me.tab_products.AllowDrop = True
        Me.tab_products.BackColor = System.Drawing.Color.MediumTurquoise
        Me.tab_products.Controls.Add(Me.AddExistingProduct_btn)
        Me.tab_products.Controls.Add(Me.Totals_gb)
        Me.tab_products.Controls.Add(Me.DeleteItem_btn)
        Me.tab_products.Controls.Add(Me.AddExistingItem_btn)
        Me.tab_products.Controls.Add(Me.AddNewItem_btn)
        Me.tab_products.Controls.Add(Me.DataGridView1)
        Me.tab_products.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_products.Location = New System.Drawing.Point(4, 32)
        Me.tab_products.Name = "tab_products"
        Me.tab_products.Size = New System.Drawing.Size(752, 469)
        Me.tab_products.TabIndex = 2
        Me.tab_products.Tag = "<Products>"
        Me.tab_products.Text = "Products"
        Me.tab_products.UseVisualStyleBackColor = True
        '
        'tab_payment
        '
        Me.tab_payment.AllowDrop = True
        Me.tab_payment.BackColor = System.Drawing.Color.MediumTurquoise
        Me.tab_payment.Controls.Add(Me.PrepaidDate_dtp)
        Me.tab_payment.Controls.Add(Me.Label18)
        Me.tab_payment.Controls.Add(Me.PrepaidPaymentType_combo)
        Me.tab_payment.Controls.Add(Me.isPayed_cb)
        Me.tab_payment.Controls.Add(Me.CurrentCurrency_label_2)
        Me.tab_payment.Controls.Add(Me.AdvancePayed_nud)
        Me.tab_payment.Controls.Add(Me.Label5)
        Me.tab_payment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_payment.Location = New System.Drawing.Point(4, 32)
        Me.tab_payment.Name = "tab_payment"
        Me.tab_payment.Size = New System.Drawing.Size(752, 469)
        Me.tab_payment.TabIndex = 3
        Me.tab_payment.Tag = "<Payment>"
        Me.tab_payment.Text = "Payment"
        Me.tab_payment.UseVisualStyleBackColor = True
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
        Me.Currency_combo.TabIndex = 15
        Me.Currency_combo.ValueMember = "id"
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
        Me.Customer_combo.TabIndex = 5
        Me.Customer_combo.ValueMember = "id"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(149, 20)
        Me.Label6.TabIndex = 55
        Me.Label6.Tag = "<Expected delivery>"
        Me.Label6.Text = "Expected delivery"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(11, 235)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 20)
        Me.Label9.TabIndex = 53
        Me.Label9.Tag = "<Currency>"
        Me.Label9.Text = "Currency"
        '
        'CustomerCode_tb
        '
        Me.CustomerCode_tb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CustomerCode_tb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CustomerCode_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerCode_tb.Location = New System.Drawing.Point(252, 82)
        Me.CustomerCode_tb.Name = "CustomerCode_tb"
        Me.CustomerCode_tb.Size = New System.Drawing.Size(450, 26)
        Me.CustomerCode_tb.TabIndex = 7
        Me.CustomerCode_tb.Tag = "<ignore>"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(31, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 13)
        Me.Label14.TabIndex = 49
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
        Me.Label13.TabIndex = 48
        Me.Label13.Tag = "<Customer code>"
        Me.Label13.Text = "Customer code"
        '
        'OrderDate_dtp
        '
        Me.OrderDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrderDate_dtp.Location = New System.Drawing.Point(252, 114)
        Me.OrderDate_dtp.Name = "OrderDate_dtp"
        Me.OrderDate_dtp.Size = New System.Drawing.Size(450, 26)
        Me.OrderDate_dtp.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 20)
        Me.Label2.TabIndex = 44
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
        Me.lbl_Supplier.TabIndex = 43
        Me.lbl_Supplier.Tag = "<Select customer>"
        Me.lbl_Supplier.Text = "Select customer"
        '
        'ExpectedDeliveryDate_dtp
        '
        Me.ExpectedDeliveryDate_dtp.CustomFormat = "dddd dd MMMM yyyy,  HH:mm"
        Me.ExpectedDeliveryDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ExpectedDeliveryDate_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ExpectedDeliveryDate_dtp.Location = New System.Drawing.Point(252, 146)
        Me.ExpectedDeliveryDate_dtp.Name = "ExpectedDeliveryDate_dtp"
        Me.ExpectedDeliveryDate_dtp.Size = New System.Drawing.Size(450, 26)
        Me.ExpectedDeliveryDate_dtp.TabIndex = 11
        '
        'IsDelivered_cb
        '
        Me.IsDelivered_cb.AutoSize = True
        Me.IsDelivered_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.IsDelivered_cb.Location = New System.Drawing.Point(18, 192)
        Me.IsDelivered_cb.Name = "IsDelivered_cb"
        Me.IsDelivered_cb.Size = New System.Drawing.Size(128, 24)
        Me.IsDelivered_cb.TabIndex = 13
        Me.IsDelivered_cb.Tag = "<     Is delivered>"
        Me.IsDelivered_cb.Text = "     Is delivered"
        Me.IsDelivered_cb.UseVisualStyleBackColor = True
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.theId, Me.theName, Me.code, Me.eancode, Me.description, Me.quantity, Me.net_out_price, Me.out_tax, Me.remark, Me.prod_id, Me.in_prod_id, Me.order_id, Me.inv_id, Me.in_quantity, Me.serial, Me.in_product_netprice, Me.in_tax, Me.in_prod_remark, Me.manual, Me.product_netinprice, Me.product_in_tax, Me.product_net_out, Me.product_out_tax, Me.war_years, Me.war_months, Me.war_days, Me.nostockcount})
        Me.DataGridView1.DataSource = Me.OrderCompleteProductsViewBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(746, 277)
        Me.DataGridView1.TabIndex = 38
        '
        'theId
        '
        Me.theId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.theId.DataPropertyName = "id"
        Me.theId.FillWeight = 30.0!
        Me.theId.HeaderText = "id"
        Me.theId.Name = "theId"
        Me.theId.ReadOnly = True
        Me.theId.Visible = False
        '
        'theName
        '
        Me.theName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.theName.DataPropertyName = "name"
        Me.theName.FillWeight = 60.0!
        Me.theName.HeaderText = "name"
        Me.theName.Name = "theName"
        Me.theName.ReadOnly = True
        '
        'code
        '
        Me.code.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.code.DataPropertyName = "code"
        Me.code.FillWeight = 60.0!
        Me.code.HeaderText = "product code"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        '
        'eancode
        '
        Me.eancode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.eancode.DataPropertyName = "eancode"
        Me.eancode.FillWeight = 50.0!
        Me.eancode.HeaderText = "ean code"
        Me.eancode.Name = "eancode"
        Me.eancode.ReadOnly = True
        '
        'description
        '
        Me.description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.description.DataPropertyName = "description"
        Me.description.HeaderText = "description"
        Me.description.Name = "description"
        Me.description.ReadOnly = True
        '
        'quantity
        '
        Me.quantity.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.quantity.DataPropertyName = "quantity"
        Me.quantity.FillWeight = 30.0!
        Me.quantity.HeaderText = "quantity"
        Me.quantity.Name = "quantity"
        Me.quantity.ReadOnly = True
        '
        'net_out_price
        '
        Me.net_out_price.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.net_out_price.DataPropertyName = "net_out_price"
        Me.net_out_price.FillWeight = 40.0!
        Me.net_out_price.HeaderText = "net out price"
        Me.net_out_price.Name = "net_out_price"
        Me.net_out_price.ReadOnly = True
        '
        'out_tax
        '
        Me.out_tax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.out_tax.DataPropertyName = "out_tax"
        Me.out_tax.FillWeight = 30.0!
        Me.out_tax.HeaderText = "out_tax"
        Me.out_tax.Name = "out_tax"
        Me.out_tax.ReadOnly = True
        '
        'remark
        '
        Me.remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.remark.DataPropertyName = "remark"
        Me.remark.HeaderText = "remark"
        Me.remark.Name = "remark"
        Me.remark.ReadOnly = True
        '
        'prod_id
        '
        Me.prod_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.prod_id.DataPropertyName = "prod_id"
        Me.prod_id.FillWeight = 30.0!
        Me.prod_id.HeaderText = "prod_id"
        Me.prod_id.Name = "prod_id"
        Me.prod_id.ReadOnly = True
        Me.prod_id.Visible = False
        '
        'in_prod_id
        '
        Me.in_prod_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.in_prod_id.DataPropertyName = "in_prod_id"
        Me.in_prod_id.FillWeight = 30.0!
        Me.in_prod_id.HeaderText = "in_prod_id"
        Me.in_prod_id.Name = "in_prod_id"
        Me.in_prod_id.ReadOnly = True
        Me.in_prod_id.Visible = False
        '
        'order_id
        '
        Me.order_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.order_id.DataPropertyName = "order_id"
        Me.order_id.FillWeight = 30.0!
        Me.order_id.HeaderText = "order_id"
        Me.order_id.Name = "order_id"
        Me.order_id.ReadOnly = True
        Me.order_id.Visible = False
        '
        'inv_id
        '
        Me.inv_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.inv_id.DataPropertyName = "inv_id"
        Me.inv_id.FillWeight = 30.0!
        Me.inv_id.HeaderText = "inv_id"
        Me.inv_id.Name = "inv_id"
        Me.inv_id.ReadOnly = True
        Me.inv_id.Visible = False
        '
        'in_quantity
        '
        Me.in_quantity.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.in_quantity.DataPropertyName = "in_quantity"
        Me.in_quantity.HeaderText = "in_quantity"
        Me.in_quantity.Name = "in_quantity"
        Me.in_quantity.ReadOnly = True
        Me.in_quantity.Visible = False
        '
        'serial
        '
        Me.serial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.serial.DataPropertyName = "serial"
        Me.serial.FillWeight = 50.0!
        Me.serial.HeaderText = "serial"
        Me.serial.Name = "serial"
        Me.serial.ReadOnly = True
        Me.serial.Visible = False
        '
        'in_product_netprice
        '
        Me.in_product_netprice.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.in_product_netprice.DataPropertyName = "in_product_netprice"
        Me.in_product_netprice.FillWeight = 40.0!
        Me.in_product_netprice.HeaderText = "in_product_netprice"
        Me.in_product_netprice.Name = "in_product_netprice"
        Me.in_product_netprice.ReadOnly = True
        Me.in_product_netprice.Visible = False
        '
        'in_tax
        '
        Me.in_tax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.in_tax.DataPropertyName = "in_tax"
        Me.in_tax.FillWeight = 30.0!
        Me.in_tax.HeaderText = "in_tax"
        Me.in_tax.Name = "in_tax"
        Me.in_tax.ReadOnly = True
        Me.in_tax.Visible = False
        '
        'in_prod_remark
        '
        Me.in_prod_remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.in_prod_remark.DataPropertyName = "in_prod_remark"
        Me.in_prod_remark.HeaderText = "in_prod_remark"
        Me.in_prod_remark.Name = "in_prod_remark"
        Me.in_prod_remark.ReadOnly = True
        Me.in_prod_remark.Visible = False
        '
        'manual
        '
        Me.manual.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.manual.DataPropertyName = "manual"
        Me.manual.FillWeight = 20.0!
        Me.manual.HeaderText = "manual"
        Me.manual.Name = "manual"
        Me.manual.ReadOnly = True
        Me.manual.Visible = False
        '
        'product_netinprice
        '
        Me.product_netinprice.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.product_netinprice.DataPropertyName = "product_netinprice"
        Me.product_netinprice.FillWeight = 40.0!
        Me.product_netinprice.HeaderText = "product_netinprice"
        Me.product_netinprice.Name = "product_netinprice"
        Me.product_netinprice.ReadOnly = True
        Me.product_netinprice.Visible = False
        '
        'product_in_tax
        '
        Me.product_in_tax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.product_in_tax.DataPropertyName = "product_in_tax"
        Me.product_in_tax.FillWeight = 30.0!
        Me.product_in_tax.HeaderText = "product_in_tax"
        Me.product_in_tax.Name = "product_in_tax"
        Me.product_in_tax.ReadOnly = True
        Me.product_in_tax.Visible = False
        '
        'product_net_out
        '
        Me.product_net_out.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.product_net_out.DataPropertyName = "product_net_out"
        Me.product_net_out.FillWeight = 40.0!
        Me.product_net_out.HeaderText = "product_net_out"
        Me.product_net_out.Name = "product_net_out"
        Me.product_net_out.ReadOnly = True
        Me.product_net_out.Visible = False
        '
        'product_out_tax
        '
        Me.product_out_tax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.product_out_tax.DataPropertyName = "product_out_tax"
        Me.product_out_tax.FillWeight = 30.0!
        Me.product_out_tax.HeaderText = "product_out_tax"
        Me.product_out_tax.Name = "product_out_tax"
        Me.product_out_tax.ReadOnly = True
        Me.product_out_tax.Visible = False
        '
        'war_years
        '
        Me.war_years.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.war_years.DataPropertyName = "war_years"
        Me.war_years.FillWeight = 30.0!
        Me.war_years.HeaderText = "war_years"
        Me.war_years.Name = "war_years"
        Me.war_years.ReadOnly = True
        Me.war_years.Visible = False
        '
        'war_months
        '
        Me.war_months.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.war_months.DataPropertyName = "war_months"
        Me.war_months.FillWeight = 30.0!
        Me.war_months.HeaderText = "war_months"
        Me.war_months.Name = "war_months"
        Me.war_months.ReadOnly = True
        Me.war_months.Visible = False
        '
        'war_days
        '
        Me.war_days.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.war_days.DataPropertyName = "war_days"
        Me.war_days.FillWeight = 30.0!
        Me.war_days.HeaderText = "war_days"
        Me.war_days.Name = "war_days"
        Me.war_days.ReadOnly = True
        Me.war_days.Visible = False
        '
        'nostockcount
        '
        Me.nostockcount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.nostockcount.DataPropertyName = "nostockcount"
        Me.nostockcount.FillWeight = 30.0!
        Me.nostockcount.HeaderText = "nostockcount"
        Me.nostockcount.Name = "nostockcount"
        Me.nostockcount.ReadOnly = True
        Me.nostockcount.Visible = False
        '
        'AddExistingProduct_btn
        '
        Me.AddExistingProduct_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddExistingProduct_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddExistingProduct_btn.Image = Global.SimplyFact.My.Resources.Resources.Stuff_1
        Me.AddExistingProduct_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddExistingProduct_btn.Location = New System.Drawing.Point(260, 287)
        Me.AddExistingProduct_btn.Name = "AddExistingProduct_btn"
        Me.AddExistingProduct_btn.Size = New System.Drawing.Size(240, 31)
        Me.AddExistingProduct_btn.TabIndex = 89
        Me.AddExistingProduct_btn.Tag = "<Add existing product>"
        Me.AddExistingProduct_btn.Text = "Add existing product"
        Me.AddExistingProduct_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AddExistingProduct_btn.UseVisualStyleBackColor = True
        '
        'Totals_gb
        '
        Me.Totals_gb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Totals_gb.Controls.Add(Me.TotalDiscount_tb)
        Me.Totals_gb.Controls.Add(Me.Label4)
        Me.Totals_gb.Controls.Add(Me.totalExclVat_tb)
        Me.Totals_gb.Controls.Add(Me.totalInclVat_tb)
        Me.Totals_gb.Controls.Add(Me.Label16)
        Me.Totals_gb.Controls.Add(Me.totalVat_tb)
        Me.Totals_gb.Controls.Add(Me.Label17)
        Me.Totals_gb.Controls.Add(Me.Label8)
        Me.Totals_gb.Controls.Add(Me.SubTotal_tb)
        Me.Totals_gb.Controls.Add(Me.Label7)
        Me.Totals_gb.Location = New System.Drawing.Point(7, 361)
        Me.Totals_gb.Name = "Totals_gb"
        Me.Totals_gb.Size = New System.Drawing.Size(739, 100)
        Me.Totals_gb.TabIndex = 88
        Me.Totals_gb.TabStop = False
        Me.Totals_gb.Tag = "<Totals>"
        Me.Totals_gb.Text = "Totals"
        '
        'TotalDiscount_tb
        '
        Me.TotalDiscount_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalDiscount_tb.Enabled = False
        Me.TotalDiscount_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.TotalDiscount_tb.Location = New System.Drawing.Point(609, 22)
        Me.TotalDiscount_tb.Name = "TotalDiscount_tb"
        Me.TotalDiscount_tb.ReadOnly = True
        Me.TotalDiscount_tb.Size = New System.Drawing.Size(110, 20)
        Me.TotalDiscount_tb.TabIndex = 73
        Me.TotalDiscount_tb.Tag = "<ignore>"
        Me.TotalDiscount_tb.Text = "0"
        Me.TotalDiscount_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(14, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 70
        Me.Label4.Tag = "<Total excl vat>"
        Me.Label4.Text = "Total excl vat"
        '
        'totalExclVat_tb
        '
        Me.totalExclVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalExclVat_tb.Enabled = False
        Me.totalExclVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.totalExclVat_tb.Location = New System.Drawing.Point(191, 22)
        Me.totalExclVat_tb.Name = "totalExclVat_tb"
        Me.totalExclVat_tb.ReadOnly = True
        Me.totalExclVat_tb.Size = New System.Drawing.Size(110, 20)
        Me.totalExclVat_tb.TabIndex = 71
        Me.totalExclVat_tb.Tag = "<ignore>"
        Me.totalExclVat_tb.Text = "0"
        Me.totalExclVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'totalInclVat_tb
        '
        Me.totalInclVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalInclVat_tb.Enabled = False
        Me.totalInclVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.totalInclVat_tb.Location = New System.Drawing.Point(609, 74)
        Me.totalInclVat_tb.Name = "totalInclVat_tb"
        Me.totalInclVat_tb.ReadOnly = True
        Me.totalInclVat_tb.Size = New System.Drawing.Size(110, 20)
        Me.totalInclVat_tb.TabIndex = 79
        Me.totalInclVat_tb.Tag = "<ignore>"
        Me.totalInclVat_tb.Text = "0"
        Me.totalInclVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(457, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 13)
        Me.Label16.TabIndex = 72
        Me.Label16.Tag = "<Discount>"
        Me.Label16.Text = "Discount"
        '
        'totalVat_tb
        '
        Me.totalVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalVat_tb.Enabled = False
        Me.totalVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.totalVat_tb.Location = New System.Drawing.Point(191, 74)
        Me.totalVat_tb.Name = "totalVat_tb"
        Me.totalVat_tb.ReadOnly = True
        Me.totalVat_tb.Size = New System.Drawing.Size(110, 20)
        Me.totalVat_tb.TabIndex = 78
        Me.totalVat_tb.Tag = "<ignore>"
        Me.totalVat_tb.Text = "0"
        Me.totalVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.Location = New System.Drawing.Point(457, 51)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(54, 13)
        Me.Label17.TabIndex = 74
        Me.Label17.Tag = "<Subtotal>"
        Me.Label17.Text = "Subtotal"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(457, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 13)
        Me.Label8.TabIndex = 77
        Me.Label8.Tag = "<Total incl vat>"
        Me.Label8.Text = "Total incl vat"
        '
        'SubTotal_tb
        '
        Me.SubTotal_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubTotal_tb.Enabled = False
        Me.SubTotal_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.SubTotal_tb.Location = New System.Drawing.Point(609, 48)
        Me.SubTotal_tb.Name = "SubTotal_tb"
        Me.SubTotal_tb.ReadOnly = True
        Me.SubTotal_tb.Size = New System.Drawing.Size(110, 20)
        Me.SubTotal_tb.TabIndex = 75
        Me.SubTotal_tb.Tag = "<ignore>"
        Me.SubTotal_tb.Text = "0"
        Me.SubTotal_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(14, 77)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 76
        Me.Label7.Tag = "<Total vat>"
        Me.Label7.Text = "Total vat"
        '
        'DeleteItem_btn
        '
        Me.DeleteItem_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DeleteItem_btn.BackColor = System.Drawing.Color.Red
        Me.DeleteItem_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteItem_btn.ForeColor = System.Drawing.Color.White
        Me.DeleteItem_btn.Image = Global.SimplyFact.My.Resources.Resources.ErrorCircle
        Me.DeleteItem_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DeleteItem_btn.Location = New System.Drawing.Point(596, 324)
        Me.DeleteItem_btn.Name = "DeleteItem_btn"
        Me.DeleteItem_btn.Size = New System.Drawing.Size(150, 31)
        Me.DeleteItem_btn.TabIndex = 87
        Me.DeleteItem_btn.Tag = "<Remove>"
        Me.DeleteItem_btn.Text = "Remove"
        Me.DeleteItem_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DeleteItem_btn.UseVisualStyleBackColor = False
        '
        'AddExistingItem_btn
        '
        Me.AddExistingItem_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddExistingItem_btn.BackColor = System.Drawing.Color.GreenYellow
        Me.AddExistingItem_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddExistingItem_btn.Image = Global.SimplyFact.My.Resources.Resources.Search
        Me.AddExistingItem_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddExistingItem_btn.Location = New System.Drawing.Point(14, 286)
        Me.AddExistingItem_btn.Name = "AddExistingItem_btn"
        Me.AddExistingItem_btn.Size = New System.Drawing.Size(240, 31)
        Me.AddExistingItem_btn.TabIndex = 86
        Me.AddExistingItem_btn.Tag = "<Add existing item>"
        Me.AddExistingItem_btn.Text = "Add existing item"
        Me.AddExistingItem_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AddExistingItem_btn.UseVisualStyleBackColor = False
        '
        'AddNewItem_btn
        '
        Me.AddNewItem_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddNewItem_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddNewItem_btn.Image = Global.SimplyFact.My.Resources.Resources.Folder_Yellow_Documents
        Me.AddNewItem_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddNewItem_btn.Location = New System.Drawing.Point(506, 287)
        Me.AddNewItem_btn.Name = "AddNewItem_btn"
        Me.AddNewItem_btn.Size = New System.Drawing.Size(240, 31)
        Me.AddNewItem_btn.TabIndex = 85
        Me.AddNewItem_btn.Tag = "<Add new item>"
        Me.AddNewItem_btn.Text = "Add new item"
        Me.AddNewItem_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AddNewItem_btn.UseVisualStyleBackColor = True
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cancel_btn.BackColor = System.Drawing.Color.Red
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_btn.ForeColor = System.Drawing.Color.White
        Me.Cancel_btn.Image = Global.SimplyFact.My.Resources.Resources.ErrorCircle
        Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_btn.Location = New System.Drawing.Point(17, 523)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(150, 31)
        Me.Cancel_btn.TabIndex = 170
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_btn.UseVisualStyleBackColor = False
        '
        'Change_Button
        '
        Me.Change_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Change_Button.BackColor = System.Drawing.Color.GreenYellow
        Me.Change_Button.Enabled = False
        Me.Change_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change_Button.Image = Global.SimplyFact.My.Resources.Resources.APP11V
        Me.Change_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Change_Button.Location = New System.Drawing.Point(462, 523)
        Me.Change_Button.Name = "Change_Button"
        Me.Change_Button.Size = New System.Drawing.Size(150, 31)
        Me.Change_Button.TabIndex = 169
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
        Me.Save_btn.Image = Global.SimplyFact.My.Resources.Resources.OKShield
        Me.Save_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_btn.Location = New System.Drawing.Point(618, 523)
        Me.Save_btn.Name = "Save_btn"
        Me.Save_btn.Size = New System.Drawing.Size(150, 31)
        Me.Save_btn.TabIndex = 168
        Me.Save_btn.Tag = "<Save>"
        Me.Save_btn.Text = "Save"
        Me.Save_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Save_btn.UseVisualStyleBackColor = False
        '
        'CurrentCurrency_label_2
        '
        Me.CurrentCurrency_label_2.AutoSize = True
        Me.CurrentCurrency_label_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.CurrentCurrency_label_2.Location = New System.Drawing.Point(350, 35)
        Me.CurrentCurrency_label_2.Name = "CurrentCurrency_label_2"
        Me.CurrentCurrency_label_2.Size = New System.Drawing.Size(72, 20)
        Me.CurrentCurrency_label_2.TabIndex = 31
        Me.CurrentCurrency_label_2.Tag = "<Currency>"
        Me.CurrentCurrency_label_2.Text = "Currency"
        '
        'AdvancePayed_nud
        '
        Me.AdvancePayed_nud.DecimalPlaces = 4
        Me.AdvancePayed_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.AdvancePayed_nud.Location = New System.Drawing.Point(231, 33)
        Me.AdvancePayed_nud.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.AdvancePayed_nud.Name = "AdvancePayed_nud"
        Me.AdvancePayed_nud.Size = New System.Drawing.Size(113, 26)
        Me.AdvancePayed_nud.TabIndex = 30
        Me.AdvancePayed_nud.Tag = "<ignore>"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label5.Location = New System.Drawing.Point(26, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 20)
        Me.Label5.TabIndex = 29
        Me.Label5.Tag = "<To pay in advance>"
        Me.Label5.Text = "To pay in advance"
        '
        'PrepaidDate_dtp
        '
        Me.PrepaidDate_dtp.Enabled = False
        Me.PrepaidDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.PrepaidDate_dtp.Location = New System.Drawing.Point(231, 82)
        Me.PrepaidDate_dtp.Name = "PrepaidDate_dtp"
        Me.PrepaidDate_dtp.Size = New System.Drawing.Size(294, 26)
        Me.PrepaidDate_dtp.TabIndex = 36
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label18.Location = New System.Drawing.Point(26, 117)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(105, 20)
        Me.Label18.TabIndex = 35
        Me.Label18.Tag = "<Payment type>"
        Me.Label18.Text = "Payment type"
        '
        'PrepaidPaymentType_combo
        '
        Me.PrepaidPaymentType_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PrepaidPaymentType_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PrepaidPaymentType_combo.DataSource = Me.PaymentTypesBindingSource
        Me.PrepaidPaymentType_combo.DisplayMember = "name"
        Me.PrepaidPaymentType_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PrepaidPaymentType_combo.Enabled = False
        Me.PrepaidPaymentType_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.PrepaidPaymentType_combo.FormattingEnabled = True
        Me.PrepaidPaymentType_combo.Location = New System.Drawing.Point(231, 114)
        Me.PrepaidPaymentType_combo.Name = "PrepaidPaymentType_combo"
        Me.PrepaidPaymentType_combo.Size = New System.Drawing.Size(294, 28)
        Me.PrepaidPaymentType_combo.TabIndex = 34
        Me.PrepaidPaymentType_combo.ValueMember = "id"
        '
        'isPayed_cb
        '
        Me.isPayed_cb.AutoSize = True
        Me.isPayed_cb.Enabled = False
        Me.isPayed_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.isPayed_cb.Location = New System.Drawing.Point(29, 86)
        Me.isPayed_cb.Name = "isPayed_cb"
        Me.isPayed_cb.Size = New System.Drawing.Size(123, 24)
        Me.isPayed_cb.TabIndex = 33
        Me.isPayed_cb.Tag = "<prepay payed>"
        Me.isPayed_cb.Text = "prepay payed"
        Me.isPayed_cb.UseVisualStyleBackColor = True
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
        Me.GroupBox5.TabIndex = 79
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Tag = "<Attachment(s)>"
        Me.GroupBox5.Text = "Attachment(s)"
        '
        'AttEdit_btn
        '
        Me.AttEdit_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AttEdit_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AttEdit_btn.Image = Global.SimplyFact.My.Resources.Resources.Search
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
        Me.Delete_Btn.Image = Global.SimplyFact.My.Resources.Resources.ErrorCircle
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
        Me.AttBrowse_btn.Image = Global.SimplyFact.My.Resources.Resources.FolderYellow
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
        Me.AttScanItem_btn.Image = Global.SimplyFact.My.Resources.Resources.Scanner_1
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
        Me.UseRemark_cb.TabIndex = 78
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
        Me.Remark_tb.TabIndex = 77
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
        Me.NoDiscount_rb.TabIndex = 76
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
        Me.Label15.TabIndex = 75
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
        Me.CurrentCurrency_label.TabIndex = 74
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
        Me.Label12.TabIndex = 73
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
        Me.IsTaxFree_cb.TabIndex = 72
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
        Me.DiscountAmount_rb.TabIndex = 71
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
        Me.DiscountAmount_nud.TabIndex = 70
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
        Me.Label11.TabIndex = 69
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
        Me.DiscountPercent_rb.TabIndex = 68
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
        Me.DiscountPercent_nud.TabIndex = 67
        Me.DiscountPercent_nud.Tag = "<ignore>"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(65, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 20)
        Me.Label10.TabIndex = 66
        Me.Label10.Tag = "<Discount percent>"
        Me.Label10.Text = "Discount percent"
        '
        'f86_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumTurquoise
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Controls.Add(Me.Change_Button)
        Me.Controls.Add(Me.Save_btn)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "f86_Order"
        Me.Text = "f86_Order"
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderCompleteProductsViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tab_general.ResumeLayout(False)
        Me.tab_general.PerformLayout()
        Me.tab_products.ResumeLayout(False)
        Me.tab_payment.ResumeLayout(False)
        Me.tab_payment.PerformLayout()
        Me.tab_extra.ResumeLayout(False)
        Me.tab_extra.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Totals_gb.ResumeLayout(False)
        Me.Totals_gb.PerformLayout()
        CType(Me.AdvancePayed_nud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.DiscountAmount_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountPercent_nud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
