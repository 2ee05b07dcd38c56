<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_CurrentCreditnotes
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_CurrentCreditnotes))
        Me.SubTotal_tb = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DiscountSymbol_tb = New System.Windows.Forms.TextBox()
        Me.Discount_tb = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Currency_combo = New System.Windows.Forms.ComboBox()
        Me.CurrenciesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.totalInclVat_tb = New System.Windows.Forms.TextBox()
        Me.totalVat_tb = New System.Windows.Forms.TextBox()
        Me.totalExclVat_tb = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.print_invoice_button = New System.Windows.Forms.Button()
        Me.print_preview_button = New System.Windows.Forms.Button()
        Me.mail_button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PrintOnlySelectedRows_cb = New System.Windows.Forms.CheckBox()
        Me.Print_button = New System.Windows.Forms.Button()
        Me.PrintPreview_button = New System.Windows.Forms.Button()
        Me.PrintHiddenColumns_cb = New System.Windows.Forms.CheckBox()
        Me.ViewGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.applyFilter_button = New System.Windows.Forms.Button()
        Me.EnOrDisabled_CB = New System.Windows.Forms.ComboBox()
        Me.ColumnTitlesCollection_CB = New System.Windows.Forms.ComboBox()
        Me.ClearFilterCustomer_button = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.applyFilterCustomer_button = New System.Windows.Forms.Button()
        Me.Customers_CB = New System.Windows.Forms.ComboBox()
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.CreditnoteId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.creditnote_nr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.theName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.customer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.theDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.use_remark = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.taxfree = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.isEnabled = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.CreditnotesCompleteViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Cancel_btn = New System.Windows.Forms.Button()
        Me.Delete_button = New System.Windows.Forms.Button()
        Me.Edit_button = New System.Windows.Forms.Button()
        Me.Refresh_button = New System.Windows.Forms.Button()
        Me.Creditnotes_CompleteViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Creditnotes_CompleteViewTableAdapter()
        Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter()
        Me.CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter()
        Me.CreditnoteproductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Creditnote_productsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Creditnote_productsTableAdapter()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ViewGroupBox.SuspendLayout()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditnotesCompleteViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditnoteproductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SubTotal_tb
        '
        Me.SubTotal_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubTotal_tb.Enabled = False
        Me.SubTotal_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubTotal_tb.Location = New System.Drawing.Point(954, 431)
        Me.SubTotal_tb.Name = "SubTotal_tb"
        Me.SubTotal_tb.ReadOnly = True
        Me.SubTotal_tb.Size = New System.Drawing.Size(110, 20)
        Me.SubTotal_tb.TabIndex = 107
        Me.SubTotal_tb.Tag = "<ignore>"
        Me.SubTotal_tb.Text = "0"
        Me.SubTotal_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(819, 434)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 106
        Me.Label6.Tag = "<Subtotal>"
        Me.Label6.Text = "Subtotal"
        '
        'DiscountSymbol_tb
        '
        Me.DiscountSymbol_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DiscountSymbol_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DiscountSymbol_tb.Enabled = False
        Me.DiscountSymbol_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountSymbol_tb.Location = New System.Drawing.Point(1076, 437)
        Me.DiscountSymbol_tb.Name = "DiscountSymbol_tb"
        Me.DiscountSymbol_tb.ReadOnly = True
        Me.DiscountSymbol_tb.Size = New System.Drawing.Size(14, 16)
        Me.DiscountSymbol_tb.TabIndex = 105
        Me.DiscountSymbol_tb.Tag = "<ignore>"
        Me.DiscountSymbol_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DiscountSymbol_tb.Visible = False
        '
        'Discount_tb
        '
        Me.Discount_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Discount_tb.Enabled = False
        Me.Discount_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Discount_tb.Location = New System.Drawing.Point(644, 431)
        Me.Discount_tb.Name = "Discount_tb"
        Me.Discount_tb.ReadOnly = True
        Me.Discount_tb.Size = New System.Drawing.Size(110, 20)
        Me.Discount_tb.TabIndex = 104
        Me.Discount_tb.Tag = "<ignore>"
        Me.Discount_tb.Text = "0"
        Me.Discount_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(528, 434)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 103
        Me.Label5.Tag = "<Discount>"
        Me.Label5.Text = "Discount"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(17, 92)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 17)
        Me.Label9.TabIndex = 101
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
        Me.Currency_combo.Location = New System.Drawing.Point(159, 89)
        Me.Currency_combo.Name = "Currency_combo"
        Me.Currency_combo.Size = New System.Drawing.Size(310, 24)
        Me.Currency_combo.TabIndex = 100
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
        'totalInclVat_tb
        '
        Me.totalInclVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalInclVat_tb.Enabled = False
        Me.totalInclVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalInclVat_tb.Location = New System.Drawing.Point(954, 468)
        Me.totalInclVat_tb.Name = "totalInclVat_tb"
        Me.totalInclVat_tb.ReadOnly = True
        Me.totalInclVat_tb.Size = New System.Drawing.Size(110, 23)
        Me.totalInclVat_tb.TabIndex = 99
        Me.totalInclVat_tb.Tag = "<ignore>"
        Me.totalInclVat_tb.Text = "0"
        Me.totalInclVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'totalVat_tb
        '
        Me.totalVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalVat_tb.Enabled = False
        Me.totalVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalVat_tb.Location = New System.Drawing.Point(954, 451)
        Me.totalVat_tb.Name = "totalVat_tb"
        Me.totalVat_tb.ReadOnly = True
        Me.totalVat_tb.Size = New System.Drawing.Size(110, 20)
        Me.totalVat_tb.TabIndex = 98
        Me.totalVat_tb.Tag = "<ignore>"
        Me.totalVat_tb.Text = "0"
        Me.totalVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'totalExclVat_tb
        '
        Me.totalExclVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalExclVat_tb.Enabled = False
        Me.totalExclVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalExclVat_tb.Location = New System.Drawing.Point(371, 431)
        Me.totalExclVat_tb.Name = "totalExclVat_tb"
        Me.totalExclVat_tb.ReadOnly = True
        Me.totalExclVat_tb.Size = New System.Drawing.Size(110, 20)
        Me.totalExclVat_tb.TabIndex = 97
        Me.totalExclVat_tb.Tag = "<ignore>"
        Me.totalExclVat_tb.Text = "0"
        Me.totalExclVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(818, 471)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 17)
        Me.Label8.TabIndex = 96
        Me.Label8.Tag = "<Total incl vat>"
        Me.Label8.Text = "Total incl vat"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(819, 454)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 95
        Me.Label7.Tag = "<Total vat>"
        Me.Label7.Text = "Total vat"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(227, 434)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 94
        Me.Label4.Tag = "<Total excl vat>"
        Me.Label4.Text = "Total excl vat"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.print_invoice_button)
        Me.GroupBox2.Controls.Add(Me.print_preview_button)
        Me.GroupBox2.Controls.Add(Me.mail_button)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 497)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1074, 54)
        Me.GroupBox2.TabIndex = 93
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Options>"
        Me.GroupBox2.Text = "Options"
        '
        'print_invoice_button
        '
        Me.print_invoice_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.print_invoice_button.Enabled = False
        Me.print_invoice_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.print_invoice_button.Image = Global.SimplyFact.My.Resources.Resources.PRINT8
        Me.print_invoice_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.print_invoice_button.Location = New System.Drawing.Point(938, 17)
        Me.print_invoice_button.Name = "print_invoice_button"
        Me.print_invoice_button.Size = New System.Drawing.Size(130, 31)
        Me.print_invoice_button.TabIndex = 44
        Me.print_invoice_button.Tag = "<Print>"
        Me.print_invoice_button.Text = "Print"
        Me.print_invoice_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.print_invoice_button.UseVisualStyleBackColor = True
        '
        'print_preview_button
        '
        Me.print_preview_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.print_preview_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.print_preview_button.Image = Global.SimplyFact.My.Resources.Resources.Jpg_2
        Me.print_preview_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.print_preview_button.Location = New System.Drawing.Point(802, 17)
        Me.print_preview_button.Name = "print_preview_button"
        Me.print_preview_button.Size = New System.Drawing.Size(130, 31)
        Me.print_preview_button.TabIndex = 43
        Me.print_preview_button.Tag = "<Print preview>"
        Me.print_preview_button.Text = "Print preview"
        Me.print_preview_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.print_preview_button.UseVisualStyleBackColor = True
        '
        'mail_button
        '
        Me.mail_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mail_button.Image = Global.SimplyFact.My.Resources.Resources.EmailEnvelope
        Me.mail_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mail_button.Location = New System.Drawing.Point(6, 17)
        Me.mail_button.Name = "mail_button"
        Me.mail_button.Size = New System.Drawing.Size(130, 31)
        Me.mail_button.TabIndex = 42
        Me.mail_button.Tag = "<Mail>"
        Me.mail_button.Text = "Mail"
        Me.mail_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mail_button.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PrintOnlySelectedRows_cb)
        Me.GroupBox1.Controls.Add(Me.Print_button)
        Me.GroupBox1.Controls.Add(Me.PrintPreview_button)
        Me.GroupBox1.Controls.Add(Me.PrintHiddenColumns_cb)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(453, 71)
        Me.GroupBox1.TabIndex = 92
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Printing>"
        Me.GroupBox1.Text = "Printing"
        '
        'PrintOnlySelectedRows_cb
        '
        Me.PrintOnlySelectedRows_cb.AutoSize = True
        Me.PrintOnlySelectedRows_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintOnlySelectedRows_cb.Location = New System.Drawing.Point(195, 49)
        Me.PrintOnlySelectedRows_cb.Name = "PrintOnlySelectedRows_cb"
        Me.PrintOnlySelectedRows_cb.Size = New System.Drawing.Size(137, 17)
        Me.PrintOnlySelectedRows_cb.TabIndex = 59
        Me.PrintOnlySelectedRows_cb.Tag = "<Print only selected rows>"
        Me.PrintOnlySelectedRows_cb.Text = "Print only selected rows"
        Me.PrintOnlySelectedRows_cb.UseVisualStyleBackColor = True
        '
        'Print_button
        '
        Me.Print_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Print_button.Image = Global.SimplyFact.My.Resources.Resources.PRINT8
        Me.Print_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Print_button.Location = New System.Drawing.Point(195, 13)
        Me.Print_button.Name = "Print_button"
        Me.Print_button.Size = New System.Drawing.Size(172, 31)
        Me.Print_button.TabIndex = 41
        Me.Print_button.Tag = "<Print list>"
        Me.Print_button.Text = "Print list"
        Me.Print_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Print_button.UseVisualStyleBackColor = True
        '
        'PrintPreview_button
        '
        Me.PrintPreview_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintPreview_button.Image = Global.SimplyFact.My.Resources.Resources.Jpg_2
        Me.PrintPreview_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintPreview_button.Location = New System.Drawing.Point(6, 13)
        Me.PrintPreview_button.Name = "PrintPreview_button"
        Me.PrintPreview_button.Size = New System.Drawing.Size(183, 31)
        Me.PrintPreview_button.TabIndex = 40
        Me.PrintPreview_button.Tag = "<Print preview list>"
        Me.PrintPreview_button.Text = "Print preview list"
        Me.PrintPreview_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PrintPreview_button.UseVisualStyleBackColor = True
        '
        'PrintHiddenColumns_cb
        '
        Me.PrintHiddenColumns_cb.AutoSize = True
        Me.PrintHiddenColumns_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintHiddenColumns_cb.Location = New System.Drawing.Point(6, 49)
        Me.PrintHiddenColumns_cb.Name = "PrintHiddenColumns_cb"
        Me.PrintHiddenColumns_cb.Size = New System.Drawing.Size(124, 17)
        Me.PrintHiddenColumns_cb.TabIndex = 42
        Me.PrintHiddenColumns_cb.Tag = "<Print hidden columns>"
        Me.PrintHiddenColumns_cb.Text = "Print hidden columns"
        Me.PrintHiddenColumns_cb.UseVisualStyleBackColor = True
        '
        'ViewGroupBox
        '
        Me.ViewGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ViewGroupBox.Controls.Add(Me.Label3)
        Me.ViewGroupBox.Controls.Add(Me.applyFilter_button)
        Me.ViewGroupBox.Controls.Add(Me.EnOrDisabled_CB)
        Me.ViewGroupBox.Controls.Add(Me.ColumnTitlesCollection_CB)
        Me.ViewGroupBox.Controls.Add(Me.ClearFilterCustomer_button)
        Me.ViewGroupBox.Controls.Add(Me.Label2)
        Me.ViewGroupBox.Controls.Add(Me.applyFilterCustomer_button)
        Me.ViewGroupBox.Controls.Add(Me.Customers_CB)
        Me.ViewGroupBox.Location = New System.Drawing.Point(475, 12)
        Me.ViewGroupBox.Name = "ViewGroupBox"
        Me.ViewGroupBox.Size = New System.Drawing.Size(615, 101)
        Me.ViewGroupBox.TabIndex = 90
        Me.ViewGroupBox.TabStop = False
        Me.ViewGroupBox.Tag = "<View>"
        Me.ViewGroupBox.Text = "View"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 17)
        Me.Label3.TabIndex = 40
        Me.Label3.Tag = "<View>"
        Me.Label3.Text = "View"
        '
        'applyFilter_button
        '
        Me.applyFilter_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applyFilter_button.Location = New System.Drawing.Point(447, 49)
        Me.applyFilter_button.Name = "applyFilter_button"
        Me.applyFilter_button.Size = New System.Drawing.Size(162, 26)
        Me.applyFilter_button.TabIndex = 39
        Me.applyFilter_button.Tag = "<Apply>"
        Me.applyFilter_button.Text = "Apply"
        Me.applyFilter_button.UseVisualStyleBackColor = True
        '
        'EnOrDisabled_CB
        '
        Me.EnOrDisabled_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EnOrDisabled_CB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnOrDisabled_CB.FormattingEnabled = True
        Me.EnOrDisabled_CB.Items.AddRange(New Object() {"visible", "hidden"})
        Me.EnOrDisabled_CB.Location = New System.Drawing.Point(319, 51)
        Me.EnOrDisabled_CB.Name = "EnOrDisabled_CB"
        Me.EnOrDisabled_CB.Size = New System.Drawing.Size(122, 24)
        Me.EnOrDisabled_CB.TabIndex = 37
        '
        'ColumnTitlesCollection_CB
        '
        Me.ColumnTitlesCollection_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnTitlesCollection_CB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColumnTitlesCollection_CB.FormattingEnabled = True
        Me.ColumnTitlesCollection_CB.Location = New System.Drawing.Point(95, 51)
        Me.ColumnTitlesCollection_CB.Name = "ColumnTitlesCollection_CB"
        Me.ColumnTitlesCollection_CB.Size = New System.Drawing.Size(219, 24)
        Me.ColumnTitlesCollection_CB.TabIndex = 38
        '
        'ClearFilterCustomer_button
        '
        Me.ClearFilterCustomer_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearFilterCustomer_button.Location = New System.Drawing.Point(447, 19)
        Me.ClearFilterCustomer_button.Name = "ClearFilterCustomer_button"
        Me.ClearFilterCustomer_button.Size = New System.Drawing.Size(162, 26)
        Me.ClearFilterCustomer_button.TabIndex = 36
        Me.ClearFilterCustomer_button.Tag = "<Clear customer>"
        Me.ClearFilterCustomer_button.Text = "Clear customer"
        Me.ClearFilterCustomer_button.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 17)
        Me.Label2.TabIndex = 34
        Me.Label2.Tag = "<Customer>"
        Me.Label2.Text = "Customer"
        '
        'applyFilterCustomer_button
        '
        Me.applyFilterCustomer_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applyFilterCustomer_button.Location = New System.Drawing.Point(320, 19)
        Me.applyFilterCustomer_button.Name = "applyFilterCustomer_button"
        Me.applyFilterCustomer_button.Size = New System.Drawing.Size(121, 26)
        Me.applyFilterCustomer_button.TabIndex = 33
        Me.applyFilterCustomer_button.Tag = "<Apply>"
        Me.applyFilterCustomer_button.Text = "Apply"
        Me.applyFilterCustomer_button.UseVisualStyleBackColor = True
        '
        'Customers_CB
        '
        Me.Customers_CB.DataSource = Me.CustomersBindingSource
        Me.Customers_CB.DisplayMember = "name"
        Me.Customers_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Customers_CB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Customers_CB.FormattingEnabled = True
        Me.Customers_CB.Location = New System.Drawing.Point(95, 21)
        Me.Customers_CB.Name = "Customers_CB"
        Me.Customers_CB.Size = New System.Drawing.Size(219, 24)
        Me.Customers_CB.TabIndex = 32
        Me.Customers_CB.ValueMember = "id"
        '
        'CustomersBindingSource
        '
        Me.CustomersBindingSource.DataMember = "Customers"
        Me.CustomersBindingSource.DataSource = Me.SimplyfactDBDataSet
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CreditnoteId, Me.creditnote_nr, Me.theName, Me.customer, Me.theDate, Me.use_remark, Me.remark, Me.taxfree, Me.isEnabled, Me.code, Me.dutable, Me.contact, Me.vat, Me.adress_street, Me.adress_zip, Me.adress_city, Me.adress_country, Me.del_adress_street, Me.del_adress_zip, Me.del_adress_city, Me.del_adress_country, Me.customersince, Me.sector, Me.remarks, Me.bankaccount, Me.bankiban, Me.bankbank, Me.paymentmethod, Me.paymentterm, Me.paymentdiscount, Me.paymenttax})
        Me.DataGridView1.DataSource = Me.CreditnotesCompleteViewBindingSource
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.Location = New System.Drawing.Point(16, 119)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1074, 306)
        Me.DataGridView1.TabIndex = 87
        '
        'CreditnoteId
        '
        Me.CreditnoteId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CreditnoteId.DataPropertyName = "CreditnoteId"
        Me.CreditnoteId.FillWeight = 30.0!
        Me.CreditnoteId.HeaderText = "Creditnote id"
        Me.CreditnoteId.Name = "CreditnoteId"
        Me.CreditnoteId.ReadOnly = True
        '
        'creditnote_nr
        '
        Me.creditnote_nr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.creditnote_nr.DataPropertyName = "creditnote_nr"
        Me.creditnote_nr.FillWeight = 30.0!
        Me.creditnote_nr.HeaderText = "Nr"
        Me.creditnote_nr.Name = "creditnote_nr"
        Me.creditnote_nr.ReadOnly = True
        '
        'theName
        '
        Me.theName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.theName.DataPropertyName = "name"
        Me.theName.FillWeight = 60.0!
        Me.theName.HeaderText = "Customer"
        Me.theName.Name = "theName"
        Me.theName.ReadOnly = True
        '
        'customer
        '
        Me.customer.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.customer.DataPropertyName = "customer"
        Me.customer.FillWeight = 30.0!
        Me.customer.HeaderText = "Customer id"
        Me.customer.Name = "customer"
        Me.customer.ReadOnly = True
        Me.customer.Visible = False
        '
        'theDate
        '
        Me.theDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.theDate.DataPropertyName = "date"
        Me.theDate.FillWeight = 60.0!
        Me.theDate.HeaderText = "Date"
        Me.theDate.Name = "theDate"
        Me.theDate.ReadOnly = True
        '
        'use_remark
        '
        Me.use_remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.use_remark.DataPropertyName = "use_remark"
        Me.use_remark.FillWeight = 30.0!
        Me.use_remark.HeaderText = "Use remark"
        Me.use_remark.Name = "use_remark"
        Me.use_remark.ReadOnly = True
        Me.use_remark.Visible = False
        '
        'remark
        '
        Me.remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.remark.DataPropertyName = "remark"
        Me.remark.HeaderText = "Remark"
        Me.remark.Name = "remark"
        Me.remark.ReadOnly = True
        '
        'taxfree
        '
        Me.taxfree.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.taxfree.DataPropertyName = "taxfree"
        Me.taxfree.FillWeight = 30.0!
        Me.taxfree.HeaderText = "Taxfree"
        Me.taxfree.Name = "taxfree"
        Me.taxfree.ReadOnly = True
        Me.taxfree.Visible = False
        '
        'isEnabled
        '
        Me.isEnabled.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.isEnabled.DataPropertyName = "enabled"
        Me.isEnabled.FillWeight = 30.0!
        Me.isEnabled.HeaderText = "Customer enabled"
        Me.isEnabled.Name = "isEnabled"
        Me.isEnabled.ReadOnly = True
        Me.isEnabled.Visible = False
        '
        'code
        '
        Me.code.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.code.DataPropertyName = "code"
        Me.code.FillWeight = 50.0!
        Me.code.HeaderText = "Customer code"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        Me.code.Visible = False
        '
        'dutable
        '
        Me.dutable.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dutable.DataPropertyName = "dutable"
        Me.dutable.FillWeight = 30.0!
        Me.dutable.HeaderText = "Dutable"
        Me.dutable.Name = "dutable"
        Me.dutable.ReadOnly = True
        Me.dutable.Visible = False
        '
        'contact
        '
        Me.contact.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.contact.DataPropertyName = "contact"
        Me.contact.FillWeight = 50.0!
        Me.contact.HeaderText = "Customer contact"
        Me.contact.Name = "contact"
        Me.contact.ReadOnly = True
        Me.contact.Visible = False
        '
        'vat
        '
        Me.vat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.vat.DataPropertyName = "vat"
        Me.vat.FillWeight = 40.0!
        Me.vat.HeaderText = "Customer vat"
        Me.vat.Name = "vat"
        Me.vat.ReadOnly = True
        Me.vat.Visible = False
        '
        'adress_street
        '
        Me.adress_street.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.adress_street.DataPropertyName = "adress_street"
        Me.adress_street.FillWeight = 50.0!
        Me.adress_street.HeaderText = "Customer street"
        Me.adress_street.Name = "adress_street"
        Me.adress_street.ReadOnly = True
        Me.adress_street.Visible = False
        '
        'adress_zip
        '
        Me.adress_zip.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.adress_zip.DataPropertyName = "adress_zip"
        Me.adress_zip.FillWeight = 30.0!
        Me.adress_zip.HeaderText = "Customer zip"
        Me.adress_zip.Name = "adress_zip"
        Me.adress_zip.ReadOnly = True
        Me.adress_zip.Visible = False
        '
        'adress_city
        '
        Me.adress_city.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.adress_city.DataPropertyName = "adress_city"
        Me.adress_city.FillWeight = 50.0!
        Me.adress_city.HeaderText = "Customer city"
        Me.adress_city.Name = "adress_city"
        Me.adress_city.ReadOnly = True
        Me.adress_city.Visible = False
        '
        'adress_country
        '
        Me.adress_country.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.adress_country.DataPropertyName = "adress_country"
        Me.adress_country.FillWeight = 50.0!
        Me.adress_country.HeaderText = "Customer country"
        Me.adress_country.Name = "adress_country"
        Me.adress_country.ReadOnly = True
        Me.adress_country.Visible = False
        '
        'del_adress_street
        '
        Me.del_adress_street.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.del_adress_street.DataPropertyName = "del_adress_street"
        Me.del_adress_street.FillWeight = 50.0!
        Me.del_adress_street.HeaderText = "Customer delivery street"
        Me.del_adress_street.Name = "del_adress_street"
        Me.del_adress_street.ReadOnly = True
        Me.del_adress_street.Visible = False
        '
        'del_adress_zip
        '
        Me.del_adress_zip.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.del_adress_zip.DataPropertyName = "del_adress_zip"
        Me.del_adress_zip.FillWeight = 30.0!
        Me.del_adress_zip.HeaderText = "Customer delivery zip"
        Me.del_adress_zip.Name = "del_adress_zip"
        Me.del_adress_zip.ReadOnly = True
        Me.del_adress_zip.Visible = False
        '
        'del_adress_city
        '
        Me.del_adress_city.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.del_adress_city.DataPropertyName = "del_adress_city"
        Me.del_adress_city.FillWeight = 50.0!
        Me.del_adress_city.HeaderText = "Customer delivery city"
        Me.del_adress_city.Name = "del_adress_city"
        Me.del_adress_city.ReadOnly = True
        Me.del_adress_city.Visible = False
        '
        'del_adress_country
        '
        Me.del_adress_country.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.del_adress_country.DataPropertyName = "del_adress_country"
        Me.del_adress_country.FillWeight = 50.0!
        Me.del_adress_country.HeaderText = "Customer delivery country"
        Me.del_adress_country.Name = "del_adress_country"
        Me.del_adress_country.ReadOnly = True
        Me.del_adress_country.Visible = False
        '
        'customersince
        '
        Me.customersince.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.customersince.DataPropertyName = "customersince"
        Me.customersince.FillWeight = 50.0!
        Me.customersince.HeaderText = "Customer since"
        Me.customersince.Name = "customersince"
        Me.customersince.ReadOnly = True
        Me.customersince.Visible = False
        '
        'sector
        '
        Me.sector.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.sector.DataPropertyName = "sector"
        Me.sector.FillWeight = 50.0!
        Me.sector.HeaderText = "Customer sector"
        Me.sector.Name = "sector"
        Me.sector.ReadOnly = True
        Me.sector.Visible = False
        '
        'remarks
        '
        Me.remarks.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.remarks.DataPropertyName = "remarks"
        Me.remarks.HeaderText = "Customer remarks"
        Me.remarks.Name = "remarks"
        Me.remarks.ReadOnly = True
        Me.remarks.Visible = False
        '
        'bankaccount
        '
        Me.bankaccount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.bankaccount.DataPropertyName = "bankaccount"
        Me.bankaccount.FillWeight = 50.0!
        Me.bankaccount.HeaderText = "Customer bank account"
        Me.bankaccount.Name = "bankaccount"
        Me.bankaccount.ReadOnly = True
        Me.bankaccount.Visible = False
        '
        'bankiban
        '
        Me.bankiban.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.bankiban.DataPropertyName = "bankiban"
        Me.bankiban.FillWeight = 50.0!
        Me.bankiban.HeaderText = "Customer bank iban"
        Me.bankiban.Name = "bankiban"
        Me.bankiban.ReadOnly = True
        Me.bankiban.Visible = False
        '
        'bankbank
        '
        Me.bankbank.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.bankbank.DataPropertyName = "bankbank"
        Me.bankbank.FillWeight = 30.0!
        Me.bankbank.HeaderText = "Customer bank"
        Me.bankbank.Name = "bankbank"
        Me.bankbank.ReadOnly = True
        Me.bankbank.Visible = False
        '
        'paymentmethod
        '
        Me.paymentmethod.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paymentmethod.DataPropertyName = "paymentmethod"
        Me.paymentmethod.FillWeight = 30.0!
        Me.paymentmethod.HeaderText = "Customer payment method"
        Me.paymentmethod.Name = "paymentmethod"
        Me.paymentmethod.ReadOnly = True
        Me.paymentmethod.Visible = False
        '
        'paymentterm
        '
        Me.paymentterm.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paymentterm.DataPropertyName = "paymentterm"
        Me.paymentterm.FillWeight = 50.0!
        Me.paymentterm.HeaderText = "Customer payment term"
        Me.paymentterm.Name = "paymentterm"
        Me.paymentterm.ReadOnly = True
        Me.paymentterm.Visible = False
        '
        'paymentdiscount
        '
        Me.paymentdiscount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paymentdiscount.DataPropertyName = "paymentdiscount"
        Me.paymentdiscount.FillWeight = 40.0!
        Me.paymentdiscount.HeaderText = "Customer payment discount"
        Me.paymentdiscount.Name = "paymentdiscount"
        Me.paymentdiscount.ReadOnly = True
        Me.paymentdiscount.Visible = False
        '
        'paymenttax
        '
        Me.paymenttax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paymenttax.DataPropertyName = "paymenttax"
        Me.paymenttax.FillWeight = 40.0!
        Me.paymenttax.HeaderText = "Customer payment tax"
        Me.paymenttax.Name = "paymenttax"
        Me.paymenttax.ReadOnly = True
        Me.paymenttax.Visible = False
        '
        'CreditnotesCompleteViewBindingSource
        '
        Me.CreditnotesCompleteViewBindingSource.DataMember = "Creditnotes_CompleteView"
        Me.CreditnotesCompleteViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_btn.Image = Global.SimplyFact.My.Resources.Resources.ErrorCircle
        Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_btn.Location = New System.Drawing.Point(19, 567)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(130, 31)
        Me.Cancel_btn.TabIndex = 102
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'Delete_button
        '
        Me.Delete_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Delete_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Delete_button.Image = Global.SimplyFact.My.Resources.Resources.ErrorCircle
        Me.Delete_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Delete_button.Location = New System.Drawing.Point(824, 567)
        Me.Delete_button.Name = "Delete_button"
        Me.Delete_button.Size = New System.Drawing.Size(130, 31)
        Me.Delete_button.TabIndex = 91
        Me.Delete_button.Tag = "<Delete>"
        Me.Delete_button.Text = "Delete"
        Me.Delete_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Delete_button.UseVisualStyleBackColor = True
        '
        'Edit_button
        '
        Me.Edit_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Edit_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Edit_button.Image = Global.SimplyFact.My.Resources.Resources.EDITMAN
        Me.Edit_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Edit_button.Location = New System.Drawing.Point(960, 567)
        Me.Edit_button.Name = "Edit_button"
        Me.Edit_button.Size = New System.Drawing.Size(130, 31)
        Me.Edit_button.TabIndex = 89
        Me.Edit_button.Tag = "<Edit>"
        Me.Edit_button.Text = "Edit"
        Me.Edit_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Edit_button.UseVisualStyleBackColor = True
        '
        'Refresh_button
        '
        Me.Refresh_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Refresh_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Refresh_button.Image = Global.SimplyFact.My.Resources.Resources.RECYCLE2
        Me.Refresh_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Refresh_button.Location = New System.Drawing.Point(158, 567)
        Me.Refresh_button.Name = "Refresh_button"
        Me.Refresh_button.Size = New System.Drawing.Size(130, 31)
        Me.Refresh_button.TabIndex = 88
        Me.Refresh_button.Tag = "<Refresh>"
        Me.Refresh_button.Text = "Refresh"
        Me.Refresh_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Refresh_button.UseVisualStyleBackColor = True
        '
        'Creditnotes_CompleteViewTableAdapter
        '
        Me.Creditnotes_CompleteViewTableAdapter.ClearBeforeFill = True
        '
        'CurrenciesTableAdapter
        '
        Me.CurrenciesTableAdapter.ClearBeforeFill = True
        '
        'CustomersTableAdapter
        '
        Me.CustomersTableAdapter.ClearBeforeFill = True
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
        'f_CurrentCreditnotes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1107, 610)
        Me.Controls.Add(Me.SubTotal_tb)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DiscountSymbol_tb)
        Me.Controls.Add(Me.Discount_tb)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Currency_combo)
        Me.Controls.Add(Me.totalInclVat_tb)
        Me.Controls.Add(Me.totalVat_tb)
        Me.Controls.Add(Me.totalExclVat_tb)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Delete_button)
        Me.Controls.Add(Me.ViewGroupBox)
        Me.Controls.Add(Me.Edit_button)
        Me.Controls.Add(Me.Refresh_button)
        Me.Controls.Add(Me.DataGridView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_CurrentCreditnotes"
        Me.ShowInTaskbar = False
        Me.Tag = "<Current credit notes>"
        Me.Text = "Current credit notes"
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ViewGroupBox.ResumeLayout(False)
        Me.ViewGroupBox.PerformLayout()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditnotesCompleteViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditnoteproductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SubTotal_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DiscountSymbol_tb As System.Windows.Forms.TextBox
    Friend WithEvents Discount_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Currency_combo As System.Windows.Forms.ComboBox
    Friend WithEvents totalInclVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents totalVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents totalExclVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents print_invoice_button As System.Windows.Forms.Button
    Friend WithEvents print_preview_button As System.Windows.Forms.Button
    Friend WithEvents mail_button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Print_button As System.Windows.Forms.Button
    Friend WithEvents PrintPreview_button As System.Windows.Forms.Button
    Friend WithEvents PrintHiddenColumns_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Delete_button As System.Windows.Forms.Button
    Friend WithEvents ViewGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents applyFilter_button As System.Windows.Forms.Button
    Friend WithEvents EnOrDisabled_CB As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnTitlesCollection_CB As System.Windows.Forms.ComboBox
    Friend WithEvents ClearFilterCustomer_button As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents applyFilterCustomer_button As System.Windows.Forms.Button
    Friend WithEvents Customers_CB As System.Windows.Forms.ComboBox
    Friend WithEvents Edit_button As System.Windows.Forms.Button
    Friend WithEvents Refresh_button As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CreditnotesCompleteViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Creditnotes_CompleteViewTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Creditnotes_CompleteViewTableAdapter
    Friend WithEvents CurrenciesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CurrenciesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
    Friend WithEvents CustomersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CustomersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
    Friend WithEvents CreditnoteproductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Creditnote_productsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Creditnote_productsTableAdapter
    Friend WithEvents PrintOnlySelectedRows_cb As System.Windows.Forms.CheckBox
    Friend WithEvents CreditnoteId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents creditnote_nr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents theName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents theDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents use_remark As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taxfree As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents isEnabled As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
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
End Class
