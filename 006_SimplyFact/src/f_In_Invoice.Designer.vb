Partial Class f_In_Invoice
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_In_Invoice))
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.Paste_btn = New System.Windows.Forms.Button()
		Me.In_InvoiceNr_nud = New System.Windows.Forms.NumericUpDown()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.InvoiceDate_dtp = New System.Windows.Forms.DateTimePicker()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.lbl_Supplier = New System.Windows.Forms.Label()
		Me.Supplier_combo = New System.Windows.Forms.ComboBox()
		Me.SuppliersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Currency_combo = New System.Windows.Forms.ComboBox()
		Me.CurrenciesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.SimplyfactDBDataSet1 = New ZensaTo.simplyfactDBDataSet()
		Me.InvoiceExpirationDate_dtp = New System.Windows.Forms.DateTimePicker()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.PaymentType_combo = New System.Windows.Forms.ComboBox()
		Me.PaymentTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.InvoicePaymentDate_dtp = New System.Windows.Forms.DateTimePicker()
		Me.IsPayed_cb = New System.Windows.Forms.CheckBox()
		Me.GroupBox3 = New System.Windows.Forms.GroupBox()
		Me.GroupBox6 = New System.Windows.Forms.GroupBox()
		Me.SplitToSerial_btn = New System.Windows.Forms.Button()
		Me.in_serial_tb = New System.Windows.Forms.TextBox()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.ChangeDetails_button = New System.Windows.Forms.Button()
		Me.Label18 = New System.Windows.Forms.Label()
		Me.nud_in_TaxRate = New System.Windows.Forms.NumericUpDown()
		Me.Label19 = New System.Windows.Forms.Label()
		Me.Label20 = New System.Windows.Forms.Label()
		Me.Quantity_nud = New System.Windows.Forms.NumericUpDown()
		Me.nud_in_PricePerPiece = New System.Windows.Forms.NumericUpDown()
		Me.SubTotal_tb = New System.Windows.Forms.TextBox()
		Me.Label17 = New System.Windows.Forms.Label()
		Me.TotalDiscount_tb = New System.Windows.Forms.TextBox()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.totalInclVat_tb = New System.Windows.Forms.TextBox()
		Me.totalVat_tb = New System.Windows.Forms.TextBox()
		Me.totalExclVat_tb = New System.Windows.Forms.TextBox()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.DeleteItem_btn = New System.Windows.Forms.Button()
		Me.DataGridView1 = New System.Windows.Forms.DataGridView()
		Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.eancode = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.thename = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.prod_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.inv_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.serial = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.net_in_price = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.in_tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.manual = New System.Windows.Forms.DataGridViewCheckBoxColumn()
		Me.description = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.netoutprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.outtaxrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.InCompleteProductsViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.AddExistingItem_btn = New System.Windows.Forms.Button()
		Me.AddNewItem_btn = New System.Windows.Forms.Button()
		Me.PaymentTypesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter()
		Me.SuppliersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SuppliersTableAdapter()
		Me.InCompleteProductsViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.InCompleteProductsViewTableAdapter()
		Me.InProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.In_ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter()
		Me.GroupBox4 = New System.Windows.Forms.GroupBox()
		Me.AttEdit_btn = New System.Windows.Forms.Button()
		Me.Delete_Btn = New System.Windows.Forms.Button()
		Me.ListBox1 = New System.Windows.Forms.ListBox()
		Me.AttBrowse_btn = New System.Windows.Forms.Button()
		Me.AttScanItem_btn = New System.Windows.Forms.Button()
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.Save_btn = New System.Windows.Forms.Button()
		Me.Cancel_btn = New System.Windows.Forms.Button()
		Me.InInvoiceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.In_InvoiceTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.In_InvoiceTableAdapter()
		Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter()
		Me.OutProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.Out_ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter()
		Me.Change_Button = New System.Windows.Forms.Button()
		Me.GroupBox5 = New System.Windows.Forms.GroupBox()
		Me.NoDiscount_rb = New System.Windows.Forms.RadioButton()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.UseRemark_cb = New System.Windows.Forms.CheckBox()
		Me.Remark_tb = New System.Windows.Forms.TextBox()
		Me.CurrentCurrency_label = New System.Windows.Forms.Label()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.IsTaxFree_cb = New System.Windows.Forms.CheckBox()
		Me.DiscountAmount_rb = New System.Windows.Forms.RadioButton()
		Me.DiscountAmount_nud = New System.Windows.Forms.NumericUpDown()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.DiscountPercent_rb = New System.Windows.Forms.RadioButton()
		Me.DiscountPercent_nud = New System.Windows.Forms.NumericUpDown()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.GroupBox1.SuspendLayout()
		CType(Me.In_InvoiceNr_nud, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SuppliersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox2.SuspendLayout()
		CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SimplyfactDBDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox3.SuspendLayout()
		Me.GroupBox6.SuspendLayout()
		CType(Me.nud_in_TaxRate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Quantity_nud, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nud_in_PricePerPiece, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.InCompleteProductsViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.InProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox4.SuspendLayout()
		CType(Me.InInvoiceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.OutProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox5.SuspendLayout()
		CType(Me.DiscountAmount_nud, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DiscountPercent_nud, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.Paste_btn)
		Me.GroupBox1.Controls.Add(Me.In_InvoiceNr_nud)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Controls.Add(Me.InvoiceDate_dtp)
		Me.GroupBox1.Controls.Add(Me.Label2)
		Me.GroupBox1.Controls.Add(Me.lbl_Supplier)
		Me.GroupBox1.Controls.Add(Me.Supplier_combo)
		Me.GroupBox1.Location = New System.Drawing.Point(15, 12)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(470, 144)
		Me.GroupBox1.TabIndex = 4
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Tag = "<General>"
		Me.GroupBox1.Text = "General"
		'
		'Paste_btn
		'
		Me.Paste_btn.Image = My.Resources.Resources.RAM
		Me.Paste_btn.Location = New System.Drawing.Point(346, 55)
		Me.Paste_btn.Name = "Paste_btn"
		Me.Paste_btn.Size = New System.Drawing.Size(31, 23)
		Me.Paste_btn.TabIndex = 17
		Me.Paste_btn.Tag = "<ignore>"
		Me.Paste_btn.UseVisualStyleBackColor = True
		'
		'In_InvoiceNr_nud
		'
		Me.In_InvoiceNr_nud.AllowDrop = True
		Me.In_InvoiceNr_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.In_InvoiceNr_nud.Location = New System.Drawing.Point(161, 55)
		Me.In_InvoiceNr_nud.Maximum = New Decimal(New Integer() {1661992959, 1808227885, 5, 0})
		Me.In_InvoiceNr_nud.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.In_InvoiceNr_nud.Name = "In_InvoiceNr_nud"
		Me.In_InvoiceNr_nud.Size = New System.Drawing.Size(176, 23)
		Me.In_InvoiceNr_nud.TabIndex = 12
		Me.In_InvoiceNr_nud.Tag = "<ignore>"
		Me.In_InvoiceNr_nud.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(19, 57)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(79, 17)
		Me.Label3.TabIndex = 11
		Me.Label3.Tag = "<Invoice nr>"
		Me.Label3.Text = "Invoice nr"
		'
		'InvoiceDate_dtp
		'
		Me.InvoiceDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.InvoiceDate_dtp.Location = New System.Drawing.Point(161, 84)
		Me.InvoiceDate_dtp.Name = "InvoiceDate_dtp"
		Me.InvoiceDate_dtp.Size = New System.Drawing.Size(294, 23)
		Me.InvoiceDate_dtp.TabIndex = 10
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(19, 89)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(42, 17)
		Me.Label2.TabIndex = 8
		Me.Label2.Tag = "<Date>"
		Me.Label2.Text = "Date"
		'
		'lbl_Supplier
		'
		Me.lbl_Supplier.AutoSize = True
		Me.lbl_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Supplier.Location = New System.Drawing.Point(19, 27)
		Me.lbl_Supplier.Name = "lbl_Supplier"
		Me.lbl_Supplier.Size = New System.Drawing.Size(68, 17)
		Me.lbl_Supplier.TabIndex = 7
		Me.lbl_Supplier.Tag = "<Supplier>"
		Me.lbl_Supplier.Text = "Supplier"
		'
		'Supplier_combo
		'
		Me.Supplier_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
		Me.Supplier_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
		Me.Supplier_combo.DataSource = Me.SuppliersBindingSource
		Me.Supplier_combo.DisplayMember = "name"
		Me.Supplier_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Supplier_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Supplier_combo.FormattingEnabled = True
		Me.Supplier_combo.Location = New System.Drawing.Point(161, 24)
		Me.Supplier_combo.Name = "Supplier_combo"
		Me.Supplier_combo.Size = New System.Drawing.Size(294, 24)
		Me.Supplier_combo.TabIndex = 0
		Me.Supplier_combo.ValueMember = "id"
		'
		'SuppliersBindingSource
		'
		Me.SuppliersBindingSource.DataMember = "Suppliers"
		Me.SuppliersBindingSource.DataSource = Me.SimplyfactDBDataSet
		'
		'SimplyfactDBDataSet
		'
		Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
		Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
		Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.Label9)
		Me.GroupBox2.Controls.Add(Me.Currency_combo)
		Me.GroupBox2.Controls.Add(Me.InvoiceExpirationDate_dtp)
		Me.GroupBox2.Controls.Add(Me.Label6)
		Me.GroupBox2.Controls.Add(Me.Label5)
		Me.GroupBox2.Controls.Add(Me.PaymentType_combo)
		Me.GroupBox2.Controls.Add(Me.InvoicePaymentDate_dtp)
		Me.GroupBox2.Controls.Add(Me.IsPayed_cb)
		Me.GroupBox2.Location = New System.Drawing.Point(499, 12)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(478, 144)
		Me.GroupBox2.TabIndex = 5
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Tag = "<Payment details>"
		Me.GroupBox2.Text = "Payment details"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.Location = New System.Drawing.Point(20, 116)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(73, 17)
		Me.Label9.TabIndex = 18
		Me.Label9.Tag = "<Currency>"
		Me.Label9.Text = "Currency"
		'
		'Currency_combo
		'
		Me.Currency_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
		Me.Currency_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
		Me.Currency_combo.DataSource = Me.CurrenciesBindingSource
		Me.Currency_combo.DisplayMember = "name"
		Me.Currency_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Currency_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Currency_combo.FormattingEnabled = True
		Me.Currency_combo.Location = New System.Drawing.Point(162, 113)
		Me.Currency_combo.Name = "Currency_combo"
		Me.Currency_combo.Size = New System.Drawing.Size(294, 24)
		Me.Currency_combo.TabIndex = 17
		Me.Currency_combo.ValueMember = "id"
		'
		'CurrenciesBindingSource
		'
		Me.CurrenciesBindingSource.DataMember = "Currencies"
		Me.CurrenciesBindingSource.DataSource = Me.SimplyfactDBDataSet1
		'
		'SimplyfactDBDataSet1
		'
		Me.SimplyfactDBDataSet1.DataSetName = "simplyfactDBDataSet"
		Me.SimplyfactDBDataSet1.Locale = New System.Globalization.CultureInfo("nl-NL")
		Me.SimplyfactDBDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'InvoiceExpirationDate_dtp
		'
		Me.InvoiceExpirationDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.InvoiceExpirationDate_dtp.Location = New System.Drawing.Point(162, 84)
		Me.InvoiceExpirationDate_dtp.Name = "InvoiceExpirationDate_dtp"
		Me.InvoiceExpirationDate_dtp.Size = New System.Drawing.Size(294, 23)
		Me.InvoiceExpirationDate_dtp.TabIndex = 16
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(20, 89)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(117, 17)
		Me.Label6.TabIndex = 15
		Me.Label6.Tag = "<Expiration date>"
		Me.Label6.Text = "Expiration date"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(20, 57)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(106, 17)
		Me.Label5.TabIndex = 14
		Me.Label5.Tag = "<Payment type>"
		Me.Label5.Text = "Payment type"
		'
		'PaymentType_combo
		'
		Me.PaymentType_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
		Me.PaymentType_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
		Me.PaymentType_combo.DataSource = Me.PaymentTypesBindingSource
		Me.PaymentType_combo.DisplayMember = "name"
		Me.PaymentType_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.PaymentType_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PaymentType_combo.FormattingEnabled = True
		Me.PaymentType_combo.Location = New System.Drawing.Point(162, 54)
		Me.PaymentType_combo.Name = "PaymentType_combo"
		Me.PaymentType_combo.Size = New System.Drawing.Size(294, 24)
		Me.PaymentType_combo.TabIndex = 13
		Me.PaymentType_combo.ValueMember = "id"
		'
		'PaymentTypesBindingSource
		'
		Me.PaymentTypesBindingSource.DataMember = "PaymentTypes"
		Me.PaymentTypesBindingSource.DataSource = Me.SimplyfactDBDataSet
		'
		'InvoicePaymentDate_dtp
		'
		Me.InvoicePaymentDate_dtp.Enabled = False
		Me.InvoicePaymentDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.InvoicePaymentDate_dtp.Location = New System.Drawing.Point(162, 25)
		Me.InvoicePaymentDate_dtp.Name = "InvoicePaymentDate_dtp"
		Me.InvoicePaymentDate_dtp.Size = New System.Drawing.Size(294, 23)
		Me.InvoicePaymentDate_dtp.TabIndex = 12
		'
		'IsPayed_cb
		'
		Me.IsPayed_cb.AutoSize = True
		Me.IsPayed_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.IsPayed_cb.Location = New System.Drawing.Point(23, 29)
		Me.IsPayed_cb.Name = "IsPayed_cb"
		Me.IsPayed_cb.Size = New System.Drawing.Size(67, 21)
		Me.IsPayed_cb.TabIndex = 0
		Me.IsPayed_cb.Tag = "<Payed>"
		Me.IsPayed_cb.Text = "Payed"
		Me.IsPayed_cb.UseVisualStyleBackColor = True
		'
		'GroupBox3
		'
		Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.GroupBox3.Controls.Add(Me.GroupBox6)
		Me.GroupBox3.Controls.Add(Me.SubTotal_tb)
		Me.GroupBox3.Controls.Add(Me.Label17)
		Me.GroupBox3.Controls.Add(Me.TotalDiscount_tb)
		Me.GroupBox3.Controls.Add(Me.Label16)
		Me.GroupBox3.Controls.Add(Me.totalInclVat_tb)
		Me.GroupBox3.Controls.Add(Me.totalVat_tb)
		Me.GroupBox3.Controls.Add(Me.totalExclVat_tb)
		Me.GroupBox3.Controls.Add(Me.Label8)
		Me.GroupBox3.Controls.Add(Me.Label7)
		Me.GroupBox3.Controls.Add(Me.Label4)
		Me.GroupBox3.Controls.Add(Me.DeleteItem_btn)
		Me.GroupBox3.Controls.Add(Me.DataGridView1)
		Me.GroupBox3.Controls.Add(Me.AddExistingItem_btn)
		Me.GroupBox3.Controls.Add(Me.AddNewItem_btn)
		Me.GroupBox3.Location = New System.Drawing.Point(15, 262)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(962, 366)
		Me.GroupBox3.TabIndex = 6
		Me.GroupBox3.TabStop = False
		Me.GroupBox3.Tag = "<Details>"
		Me.GroupBox3.Text = "Details"
		'
		'GroupBox6
		'
		Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.GroupBox6.Controls.Add(Me.SplitToSerial_btn)
		Me.GroupBox6.Controls.Add(Me.in_serial_tb)
		Me.GroupBox6.Controls.Add(Me.Label13)
		Me.GroupBox6.Controls.Add(Me.ChangeDetails_button)
		Me.GroupBox6.Controls.Add(Me.Label18)
		Me.GroupBox6.Controls.Add(Me.nud_in_TaxRate)
		Me.GroupBox6.Controls.Add(Me.Label19)
		Me.GroupBox6.Controls.Add(Me.Label20)
		Me.GroupBox6.Controls.Add(Me.Quantity_nud)
		Me.GroupBox6.Controls.Add(Me.nud_in_PricePerPiece)
		Me.GroupBox6.Location = New System.Drawing.Point(6, 193)
		Me.GroupBox6.Name = "GroupBox6"
		Me.GroupBox6.Size = New System.Drawing.Size(953, 64)
		Me.GroupBox6.TabIndex = 64
		Me.GroupBox6.TabStop = False
		Me.GroupBox6.Tag = "<Change details>"
		Me.GroupBox6.Text = "Change details"
		'
		'SplitToSerial_btn
		'
		Me.SplitToSerial_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.SplitToSerial_btn.Enabled = False
		Me.SplitToSerial_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SplitToSerial_btn.Image = My.Resources.Resources._0095
		Me.SplitToSerial_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.SplitToSerial_btn.Location = New System.Drawing.Point(415, 33)
		Me.SplitToSerial_btn.Name = "SplitToSerial_btn"
		Me.SplitToSerial_btn.Size = New System.Drawing.Size(217, 27)
		Me.SplitToSerial_btn.TabIndex = 167
		Me.SplitToSerial_btn.Tag = "<Split to serial>"
		Me.SplitToSerial_btn.Text = "Split to serial"
		Me.SplitToSerial_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.SplitToSerial_btn.UseVisualStyleBackColor = True
		'
		'in_serial_tb
		'
		Me.in_serial_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.in_serial_tb.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.in_serial_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.in_serial_tb.Location = New System.Drawing.Point(132, 37)
		Me.in_serial_tb.MaxLength = 50
		Me.in_serial_tb.Name = "in_serial_tb"
		Me.in_serial_tb.Size = New System.Drawing.Size(198, 20)
		Me.in_serial_tb.TabIndex = 166
		'
		'Label13
		'
		Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label13.AutoSize = True
		Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.Location = New System.Drawing.Point(16, 40)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(33, 13)
		Me.Label13.TabIndex = 164
		Me.Label13.Tag = "<Serial>"
		Me.Label13.Text = "Serial"
		'
		'ChangeDetails_button
		'
		Me.ChangeDetails_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.ChangeDetails_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ChangeDetails_button.Image = My.Resources.Resources.APP11V
		Me.ChangeDetails_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.ChangeDetails_button.Location = New System.Drawing.Point(797, 19)
		Me.ChangeDetails_button.Name = "ChangeDetails_button"
		Me.ChangeDetails_button.Size = New System.Drawing.Size(150, 31)
		Me.ChangeDetails_button.TabIndex = 162
		Me.ChangeDetails_button.Tag = "<Change>"
		Me.ChangeDetails_button.Text = "Change"
		Me.ChangeDetails_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.ChangeDetails_button.UseVisualStyleBackColor = True
		'
		'Label18
		'
		Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label18.AutoSize = True
		Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.Location = New System.Drawing.Point(266, 13)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(61, 13)
		Me.Label18.TabIndex = 43
		Me.Label18.Tag = "<Net in price>"
		Me.Label18.Text = "Net in price"
		'
		'nud_in_TaxRate
		'
		Me.nud_in_TaxRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.nud_in_TaxRate.DecimalPlaces = 2
		Me.nud_in_TaxRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.nud_in_TaxRate.Location = New System.Drawing.Point(686, 11)
		Me.nud_in_TaxRate.Name = "nud_in_TaxRate"
		Me.nud_in_TaxRate.Size = New System.Drawing.Size(70, 20)
		Me.nud_in_TaxRate.TabIndex = 42
		Me.nud_in_TaxRate.Tag = "<ignore>"
		'
		'Label19
		'
		Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label19.AutoSize = True
		Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.Location = New System.Drawing.Point(16, 13)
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
		Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.Location = New System.Drawing.Point(556, 13)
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
		Me.Quantity_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Quantity_nud.Location = New System.Drawing.Point(132, 11)
		Me.Quantity_nud.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.Quantity_nud.Minimum = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.Quantity_nud.Name = "Quantity_nud"
		Me.Quantity_nud.Size = New System.Drawing.Size(70, 20)
		Me.Quantity_nud.TabIndex = 39
		Me.Quantity_nud.Tag = "<ignore>"
		Me.Quantity_nud.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'nud_in_PricePerPiece
		'
		Me.nud_in_PricePerPiece.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.nud_in_PricePerPiece.DecimalPlaces = 2
		Me.nud_in_PricePerPiece.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.nud_in_PricePerPiece.Location = New System.Drawing.Point(415, 11)
		Me.nud_in_PricePerPiece.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
		Me.nud_in_PricePerPiece.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
		Me.nud_in_PricePerPiece.Name = "nud_in_PricePerPiece"
		Me.nud_in_PricePerPiece.Size = New System.Drawing.Size(70, 20)
		Me.nud_in_PricePerPiece.TabIndex = 40
		Me.nud_in_PricePerPiece.Tag = "<ignore>"
		'
		'SubTotal_tb
		'
		Me.SubTotal_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.SubTotal_tb.Enabled = False
		Me.SubTotal_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SubTotal_tb.Location = New System.Drawing.Point(843, 263)
		Me.SubTotal_tb.Name = "SubTotal_tb"
		Me.SubTotal_tb.ReadOnly = True
		Me.SubTotal_tb.Size = New System.Drawing.Size(110, 20)
		Me.SubTotal_tb.TabIndex = 63
		Me.SubTotal_tb.Tag = "<ignore>"
		Me.SubTotal_tb.Text = "0"
		Me.SubTotal_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label17
		'
		Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label17.AutoSize = True
		Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.Location = New System.Drawing.Point(709, 266)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(54, 13)
		Me.Label17.TabIndex = 62
		Me.Label17.Tag = "<Subtotal>"
		Me.Label17.Text = "Subtotal"
		'
		'TotalDiscount_tb
		'
		Me.TotalDiscount_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TotalDiscount_tb.Enabled = False
		Me.TotalDiscount_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TotalDiscount_tb.Location = New System.Drawing.Point(477, 263)
		Me.TotalDiscount_tb.Name = "TotalDiscount_tb"
		Me.TotalDiscount_tb.ReadOnly = True
		Me.TotalDiscount_tb.Size = New System.Drawing.Size(110, 20)
		Me.TotalDiscount_tb.TabIndex = 61
		Me.TotalDiscount_tb.Tag = "<ignore>"
		Me.TotalDiscount_tb.Text = "0"
		Me.TotalDiscount_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label16
		'
		Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label16.AutoSize = True
		Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.Location = New System.Drawing.Point(360, 266)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(57, 13)
		Me.Label16.TabIndex = 60
		Me.Label16.Tag = "<Discount>"
		Me.Label16.Text = "Discount"
		'
		'totalInclVat_tb
		'
		Me.totalInclVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.totalInclVat_tb.Enabled = False
		Me.totalInclVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.totalInclVat_tb.Location = New System.Drawing.Point(843, 300)
		Me.totalInclVat_tb.Name = "totalInclVat_tb"
		Me.totalInclVat_tb.ReadOnly = True
		Me.totalInclVat_tb.Size = New System.Drawing.Size(110, 23)
		Me.totalInclVat_tb.TabIndex = 59
		Me.totalInclVat_tb.Tag = "<ignore>"
		Me.totalInclVat_tb.Text = "0"
		Me.totalInclVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'totalVat_tb
		'
		Me.totalVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.totalVat_tb.Enabled = False
		Me.totalVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.totalVat_tb.Location = New System.Drawing.Point(843, 280)
		Me.totalVat_tb.Name = "totalVat_tb"
		Me.totalVat_tb.ReadOnly = True
		Me.totalVat_tb.Size = New System.Drawing.Size(110, 20)
		Me.totalVat_tb.TabIndex = 58
		Me.totalVat_tb.Tag = "<ignore>"
		Me.totalVat_tb.Text = "0"
		Me.totalVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'totalExclVat_tb
		'
		Me.totalExclVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.totalExclVat_tb.Enabled = False
		Me.totalExclVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.totalExclVat_tb.Location = New System.Drawing.Point(153, 263)
		Me.totalExclVat_tb.Name = "totalExclVat_tb"
		Me.totalExclVat_tb.ReadOnly = True
		Me.totalExclVat_tb.Size = New System.Drawing.Size(110, 20)
		Me.totalExclVat_tb.TabIndex = 57
		Me.totalExclVat_tb.Tag = "<ignore>"
		Me.totalExclVat_tb.Text = "0"
		Me.totalExclVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label8
		'
		Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label8.AutoSize = True
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.Location = New System.Drawing.Point(709, 303)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(102, 17)
		Me.Label8.TabIndex = 56
		Me.Label8.Tag = "<Total incl vat>"
		Me.Label8.Text = "Total incl vat"
		'
		'Label7
		'
		Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label7.AutoSize = True
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.Location = New System.Drawing.Point(709, 283)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(58, 13)
		Me.Label7.TabIndex = 55
		Me.Label7.Tag = "<Total vat>"
		Me.Label7.Text = "Total vat"
		'
		'Label4
		'
		Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label4.AutoSize = True
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(11, 266)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(85, 13)
		Me.Label4.TabIndex = 54
		Me.Label4.Tag = "<Total excl vat>"
		Me.Label4.Text = "Total excl vat"
		'
		'DeleteItem_btn
		'
		Me.DeleteItem_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.DeleteItem_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DeleteItem_btn.Image = My.Resources.Resources.ErrorCircle
		Me.DeleteItem_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.DeleteItem_btn.Location = New System.Drawing.Point(8, 329)
		Me.DeleteItem_btn.Name = "DeleteItem_btn"
		Me.DeleteItem_btn.Size = New System.Drawing.Size(150, 31)
		Me.DeleteItem_btn.TabIndex = 43
		Me.DeleteItem_btn.Tag = "<Remove>"
		Me.DeleteItem_btn.Text = "Remove"
		Me.DeleteItem_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.DeleteItem_btn.UseVisualStyleBackColor = True
		'
		'DataGridView1
		'
		Me.DataGridView1.AllowUserToAddRows = False
		Me.DataGridView1.AllowUserToDeleteRows = False
		Me.DataGridView1.AllowUserToOrderColumns = True
		Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.DataGridView1.AutoGenerateColumns = False
		Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.code, Me.eancode, Me.thename, Me.prod_id, Me.inv_id, Me.quantity, Me.serial, Me.net_in_price, Me.in_tax, Me.remark, Me.manual, Me.description, Me.netoutprice, Me.outtaxrate})
		Me.DataGridView1.DataSource = Me.InCompleteProductsViewBindingSource
		Me.DataGridView1.Location = New System.Drawing.Point(11, 19)
		Me.DataGridView1.Name = "DataGridView1"
		Me.DataGridView1.ReadOnly = True
		Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.DataGridView1.Size = New System.Drawing.Size(945, 174)
		Me.DataGridView1.TabIndex = 37
		'
		'id
		'
		Me.id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.id.DataPropertyName = "id"
		Me.id.FillWeight = 30.0!
		Me.id.HeaderText = "id"
		Me.id.Name = "id"
		Me.id.ReadOnly = True
		Me.id.Visible = False
		'
		'code
		'
		Me.code.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.code.DataPropertyName = "code"
		Me.code.FillWeight = 50.0!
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
		Me.thename.FillWeight = 50.0!
		Me.thename.HeaderText = "name"
		Me.thename.Name = "thename"
		Me.thename.ReadOnly = True
		'
		'prod_id
		'
		Me.prod_id.DataPropertyName = "prod_id"
		Me.prod_id.HeaderText = "product id"
		Me.prod_id.Name = "prod_id"
		Me.prod_id.ReadOnly = True
		Me.prod_id.Visible = False
		'
		'inv_id
		'
		Me.inv_id.DataPropertyName = "inv_id"
		Me.inv_id.HeaderText = "inv_id"
		Me.inv_id.Name = "inv_id"
		Me.inv_id.ReadOnly = True
		Me.inv_id.Visible = False
		'
		'quantity
		'
		Me.quantity.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.quantity.DataPropertyName = "quantity"
		Me.quantity.FillWeight = 40.0!
		Me.quantity.HeaderText = "quantity"
		Me.quantity.Name = "quantity"
		Me.quantity.ReadOnly = True
		'
		'serial
		'
		Me.serial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.serial.DataPropertyName = "serial"
		Me.serial.HeaderText = "serial"
		Me.serial.Name = "serial"
		Me.serial.ReadOnly = True
		'
		'net_in_price
		'
		Me.net_in_price.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.net_in_price.DataPropertyName = "net_in_price"
		Me.net_in_price.FillWeight = 70.0!
		Me.net_in_price.HeaderText = "net in price"
		Me.net_in_price.Name = "net_in_price"
		Me.net_in_price.ReadOnly = True
		'
		'in_tax
		'
		Me.in_tax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.in_tax.DataPropertyName = "in_tax"
		Me.in_tax.FillWeight = 50.0!
		Me.in_tax.HeaderText = "in tax"
		Me.in_tax.Name = "in_tax"
		Me.in_tax.ReadOnly = True
		'
		'remark
		'
		Me.remark.DataPropertyName = "remark"
		Me.remark.HeaderText = "remark"
		Me.remark.Name = "remark"
		Me.remark.ReadOnly = True
		Me.remark.Visible = False
		'
		'manual
		'
		Me.manual.DataPropertyName = "manual"
		Me.manual.HeaderText = "manual"
		Me.manual.Name = "manual"
		Me.manual.ReadOnly = True
		Me.manual.Visible = False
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
		'outtaxrate
		'
		Me.outtaxrate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.outtaxrate.DataPropertyName = "outtaxrate"
		Me.outtaxrate.FillWeight = 40.0!
		Me.outtaxrate.HeaderText = "outtaxrate"
		Me.outtaxrate.Name = "outtaxrate"
		Me.outtaxrate.ReadOnly = True
		Me.outtaxrate.Visible = False
		'
		'InCompleteProductsViewBindingSource
		'
		Me.InCompleteProductsViewBindingSource.DataMember = "InCompleteProductsView"
		Me.InCompleteProductsViewBindingSource.DataSource = Me.SimplyfactDBDataSet
		'
		'AddExistingItem_btn
		'
		Me.AddExistingItem_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.AddExistingItem_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AddExistingItem_btn.Image = My.Resources.Resources.Search
		Me.AddExistingItem_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.AddExistingItem_btn.Location = New System.Drawing.Point(712, 329)
		Me.AddExistingItem_btn.Name = "AddExistingItem_btn"
		Me.AddExistingItem_btn.Size = New System.Drawing.Size(241, 31)
		Me.AddExistingItem_btn.TabIndex = 36
		Me.AddExistingItem_btn.Tag = "<Add existing item>"
		Me.AddExistingItem_btn.Text = "Add existing item"
		Me.AddExistingItem_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.AddExistingItem_btn.UseVisualStyleBackColor = True
		'
		'AddNewItem_btn
		'
		Me.AddNewItem_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.AddNewItem_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AddNewItem_btn.Image = My.Resources.Resources.Folder_Yellow_Documents
		Me.AddNewItem_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.AddNewItem_btn.Location = New System.Drawing.Point(465, 329)
		Me.AddNewItem_btn.Name = "AddNewItem_btn"
		Me.AddNewItem_btn.Size = New System.Drawing.Size(241, 31)
		Me.AddNewItem_btn.TabIndex = 35
		Me.AddNewItem_btn.Tag = "<Add new item>"
		Me.AddNewItem_btn.Text = "Add new item"
		Me.AddNewItem_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.AddNewItem_btn.UseVisualStyleBackColor = True
		'
		'PaymentTypesTableAdapter
		'
		Me.PaymentTypesTableAdapter.ClearBeforeFill = True
		'
		'SuppliersTableAdapter
		'
		Me.SuppliersTableAdapter.ClearBeforeFill = True
		'
		'InCompleteProductsViewTableAdapter
		'
		Me.InCompleteProductsViewTableAdapter.ClearBeforeFill = True
		'
		'InProductsBindingSource
		'
		Me.InProductsBindingSource.DataMember = "In_Products"
		Me.InProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
		'
		'In_ProductsTableAdapter
		'
		Me.In_ProductsTableAdapter.ClearBeforeFill = True
		'
		'GroupBox4
		'
		Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.GroupBox4.Controls.Add(Me.AttEdit_btn)
		Me.GroupBox4.Controls.Add(Me.Delete_Btn)
		Me.GroupBox4.Controls.Add(Me.ListBox1)
		Me.GroupBox4.Controls.Add(Me.AttBrowse_btn)
		Me.GroupBox4.Controls.Add(Me.AttScanItem_btn)
		Me.GroupBox4.Location = New System.Drawing.Point(15, 628)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.Size = New System.Drawing.Size(962, 94)
		Me.GroupBox4.TabIndex = 7
		Me.GroupBox4.TabStop = False
		Me.GroupBox4.Tag = "<Attachment(s)>"
		Me.GroupBox4.Text = "Attachment(s)"
		'
		'AttEdit_btn
		'
		Me.AttEdit_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.AttEdit_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AttEdit_btn.Image = My.Resources.Resources.Search
		Me.AttEdit_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.AttEdit_btn.Location = New System.Drawing.Point(803, 20)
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
		Me.Delete_Btn.Location = New System.Drawing.Point(803, 57)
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
		Me.ListBox1.Location = New System.Drawing.Point(167, 20)
		Me.ListBox1.Name = "ListBox1"
		Me.ListBox1.Size = New System.Drawing.Size(630, 69)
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
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		Me.OpenFileDialog1.Multiselect = True
		'
		'Save_btn
		'
		Me.Save_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Save_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Save_btn.Image = My.Resources.Resources.OKShield
		Me.Save_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Save_btn.Location = New System.Drawing.Point(821, 728)
		Me.Save_btn.Name = "Save_btn"
		Me.Save_btn.Size = New System.Drawing.Size(150, 31)
		Me.Save_btn.TabIndex = 31
		Me.Save_btn.Tag = "<Save>"
		Me.Save_btn.Text = "Save"
		Me.Save_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Save_btn.UseVisualStyleBackColor = True
		'
		'Cancel_btn
		'
		Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Cancel_btn.Image = My.Resources.Resources.ErrorCircle
		Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Cancel_btn.Location = New System.Drawing.Point(26, 728)
		Me.Cancel_btn.Name = "Cancel_btn"
		Me.Cancel_btn.Size = New System.Drawing.Size(150, 31)
		Me.Cancel_btn.TabIndex = 41
		Me.Cancel_btn.Tag = "<Cancel>"
		Me.Cancel_btn.Text = "Cancel"
		Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Cancel_btn.UseVisualStyleBackColor = True
		'
		'InInvoiceBindingSource
		'
		Me.InInvoiceBindingSource.DataMember = "In_Invoice"
		Me.InInvoiceBindingSource.DataSource = Me.SimplyfactDBDataSet
		'
		'In_InvoiceTableAdapter
		'
		Me.In_InvoiceTableAdapter.ClearBeforeFill = True
		'
		'CurrenciesTableAdapter
		'
		Me.CurrenciesTableAdapter.ClearBeforeFill = True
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
		'Change_Button
		'
		Me.Change_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Change_Button.Enabled = False
		Me.Change_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Change_Button.Image = My.Resources.Resources.APP11V
		Me.Change_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Change_Button.Location = New System.Drawing.Point(663, 728)
		Me.Change_Button.Name = "Change_Button"
		Me.Change_Button.Size = New System.Drawing.Size(150, 31)
		Me.Change_Button.TabIndex = 162
		Me.Change_Button.Tag = "<Change>"
		Me.Change_Button.Text = "Change"
		Me.Change_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Change_Button.UseVisualStyleBackColor = True
		Me.Change_Button.Visible = False
		'
		'GroupBox5
		'
		Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.GroupBox5.Controls.Add(Me.NoDiscount_rb)
		Me.GroupBox5.Controls.Add(Me.Label15)
		Me.GroupBox5.Controls.Add(Me.UseRemark_cb)
		Me.GroupBox5.Controls.Add(Me.Remark_tb)
		Me.GroupBox5.Controls.Add(Me.CurrentCurrency_label)
		Me.GroupBox5.Controls.Add(Me.Label12)
		Me.GroupBox5.Controls.Add(Me.IsTaxFree_cb)
		Me.GroupBox5.Controls.Add(Me.DiscountAmount_rb)
		Me.GroupBox5.Controls.Add(Me.DiscountAmount_nud)
		Me.GroupBox5.Controls.Add(Me.Label11)
		Me.GroupBox5.Controls.Add(Me.DiscountPercent_rb)
		Me.GroupBox5.Controls.Add(Me.DiscountPercent_nud)
		Me.GroupBox5.Controls.Add(Me.Label10)
		Me.GroupBox5.Location = New System.Drawing.Point(15, 155)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.Size = New System.Drawing.Size(962, 101)
		Me.GroupBox5.TabIndex = 163
		Me.GroupBox5.TabStop = False
		Me.GroupBox5.Tag = "<Extra>"
		Me.GroupBox5.Text = "Extra"
		'
		'NoDiscount_rb
		'
		Me.NoDiscount_rb.AutoSize = True
		Me.NoDiscount_rb.Checked = True
		Me.NoDiscount_rb.Location = New System.Drawing.Point(22, 21)
		Me.NoDiscount_rb.Name = "NoDiscount_rb"
		Me.NoDiscount_rb.Size = New System.Drawing.Size(14, 13)
		Me.NoDiscount_rb.TabIndex = 25
		Me.NoDiscount_rb.TabStop = True
		Me.NoDiscount_rb.Tag = "<ignore>"
		Me.NoDiscount_rb.UseVisualStyleBackColor = True
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.Location = New System.Drawing.Point(60, 19)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(83, 17)
		Me.Label15.TabIndex = 24
		Me.Label15.Tag = "<No discount>"
		Me.Label15.Text = "No discount"
		'
		'UseRemark_cb
		'
		Me.UseRemark_cb.AutoSize = True
		Me.UseRemark_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UseRemark_cb.Location = New System.Drawing.Point(484, 13)
		Me.UseRemark_cb.Name = "UseRemark_cb"
		Me.UseRemark_cb.Size = New System.Drawing.Size(100, 21)
		Me.UseRemark_cb.TabIndex = 23
		Me.UseRemark_cb.Tag = "<Use remark>"
		Me.UseRemark_cb.Text = "Use remark"
		Me.UseRemark_cb.UseVisualStyleBackColor = True
		'
		'Remark_tb
		'
		Me.Remark_tb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Remark_tb.Enabled = False
		Me.Remark_tb.Location = New System.Drawing.Point(484, 42)
		Me.Remark_tb.Multiline = True
		Me.Remark_tb.Name = "Remark_tb"
		Me.Remark_tb.Size = New System.Drawing.Size(469, 48)
		Me.Remark_tb.TabIndex = 22
		Me.Remark_tb.Tag = "<ignore>"
		'
		'CurrentCurrency_label
		'
		Me.CurrentCurrency_label.AutoSize = True
		Me.CurrentCurrency_label.Enabled = False
		Me.CurrentCurrency_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CurrentCurrency_label.Location = New System.Drawing.Point(343, 69)
		Me.CurrentCurrency_label.Name = "CurrentCurrency_label"
		Me.CurrentCurrency_label.Size = New System.Drawing.Size(65, 17)
		Me.CurrentCurrency_label.TabIndex = 21
		Me.CurrentCurrency_label.Tag = "<Currency>"
		Me.CurrentCurrency_label.Text = "Currency"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.Location = New System.Drawing.Point(343, 43)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(20, 17)
		Me.Label12.TabIndex = 20
		Me.Label12.Tag = "<%>"
		Me.Label12.Text = "%"
		'
		'IsTaxFree_cb
		'
		Me.IsTaxFree_cb.AutoSize = True
		Me.IsTaxFree_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.IsTaxFree_cb.Location = New System.Drawing.Point(290, 18)
		Me.IsTaxFree_cb.Name = "IsTaxFree_cb"
		Me.IsTaxFree_cb.Size = New System.Drawing.Size(99, 21)
		Me.IsTaxFree_cb.TabIndex = 19
		Me.IsTaxFree_cb.Tag = "<     Tax free>"
		Me.IsTaxFree_cb.Text = "     Tax free"
		Me.IsTaxFree_cb.UseVisualStyleBackColor = True
		'
		'DiscountAmount_rb
		'
		Me.DiscountAmount_rb.AutoSize = True
		Me.DiscountAmount_rb.Enabled = False
		Me.DiscountAmount_rb.Location = New System.Drawing.Point(22, 71)
		Me.DiscountAmount_rb.Name = "DiscountAmount_rb"
		Me.DiscountAmount_rb.Size = New System.Drawing.Size(14, 13)
		Me.DiscountAmount_rb.TabIndex = 18
		Me.DiscountAmount_rb.Tag = "<ignore>"
		Me.DiscountAmount_rb.UseVisualStyleBackColor = True
		'
		'DiscountAmount_nud
		'
		Me.DiscountAmount_nud.Enabled = False
		Me.DiscountAmount_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DiscountAmount_nud.Location = New System.Drawing.Point(224, 67)
		Me.DiscountAmount_nud.Name = "DiscountAmount_nud"
		Me.DiscountAmount_nud.Size = New System.Drawing.Size(113, 23)
		Me.DiscountAmount_nud.TabIndex = 17
		Me.DiscountAmount_nud.Tag = "<ignore>"
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.Enabled = False
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.Location = New System.Drawing.Point(60, 69)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(114, 17)
		Me.Label11.TabIndex = 16
		Me.Label11.Tag = "<Discount amount>"
		Me.Label11.Text = "Discount amount"
		'
		'DiscountPercent_rb
		'
		Me.DiscountPercent_rb.AutoSize = True
		Me.DiscountPercent_rb.Location = New System.Drawing.Point(22, 45)
		Me.DiscountPercent_rb.Name = "DiscountPercent_rb"
		Me.DiscountPercent_rb.Size = New System.Drawing.Size(14, 13)
		Me.DiscountPercent_rb.TabIndex = 15
		Me.DiscountPercent_rb.Tag = "<ignore>"
		Me.DiscountPercent_rb.UseVisualStyleBackColor = True
		'
		'DiscountPercent_nud
		'
		Me.DiscountPercent_nud.DecimalPlaces = 2
		Me.DiscountPercent_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DiscountPercent_nud.Location = New System.Drawing.Point(275, 41)
		Me.DiscountPercent_nud.Name = "DiscountPercent_nud"
		Me.DiscountPercent_nud.Size = New System.Drawing.Size(62, 23)
		Me.DiscountPercent_nud.TabIndex = 14
		Me.DiscountPercent_nud.Tag = "<ignore>"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.Location = New System.Drawing.Point(60, 43)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(115, 17)
		Me.Label10.TabIndex = 13
		Me.Label10.Tag = "<Discount percent>"
		Me.Label10.Text = "Discount percent"
		'
		'f_In_Invoice
		'
		Me.AcceptButton = Me.Save_btn
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.Cancel_btn
		Me.ClientSize = New System.Drawing.Size(983, 762)
		Me.Controls.Add(Me.GroupBox5)
		Me.Controls.Add(Me.Change_Button)
		Me.Controls.Add(Me.Cancel_btn)
		Me.Controls.Add(Me.Save_btn)
		Me.Controls.Add(Me.GroupBox4)
		Me.Controls.Add(Me.GroupBox3)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.GroupBox1)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "f_In_Invoice"
		Me.ShowInTaskbar = False
		Me.Tag = "<Input invoice>"
		Me.Text = "Input invoice"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		CType(Me.In_InvoiceNr_nud, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SuppliersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SimplyfactDBDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox3.PerformLayout()
		Me.GroupBox6.ResumeLayout(False)
		Me.GroupBox6.PerformLayout()
		CType(Me.nud_in_TaxRate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Quantity_nud, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nud_in_PricePerPiece, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.InCompleteProductsViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.InProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox4.ResumeLayout(False)
		CType(Me.InInvoiceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.OutProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox5.ResumeLayout(False)
		Me.GroupBox5.PerformLayout()
		CType(Me.DiscountAmount_nud, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DiscountPercent_nud, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
