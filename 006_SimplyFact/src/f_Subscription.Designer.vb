Partial Class f_Subscription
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Subscription))
        Me.Label1 = New System.Windows.Forms.Label
        Me.General_gb = New System.Windows.Forms.GroupBox
        Me.AvailableDirectDebits_combo = New System.Windows.Forms.ComboBox
        Me.DirectdebitsSmallByCustomerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.LinkToDirectDebit_cb = New System.Windows.Forms.CheckBox
        Me.ToPayWithinDays_nud = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.PaymentType_combo = New System.Windows.Forms.ComboBox
        Me.PaymentTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label18 = New System.Windows.Forms.Label
        Me.SubsIntervalKind_cb = New System.Windows.Forms.ComboBox
        Me.SubsInterval_nud = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Currency_combo = New System.Windows.Forms.ComboBox
        Me.CurrenciesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SubsPeriod_nud = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.CustomerCode_tb = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.StartDate_dtp = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_Supplier = New System.Windows.Forms.Label
        Me.Customer_combo = New System.Windows.Forms.ComboBox
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AutoInvoice_gb = New System.Windows.Forms.GroupBox
        Me.StartOf_button = New System.Windows.Forms.Button
        Me.EndOf_button = New System.Windows.Forms.Button
        Me.InvoiceTimerKind_cb = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.AutoInvoicePreAlertKind_cb = New System.Windows.Forms.ComboBox
        Me.AutoInvoicePreAlert_nud = New System.Windows.Forms.NumericUpDown
        Me.InvoiceCreator_nud = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.AutoCreateInvoice_cb = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PauseDate_dtp = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.Pause_btn = New System.Windows.Forms.Button
        Me.totalInclVat_tb = New System.Windows.Forms.TextBox
        Me.totalVat_tb = New System.Windows.Forms.TextBox
        Me.totalExclVat_tb = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.DeleteItem_btn = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.theId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.eancode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.theName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.subscription_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.product_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.quantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.net_price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.netinprice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.intaxrate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.netoutprice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.outtaxrate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.war_years = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.war_months = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.war_days = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nostockcount = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.CompleteSubscriptionProductsViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AddExistingItem_btn = New System.Windows.Forms.Button
        Me.CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
        Me.Remark_gb = New System.Windows.Forms.GroupBox
        Me.Remark_tb = New System.Windows.Forms.TextBox
        Me.UseRemark_cb = New System.Windows.Forms.CheckBox
        Me.Change_Button = New System.Windows.Forms.Button
        Me.Cancel_btn = New System.Windows.Forms.Button
        Me.Save_btn = New System.Windows.Forms.Button
        Me.Price_gb = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.OverruledVat_nud = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.OverruledPeriodNetPrice_nud = New System.Windows.Forms.NumericUpDown
        Me.CurrentCurrency_2_label = New System.Windows.Forms.Label
        Me.CurrentCurrency_label = New System.Windows.Forms.Label
        Me.OverruledIntervalNetPrice_nud = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.OverruleProductPrice_cb = New System.Windows.Forms.CheckBox
        Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
        Me.IsTaxFree_cb = New System.Windows.Forms.CheckBox
        Me.CompleteSubscriptionProductsViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CompleteSubscriptionProductsViewTableAdapter
        Me.PaymentTypesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter
        Me.AddExceptionDates_btn = New System.Windows.Forms.Button
        Me.SubscriptionProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Subscription_ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ProductsTableAdapter
        Me.SubscriptionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SubscriptionsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionsTableAdapter
        Me.SubscriptionExceptionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Subscription_ExceptionsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ExceptionsTableAdapter
        Me.DirectdebitsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DirectdebitsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.directdebitsTableAdapter
        Me.Directdebits_SmallByCustomerTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.directdebits_SmallByCustomerTableAdapter
        Me.SubscriptionproductspausedBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Subscription_products_pausedTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.subscription_products_pausedTableAdapter
        Me.General_gb.SuspendLayout()
        CType(Me.DirectdebitsSmallByCustomerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToPayWithinDays_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubsInterval_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubsPeriod_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AutoInvoice_gb.SuspendLayout()
        CType(Me.AutoInvoicePreAlert_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceCreator_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompleteSubscriptionProductsViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Remark_gb.SuspendLayout()
        Me.Price_gb.SuspendLayout()
        CType(Me.OverruledVat_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OverruledPeriodNetPrice_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OverruledIntervalNetPrice_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubscriptionProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubscriptionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubscriptionExceptionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DirectdebitsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubscriptionproductspausedBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 17)
        Me.Label1.TabIndex = 43
        Me.Label1.Tag = "<Create a new subscription>"
        Me.Label1.Text = "Create a new subscription"
        '
        'General_gb
        '
        Me.General_gb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.General_gb.Controls.Add(Me.AvailableDirectDebits_combo)
        Me.General_gb.Controls.Add(Me.LinkToDirectDebit_cb)
        Me.General_gb.Controls.Add(Me.ToPayWithinDays_nud)
        Me.General_gb.Controls.Add(Me.Label21)
        Me.General_gb.Controls.Add(Me.Label20)
        Me.General_gb.Controls.Add(Me.Label19)
        Me.General_gb.Controls.Add(Me.PaymentType_combo)
        Me.General_gb.Controls.Add(Me.Label18)
        Me.General_gb.Controls.Add(Me.SubsIntervalKind_cb)
        Me.General_gb.Controls.Add(Me.SubsInterval_nud)
        Me.General_gb.Controls.Add(Me.Label4)
        Me.General_gb.Controls.Add(Me.Label17)
        Me.General_gb.Controls.Add(Me.Currency_combo)
        Me.General_gb.Controls.Add(Me.SubsPeriod_nud)
        Me.General_gb.Controls.Add(Me.Label3)
        Me.General_gb.Controls.Add(Me.CustomerCode_tb)
        Me.General_gb.Controls.Add(Me.Label14)
        Me.General_gb.Controls.Add(Me.Label13)
        Me.General_gb.Controls.Add(Me.StartDate_dtp)
        Me.General_gb.Controls.Add(Me.Label2)
        Me.General_gb.Controls.Add(Me.lbl_Supplier)
        Me.General_gb.Controls.Add(Me.Customer_combo)
        Me.General_gb.Location = New System.Drawing.Point(15, 29)
        Me.General_gb.Name = "General_gb"
        Me.General_gb.Size = New System.Drawing.Size(972, 166)
        Me.General_gb.TabIndex = 44
        Me.General_gb.TabStop = False
        Me.General_gb.Tag = "<General>"
        Me.General_gb.Text = "General"
        '
        'AvailableDirectDebits_combo
        '
        Me.AvailableDirectDebits_combo.DataSource = Me.DirectdebitsSmallByCustomerBindingSource
        Me.AvailableDirectDebits_combo.DisplayMember = "debitnr"
        Me.AvailableDirectDebits_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AvailableDirectDebits_combo.Enabled = False
        Me.AvailableDirectDebits_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AvailableDirectDebits_combo.FormattingEnabled = True
        Me.AvailableDirectDebits_combo.Location = New System.Drawing.Point(195, 136)
        Me.AvailableDirectDebits_combo.Name = "AvailableDirectDebits_combo"
        Me.AvailableDirectDebits_combo.Size = New System.Drawing.Size(260, 24)
        Me.AvailableDirectDebits_combo.TabIndex = 37
        Me.AvailableDirectDebits_combo.Tag = "<ignore>"
        Me.AvailableDirectDebits_combo.ValueMember = "id"
        '
        'DirectdebitsSmallByCustomerBindingSource
        '
        Me.DirectdebitsSmallByCustomerBindingSource.DataMember = "directdebits_SmallByCustomer"
        Me.DirectdebitsSmallByCustomerBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LinkToDirectDebit_cb
        '
        Me.LinkToDirectDebit_cb.AutoSize = True
        Me.LinkToDirectDebit_cb.Enabled = False
        Me.LinkToDirectDebit_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkToDirectDebit_cb.Location = New System.Drawing.Point(20, 139)
        Me.LinkToDirectDebit_cb.Name = "LinkToDirectDebit_cb"
        Me.LinkToDirectDebit_cb.Size = New System.Drawing.Size(143, 21)
        Me.LinkToDirectDebit_cb.TabIndex = 36
        Me.LinkToDirectDebit_cb.Tag = "<Link to direct debit>"
        Me.LinkToDirectDebit_cb.Text = "Link to direct debit"
        Me.LinkToDirectDebit_cb.UseVisualStyleBackColor = True
        '
        'ToPayWithinDays_nud
        '
        Me.ToPayWithinDays_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToPayWithinDays_nud.Location = New System.Drawing.Point(706, 104)
        Me.ToPayWithinDays_nud.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.ToPayWithinDays_nud.Name = "ToPayWithinDays_nud"
        Me.ToPayWithinDays_nud.Size = New System.Drawing.Size(76, 23)
        Me.ToPayWithinDays_nud.TabIndex = 35
        Me.ToPayWithinDays_nud.Tag = "<ignore>"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(788, 106)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 17)
        Me.Label21.TabIndex = 34
        Me.Label21.Tag = "<day(s)>"
        Me.Label21.Text = "day(s)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(501, 106)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 17)
        Me.Label20.TabIndex = 32
        Me.Label20.Tag = "<To pay within>"
        Me.Label20.Text = "To pay within"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(19, 110)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(106, 17)
        Me.Label19.TabIndex = 31
        Me.Label19.Tag = "<Payment type>"
        Me.Label19.Text = "Payment type"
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
        Me.PaymentType_combo.Location = New System.Drawing.Point(195, 107)
        Me.PaymentType_combo.Name = "PaymentType_combo"
        Me.PaymentType_combo.Size = New System.Drawing.Size(260, 24)
        Me.PaymentType_combo.TabIndex = 30
        Me.PaymentType_combo.ValueMember = "id"
        '
        'PaymentTypesBindingSource
        '
        Me.PaymentTypesBindingSource.DataMember = "PaymentTypes"
        Me.PaymentTypesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(788, 77)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 17)
        Me.Label18.TabIndex = 29
        Me.Label18.Tag = "<interval(s)>"
        Me.Label18.Text = "interval(s)"
        '
        'SubsIntervalKind_cb
        '
        Me.SubsIntervalKind_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SubsIntervalKind_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubsIntervalKind_cb.FormattingEnabled = True
        Me.SubsIntervalKind_cb.Location = New System.Drawing.Point(791, 46)
        Me.SubsIntervalKind_cb.Name = "SubsIntervalKind_cb"
        Me.SubsIntervalKind_cb.Size = New System.Drawing.Size(175, 24)
        Me.SubsIntervalKind_cb.TabIndex = 26
        Me.SubsIntervalKind_cb.Tag = "<ignore>"
        '
        'SubsInterval_nud
        '
        Me.SubsInterval_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubsInterval_nud.Location = New System.Drawing.Point(706, 47)
        Me.SubsInterval_nud.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SubsInterval_nud.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SubsInterval_nud.Name = "SubsInterval_nud"
        Me.SubsInterval_nud.Size = New System.Drawing.Size(76, 23)
        Me.SubsInterval_nud.TabIndex = 25
        Me.SubsInterval_nud.Tag = "<ignore>"
        Me.SubsInterval_nud.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(500, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(157, 17)
        Me.Label4.TabIndex = 24
        Me.Label4.Tag = "<Subscription interval>"
        Me.Label4.Text = "Subscription interval"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(19, 81)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(73, 17)
        Me.Label17.TabIndex = 23
        Me.Label17.Tag = "<Currency>"
        Me.Label17.Text = "Currency"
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
        Me.Currency_combo.Location = New System.Drawing.Point(195, 77)
        Me.Currency_combo.Name = "Currency_combo"
        Me.Currency_combo.Size = New System.Drawing.Size(260, 24)
        Me.Currency_combo.TabIndex = 22
        Me.Currency_combo.ValueMember = "id"
        '
        'CurrenciesBindingSource
        '
        Me.CurrenciesBindingSource.DataMember = "Currencies"
        Me.CurrenciesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SubsPeriod_nud
        '
        Me.SubsPeriod_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubsPeriod_nud.Location = New System.Drawing.Point(706, 75)
        Me.SubsPeriod_nud.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SubsPeriod_nud.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SubsPeriod_nud.Name = "SubsPeriod_nud"
        Me.SubsPeriod_nud.Size = New System.Drawing.Size(76, 23)
        Me.SubsPeriod_nud.TabIndex = 18
        Me.SubsPeriod_nud.Tag = "<ignore>"
        Me.SubsPeriod_nud.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(500, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 17)
        Me.Label3.TabIndex = 16
        Me.Label3.Tag = "<Subscription period>"
        Me.Label3.Text = "Subscription period"
        '
        'CustomerCode_tb
        '
        Me.CustomerCode_tb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CustomerCode_tb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CustomerCode_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerCode_tb.Location = New System.Drawing.Point(195, 48)
        Me.CustomerCode_tb.Name = "CustomerCode_tb"
        Me.CustomerCode_tb.Size = New System.Drawing.Size(260, 23)
        Me.CustomerCode_tb.TabIndex = 15
        Me.CustomerCode_tb.Tag = "<ignore>"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(32, 36)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 13)
        Me.Label14.TabIndex = 14
        Me.Label14.Tag = "<or>"
        Me.Label14.Text = "or"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(19, 49)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(116, 17)
        Me.Label13.TabIndex = 13
        Me.Label13.Tag = "<Customer code>"
        Me.Label13.Text = "Customer code"
        '
        'StartDate_dtp
        '
        Me.StartDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDate_dtp.Location = New System.Drawing.Point(706, 17)
        Me.StartDate_dtp.Name = "StartDate_dtp"
        Me.StartDate_dtp.Size = New System.Drawing.Size(260, 23)
        Me.StartDate_dtp.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(500, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 17)
        Me.Label2.TabIndex = 8
        Me.Label2.Tag = "<Start date>"
        Me.Label2.Text = "Start date"
        '
        'lbl_Supplier
        '
        Me.lbl_Supplier.AutoSize = True
        Me.lbl_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Supplier.Location = New System.Drawing.Point(19, 19)
        Me.lbl_Supplier.Name = "lbl_Supplier"
        Me.lbl_Supplier.Size = New System.Drawing.Size(124, 17)
        Me.lbl_Supplier.TabIndex = 7
        Me.lbl_Supplier.Tag = "<Select customer>"
        Me.lbl_Supplier.Text = "Select customer"
        '
        'Customer_combo
        '
        Me.Customer_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Customer_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Customer_combo.DataSource = Me.CustomersBindingSource
        Me.Customer_combo.DisplayMember = "name"
        Me.Customer_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Customer_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Customer_combo.FormattingEnabled = True
        Me.Customer_combo.Location = New System.Drawing.Point(195, 16)
        Me.Customer_combo.Name = "Customer_combo"
        Me.Customer_combo.Size = New System.Drawing.Size(260, 24)
        Me.Customer_combo.TabIndex = 0
        Me.Customer_combo.Tag = "<ignore>"
        Me.Customer_combo.ValueMember = "id"
        '
        'CustomersBindingSource
        '
        Me.CustomersBindingSource.DataMember = "Customers"
        Me.CustomersBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'AutoInvoice_gb
        '
        Me.AutoInvoice_gb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AutoInvoice_gb.Controls.Add(Me.StartOf_button)
        Me.AutoInvoice_gb.Controls.Add(Me.EndOf_button)
        Me.AutoInvoice_gb.Controls.Add(Me.InvoiceTimerKind_cb)
        Me.AutoInvoice_gb.Controls.Add(Me.Label22)
        Me.AutoInvoice_gb.Controls.Add(Me.AutoInvoicePreAlertKind_cb)
        Me.AutoInvoice_gb.Controls.Add(Me.AutoInvoicePreAlert_nud)
        Me.AutoInvoice_gb.Controls.Add(Me.InvoiceCreator_nud)
        Me.AutoInvoice_gb.Controls.Add(Me.Label5)
        Me.AutoInvoice_gb.Enabled = False
        Me.AutoInvoice_gb.Location = New System.Drawing.Point(15, 234)
        Me.AutoInvoice_gb.Name = "AutoInvoice_gb"
        Me.AutoInvoice_gb.Size = New System.Drawing.Size(972, 85)
        Me.AutoInvoice_gb.TabIndex = 45
        Me.AutoInvoice_gb.TabStop = False
        Me.AutoInvoice_gb.Tag = "<Auto create rules>"
        Me.AutoInvoice_gb.Text = "Auto create rules"
        '
        'StartOf_button
        '
        Me.StartOf_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartOf_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StartOf_button.Location = New System.Drawing.Point(728, 49)
        Me.StartOf_button.Name = "StartOf_button"
        Me.StartOf_button.Size = New System.Drawing.Size(175, 31)
        Me.StartOf_button.TabIndex = 39
        Me.StartOf_button.Tag = "<Start of...>"
        Me.StartOf_button.Text = "Start of..."
        Me.StartOf_button.UseVisualStyleBackColor = True
        '
        'EndOf_button
        '
        Me.EndOf_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndOf_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EndOf_button.Location = New System.Drawing.Point(547, 49)
        Me.EndOf_button.Name = "EndOf_button"
        Me.EndOf_button.Size = New System.Drawing.Size(175, 31)
        Me.EndOf_button.TabIndex = 38
        Me.EndOf_button.Tag = "<End of...>"
        Me.EndOf_button.Text = "End of..."
        Me.EndOf_button.UseVisualStyleBackColor = True
        '
        'InvoiceTimerKind_cb
        '
        Me.InvoiceTimerKind_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.InvoiceTimerKind_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvoiceTimerKind_cb.FormattingEnabled = True
        Me.InvoiceTimerKind_cb.Location = New System.Drawing.Point(306, 19)
        Me.InvoiceTimerKind_cb.Name = "InvoiceTimerKind_cb"
        Me.InvoiceTimerKind_cb.Size = New System.Drawing.Size(198, 24)
        Me.InvoiceTimerKind_cb.TabIndex = 34
        Me.InvoiceTimerKind_cb.Tag = "<ignore>"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(545, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 17)
        Me.Label22.TabIndex = 33
        Me.Label22.Tag = "<Pre-alert>"
        Me.Label22.Text = "Pre-alert"
        '
        'AutoInvoicePreAlertKind_cb
        '
        Me.AutoInvoicePreAlertKind_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AutoInvoicePreAlertKind_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoInvoicePreAlertKind_cb.FormattingEnabled = True
        Me.AutoInvoicePreAlertKind_cb.Location = New System.Drawing.Point(703, 19)
        Me.AutoInvoicePreAlertKind_cb.Name = "AutoInvoicePreAlertKind_cb"
        Me.AutoInvoicePreAlertKind_cb.Size = New System.Drawing.Size(198, 24)
        Me.AutoInvoicePreAlertKind_cb.TabIndex = 32
        Me.AutoInvoicePreAlertKind_cb.Tag = "<ignore>"
        '
        'AutoInvoicePreAlert_nud
        '
        Me.AutoInvoicePreAlert_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoInvoicePreAlert_nud.Location = New System.Drawing.Point(641, 20)
        Me.AutoInvoicePreAlert_nud.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.AutoInvoicePreAlert_nud.Minimum = New Decimal(New Integer() {100000000, 0, 0, -2147483648})
        Me.AutoInvoicePreAlert_nud.Name = "AutoInvoicePreAlert_nud"
        Me.AutoInvoicePreAlert_nud.Size = New System.Drawing.Size(55, 23)
        Me.AutoInvoicePreAlert_nud.TabIndex = 31
        Me.AutoInvoicePreAlert_nud.Tag = "<ignore>"
        '
        'InvoiceCreator_nud
        '
        Me.InvoiceCreator_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvoiceCreator_nud.Location = New System.Drawing.Point(245, 20)
        Me.InvoiceCreator_nud.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.InvoiceCreator_nud.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.InvoiceCreator_nud.Name = "InvoiceCreator_nud"
        Me.InvoiceCreator_nud.Size = New System.Drawing.Size(55, 23)
        Me.InvoiceCreator_nud.TabIndex = 20
        Me.InvoiceCreator_nud.Tag = "<ignore>"
        Me.InvoiceCreator_nud.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(24, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(205, 17)
        Me.Label5.TabIndex = 18
        Me.Label5.Tag = "<Create an invoice for each>"
        Me.Label5.Text = "Create an invoice for each "
        '
        'AutoCreateInvoice_cb
        '
        Me.AutoCreateInvoice_cb.AutoSize = True
        Me.AutoCreateInvoice_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoCreateInvoice_cb.Location = New System.Drawing.Point(37, 207)
        Me.AutoCreateInvoice_cb.Name = "AutoCreateInvoice_cb"
        Me.AutoCreateInvoice_cb.Size = New System.Drawing.Size(148, 21)
        Me.AutoCreateInvoice_cb.TabIndex = 24
        Me.AutoCreateInvoice_cb.Tag = "<Auto create invoice>"
        Me.AutoCreateInvoice_cb.Text = "Auto create invoice"
        Me.AutoCreateInvoice_cb.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.PauseDate_dtp)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Pause_btn)
        Me.GroupBox3.Controls.Add(Me.totalInclVat_tb)
        Me.GroupBox3.Controls.Add(Me.totalVat_tb)
        Me.GroupBox3.Controls.Add(Me.totalExclVat_tb)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.DeleteItem_btn)
        Me.GroupBox3.Controls.Add(Me.DataGridView1)
        Me.GroupBox3.Controls.Add(Me.AddExistingItem_btn)
        Me.GroupBox3.Location = New System.Drawing.Point(15, 491)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(972, 291)
        Me.GroupBox3.TabIndex = 46
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "<Details>"
        Me.GroupBox3.Text = "Details"
        '
        'PauseDate_dtp
        '
        Me.PauseDate_dtp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PauseDate_dtp.Location = New System.Drawing.Point(766, 228)
        Me.PauseDate_dtp.Name = "PauseDate_dtp"
        Me.PauseDate_dtp.Size = New System.Drawing.Size(200, 20)
        Me.PauseDate_dtp.TabIndex = 52
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(684, 228)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 17)
        Me.Label10.TabIndex = 51
        Me.Label10.Tag = "<starting>"
        Me.Label10.Text = "starting"
        '
        'Pause_btn
        '
        Me.Pause_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pause_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pause_btn.Image = My.Resources.Resources._0159
        Me.Pause_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Pause_btn.Location = New System.Drawing.Point(513, 225)
        Me.Pause_btn.Name = "Pause_btn"
        Me.Pause_btn.Size = New System.Drawing.Size(144, 31)
        Me.Pause_btn.TabIndex = 50
        Me.Pause_btn.Tag = "<Pause>"
        Me.Pause_btn.Text = "Pause"
        Me.Pause_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Pause_btn.UseVisualStyleBackColor = True
        '
        'totalInclVat_tb
        '
        Me.totalInclVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalInclVat_tb.Enabled = False
        Me.totalInclVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalInclVat_tb.Location = New System.Drawing.Point(791, 262)
        Me.totalInclVat_tb.Name = "totalInclVat_tb"
        Me.totalInclVat_tb.Size = New System.Drawing.Size(110, 23)
        Me.totalInclVat_tb.TabIndex = 49
        Me.totalInclVat_tb.Tag = "<ignore>"
        Me.totalInclVat_tb.Text = "0"
        Me.totalInclVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'totalVat_tb
        '
        Me.totalVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalVat_tb.Enabled = False
        Me.totalVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalVat_tb.Location = New System.Drawing.Point(461, 262)
        Me.totalVat_tb.Name = "totalVat_tb"
        Me.totalVat_tb.Size = New System.Drawing.Size(110, 23)
        Me.totalVat_tb.TabIndex = 48
        Me.totalVat_tb.Tag = "<ignore>"
        Me.totalVat_tb.Text = "0"
        Me.totalVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'totalExclVat_tb
        '
        Me.totalExclVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalExclVat_tb.Enabled = False
        Me.totalExclVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalExclVat_tb.Location = New System.Drawing.Point(173, 262)
        Me.totalExclVat_tb.Name = "totalExclVat_tb"
        Me.totalExclVat_tb.Size = New System.Drawing.Size(110, 23)
        Me.totalExclVat_tb.TabIndex = 47
        Me.totalExclVat_tb.Tag = "<ignore>"
        Me.totalExclVat_tb.Text = "0"
        Me.totalExclVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(655, 265)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 17)
        Me.Label8.TabIndex = 46
        Me.Label8.Tag = "<Total incl vat>"
        Me.Label8.Text = "Total incl vat"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(340, 265)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 17)
        Me.Label7.TabIndex = 45
        Me.Label7.Tag = "<Total vat>"
        Me.Label7.Text = "Total vat"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(31, 265)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 17)
        Me.Label6.TabIndex = 44
        Me.Label6.Tag = "<Total excl vat>"
        Me.Label6.Text = "Total excl vat"
        '
        'DeleteItem_btn
        '
        Me.DeleteItem_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteItem_btn.Image = My.Resources.Resources.ErrorCircle
        Me.DeleteItem_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DeleteItem_btn.Location = New System.Drawing.Point(11, 19)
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.theId, Me.code, Me.eancode, Me.theName, Me.subscription_id, Me.product_id, Me.quantity, Me.net_price, Me.tax, Me.remark, Me.description, Me.netinprice, Me.intaxrate, Me.netoutprice, Me.outtaxrate, Me.war_years, Me.war_months, Me.war_days, Me.nostockcount})
        Me.DataGridView1.DataSource = Me.CompleteSubscriptionProductsViewBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(11, 56)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(955, 166)
        Me.DataGridView1.TabIndex = 37
        '
        'theId
        '
        Me.theId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.theId.DataPropertyName = "id"
        Me.theId.FillWeight = 30.0!
        Me.theId.HeaderText = "Id"
        Me.theId.Name = "theId"
        Me.theId.ReadOnly = True
        Me.theId.Visible = False
        '
        'code
        '
        Me.code.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.code.DataPropertyName = "code"
        Me.code.FillWeight = 50.0!
        Me.code.HeaderText = "Product code"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        '
        'eancode
        '
        Me.eancode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.eancode.DataPropertyName = "eancode"
        Me.eancode.FillWeight = 50.0!
        Me.eancode.HeaderText = "Product EAN code"
        Me.eancode.Name = "eancode"
        Me.eancode.ReadOnly = True
        Me.eancode.Visible = False
        '
        'theName
        '
        Me.theName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.theName.DataPropertyName = "name"
        Me.theName.FillWeight = 60.0!
        Me.theName.HeaderText = "Product name"
        Me.theName.Name = "theName"
        Me.theName.ReadOnly = True
        '
        'subscription_id
        '
        Me.subscription_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.subscription_id.DataPropertyName = "subscription_id"
        Me.subscription_id.FillWeight = 30.0!
        Me.subscription_id.HeaderText = "Subscription id"
        Me.subscription_id.Name = "subscription_id"
        Me.subscription_id.ReadOnly = True
        Me.subscription_id.Visible = False
        '
        'product_id
        '
        Me.product_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.product_id.DataPropertyName = "product_id"
        Me.product_id.FillWeight = 30.0!
        Me.product_id.HeaderText = "Product id"
        Me.product_id.Name = "product_id"
        Me.product_id.ReadOnly = True
        Me.product_id.Visible = False
        '
        'quantity
        '
        Me.quantity.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.quantity.DataPropertyName = "quantity"
        Me.quantity.FillWeight = 30.0!
        Me.quantity.HeaderText = "#"
        Me.quantity.Name = "quantity"
        Me.quantity.ReadOnly = True
        '
        'net_price
        '
        Me.net_price.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.net_price.DataPropertyName = "net_price"
        Me.net_price.FillWeight = 40.0!
        Me.net_price.HeaderText = "Net price"
        Me.net_price.Name = "net_price"
        Me.net_price.ReadOnly = True
        '
        'tax
        '
        Me.tax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.tax.DataPropertyName = "tax"
        Me.tax.FillWeight = 40.0!
        Me.tax.HeaderText = "Tax"
        Me.tax.Name = "tax"
        Me.tax.ReadOnly = True
        '
        'remark
        '
        Me.remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.remark.DataPropertyName = "remark"
        Me.remark.HeaderText = "Remark"
        Me.remark.Name = "remark"
        Me.remark.ReadOnly = True
        '
        'description
        '
        Me.description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.description.DataPropertyName = "description"
        Me.description.HeaderText = "Product description"
        Me.description.Name = "description"
        Me.description.ReadOnly = True
        Me.description.Visible = False
        '
        'netinprice
        '
        Me.netinprice.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.netinprice.DataPropertyName = "netinprice"
        Me.netinprice.FillWeight = 40.0!
        Me.netinprice.HeaderText = "Product net in price"
        Me.netinprice.Name = "netinprice"
        Me.netinprice.ReadOnly = True
        Me.netinprice.Visible = False
        '
        'intaxrate
        '
        Me.intaxrate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.intaxrate.DataPropertyName = "intaxrate"
        Me.intaxrate.FillWeight = 40.0!
        Me.intaxrate.HeaderText = "Product in tax"
        Me.intaxrate.Name = "intaxrate"
        Me.intaxrate.ReadOnly = True
        Me.intaxrate.Visible = False
        '
        'netoutprice
        '
        Me.netoutprice.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.netoutprice.DataPropertyName = "netoutprice"
        Me.netoutprice.FillWeight = 40.0!
        Me.netoutprice.HeaderText = "Product net out price"
        Me.netoutprice.Name = "netoutprice"
        Me.netoutprice.ReadOnly = True
        Me.netoutprice.Visible = False
        '
        'outtaxrate
        '
        Me.outtaxrate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.outtaxrate.DataPropertyName = "outtaxrate"
        Me.outtaxrate.FillWeight = 40.0!
        Me.outtaxrate.HeaderText = "Product out tax"
        Me.outtaxrate.Name = "outtaxrate"
        Me.outtaxrate.ReadOnly = True
        Me.outtaxrate.Visible = False
        '
        'war_years
        '
        Me.war_years.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.war_years.DataPropertyName = "war_years"
        Me.war_years.FillWeight = 40.0!
        Me.war_years.HeaderText = "Product warranty years"
        Me.war_years.Name = "war_years"
        Me.war_years.ReadOnly = True
        Me.war_years.Visible = False
        '
        'war_months
        '
        Me.war_months.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.war_months.DataPropertyName = "war_months"
        Me.war_months.FillWeight = 40.0!
        Me.war_months.HeaderText = "Product warranty months"
        Me.war_months.Name = "war_months"
        Me.war_months.ReadOnly = True
        Me.war_months.Visible = False
        '
        'war_days
        '
        Me.war_days.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.war_days.DataPropertyName = "war_days"
        Me.war_days.FillWeight = 40.0!
        Me.war_days.HeaderText = "Product warranty days"
        Me.war_days.Name = "war_days"
        Me.war_days.ReadOnly = True
        Me.war_days.Visible = False
        '
        'nostockcount
        '
        Me.nostockcount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.nostockcount.DataPropertyName = "nostockcount"
        Me.nostockcount.FillWeight = 30.0!
        Me.nostockcount.HeaderText = "No stock count"
        Me.nostockcount.Name = "nostockcount"
        Me.nostockcount.ReadOnly = True
        Me.nostockcount.Visible = False
        '
        'CompleteSubscriptionProductsViewBindingSource
        '
        Me.CompleteSubscriptionProductsViewBindingSource.DataMember = "CompleteSubscriptionProductsView"
        Me.CompleteSubscriptionProductsViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'AddExistingItem_btn
        '
        Me.AddExistingItem_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddExistingItem_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddExistingItem_btn.Image = My.Resources.Resources.Search
        Me.AddExistingItem_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddExistingItem_btn.Location = New System.Drawing.Point(716, 19)
        Me.AddExistingItem_btn.Name = "AddExistingItem_btn"
        Me.AddExistingItem_btn.Size = New System.Drawing.Size(250, 31)
        Me.AddExistingItem_btn.TabIndex = 36
        Me.AddExistingItem_btn.Tag = "<Add existing product>"
        Me.AddExistingItem_btn.Text = "Add existing product"
        Me.AddExistingItem_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AddExistingItem_btn.UseVisualStyleBackColor = True
        '
        'CustomersTableAdapter
        '
        Me.CustomersTableAdapter.ClearBeforeFill = True
        '
        'Remark_gb
        '
        Me.Remark_gb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Remark_gb.Controls.Add(Me.Remark_tb)
        Me.Remark_gb.Enabled = False
        Me.Remark_gb.Location = New System.Drawing.Point(15, 364)
        Me.Remark_gb.Name = "Remark_gb"
        Me.Remark_gb.Size = New System.Drawing.Size(455, 121)
        Me.Remark_gb.TabIndex = 47
        Me.Remark_gb.TabStop = False
        Me.Remark_gb.Tag = "<Remark>"
        Me.Remark_gb.Text = "Remark"
        '
        'Remark_tb
        '
        Me.Remark_tb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Remark_tb.Location = New System.Drawing.Point(11, 19)
        Me.Remark_tb.Multiline = True
        Me.Remark_tb.Name = "Remark_tb"
        Me.Remark_tb.Size = New System.Drawing.Size(438, 85)
        Me.Remark_tb.TabIndex = 24
        Me.Remark_tb.Tag = "<ignore>"
        '
        'UseRemark_cb
        '
        Me.UseRemark_cb.AutoSize = True
        Me.UseRemark_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UseRemark_cb.Location = New System.Drawing.Point(37, 337)
        Me.UseRemark_cb.Name = "UseRemark_cb"
        Me.UseRemark_cb.Size = New System.Drawing.Size(100, 21)
        Me.UseRemark_cb.TabIndex = 48
        Me.UseRemark_cb.Tag = "<Use remark>"
        Me.UseRemark_cb.Text = "Use remark"
        Me.UseRemark_cb.UseVisualStyleBackColor = True
        '
        'Change_Button
        '
        Me.Change_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Change_Button.Enabled = False
        Me.Change_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change_Button.Image = My.Resources.Resources.APP11V
        Me.Change_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Change_Button.Location = New System.Drawing.Point(681, 788)
        Me.Change_Button.Name = "Change_Button"
        Me.Change_Button.Size = New System.Drawing.Size(150, 31)
        Me.Change_Button.TabIndex = 164
        Me.Change_Button.Tag = "<Change>"
        Me.Change_Button.Text = "Change"
        Me.Change_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Change_Button.UseVisualStyleBackColor = True
        Me.Change_Button.Visible = False
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_btn.Image = My.Resources.Resources.ErrorCircle
        Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_btn.Location = New System.Drawing.Point(14, 788)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(150, 31)
        Me.Cancel_btn.TabIndex = 163
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'Save_btn
        '
        Me.Save_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_btn.Image = My.Resources.Resources.OKShield
        Me.Save_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_btn.Location = New System.Drawing.Point(837, 788)
        Me.Save_btn.Name = "Save_btn"
        Me.Save_btn.Size = New System.Drawing.Size(150, 31)
        Me.Save_btn.TabIndex = 162
        Me.Save_btn.Tag = "<Save>"
        Me.Save_btn.Text = "Save"
        Me.Save_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Save_btn.UseVisualStyleBackColor = True
        '
        'Price_gb
        '
        Me.Price_gb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Price_gb.Controls.Add(Me.Label16)
        Me.Price_gb.Controls.Add(Me.OverruledVat_nud)
        Me.Price_gb.Controls.Add(Me.Label12)
        Me.Price_gb.Controls.Add(Me.OverruledPeriodNetPrice_nud)
        Me.Price_gb.Controls.Add(Me.CurrentCurrency_2_label)
        Me.Price_gb.Controls.Add(Me.CurrentCurrency_label)
        Me.Price_gb.Controls.Add(Me.OverruledIntervalNetPrice_nud)
        Me.Price_gb.Controls.Add(Me.Label9)
        Me.Price_gb.Controls.Add(Me.Label11)
        Me.Price_gb.Location = New System.Drawing.Point(476, 364)
        Me.Price_gb.Name = "Price_gb"
        Me.Price_gb.Size = New System.Drawing.Size(511, 121)
        Me.Price_gb.TabIndex = 165
        Me.Price_gb.TabStop = False
        Me.Price_gb.Tag = "<Price>"
        Me.Price_gb.Text = "Price"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(337, 79)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 17)
        Me.Label16.TabIndex = 53
        Me.Label16.Tag = "<%>"
        Me.Label16.Text = "%"
        '
        'OverruledVat_nud
        '
        Me.OverruledVat_nud.DecimalPlaces = 2
        Me.OverruledVat_nud.Enabled = False
        Me.OverruledVat_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OverruledVat_nud.Location = New System.Drawing.Point(226, 77)
        Me.OverruledVat_nud.Name = "OverruledVat_nud"
        Me.OverruledVat_nud.Size = New System.Drawing.Size(95, 23)
        Me.OverruledVat_nud.TabIndex = 52
        Me.OverruledVat_nud.Tag = "<ignore>"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(20, 79)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 17)
        Me.Label12.TabIndex = 51
        Me.Label12.Tag = "<Vat>"
        Me.Label12.Text = "Vat"
        '
        'OverruledPeriodNetPrice_nud
        '
        Me.OverruledPeriodNetPrice_nud.DecimalPlaces = 4
        Me.OverruledPeriodNetPrice_nud.Enabled = False
        Me.OverruledPeriodNetPrice_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OverruledPeriodNetPrice_nud.Location = New System.Drawing.Point(226, 18)
        Me.OverruledPeriodNetPrice_nud.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.OverruledPeriodNetPrice_nud.Name = "OverruledPeriodNetPrice_nud"
        Me.OverruledPeriodNetPrice_nud.Size = New System.Drawing.Size(95, 23)
        Me.OverruledPeriodNetPrice_nud.TabIndex = 50
        Me.OverruledPeriodNetPrice_nud.Tag = "<ignore>"
        '
        'CurrentCurrency_2_label
        '
        Me.CurrentCurrency_2_label.AutoSize = True
        Me.CurrentCurrency_2_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentCurrency_2_label.Location = New System.Drawing.Point(337, 50)
        Me.CurrentCurrency_2_label.Name = "CurrentCurrency_2_label"
        Me.CurrentCurrency_2_label.Size = New System.Drawing.Size(65, 17)
        Me.CurrentCurrency_2_label.TabIndex = 26
        Me.CurrentCurrency_2_label.Tag = "<Currency>"
        Me.CurrentCurrency_2_label.Text = "Currency"
        '
        'CurrentCurrency_label
        '
        Me.CurrentCurrency_label.AutoSize = True
        Me.CurrentCurrency_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentCurrency_label.Location = New System.Drawing.Point(337, 20)
        Me.CurrentCurrency_label.Name = "CurrentCurrency_label"
        Me.CurrentCurrency_label.Size = New System.Drawing.Size(65, 17)
        Me.CurrentCurrency_label.TabIndex = 25
        Me.CurrentCurrency_label.Tag = "<Currency>"
        Me.CurrentCurrency_label.Text = "Currency"
        '
        'OverruledIntervalNetPrice_nud
        '
        Me.OverruledIntervalNetPrice_nud.DecimalPlaces = 4
        Me.OverruledIntervalNetPrice_nud.Enabled = False
        Me.OverruledIntervalNetPrice_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OverruledIntervalNetPrice_nud.Location = New System.Drawing.Point(226, 48)
        Me.OverruledIntervalNetPrice_nud.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.OverruledIntervalNetPrice_nud.Name = "OverruledIntervalNetPrice_nud"
        Me.OverruledIntervalNetPrice_nud.Size = New System.Drawing.Size(95, 23)
        Me.OverruledIntervalNetPrice_nud.TabIndex = 24
        Me.OverruledIntervalNetPrice_nud.Tag = "<ignore>"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(131, 17)
        Me.Label9.TabIndex = 22
        Me.Label9.Tag = "<Interval net price>"
        Me.Label9.Text = "Interval net price"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(20, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(124, 17)
        Me.Label11.TabIndex = 21
        Me.Label11.Tag = "<Period net price>"
        Me.Label11.Text = "Period net price"
        '
        'OverruleProductPrice_cb
        '
        Me.OverruleProductPrice_cb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OverruleProductPrice_cb.AutoSize = True
        Me.OverruleProductPrice_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OverruleProductPrice_cb.Location = New System.Drawing.Point(488, 337)
        Me.OverruleProductPrice_cb.Name = "OverruleProductPrice_cb"
        Me.OverruleProductPrice_cb.Size = New System.Drawing.Size(176, 21)
        Me.OverruleProductPrice_cb.TabIndex = 166
        Me.OverruleProductPrice_cb.Tag = "<Overrule product prices>"
        Me.OverruleProductPrice_cb.Text = "Overrule product prices"
        Me.OverruleProductPrice_cb.UseVisualStyleBackColor = True
        '
        'CurrenciesTableAdapter
        '
        Me.CurrenciesTableAdapter.ClearBeforeFill = True
        '
        'IsTaxFree_cb
        '
        Me.IsTaxFree_cb.AutoSize = True
        Me.IsTaxFree_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsTaxFree_cb.Location = New System.Drawing.Point(328, 207)
        Me.IsTaxFree_cb.Name = "IsTaxFree_cb"
        Me.IsTaxFree_cb.Size = New System.Drawing.Size(99, 21)
        Me.IsTaxFree_cb.TabIndex = 167
        Me.IsTaxFree_cb.Tag = "<     Tax free>"
        Me.IsTaxFree_cb.Text = "     Tax free"
        Me.IsTaxFree_cb.UseVisualStyleBackColor = True
        '
        'CompleteSubscriptionProductsViewTableAdapter
        '
        Me.CompleteSubscriptionProductsViewTableAdapter.ClearBeforeFill = True
        '
        'PaymentTypesTableAdapter
        '
        Me.PaymentTypesTableAdapter.ClearBeforeFill = True
        '
        'AddExceptionDates_btn
        '
        Me.AddExceptionDates_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddExceptionDates_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddExceptionDates_btn.Image = My.Resources.Resources._0095
        Me.AddExceptionDates_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddExceptionDates_btn.Location = New System.Drawing.Point(724, 201)
        Me.AddExceptionDates_btn.Name = "AddExceptionDates_btn"
        Me.AddExceptionDates_btn.Size = New System.Drawing.Size(257, 31)
        Me.AddExceptionDates_btn.TabIndex = 37
        Me.AddExceptionDates_btn.Tag = "<Add exception dates>"
        Me.AddExceptionDates_btn.Text = "Add exception dates"
        Me.AddExceptionDates_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AddExceptionDates_btn.UseVisualStyleBackColor = True
        '
        'SubscriptionProductsBindingSource
        '
        Me.SubscriptionProductsBindingSource.DataMember = "Subscription_Products"
        Me.SubscriptionProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Subscription_ProductsTableAdapter
        '
        Me.Subscription_ProductsTableAdapter.ClearBeforeFill = True
        '
        'SubscriptionsBindingSource
        '
        Me.SubscriptionsBindingSource.DataMember = "Subscriptions"
        Me.SubscriptionsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SubscriptionsTableAdapter
        '
        Me.SubscriptionsTableAdapter.ClearBeforeFill = True
        '
        'SubscriptionExceptionsBindingSource
        '
        Me.SubscriptionExceptionsBindingSource.DataMember = "Subscription_Exceptions"
        Me.SubscriptionExceptionsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Subscription_ExceptionsTableAdapter
        '
        Me.Subscription_ExceptionsTableAdapter.ClearBeforeFill = True
        '
        'DirectdebitsBindingSource
        '
        Me.DirectdebitsBindingSource.DataMember = "directdebits"
        Me.DirectdebitsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'DirectdebitsTableAdapter
        '
        Me.DirectdebitsTableAdapter.ClearBeforeFill = True
        '
        'Directdebits_SmallByCustomerTableAdapter
        '
        Me.Directdebits_SmallByCustomerTableAdapter.ClearBeforeFill = True
        '
        'SubscriptionproductspausedBindingSource
        '
        Me.SubscriptionproductspausedBindingSource.DataMember = "subscription_products_paused"
        Me.SubscriptionproductspausedBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Subscription_products_pausedTableAdapter
        '
        Me.Subscription_products_pausedTableAdapter.ClearBeforeFill = True
        '
        'f_Subscription
        '
        Me.AcceptButton = Me.Save_btn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_btn
        Me.ClientSize = New System.Drawing.Size(999, 831)
        Me.Controls.Add(Me.AddExceptionDates_btn)
        Me.Controls.Add(Me.IsTaxFree_cb)
        Me.Controls.Add(Me.OverruleProductPrice_cb)
        Me.Controls.Add(Me.Price_gb)
        Me.Controls.Add(Me.Change_Button)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Controls.Add(Me.Save_btn)
        Me.Controls.Add(Me.UseRemark_cb)
        Me.Controls.Add(Me.Remark_gb)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.AutoCreateInvoice_cb)
        Me.Controls.Add(Me.AutoInvoice_gb)
        Me.Controls.Add(Me.General_gb)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_Subscription"
        Me.ShowInTaskbar = False
        Me.Tag = "<Create subscription>"
        Me.Text = "Create subscription"
        Me.General_gb.ResumeLayout(False)
        Me.General_gb.PerformLayout()
        CType(Me.DirectdebitsSmallByCustomerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToPayWithinDays_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubsInterval_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubsPeriod_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AutoInvoice_gb.ResumeLayout(False)
        Me.AutoInvoice_gb.PerformLayout()
        CType(Me.AutoInvoicePreAlert_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceCreator_nud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompleteSubscriptionProductsViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Remark_gb.ResumeLayout(False)
        Me.Remark_gb.PerformLayout()
        Me.Price_gb.ResumeLayout(False)
        Me.Price_gb.PerformLayout()
        CType(Me.OverruledVat_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OverruledPeriodNetPrice_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OverruledIntervalNetPrice_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubscriptionProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubscriptionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubscriptionExceptionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DirectdebitsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubscriptionproductspausedBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
