Partial Class f_Settings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Settings))
        '
        'in_CompanyName
        '
        Me.in_CompanyName.Name = "in_CompanyName"
        Me.in_CompanyName.Size = New System.Drawing.Size(424, 23)
        Me.in_CompanyName.TabIndex = 5
        '
        'lbl_Name
        '
        Me.lbl_Name.AutoSize = True
        Me.lbl_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Name.Location = New System.Drawing.Point(10, 9)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(118, 17)
        Me.lbl_Name.TabIndex = 4
        Me.lbl_Name.Tag = "<Company name>"
        Me.lbl_Name.Text = "Company name"
        '
        'tab_Defaults
        '
        Me.tab_Defaults.AllowDrop = True
        Me.tab_Defaults.Controls.Add(Me.GroupBox29)
        Me.tab_Defaults.Controls.Add(Me.GroupBox27)
        Me.tab_Defaults.Controls.Add(Me.InvoiceNumbering_groupbox)
        Me.tab_Defaults.Controls.Add(Me.Defaults_groupbox)
        Me.tab_Defaults.Location = New System.Drawing.Point(4, 70)
        Me.tab_Defaults.Name = "tab_Defaults"
        Me.tab_Defaults.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_Defaults.Size = New System.Drawing.Size(655, 624)
        Me.tab_Defaults.TabIndex = 1
        Me.tab_Defaults.Tag = "<Defaults>"
        Me.tab_Defaults.Text = "Defaults"
        Me.tab_Defaults.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox29.Controls.Add(Me.Label70)
        Me.GroupBox29.Controls.Add(Me.UpdateInterval_nud)
        Me.GroupBox29.Controls.Add(Me.Label69)
        Me.GroupBox29.Controls.Add(Me.AutoCheck4Updates_cb)
        Me.GroupBox29.Location = New System.Drawing.Point(13, 476)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(622, 73)
        Me.GroupBox29.TabIndex = 32
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Tag = "<Check for updates>"
        Me.GroupBox29.Text = "Check for updates"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(504, 42)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(46, 17)
        Me.Label70.TabIndex = 64
        Me.Label70.Tag = "<Hours>"
        Me.Label70.Text = "Hours"
        '
        'UpdateInterval_nud
        '
        Me.UpdateInterval_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateInterval_nud.Location = New System.Drawing.Point(429, 40)
        Me.UpdateInterval_nud.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UpdateInterval_nud.Name = "UpdateInterval_nud"
        Me.UpdateInterval_nud.Size = New System.Drawing.Size(69, 23)
        Me.UpdateInterval_nud.TabIndex = 63
        Me.UpdateInterval_nud.Tag = "<ignore>"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(11, 42)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(278, 17)
        Me.Label69.TabIndex = 62
        Me.Label69.Tag = "<Minimum interval between 2 update checks>"
        Me.Label69.Text = "Minimum interval between 2 update checks"
        '
        'AutoCheck4Updates_cb
        '
        Me.AutoCheck4Updates_cb.AutoSize = True
        Me.AutoCheck4Updates_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoCheck4Updates_cb.Location = New System.Drawing.Point(14, 18)
        Me.AutoCheck4Updates_cb.Name = "AutoCheck4Updates_cb"
        Me.AutoCheck4Updates_cb.Size = New System.Drawing.Size(267, 21)
        Me.AutoCheck4Updates_cb.TabIndex = 61
        Me.AutoCheck4Updates_cb.Tag = "<Check for updates on program startup>"
        Me.AutoCheck4Updates_cb.Text = "Check for updates on program startup"
        Me.AutoCheck4Updates_cb.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox27.Controls.Add(Me.Dec_Price_nud)
        Me.GroupBox27.Controls.Add(Me.Dec_Quantities_nud)
        Me.GroupBox27.Controls.Add(Me.Label67)
        Me.GroupBox27.Controls.Add(Me.Label66)
        Me.GroupBox27.Location = New System.Drawing.Point(13, 425)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(622, 45)
        Me.GroupBox27.TabIndex = 31
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Tag = "<Decimals behnd comma>"
        Me.GroupBox27.Text = "Decimals behind comma"
        '
        'Dec_Price_nud
        '
        Me.Dec_Price_nud.Enabled = False
        Me.Dec_Price_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dec_Price_nud.Location = New System.Drawing.Point(429, 14)
        Me.Dec_Price_nud.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Dec_Price_nud.Name = "Dec_Price_nud"
        Me.Dec_Price_nud.Size = New System.Drawing.Size(42, 23)
        Me.Dec_Price_nud.TabIndex = 42
        Me.Dec_Price_nud.Tag = "<ignore>"
        Me.Dec_Price_nud.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Dec_Quantities_nud
        '
        Me.Dec_Quantities_nud.Enabled = False
        Me.Dec_Quantities_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dec_Quantities_nud.Location = New System.Drawing.Point(167, 14)
        Me.Dec_Quantities_nud.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Dec_Quantities_nud.Name = "Dec_Quantities_nud"
        Me.Dec_Quantities_nud.Size = New System.Drawing.Size(42, 23)
        Me.Dec_Quantities_nud.TabIndex = 41
        Me.Dec_Quantities_nud.Tag = "<ignore>"
        Me.Dec_Quantities_nud.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(306, 16)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(40, 17)
        Me.Label67.TabIndex = 35
        Me.Label67.Tag = "<Price>"
        Me.Label67.Text = "Price"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(11, 16)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(72, 17)
        Me.Label66.TabIndex = 34
        Me.Label66.Tag = "<Quantities>"
        Me.Label66.Text = "Quantities"
        '
        'InvoiceNumbering_groupbox
        '
        Me.InvoiceNumbering_groupbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InvoiceNumbering_groupbox.Controls.Add(Me.rb_useDefaultNumbering)
        Me.InvoiceNumbering_groupbox.Controls.Add(Me.Label10)
        Me.InvoiceNumbering_groupbox.Controls.Add(Me.nud_startInvoiceNr)
        Me.InvoiceNumbering_groupbox.Controls.Add(Me.cb_use_days)
        Me.InvoiceNumbering_groupbox.Controls.Add(Me.cb_use_months)
        Me.InvoiceNumbering_groupbox.Controls.Add(Me.combo_year_type)
        Me.InvoiceNumbering_groupbox.Controls.Add(Me.cb_use_years)
        Me.InvoiceNumbering_groupbox.Controls.Add(Me.nud_customprefix)
        Me.InvoiceNumbering_groupbox.Controls.Add(Me.rb_dateprefix)
        Me.InvoiceNumbering_groupbox.Controls.Add(Me.rb_customprefix)
        Me.InvoiceNumbering_groupbox.Controls.Add(Me.nud_fixedchars)
        Me.InvoiceNumbering_groupbox.Controls.Add(Me.rb_fixedchars)
        Me.InvoiceNumbering_groupbox.Location = New System.Drawing.Point(13, 204)
        Me.InvoiceNumbering_groupbox.Name = "InvoiceNumbering_groupbox"
        Me.InvoiceNumbering_groupbox.Size = New System.Drawing.Size(622, 214)
        Me.InvoiceNumbering_groupbox.TabIndex = 30
        Me.InvoiceNumbering_groupbox.TabStop = False
        Me.InvoiceNumbering_groupbox.Tag = "<Invoice / creditnote numbering>"
        Me.InvoiceNumbering_groupbox.Text = "Invoice /creditnote numbering"
        '
        'rb_useDefaultNumbering
        '
        Me.rb_useDefaultNumbering.AutoSize = True
        Me.rb_useDefaultNumbering.Checked = True
        Me.rb_useDefaultNumbering.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_useDefaultNumbering.Location = New System.Drawing.Point(26, 19)
        Me.rb_useDefaultNumbering.Name = "rb_useDefaultNumbering"
        Me.rb_useDefaultNumbering.Size = New System.Drawing.Size(98, 21)
        Me.rb_useDefaultNumbering.TabIndex = 20
        Me.rb_useDefaultNumbering.TabStop = True
        Me.rb_useDefaultNumbering.Tag = "<Use default>"
        Me.rb_useDefaultNumbering.Text = "Use default"
        Me.rb_useDefaultNumbering.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(23, 186)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(146, 17)
        Me.Label10.TabIndex = 25
        Me.Label10.Tag = "<Start bookyear with nr>"
        Me.Label10.Text = "Start bookyear with nr"
        '
        'nud_startInvoiceNr
        '
        Me.nud_startInvoiceNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_startInvoiceNr.Location = New System.Drawing.Point(309, 184)
        Me.nud_startInvoiceNr.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.nud_startInvoiceNr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_startInvoiceNr.Name = "nud_startInvoiceNr"
        Me.nud_startInvoiceNr.Size = New System.Drawing.Size(86, 23)
        Me.nud_startInvoiceNr.TabIndex = 70
        Me.nud_startInvoiceNr.Tag = "<ignore>"
        Me.nud_startInvoiceNr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cb_use_days
        '
        Me.cb_use_days.AutoSize = True
        Me.cb_use_days.Enabled = False
        Me.cb_use_days.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_use_days.Location = New System.Drawing.Point(309, 157)
        Me.cb_use_days.Name = "cb_use_days"
        Me.cb_use_days.Size = New System.Drawing.Size(86, 21)
        Me.cb_use_days.TabIndex = 60
        Me.cb_use_days.Tag = "<Use days>"
        Me.cb_use_days.Text = "Use days"
        Me.cb_use_days.UseVisualStyleBackColor = True
        '
        'cb_use_months
        '
        Me.cb_use_months.AutoSize = True
        Me.cb_use_months.Enabled = False
        Me.cb_use_months.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_use_months.Location = New System.Drawing.Point(309, 130)
        Me.cb_use_months.Name = "cb_use_months"
        Me.cb_use_months.Size = New System.Drawing.Size(102, 21)
        Me.cb_use_months.TabIndex = 55
        Me.cb_use_months.Tag = "<Use months>"
        Me.cb_use_months.Text = "Use months"
        Me.cb_use_months.UseVisualStyleBackColor = True
        '
        'combo_year_type
        '
        Me.combo_year_type.DisplayMember = "Description"
        Me.combo_year_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_year_type.Enabled = False
        Me.combo_year_type.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combo_year_type.FormattingEnabled = True
        Me.combo_year_type.Location = New System.Drawing.Point(429, 103)
        Me.combo_year_type.Name = "combo_year_type"
        Me.combo_year_type.Size = New System.Drawing.Size(121, 24)
        Me.combo_year_type.TabIndex = 65
        Me.combo_year_type.Tag = "<ignore>"
        Me.combo_year_type.ValueMember = "YearType"
        '
        'cb_use_years
        '
        Me.cb_use_years.AutoSize = True
        Me.cb_use_years.Enabled = False
        Me.cb_use_years.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_use_years.Location = New System.Drawing.Point(309, 103)
        Me.cb_use_years.Name = "cb_use_years"
        Me.cb_use_years.Size = New System.Drawing.Size(91, 21)
        Me.cb_use_years.TabIndex = 50
        Me.cb_use_years.Tag = "<Use years>"
        Me.cb_use_years.Text = "Use years"
        Me.cb_use_years.UseVisualStyleBackColor = True
        '
        'nud_customprefix
        '
        Me.nud_customprefix.Enabled = False
        Me.nud_customprefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_customprefix.Location = New System.Drawing.Point(309, 74)
        Me.nud_customprefix.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.nud_customprefix.Name = "nud_customprefix"
        Me.nud_customprefix.Size = New System.Drawing.Size(86, 23)
        Me.nud_customprefix.TabIndex = 45
        Me.nud_customprefix.Tag = "<ignore>"
        '
        'rb_dateprefix
        '
        Me.rb_dateprefix.AutoSize = True
        Me.rb_dateprefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_dateprefix.Location = New System.Drawing.Point(26, 100)
        Me.rb_dateprefix.Name = "rb_dateprefix"
        Me.rb_dateprefix.Size = New System.Drawing.Size(121, 21)
        Me.rb_dateprefix.TabIndex = 35
        Me.rb_dateprefix.Tag = "<Use date prefix>"
        Me.rb_dateprefix.Text = "Use date prefix"
        Me.rb_dateprefix.UseVisualStyleBackColor = True
        '
        'rb_customprefix
        '
        Me.rb_customprefix.AutoSize = True
        Me.rb_customprefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_customprefix.Location = New System.Drawing.Point(26, 73)
        Me.rb_customprefix.Name = "rb_customprefix"
        Me.rb_customprefix.Size = New System.Drawing.Size(138, 21)
        Me.rb_customprefix.TabIndex = 30
        Me.rb_customprefix.Tag = "<Use custom prefix>"
        Me.rb_customprefix.Text = "Use custom prefix"
        Me.rb_customprefix.UseVisualStyleBackColor = True
        '
        'nud_fixedchars
        '
        Me.nud_fixedchars.Enabled = False
        Me.nud_fixedchars.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_fixedchars.Location = New System.Drawing.Point(309, 44)
        Me.nud_fixedchars.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nud_fixedchars.Name = "nud_fixedchars"
        Me.nud_fixedchars.Size = New System.Drawing.Size(42, 23)
        Me.nud_fixedchars.TabIndex = 40
        Me.nud_fixedchars.Tag = "<ignore>"
        Me.nud_fixedchars.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'rb_fixedchars
        '
        Me.rb_fixedchars.AutoSize = True
        Me.rb_fixedchars.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_fixedchars.Location = New System.Drawing.Point(26, 46)
        Me.rb_fixedchars.Name = "rb_fixedchars"
        Me.rb_fixedchars.Size = New System.Drawing.Size(183, 21)
        Me.rb_fixedchars.TabIndex = 25
        Me.rb_fixedchars.Tag = "<Use fixed charactercount>"
        Me.rb_fixedchars.Text = "Use fixed charactercount"
        Me.rb_fixedchars.UseVisualStyleBackColor = True
        '
        'Defaults_groupbox
        '
        Me.Defaults_groupbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Defaults_groupbox.Controls.Add(Me.Label99)
        Me.Defaults_groupbox.Controls.Add(Me.defaultVat_nud)
        Me.Defaults_groupbox.Controls.Add(Me.Label98)
        Me.Defaults_groupbox.Controls.Add(Me.default_paymenttype_cb)
        Me.Defaults_groupbox.Controls.Add(Me.Label65)
        Me.Defaults_groupbox.Controls.Add(Me.default_emailContact_cb)
        Me.Defaults_groupbox.Controls.Add(Me.Label22)
        Me.Defaults_groupbox.Controls.Add(Me.in_default_Language)
        Me.Defaults_groupbox.Controls.Add(Me.Label14)
        Me.Defaults_groupbox.Controls.Add(Me.in_default_Currency)
        Me.Defaults_groupbox.Controls.Add(Me.Label8)
        Me.Defaults_groupbox.Location = New System.Drawing.Point(13, 6)
        Me.Defaults_groupbox.Name = "Defaults_groupbox"
        Me.Defaults_groupbox.Size = New System.Drawing.Size(622, 192)
        Me.Defaults_groupbox.TabIndex = 29
        Me.Defaults_groupbox.TabStop = False
        Me.Defaults_groupbox.Tag = "<Defaults>"
        Me.Defaults_groupbox.Text = "Defaults"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(326, 154)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(20, 17)
        Me.Label99.TabIndex = 43
        Me.Label99.Tag = "<ignore>"
        Me.Label99.Text = "%"
        '
        'defaultVat_nud
        '
        Me.defaultVat_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.defaultVat_nud.Location = New System.Drawing.Point(278, 152)
        Me.defaultVat_nud.Name = "defaultVat_nud"
        Me.defaultVat_nud.Size = New System.Drawing.Size(42, 23)
        Me.defaultVat_nud.TabIndex = 19
        Me.defaultVat_nud.Tag = "<ignore>"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(11, 154)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(76, 17)
        Me.Label98.TabIndex = 34
        Me.Label98.Tag = "<Default vat>"
        Me.Label98.Text = "Default vat"
        '
        'default_paymenttype_cb
        '
        Me.default_paymenttype_cb.DataSource = Me.PaymentTypesBindingSource
        Me.default_paymenttype_cb.DisplayMember = "name"
        Me.default_paymenttype_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.default_paymenttype_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.default_paymenttype_cb.FormattingEnabled = True
        Me.default_paymenttype_cb.Location = New System.Drawing.Point(278, 118)
        Me.default_paymenttype_cb.Name = "default_paymenttype_cb"
        Me.default_paymenttype_cb.Size = New System.Drawing.Size(274, 24)
        Me.default_paymenttype_cb.TabIndex = 17
        Me.default_paymenttype_cb.ValueMember = "id"
        '
        'PaymentTypesBindingSource
        '
        Me.PaymentTypesBindingSource.DataMember = "PaymentTypes"
        Me.PaymentTypesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(11, 121)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(142, 17)
        Me.Label65.TabIndex = 33
        Me.Label65.Tag = "<Default payment contact type>"
        Me.Label65.Text = "Default payment type"
        '
        'default_emailContact_cb
        '
        Me.default_emailContact_cb.DataSource = Me.ContactTypesBindingSource
        Me.default_emailContact_cb.DisplayMember = "name"
        Me.default_emailContact_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.default_emailContact_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.default_emailContact_cb.FormattingEnabled = True
        Me.default_emailContact_cb.Location = New System.Drawing.Point(278, 88)
        Me.default_emailContact_cb.Name = "default_emailContact_cb"
        Me.default_emailContact_cb.Size = New System.Drawing.Size(274, 24)
        Me.default_emailContact_cb.TabIndex = 15
        Me.default_emailContact_cb.ValueMember = "id"
        '
        'ContactTypesBindingSource
        '
        Me.ContactTypesBindingSource.DataMember = "ContactTypes"
        Me.ContactTypesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(11, 91)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(171, 17)
        Me.Label22.TabIndex = 31
        Me.Label22.Tag = "<Default email contact type>"
        Me.Label22.Text = "Default email contact type"
        '
        'in_default_Language
        '
        Me.in_default_Language.DisplayMember = "name"
        Me.in_default_Language.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.in_default_Language.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_default_Language.FormattingEnabled = True
        Me.in_default_Language.Location = New System.Drawing.Point(157, 28)
        Me.in_default_Language.Name = "in_default_Language"
        Me.in_default_Language.Size = New System.Drawing.Size(395, 24)
        Me.in_default_Language.TabIndex = 5
        Me.in_default_Language.ValueMember = "code"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(11, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 17)
        Me.Label14.TabIndex = 29
        Me.Label14.Tag = "<Language>"
        Me.Label14.Text = "Language"
        '
        'in_default_Currency
        '
        Me.in_default_Currency.DisplayMember = "displayName"
        Me.in_default_Currency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.in_default_Currency.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_default_Currency.FormattingEnabled = True
        Me.in_default_Currency.Location = New System.Drawing.Point(157, 58)
        Me.in_default_Currency.Name = "in_default_Currency"
        Me.in_default_Currency.Size = New System.Drawing.Size(395, 24)
        Me.in_default_Currency.TabIndex = 10
        Me.in_default_Currency.ValueMember = "id"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 17)
        Me.Label8.TabIndex = 24
        Me.Label8.Tag = "<Currency>"
        Me.Label8.Text = "Currency"
        '
        'tab_Invoices
        '
        Me.tab_Invoices.AllowDrop = True
        Me.tab_Invoices.Controls.Add(Me.GroupBox1)
        Me.tab_Invoices.Controls.Add(Me.invoice_general_groupbox)
        Me.tab_Invoices.Controls.Add(Me.layout_groupbox)
        Me.tab_Invoices.Controls.Add(Me.Disclaimer_groupbox)
        Me.tab_Invoices.Location = New System.Drawing.Point(4, 70)
        Me.tab_Invoices.Name = "tab_Invoices"
        Me.tab_Invoices.Size = New System.Drawing.Size(655, 624)
        Me.tab_Invoices.TabIndex = 2
        Me.tab_Invoices.Tag = "<Invoices>"
        Me.tab_Invoices.Text = "Invoices"
        Me.tab_Invoices.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cb_invoice_Text)
        Me.GroupBox1.Controls.Add(Me.cb_invoice_Xml)
        Me.GroupBox1.Controls.Add(Me.cb_invoice_pdf)
        Me.GroupBox1.Controls.Add(Me.BrowseSaveLocationInvoices_button)
        Me.GroupBox1.Controls.Add(Me.in_loglocationInvoices)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 306)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(624, 96)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Log>"
        Me.GroupBox1.Text = "Log"
        '
        'cb_invoice_Text
        '
        Me.cb_invoice_Text.AutoSize = True
        Me.cb_invoice_Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_invoice_Text.Location = New System.Drawing.Point(251, 65)
        Me.cb_invoice_Text.Name = "cb_invoice_Text"
        Me.cb_invoice_Text.Size = New System.Drawing.Size(86, 21)
        Me.cb_invoice_Text.TabIndex = 40
        Me.cb_invoice_Text.Tag = "<Text (.txt)>"
        Me.cb_invoice_Text.Text = "Text (.txt)"
        Me.cb_invoice_Text.UseVisualStyleBackColor = True
        '
        'cb_invoice_Xml
        '
        Me.cb_invoice_Xml.AutoSize = True
        Me.cb_invoice_Xml.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_invoice_Xml.Location = New System.Drawing.Point(135, 65)
        Me.cb_invoice_Xml.Name = "cb_invoice_Xml"
        Me.cb_invoice_Xml.Size = New System.Drawing.Size(95, 21)
        Me.cb_invoice_Xml.TabIndex = 35
        Me.cb_invoice_Xml.Tag = "<Data (.xml)>"
        Me.cb_invoice_Xml.Text = "Data (.xml)"
        Me.cb_invoice_Xml.UseVisualStyleBackColor = True
        '
        'cb_invoice_pdf
        '
        Me.cb_invoice_pdf.AutoSize = True
        Me.cb_invoice_pdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_invoice_pdf.Location = New System.Drawing.Point(26, 65)
        Me.cb_invoice_pdf.Name = "cb_invoice_pdf"
        Me.cb_invoice_pdf.Size = New System.Drawing.Size(86, 21)
        Me.cb_invoice_pdf.TabIndex = 30
        Me.cb_invoice_pdf.Tag = "<Pdf (.pdf)>"
        Me.cb_invoice_pdf.Text = "Pdf (.pdf)"
        Me.cb_invoice_pdf.UseVisualStyleBackColor = True
        '
        'BrowseSaveLocationInvoices_button
        '
        Me.BrowseSaveLocationInvoices_button.Image = CType(resources.GetObject("BrowseSaveLocationInvoices_button.Image"), System.Drawing.Image)
        Me.BrowseSaveLocationInvoices_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BrowseSaveLocationInvoices_button.Location = New System.Drawing.Point(447, 33)
        Me.BrowseSaveLocationInvoices_button.Name = "BrowseSaveLocationInvoices_button"
        Me.BrowseSaveLocationInvoices_button.Size = New System.Drawing.Size(116, 29)
        Me.BrowseSaveLocationInvoices_button.TabIndex = 25
        Me.BrowseSaveLocationInvoices_button.Tag = "<Browse>"
        Me.BrowseSaveLocationInvoices_button.Text = "Browse"
        Me.BrowseSaveLocationInvoices_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BrowseSaveLocationInvoices_button.UseVisualStyleBackColor = True
        '
        'in_loglocationInvoices
        '
        Me.in_loglocationInvoices.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_loglocationInvoices.Location = New System.Drawing.Point(22, 36)
        Me.in_loglocationInvoices.MaxLength = 50
        Me.in_loglocationInvoices.Name = "in_loglocationInvoices"
        Me.in_loglocationInvoices.Size = New System.Drawing.Size(416, 23)
        Me.in_loglocationInvoices.TabIndex = 30
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(19, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(404, 17)
        Me.Label13.TabIndex = 29
        Me.Label13.Tag = "<Define the location where the logfiles of the invoices are stored>"
        Me.Label13.Text = "Define the location where the logfiles of the invoices are stored"
        '
        'invoice_general_groupbox
        '
        Me.invoice_general_groupbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.invoice_general_groupbox.Controls.Add(Me.cb_mention_rpr)
        Me.invoice_general_groupbox.Controls.Add(Me.Inv_UseCustDefaults_change_cb)
        Me.invoice_general_groupbox.Controls.Add(Me.Inv_UseCustDefaults_new_cb)
        Me.invoice_general_groupbox.Controls.Add(Me.cb_autocreate_bookyear)
        Me.invoice_general_groupbox.Location = New System.Drawing.Point(16, 225)
        Me.invoice_general_groupbox.Name = "invoice_general_groupbox"
        Me.invoice_general_groupbox.Size = New System.Drawing.Size(624, 75)
        Me.invoice_general_groupbox.TabIndex = 28
        Me.invoice_general_groupbox.TabStop = False
        Me.invoice_general_groupbox.Tag = "<General>"
        Me.invoice_general_groupbox.Text = "General"
        '
        'cb_mention_rpr
        '
        Me.cb_mention_rpr.AutoSize = True
        Me.cb_mention_rpr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_mention_rpr.Location = New System.Drawing.Point(319, 46)
        Me.cb_mention_rpr.Name = "cb_mention_rpr"
        Me.cb_mention_rpr.Size = New System.Drawing.Size(178, 21)
        Me.cb_mention_rpr.TabIndex = 23
        Me.cb_mention_rpr.Tag = "<Mention RPR on invoice>"
        Me.cb_mention_rpr.Text = "Mention RPR on invoice"
        Me.cb_mention_rpr.UseVisualStyleBackColor = True
        '
        'Inv_UseCustDefaults_change_cb
        '
        Me.Inv_UseCustDefaults_change_cb.AutoSize = True
        Me.Inv_UseCustDefaults_change_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Inv_UseCustDefaults_change_cb.Location = New System.Drawing.Point(22, 46)
        Me.Inv_UseCustDefaults_change_cb.Name = "Inv_UseCustDefaults_change_cb"
        Me.Inv_UseCustDefaults_change_cb.Size = New System.Drawing.Size(239, 21)
        Me.Inv_UseCustDefaults_change_cb.TabIndex = 22
        Me.Inv_UseCustDefaults_change_cb.Tag = "<Use customer defaults on change>"
        Me.Inv_UseCustDefaults_change_cb.Text = "Use customer defaults on change"
        Me.Inv_UseCustDefaults_change_cb.UseVisualStyleBackColor = True
        '
        'Inv_UseCustDefaults_new_cb
        '
        Me.Inv_UseCustDefaults_new_cb.AutoSize = True
        Me.Inv_UseCustDefaults_new_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Inv_UseCustDefaults_new_cb.Location = New System.Drawing.Point(22, 19)
        Me.Inv_UseCustDefaults_new_cb.Name = "Inv_UseCustDefaults_new_cb"
        Me.Inv_UseCustDefaults_new_cb.Size = New System.Drawing.Size(217, 21)
        Me.Inv_UseCustDefaults_new_cb.TabIndex = 21
        Me.Inv_UseCustDefaults_new_cb.Tag = "<Use customer defaults on new>"
        Me.Inv_UseCustDefaults_new_cb.Text = "Use customer defaults on new"
        Me.Inv_UseCustDefaults_new_cb.UseVisualStyleBackColor = True
        '
        'cb_autocreate_bookyear
        '
        Me.cb_autocreate_bookyear.AutoSize = True
        Me.cb_autocreate_bookyear.Enabled = False
        Me.cb_autocreate_bookyear.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_autocreate_bookyear.Location = New System.Drawing.Point(319, 19)
        Me.cb_autocreate_bookyear.Name = "cb_autocreate_bookyear"
        Me.cb_autocreate_bookyear.Size = New System.Drawing.Size(199, 21)
        Me.cb_autocreate_bookyear.TabIndex = 20
        Me.cb_autocreate_bookyear.Tag = "<Auto create new bookyears>"
        Me.cb_autocreate_bookyear.Text = "Auto create new bookyears"
        Me.cb_autocreate_bookyear.UseVisualStyleBackColor = True
        '
        'layout_groupbox
        '
        Me.layout_groupbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.layout_groupbox.Controls.Add(Me.Button2)
        Me.layout_groupbox.Controls.Add(Me.Label74)
        Me.layout_groupbox.Controls.Add(Me.out_rem_Template_combo)
        Me.layout_groupbox.Controls.Add(Me.Label72)
        Me.layout_groupbox.Controls.Add(Me.out_Template_combo)
        Me.layout_groupbox.Controls.Add(Me.Label71)
        Me.layout_groupbox.Controls.Add(Me.InExample_cb)
        Me.layout_groupbox.Controls.Add(Me.in_Style_combo)
        Me.layout_groupbox.Controls.Add(Me.Label21)
        Me.layout_groupbox.Controls.Add(Me.Example_template_button)
        Me.layout_groupbox.Controls.Add(Me.Label12)
        Me.layout_groupbox.Controls.Add(Me.in_Template_combo)
        Me.layout_groupbox.Controls.Add(Me.Label11)
        Me.layout_groupbox.Location = New System.Drawing.Point(16, 6)
        Me.layout_groupbox.Name = "layout_groupbox"
        Me.layout_groupbox.Size = New System.Drawing.Size(624, 213)
        Me.layout_groupbox.TabIndex = 1
        Me.layout_groupbox.TabStop = False
        Me.layout_groupbox.Tag = "<Lay-out>"
        Me.layout_groupbox.Text = "Lay-out"
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(444, 128)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(116, 49)
        Me.Button2.TabIndex = 40
        Me.Button2.Tag = "<Example>"
        Me.Button2.Text = "Example"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(39, 116)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(76, 17)
        Me.Label74.TabIndex = 39
        Me.Label74.Tag = "<Reminders>"
        Me.Label74.Text = "Reminders"
        '
        'out_rem_Template_combo
        '
        Me.out_rem_Template_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.out_rem_Template_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.out_rem_Template_combo.FormattingEnabled = True
        Me.out_rem_Template_combo.Location = New System.Drawing.Point(121, 141)
        Me.out_rem_Template_combo.Name = "out_rem_Template_combo"
        Me.out_rem_Template_combo.Size = New System.Drawing.Size(317, 24)
        Me.out_rem_Template_combo.TabIndex = 37
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Enabled = False
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(19, 144)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(91, 17)
        Me.Label72.TabIndex = 38
        Me.Label72.Tag = "<Template out>"
        Me.Label72.Text = "Template out"
        '
        'out_Template_combo
        '
        Me.out_Template_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.out_Template_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.out_Template_combo.FormattingEnabled = True
        Me.out_Template_combo.Location = New System.Drawing.Point(121, 72)
        Me.out_Template_combo.Name = "out_Template_combo"
        Me.out_Template_combo.Size = New System.Drawing.Size(317, 24)
        Me.out_Template_combo.TabIndex = 33
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(19, 75)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(91, 17)
        Me.Label71.TabIndex = 34
        Me.Label71.Tag = "<Template out>"
        Me.Label71.Text = "Template out"
        '
        'InExample_cb
        '
        Me.InExample_cb.AutoSize = True
        Me.InExample_cb.Location = New System.Drawing.Point(447, 101)
        Me.InExample_cb.Name = "InExample_cb"
        Me.InExample_cb.Size = New System.Drawing.Size(111, 17)
        Me.InExample_cb.TabIndex = 31
        Me.InExample_cb.Tag = "<Incoming example>"
        Me.InExample_cb.Text = "Incoming example"
        Me.InExample_cb.UseVisualStyleBackColor = True
        '
        'in_Style_combo
        '
        Me.in_Style_combo.DisplayMember = "name"
        Me.in_Style_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.in_Style_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Style_combo.FormattingEnabled = True
        Me.in_Style_combo.Location = New System.Drawing.Point(121, 183)
        Me.in_Style_combo.Name = "in_Style_combo"
        Me.in_Style_combo.Size = New System.Drawing.Size(317, 24)
        Me.in_Style_combo.TabIndex = 10
        Me.in_Style_combo.ValueMember = "Name"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(19, 186)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 17)
        Me.Label21.TabIndex = 30
        Me.Label21.Tag = "<Style>"
        Me.Label21.Text = "Style"
        '
        'Example_template_button
        '
        Me.Example_template_button.Image = CType(resources.GetObject("Example_template_button.Image"), System.Drawing.Image)
        Me.Example_template_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Example_template_button.Location = New System.Drawing.Point(444, 43)
        Me.Example_template_button.Name = "Example_template_button"
        Me.Example_template_button.Size = New System.Drawing.Size(116, 49)
        Me.Example_template_button.TabIndex = 15
        Me.Example_template_button.Tag = "<Example>"
        Me.Example_template_button.Text = "Example"
        Me.Example_template_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Example_template_button.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(19, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(355, 17)
        Me.Label12.TabIndex = 28
        Me.Label12.Tag = "<Define the looks of your invoice by selecting a template>"
        Me.Label12.Text = "Define the looks of your invoice by selecting a template"
        '
        'in_Template_combo
        '
        Me.in_Template_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.in_Template_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Template_combo.FormattingEnabled = True
        Me.in_Template_combo.Location = New System.Drawing.Point(121, 42)
        Me.in_Template_combo.Name = "in_Template_combo"
        Me.in_Template_combo.Size = New System.Drawing.Size(317, 24)
        Me.in_Template_combo.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(19, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 17)
        Me.Label11.TabIndex = 26
        Me.Label11.Tag = "<Template in>"
        Me.Label11.Text = "Template in"
        '
        'Disclaimer_groupbox
        '
        Me.Disclaimer_groupbox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Disclaimer_groupbox.Controls.Add(Me.in_Disclaimer)
        Me.Disclaimer_groupbox.Controls.Add(Me.Label9)
        Me.Disclaimer_groupbox.Location = New System.Drawing.Point(16, 406)
        Me.Disclaimer_groupbox.Name = "Disclaimer_groupbox"
        Me.Disclaimer_groupbox.Size = New System.Drawing.Size(624, 255)
        Me.Disclaimer_groupbox.TabIndex = 0
        Me.Disclaimer_groupbox.TabStop = False
        Me.Disclaimer_groupbox.Tag = "<Disclaimer>"
        Me.Disclaimer_groupbox.Text = "Disclaimer"
        '
        'in_Disclaimer
        '
        Me.in_Disclaimer.AllowDrop = True
        Me.in_Disclaimer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.in_Disclaimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Disclaimer.Location = New System.Drawing.Point(22, 36)
        Me.in_Disclaimer.Multiline = True
        Me.in_Disclaimer.Name = "in_Disclaimer"
        Me.in_Disclaimer.Size = New System.Drawing.Size(593, 164)
        Me.in_Disclaimer.TabIndex = 50
        Me.in_Disclaimer.Tag = "<Enter your text here>"
        Me.in_Disclaimer.Text = "Enter your text here"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(19, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(517, 17)
        Me.Label9.TabIndex = 0
        Me.Label9.Tag = "<This text will appear at the bottom of each invoice (max 5 rows if no duplex mode" & _
            ")>"
        Me.Label9.Text = "This text will appear at the bottom of each invoice (max 5 rows if no duplex mode" & _
            ")"
        '
        'tab_Orders
        '
        Me.tab_Orders.AllowDrop = True
        Me.tab_Orders.Controls.Add(Me.GroupBox28)
        Me.tab_Orders.Controls.Add(Me.GroupBox15)
        Me.tab_Orders.Controls.Add(Me.GroupBox6)
        Me.tab_Orders.Controls.Add(Me.GroupBox5)
        Me.tab_Orders.Location = New System.Drawing.Point(4, 70)
        Me.tab_Orders.Name = "tab_Orders"
        Me.tab_Orders.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_Orders.Size = New System.Drawing.Size(655, 624)
        Me.tab_Orders.TabIndex = 5
        Me.tab_Orders.Tag = "<Orders>"
        Me.tab_Orders.Text = "Orders"
        Me.tab_Orders.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox28.Controls.Add(Me.order_display_signaturetext_cb)
        Me.GroupBox28.Controls.Add(Me.order_display_signaturebox_cb)
        Me.GroupBox28.Controls.Add(Me.order_signature_text)
        Me.GroupBox28.Controls.Add(Me.Label68)
        Me.GroupBox28.Location = New System.Drawing.Point(16, 223)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(624, 151)
        Me.GroupBox28.TabIndex = 32
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Tag = "<Signature>"
        Me.GroupBox28.Text = "Signature"
        '
        'order_display_signaturetext_cb
        '
        Me.order_display_signaturetext_cb.AutoSize = True
        Me.order_display_signaturetext_cb.Enabled = False
        Me.order_display_signaturetext_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.order_display_signaturetext_cb.Location = New System.Drawing.Point(334, 19)
        Me.order_display_signaturetext_cb.Name = "order_display_signaturetext_cb"
        Me.order_display_signaturetext_cb.Size = New System.Drawing.Size(162, 21)
        Me.order_display_signaturetext_cb.TabIndex = 52
        Me.order_display_signaturetext_cb.Tag = "<Display signature text>"
        Me.order_display_signaturetext_cb.Text = "Display signature text"
        Me.order_display_signaturetext_cb.UseVisualStyleBackColor = True
        '
        'order_display_signaturebox_cb
        '
        Me.order_display_signaturebox_cb.AutoSize = True
        Me.order_display_signaturebox_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.order_display_signaturebox_cb.Location = New System.Drawing.Point(26, 19)
        Me.order_display_signaturebox_cb.Name = "order_display_signaturebox_cb"
        Me.order_display_signaturebox_cb.Size = New System.Drawing.Size(162, 21)
        Me.order_display_signaturebox_cb.TabIndex = 51
        Me.order_display_signaturebox_cb.Tag = "<Display signature box>"
        Me.order_display_signaturebox_cb.Text = "Display signature box"
        Me.order_display_signaturebox_cb.UseVisualStyleBackColor = True
        '
        'order_signature_text
        '
        Me.order_signature_text.AllowDrop = True
        Me.order_signature_text.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.order_signature_text.Enabled = False
        Me.order_signature_text.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.order_signature_text.Location = New System.Drawing.Point(22, 63)
        Me.order_signature_text.Multiline = True
        Me.order_signature_text.Name = "order_signature_text"
        Me.order_signature_text.Size = New System.Drawing.Size(593, 82)
        Me.order_signature_text.TabIndex = 50
        Me.order_signature_text.Tag = "<Enter your text here>"
        Me.order_signature_text.Text = "Enter your text here"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(23, 43)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(352, 17)
        Me.Label68.TabIndex = 0
        Me.Label68.Tag = "<This text will appear if signature text has been selected>"
        Me.Label68.Text = "This text will appear if signature text has been selected"
        '
        'GroupBox15
        '
        Me.GroupBox15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox15.Controls.Add(Me.order_disclaimer)
        Me.GroupBox15.Controls.Add(Me.Label51)
        Me.GroupBox15.Location = New System.Drawing.Point(16, 380)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(624, 278)
        Me.GroupBox15.TabIndex = 31
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Tag = "<Disclaimer>"
        Me.GroupBox15.Text = "Disclaimer"
        '
        'order_disclaimer
        '
        Me.order_disclaimer.AllowDrop = True
        Me.order_disclaimer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    End Sub

End Class
