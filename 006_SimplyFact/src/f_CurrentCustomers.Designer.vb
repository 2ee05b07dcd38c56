<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_CurrentCustomers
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_CurrentCustomers))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.isEnabled = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.thename = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dutable = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.contact = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.adress_street = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.adress_zip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.adress_city = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.adress_country = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.del_adress_street = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.del_adress_zip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.del_adress_city = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.del_adress_country = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.customersince = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sector = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bankaccount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bankiban = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bankbank = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.paymentmethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.paymentterm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.paymentdiscount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.paymenttax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.EnOrDisabled_CB = New System.Windows.Forms.ComboBox()
        Me.ColumnTitlesCollection_CB = New System.Windows.Forms.ComboBox()
        Me.applyFilter_button = New System.Windows.Forms.Button()
        Me.ViewGroupBox = New System.Windows.Forms.GroupBox()
        Me.Print_button = New System.Windows.Forms.Button()
        Me.PrintPreview_button = New System.Windows.Forms.Button()
        Me.Edit_button = New System.Windows.Forms.Button()
        Me.Refresh_button = New System.Windows.Forms.Button()
        Me.PrintHiddenColumns_cb = New System.Windows.Forms.CheckBox()
        Me.Delete_button = New System.Windows.Forms.Button()
        Me.CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter()
        Me.ContactsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ContactsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ContactsTableAdapter()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Filter_btn = New System.Windows.Forms.Button()
        Me.FilterOn_cb = New System.Windows.Forms.CheckBox()
        Me.FilterTitlesCollection_CB = New System.Windows.Forms.ComboBox()
        Me.FilterOnDescription_cb = New System.Windows.Forms.CheckBox()
        Me.filter_in = New System.Windows.Forms.TextBox()
        Me.SubscriptionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.OffertBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DirectdebitsSmallByCustomerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CreditnotesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.OutInvoiceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Out_InvoiceTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_InvoiceTableAdapter()
        Me.CreditnotesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CreditnotesTableAdapter()
        Me.Directdebits_SmallByCustomerTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.directdebits_SmallByCustomerTableAdapter()
        Me.OffertTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.OffertTableAdapter()
        Me.SubscriptionsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionsTableAdapter()
        Me.PrintOnlySelectedRows_cb = New System.Windows.Forms.CheckBox()
        Me.ExportGb = New System.Windows.Forms.GroupBox()
        Me.export_csv_btn = New System.Windows.Forms.Button()
        Me.ExportOnlySelectedRows_cb = New System.Windows.Forms.CheckBox()
        Me.export_xls_btn = New System.Windows.Forms.Button()
        Me.ExportIncludeHiddenColumns_cb = New System.Windows.Forms.CheckBox()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ViewGroupBox.SuspendLayout()
        CType(Me.ContactsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.SubscriptionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OffertBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DirectdebitsSmallByCustomerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditnotesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutInvoiceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExportGb.SuspendLayout()
        Me.SuspendLayout()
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
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.isEnabled, Me.code, Me.thename, Me.dutable, Me.contact, Me.vat, Me.adress_street, Me.adress_zip, Me.adress_city, Me.adress_country, Me.del_adress_street, Me.del_adress_zip, Me.del_adress_city, Me.del_adress_country, Me.customersince, Me.sector, Me.remarks, Me.bankaccount, Me.bankiban, Me.bankbank, Me.paymentmethod, Me.paymentterm, Me.paymentdiscount, Me.paymenttax})
        Me.DataGridView1.DataSource = Me.CustomersBindingSource
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView1.Location = New System.Drawing.Point(13, 145)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(902, 275)
        Me.DataGridView1.TabIndex = 0
        '
        'id
        '
        Me.id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.id.DataPropertyName = "id"
        Me.id.FillWeight = 20.0!
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Visible = False
        '
        'isEnabled
        '
        Me.isEnabled.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.isEnabled.DataPropertyName = "enabled"
        Me.isEnabled.FillWeight = 20.0!
        Me.isEnabled.HeaderText = "enabled"
        Me.isEnabled.Name = "isEnabled"
        Me.isEnabled.ReadOnly = True
        '
        'code
        '
        Me.code.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.code.DataPropertyName = "code"
        Me.code.FillWeight = 80.0!
        Me.code.HeaderText = "code"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        '
        'thename
        '
        Me.thename.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.thename.DataPropertyName = "name"
        Me.thename.HeaderText = "name"
        Me.thename.Name = "thename"
        Me.thename.ReadOnly = True
        '
        'dutable
        '
        Me.dutable.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dutable.DataPropertyName = "dutable"
        Me.dutable.FillWeight = 20.0!
        Me.dutable.HeaderText = "dutable"
        Me.dutable.Name = "dutable"
        Me.dutable.ReadOnly = True
        Me.dutable.Visible = False
        '
        'contact
        '
        Me.contact.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.contact.DataPropertyName = "contact"
        Me.contact.FillWeight = 60.0!
        Me.contact.HeaderText = "contact"
        Me.contact.Name = "contact"
        Me.contact.ReadOnly = True
        Me.contact.Visible = False
        '
        'vat
        '
        Me.vat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.vat.DataPropertyName = "vat"
        Me.vat.FillWeight = 40.0!
        Me.vat.HeaderText = "vat"
        Me.vat.Name = "vat"
        Me.vat.ReadOnly = True
        Me.vat.Visible = False
        '
        'adress_street
        '
        Me.adress_street.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.adress_street.DataPropertyName = "adress_street"
        Me.adress_street.FillWeight = 60.0!
        Me.adress_street.HeaderText = "adress_street"
        Me.adress_street.Name = "adress_street"
        Me.adress_street.ReadOnly = True
        Me.adress_street.Visible = False
        '
        'adress_zip
        '
        Me.adress_zip.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.adress_zip.DataPropertyName = "adress_zip"
        Me.adress_zip.FillWeight = 40.0!
        Me.adress_zip.HeaderText = "zipcode"
        Me.adress_zip.Name = "adress_zip"
        Me.adress_zip.ReadOnly = True
        '
        'adress_city
        '
        Me.adress_city.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.adress_city.DataPropertyName = "adress_city"
        Me.adress_city.FillWeight = 60.0!
        Me.adress_city.HeaderText = "city"
        Me.adress_city.Name = "adress_city"
        Me.adress_city.ReadOnly = True
        '
        'adress_country
        '
        Me.adress_country.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.adress_country.DataPropertyName = "adress_country"
        Me.adress_country.FillWeight = 25.0!
        Me.adress_country.HeaderText = "country"
        Me.adress_country.Name = "adress_country"
        Me.adress_country.ReadOnly = True
        '
        'del_adress_street
        '
        Me.del_adress_street.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.del_adress_street.DataPropertyName = "del_adress_street"
        Me.del_adress_street.FillWeight = 60.0!
        Me.del_adress_street.HeaderText = "delivery street"
        Me.del_adress_street.Name = "del_adress_street"
        Me.del_adress_street.ReadOnly = True
        Me.del_adress_street.Visible = False
        '
        'del_adress_zip
        '
        Me.del_adress_zip.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.del_adress_zip.DataPropertyName = "del_adress_zip"
        Me.del_adress_zip.FillWeight = 40.0!
        Me.del_adress_zip.HeaderText = "delivery zip"
        Me.del_adress_zip.Name = "del_adress_zip"
        Me.del_adress_zip.ReadOnly = True
        Me.del_adress_zip.Visible = False
        '
        'del_adress_city
        '
        Me.del_adress_city.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.del_adress_city.DataPropertyName = "del_adress_city"
        Me.del_adress_city.FillWeight = 60.0!
        Me.del_adress_city.HeaderText = "delivery city"
        Me.del_adress_city.Name = "del_adress_city"
        Me.del_adress_city.ReadOnly = True
        Me.del_adress_city.Visible = False
        '
        'del_adress_country
        '
        Me.del_adress_country.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.del_adress_country.DataPropertyName = "del_adress_country"
        Me.del_adress_country.FillWeight = 25.0!
        Me.del_adress_country.HeaderText = "delivery country"
        Me.del_adress_country.Name = "del_adress_country"
        Me.del_adress_country.ReadOnly = True
        Me.del_adress_country.Visible = False
        '
        'customersince
        '
        Me.customersince.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.customersince.DataPropertyName = "customersince"
        Me.customersince.FillWeight = 80.0!
        Me.customersince.HeaderText = "customersince"
        Me.customersince.Name = "customersince"
        Me.customersince.ReadOnly = True
        Me.customersince.Visible = False
        '
        'sector
        '
        Me.sector.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.sector.DataPropertyName = "sector"
        Me.sector.FillWeight = 20.0!
        Me.sector.HeaderText = "sector"
        Me.sector.Name = "sector"
        Me.sector.ReadOnly = True
        Me.sector.Visible = False
        '
        'remarks
        '
        Me.remarks.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.remarks.DataPropertyName = "remarks"
        Me.remarks.HeaderText = "remarks"
        Me.remarks.Name = "remarks"
        Me.remarks.ReadOnly = True
        Me.remarks.Visible = False
        '
        'bankaccount
        '
        Me.bankaccount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.bankaccount.DataPropertyName = "bankaccount"
        Me.bankaccount.FillWeight = 40.0!
        Me.bankaccount.HeaderText = "bankaccount"
        Me.bankaccount.Name = "bankaccount"
        Me.bankaccount.ReadOnly = True
        Me.bankaccount.Visible = False
        '
        'bankiban
        '
        Me.bankiban.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.bankiban.DataPropertyName = "bankiban"
        Me.bankiban.FillWeight = 40.0!
        Me.bankiban.HeaderText = "bankiban"
        Me.bankiban.Name = "bankiban"
        Me.bankiban.ReadOnly = True
        Me.bankiban.Visible = False
        '
        'bankbank
        '
        Me.bankbank.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.bankbank.DataPropertyName = "bankbank"
        Me.bankbank.FillWeight = 20.0!
        Me.bankbank.HeaderText = "bankbank"
        Me.bankbank.Name = "bankbank"
        Me.bankbank.ReadOnly = True
        Me.bankbank.Visible = False
        '
        'paymentmethod
        '
        Me.paymentmethod.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paymentmethod.DataPropertyName = "paymentmethod"
        Me.paymentmethod.FillWeight = 20.0!
        Me.paymentmethod.HeaderText = "paymentmethod"
        Me.paymentmethod.Name = "paymentmethod"
        Me.paymentmethod.ReadOnly = True
        Me.paymentmethod.Visible = False
        '
        'paymentterm
        '
        Me.paymentterm.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paymentterm.DataPropertyName = "paymentterm"
        Me.paymentterm.FillWeight = 30.0!
        Me.paymentterm.HeaderText = "paymentterm"
        Me.paymentterm.Name = "paymentterm"
        Me.paymentterm.ReadOnly = True
        Me.paymentterm.Visible = False
        '
        'paymentdiscount
        '
        Me.paymentdiscount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paymentdiscount.DataPropertyName = "paymentdiscount"
        Me.paymentdiscount.FillWeight = 30.0!
        Me.paymentdiscount.HeaderText = "paymentdiscount"
        Me.paymentdiscount.Name = "paymentdiscount"
        Me.paymentdiscount.ReadOnly = True
        Me.paymentdiscount.Visible = False
        '
        'paymenttax
        '
        Me.paymenttax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paymenttax.DataPropertyName = "paymenttax"
        Me.paymenttax.FillWeight = 30.0!
        Me.paymenttax.HeaderText = "paymenttax"
        Me.paymenttax.Name = "paymenttax"
        Me.paymenttax.ReadOnly = True
        Me.paymenttax.Visible = False
        '
        'CustomersBindingSource
        '
        Me.CustomersBindingSource.DataMember = "Customers"
        Me.CustomersBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EnOrDisabled_CB
        '
        Me.EnOrDisabled_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EnOrDisabled_CB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnOrDisabled_CB.FormattingEnabled = True
        Me.EnOrDisabled_CB.Items.AddRange(New Object() {"visible", "hidden"})
        Me.EnOrDisabled_CB.Location = New System.Drawing.Point(172, 16)
        Me.EnOrDisabled_CB.Name = "EnOrDisabled_CB"
        Me.EnOrDisabled_CB.Size = New System.Drawing.Size(104, 24)
        Me.EnOrDisabled_CB.TabIndex = 28
        '
        'ColumnTitlesCollection_CB
        '
        Me.ColumnTitlesCollection_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnTitlesCollection_CB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColumnTitlesCollection_CB.FormattingEnabled = True
        Me.ColumnTitlesCollection_CB.Location = New System.Drawing.Point(6, 16)
        Me.ColumnTitlesCollection_CB.Name = "ColumnTitlesCollection_CB"
        Me.ColumnTitlesCollection_CB.Size = New System.Drawing.Size(161, 24)
        Me.ColumnTitlesCollection_CB.TabIndex = 29
        '
        'applyFilter_button
        '
        Me.applyFilter_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applyFilter_button.Location = New System.Drawing.Point(282, 15)
        Me.applyFilter_button.Name = "applyFilter_button"
        Me.applyFilter_button.Size = New System.Drawing.Size(105, 26)
        Me.applyFilter_button.TabIndex = 30
        Me.applyFilter_button.Tag = "<Apply>"
        Me.applyFilter_button.Text = "Apply"
        Me.applyFilter_button.UseVisualStyleBackColor = True
        '
        'ViewGroupBox
        '
        Me.ViewGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ViewGroupBox.Controls.Add(Me.applyFilter_button)
        Me.ViewGroupBox.Controls.Add(Me.EnOrDisabled_CB)
        Me.ViewGroupBox.Controls.Add(Me.ColumnTitlesCollection_CB)
        Me.ViewGroupBox.Location = New System.Drawing.Point(513, 12)
        Me.ViewGroupBox.Name = "ViewGroupBox"
        Me.ViewGroupBox.Size = New System.Drawing.Size(402, 55)
        Me.ViewGroupBox.TabIndex = 31
        Me.ViewGroupBox.TabStop = False
        Me.ViewGroupBox.Tag = "<View>"
        Me.ViewGroupBox.Text = "View"
        '
        'Print_button
        '
        Me.Print_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Print_button.Image = My.Resources.Resources.PRINT8
        Me.Print_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Print_button.Location = New System.Drawing.Point(187, 18)
        Me.Print_button.Name = "Print_button"
        Me.Print_button.Size = New System.Drawing.Size(155, 31)
        Me.Print_button.TabIndex = 33
        Me.Print_button.Tag = "<Print>"
        Me.Print_button.Text = "Print"
        Me.Print_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Print_button.UseVisualStyleBackColor = True
        '
        'PrintPreview_button
        '
        Me.PrintPreview_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintPreview_button.Image = My.Resources.Resources.Jpg_2
        Me.PrintPreview_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintPreview_button.Location = New System.Drawing.Point(13, 18)
        Me.PrintPreview_button.Name = "PrintPreview_button"
        Me.PrintPreview_button.Size = New System.Drawing.Size(168, 31)
        Me.PrintPreview_button.TabIndex = 32
        Me.PrintPreview_button.Tag = "<Print preview>"
        Me.PrintPreview_button.Text = "Print preview"
        Me.PrintPreview_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PrintPreview_button.UseVisualStyleBackColor = True
        '
        'Edit_button
        '
        Me.Edit_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Edit_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Edit_button.Image = My.Resources.Resources.EDITMAN
        Me.Edit_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Edit_button.Location = New System.Drawing.Point(785, 488)
        Me.Edit_button.Name = "Edit_button"
        Me.Edit_button.Size = New System.Drawing.Size(130, 31)
        Me.Edit_button.TabIndex = 27
        Me.Edit_button.Tag = "<Edit>"
        Me.Edit_button.Text = "Edit"
        Me.Edit_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Edit_button.UseVisualStyleBackColor = True
        '
        'Refresh_button
        '
        Me.Refresh_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Refresh_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Refresh_button.Image = My.Resources.Resources.RECYCLE2
        Me.Refresh_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Refresh_button.Location = New System.Drawing.Point(13, 488)
        Me.Refresh_button.Name = "Refresh_button"
        Me.Refresh_button.Size = New System.Drawing.Size(130, 31)
        Me.Refresh_button.TabIndex = 26
        Me.Refresh_button.Tag = "<Refresh>"
        Me.Refresh_button.Text = "Refresh"
        Me.Refresh_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Refresh_button.UseVisualStyleBackColor = True
        '
        'PrintHiddenColumns_cb
        '
        Me.PrintHiddenColumns_cb.AutoSize = True
        Me.PrintHiddenColumns_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintHiddenColumns_cb.Location = New System.Drawing.Point(13, 55)
        Me.PrintHiddenColumns_cb.Name = "PrintHiddenColumns_cb"
        Me.PrintHiddenColumns_cb.Size = New System.Drawing.Size(124, 17)
        Me.PrintHiddenColumns_cb.TabIndex = 34
        Me.PrintHiddenColumns_cb.Tag = "<Print hidden columns>"
        Me.PrintHiddenColumns_cb.Text = "Print hidden columns"
        Me.PrintHiddenColumns_cb.UseVisualStyleBackColor = True
        '
        'Delete_button
        '
        Me.Delete_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Delete_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Delete_button.Image = My.Resources.Resources.ErrorCircle
        Me.Delete_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Delete_button.Location = New System.Drawing.Point(649, 488)
        Me.Delete_button.Name = "Delete_button"
        Me.Delete_button.Size = New System.Drawing.Size(130, 31)
        Me.Delete_button.TabIndex = 35
        Me.Delete_button.Tag = "<Delete>"
        Me.Delete_button.Text = "Delete"
        Me.Delete_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Delete_button.UseVisualStyleBackColor = True
        '
        'CustomersTableAdapter
        '
        Me.CustomersTableAdapter.ClearBeforeFill = True
        '
        'ContactsBindingSource
        '
        Me.ContactsBindingSource.DataMember = "Contacts"
        Me.ContactsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'ContactsTableAdapter
        '
        Me.ContactsTableAdapter.ClearBeforeFill = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Filter_btn)
        Me.GroupBox2.Controls.Add(Me.FilterOn_cb)
        Me.GroupBox2.Controls.Add(Me.FilterTitlesCollection_CB)
        Me.GroupBox2.Controls.Add(Me.FilterOnDescription_cb)
        Me.GroupBox2.Controls.Add(Me.filter_in)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 78)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(902, 61)
        Me.GroupBox2.TabIndex = 57
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Filter>"
        Me.GroupBox2.Text = "Filter"
        '
        'Filter_btn
        '
        Me.Filter_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Filter_btn.Location = New System.Drawing.Point(782, 18)
        Me.Filter_btn.Name = "Filter_btn"
        Me.Filter_btn.Size = New System.Drawing.Size(105, 26)
        Me.Filter_btn.TabIndex = 60
        Me.Filter_btn.Tag = "<Filter>"
        Me.Filter_btn.Text = "Filter"
        Me.Filter_btn.UseVisualStyleBackColor = True
        '
        'FilterOn_cb
        '
        Me.FilterOn_cb.AutoSize = True
        Me.FilterOn_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterOn_cb.Location = New System.Drawing.Point(439, 21)
        Me.FilterOn_cb.Name = "FilterOn_cb"
        Me.FilterOn_cb.Size = New System.Drawing.Size(74, 21)
        Me.FilterOn_cb.TabIndex = 55
        Me.FilterOn_cb.Tag = "<filter on>"
        Me.FilterOn_cb.Text = "filter on"
        Me.FilterOn_cb.UseVisualStyleBackColor = True
        '
        'FilterTitlesCollection_CB
        '
        Me.FilterTitlesCollection_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FilterTitlesCollection_CB.Enabled = False
        Me.FilterTitlesCollection_CB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterTitlesCollection_CB.FormattingEnabled = True
        Me.FilterTitlesCollection_CB.Location = New System.Drawing.Point(552, 19)
        Me.FilterTitlesCollection_CB.Name = "FilterTitlesCollection_CB"
        Me.FilterTitlesCollection_CB.Size = New System.Drawing.Size(224, 24)
        Me.FilterTitlesCollection_CB.TabIndex = 54
        Me.FilterTitlesCollection_CB.Tag = "<ignore>"
        '
        'FilterOnDescription_cb
        '
        Me.FilterOnDescription_cb.AutoSize = True
        Me.FilterOnDescription_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterOnDescription_cb.Location = New System.Drawing.Point(9, 21)
        Me.FilterOnDescription_cb.Name = "FilterOnDescription_cb"
        Me.FilterOnDescription_cb.Size = New System.Drawing.Size(78, 21)
        Me.FilterOnDescription_cb.TabIndex = 53
        Me.FilterOnDescription_cb.Tag = "<     Filter>"
        Me.FilterOnDescription_cb.Text = "     Filter"
        Me.FilterOnDescription_cb.UseVisualStyleBackColor = True
        '
        'filter_in
        '
        Me.filter_in.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.filter_in.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.RecentlyUsedList
        Me.filter_in.Enabled = False
        Me.filter_in.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.filter_in.Location = New System.Drawing.Point(133, 19)
        Me.filter_in.Name = "filter_in"
        Me.filter_in.Size = New System.Drawing.Size(260, 23)
        Me.filter_in.TabIndex = 16
        Me.filter_in.Tag = "<ignore>"
        '
        'SubscriptionsBindingSource
        '
        Me.SubscriptionsBindingSource.DataMember = "Subscriptions"
        Me.SubscriptionsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'OffertBindingSource
        '
        Me.OffertBindingSource.DataMember = "Offert"
        Me.OffertBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'DirectdebitsSmallByCustomerBindingSource
        '
        Me.DirectdebitsSmallByCustomerBindingSource.DataMember = "directdebits_SmallByCustomer"
        Me.DirectdebitsSmallByCustomerBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'CreditnotesBindingSource
        '
        Me.CreditnotesBindingSource.DataMember = "Creditnotes"
        Me.CreditnotesBindingSource.DataSource = Me.SimplyfactDBDataSet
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
        'CreditnotesTableAdapter
        '
        Me.CreditnotesTableAdapter.ClearBeforeFill = True
        '
        'Directdebits_SmallByCustomerTableAdapter
        '
        Me.Directdebits_SmallByCustomerTableAdapter.ClearBeforeFill = True
        '
        'OffertTableAdapter
        '
        Me.OffertTableAdapter.ClearBeforeFill = True
        '
        'SubscriptionsTableAdapter
        '
        Me.SubscriptionsTableAdapter.ClearBeforeFill = True
        '
        'PrintOnlySelectedRows_cb
        '
        Me.PrintOnlySelectedRows_cb.AutoSize = True
        Me.PrintOnlySelectedRows_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintOnlySelectedRows_cb.Location = New System.Drawing.Point(232, 55)
        Me.PrintOnlySelectedRows_cb.Name = "PrintOnlySelectedRows_cb"
        Me.PrintOnlySelectedRows_cb.Size = New System.Drawing.Size(137, 17)
        Me.PrintOnlySelectedRows_cb.TabIndex = 58
        Me.PrintOnlySelectedRows_cb.Tag = "<Print only selected rows>"
        Me.PrintOnlySelectedRows_cb.Text = "Print only selected rows"
        Me.PrintOnlySelectedRows_cb.UseVisualStyleBackColor = True
        '
        'ExportGb
        '
        Me.ExportGb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExportGb.Controls.Add(Me.export_csv_btn)
        Me.ExportGb.Controls.Add(Me.ExportOnlySelectedRows_cb)
        Me.ExportGb.Controls.Add(Me.export_xls_btn)
        Me.ExportGb.Controls.Add(Me.ExportIncludeHiddenColumns_cb)
        Me.ExportGb.Location = New System.Drawing.Point(13, 426)
        Me.ExportGb.Name = "ExportGb"
        Me.ExportGb.Size = New System.Drawing.Size(902, 56)
        Me.ExportGb.TabIndex = 172
        Me.ExportGb.TabStop = False
        Me.ExportGb.Tag = "<Export>"
        Me.ExportGb.Text = "Export"
        '
        'export_csv_btn
        '
        Me.export_csv_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.export_csv_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.export_csv_btn.Image = My.Resources.Resources._0166
        Me.export_csv_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.export_csv_btn.Location = New System.Drawing.Point(231, 19)
        Me.export_csv_btn.Name = "export_csv_btn"
        Me.export_csv_btn.Size = New System.Drawing.Size(219, 31)
        Me.export_csv_btn.TabIndex = 170
        Me.export_csv_btn.Tag = "<Export to csv>"
        Me.export_csv_btn.Text = "Export to csv"
        Me.export_csv_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.export_csv_btn.UseVisualStyleBackColor = True
        '
        'ExportOnlySelectedRows_cb
        '
        Me.ExportOnlySelectedRows_cb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExportOnlySelectedRows_cb.AutoSize = True
        Me.ExportOnlySelectedRows_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportOnlySelectedRows_cb.Location = New System.Drawing.Point(456, 34)
        Me.ExportOnlySelectedRows_cb.Name = "ExportOnlySelectedRows_cb"
        Me.ExportOnlySelectedRows_cb.Size = New System.Drawing.Size(146, 17)
        Me.ExportOnlySelectedRows_cb.TabIndex = 169
        Me.ExportOnlySelectedRows_cb.Tag = "<Export only selected rows>"
        Me.ExportOnlySelectedRows_cb.Text = "Export only selected rows"
        Me.ExportOnlySelectedRows_cb.UseVisualStyleBackColor = True
        '
        'export_xls_btn
        '
        Me.export_xls_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.export_xls_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.export_xls_btn.Image = My.Resources.Resources._0173
        Me.export_xls_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.export_xls_btn.Location = New System.Drawing.Point(6, 19)
        Me.export_xls_btn.Name = "export_xls_btn"
        Me.export_xls_btn.Size = New System.Drawing.Size(219, 31)
        Me.export_xls_btn.TabIndex = 167
        Me.export_xls_btn.Tag = "<Export to xls>"
        Me.export_xls_btn.Text = "Export to xls"
        Me.export_xls_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.export_xls_btn.UseVisualStyleBackColor = True
        '
        'ExportIncludeHiddenColumns_cb
        '
        Me.ExportIncludeHiddenColumns_cb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExportIncludeHiddenColumns_cb.AutoSize = True
        Me.ExportIncludeHiddenColumns_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportIncludeHiddenColumns_cb.Location = New System.Drawing.Point(456, 15)
        Me.ExportIncludeHiddenColumns_cb.Name = "ExportIncludeHiddenColumns_cb"
        Me.ExportIncludeHiddenColumns_cb.Size = New System.Drawing.Size(138, 17)
        Me.ExportIncludeHiddenColumns_cb.TabIndex = 168
        Me.ExportIncludeHiddenColumns_cb.Tag = "<Include hidden columns>"
        Me.ExportIncludeHiddenColumns_cb.Text = "Include hidden columns"
        Me.ExportIncludeHiddenColumns_cb.UseVisualStyleBackColor = True
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.DefaultExt = "csv"
        Me.SaveFileDialog2.Filter = "Comma Seperated Values (*.csv)|*.csv"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "xls"
        Me.SaveFileDialog1.Filter = "Microsoft Excel Workbook (*.xls)|*.xls"
        '
        'f_CurrentCustomers
        '
        Me.AcceptButton = Me.Filter_btn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(927, 528)
        Me.Controls.Add(Me.ExportGb)
        Me.Controls.Add(Me.PrintOnlySelectedRows_cb)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Delete_button)
        Me.Controls.Add(Me.PrintHiddenColumns_cb)
        Me.Controls.Add(Me.Print_button)
        Me.Controls.Add(Me.PrintPreview_button)
        Me.Controls.Add(Me.ViewGroupBox)
        Me.Controls.Add(Me.Edit_button)
        Me.Controls.Add(Me.Refresh_button)
        Me.Controls.Add(Me.DataGridView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_CurrentCustomers"
        Me.ShowInTaskbar = False
        Me.Tag = "<Current Customers>"
        Me.Text = "Current Customers"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ViewGroupBox.ResumeLayout(False)
        CType(Me.ContactsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.SubscriptionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OffertBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DirectdebitsSmallByCustomerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditnotesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutInvoiceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExportGb.ResumeLayout(False)
        Me.ExportGb.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CustomersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CustomersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
    Friend WithEvents Refresh_button As System.Windows.Forms.Button
    Friend WithEvents Edit_button As System.Windows.Forms.Button
    Friend WithEvents EnOrDisabled_CB As System.Windows.Forms.ComboBox
    Friend WithEvents ContactsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ContactsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ContactsTableAdapter
    Friend WithEvents ColumnTitlesCollection_CB As System.Windows.Forms.ComboBox
    Friend WithEvents applyFilter_button As System.Windows.Forms.Button
    Friend WithEvents ViewGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PrintPreview_button As System.Windows.Forms.Button
    Friend WithEvents Print_button As System.Windows.Forms.Button
    Friend WithEvents PrintHiddenColumns_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Delete_button As System.Windows.Forms.Button
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents isEnabled As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dutable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents contact As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_street As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_zip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_city As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_country As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents del_adress_street As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents del_adress_zip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents del_adress_city As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents del_adress_country As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customersince As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sector As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bankaccount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bankiban As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bankbank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paymentmethod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paymentterm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paymentdiscount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paymenttax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents FilterOnDescription_cb As System.Windows.Forms.CheckBox
    Friend WithEvents filter_in As System.Windows.Forms.TextBox
    Friend WithEvents FilterTitlesCollection_CB As System.Windows.Forms.ComboBox
    Friend WithEvents FilterOn_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Filter_btn As System.Windows.Forms.Button
    Friend WithEvents OutInvoiceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Out_InvoiceTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_InvoiceTableAdapter
    Friend WithEvents CreditnotesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CreditnotesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CreditnotesTableAdapter
    Friend WithEvents DirectdebitsSmallByCustomerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Directdebits_SmallByCustomerTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.directdebits_SmallByCustomerTableAdapter
    Friend WithEvents OffertBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents OffertTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.OffertTableAdapter
    Friend WithEvents SubscriptionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SubscriptionsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionsTableAdapter
    Friend WithEvents PrintOnlySelectedRows_cb As System.Windows.Forms.CheckBox
    Friend WithEvents ExportGb As System.Windows.Forms.GroupBox
    Friend WithEvents export_csv_btn As System.Windows.Forms.Button
    Friend WithEvents ExportOnlySelectedRows_cb As System.Windows.Forms.CheckBox
    Friend WithEvents export_xls_btn As System.Windows.Forms.Button
    Friend WithEvents ExportIncludeHiddenColumns_cb As System.Windows.Forms.CheckBox
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
