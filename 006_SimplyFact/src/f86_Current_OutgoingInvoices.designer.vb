Partial Class f86_Current_OutgoingInvoices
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SimplyfactDBDataSet1 = New ZensaTo.simplyfactDBDataSet()
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.Out_InvoiceTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_InvoiceTableAdapter()
        Me.CreditnoteproductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.OutInvoiceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Creditnote_productsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Creditnote_productsTableAdapter()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.InvoiceRemindersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.InvoiceRemindersTableAdapter()
        Me.PaymentTypesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter()
        Me.InvoiceRemindersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PaymentTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.OutCompleteInvoicesViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Out_ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter()
        Me.BookyearsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CurrenciesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BookyearsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.BookyearsTableAdapter()
        Me.OutProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Out_CompleteInvoicesViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_CompleteInvoicesViewTableAdapter()
        Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.NameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.inv_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.inv_nr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.inv_date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.exp_date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.payed = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.payed_date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.paytype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PayTypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.percent_discount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amount_discount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.prepaid = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.prepaid_date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.prepaid_amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.prepaid_paytype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrepaidPaymentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.taxfree = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.use_remark = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.created_datetime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.altered_datetime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.customerid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EnabledDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RC_Edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.RC_Delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.RC_Mail = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Details_tp = New System.Windows.Forms.TabPage()
        Me.ProductDiscount_tb = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbl_LastSendByMail = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Cancel_btn = New System.Windows.Forms.Button()
        Me.Refresh_button = New System.Windows.Forms.Button()
        Me.mail_button = New System.Windows.Forms.Button()
        Me.SubTotal_tb = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.totalInclVat_tb = New System.Windows.Forms.TextBox()
        Me.totalVat_tb = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DiscountSymbol_tb = New System.Windows.Forms.TextBox()
        Me.Discount_tb = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.totalExclVat_tb = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.View_tp = New System.Windows.Forms.TabPage()
        Me.ApplyMark_btn = New System.Windows.Forms.Button()
        Me.toMarkSelection = New System.Windows.Forms.ComboBox()
        Me.ColorChooser = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.applyFilter_button = New System.Windows.Forms.Button()
        Me.EnOrDisabled_CB = New System.Windows.Forms.ComboBox()
        Me.ColumnTitlesCollection_CB = New System.Windows.Forms.ComboBox()
        Me.ClearFilterCustomer_button = New System.Windows.Forms.Button()
        Me.ClearFilterBookyear_button = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.applyFilterCustomer_button = New System.Windows.Forms.Button()
        Me.Customers_CB = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.applyFilterBookyear_button = New System.Windows.Forms.Button()
        Me.Bookyears_CB = New System.Windows.Forms.ComboBox()
        Me.Filter_tp = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Filter_btn = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.FilterOn_cb = New System.Windows.Forms.CheckBox()
        Me.FilterTitlesCollection_CB = New System.Windows.Forms.ComboBox()
        Me.FilterOnDescription_cb = New System.Windows.Forms.CheckBox()
        Me.filter_in = New System.Windows.Forms.TextBox()
        Me.pFilter_none = New System.Windows.Forms.RadioButton()
        Me.pFilter_unpayed = New System.Windows.Forms.RadioButton()
        Me.pFilter_payed = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Print_tp = New System.Windows.Forms.TabPage()
        Me.cb_isduplicate = New System.Windows.Forms.CheckBox()
        Me.CancelPrint_btn = New System.Windows.Forms.Button()
        Me.UseNewEuroForm_cb = New System.Windows.Forms.CheckBox()
        Me.UseEuroForm_cb = New System.Windows.Forms.CheckBox()
        Me.print_unsorted_btn = New System.Windows.Forms.Button()
        Me.print_order_button = New System.Windows.Forms.Button()
        Me.print_invoice_button = New System.Windows.Forms.Button()
        Me.print_preview_button = New System.Windows.Forms.Button()
        Me.PrintOnlySelectedRows_cb = New System.Windows.Forms.CheckBox()
        Me.Print_button = New System.Windows.Forms.Button()
        Me.PrintPreview_button = New System.Windows.Forms.Button()
        Me.PrintHiddenColumns_cb = New System.Windows.Forms.CheckBox()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Totals_tp = New System.Windows.Forms.TabPage()
        Me.CancelCalc_btn = New System.Windows.Forms.Button()
        Me.CalcTotals_btn = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TotalInclAll_tb = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.VatTotal = New System.Windows.Forms.TextBox()
        Me.TotalAmount_all_tb = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TotalInclPrepaid_tb = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TotalInclUnpayed_tb = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.VatUnpayed_tb = New System.Windows.Forms.TextBox()
        Me.TotalAmount_unpayed_tb = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TotalInclPayed_tb = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.VatPayed_tb = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TotalAmount_payed_tb = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Action = New System.Windows.Forms.TabPage()
        Me.TotalReminders_tb = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DeleteProducts_btn = New System.Windows.Forms.Button()
        Me.Delete_button = New System.Windows.Forms.Button()
        Me.Edit_button = New System.Windows.Forms.Button()
        Me.reminder_btn = New System.Windows.Forms.Button()
        Me.PaymentType_combo = New System.Windows.Forms.ComboBox()
        Me.ChangePayed_btn = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Currency_combo = New System.Windows.Forms.ComboBox()
        Me.PrintSortedBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.PrintUnsortedBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        CType(Me.SimplyfactDBDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditnoteproductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutInvoiceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.InvoiceRemindersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutCompleteInvoicesViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BookyearsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Details_tp.SuspendLayout()
        Me.View_tp.SuspendLayout()
        CType(Me.ColorChooser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Filter_tp.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Print_tp.SuspendLayout()
        Me.Totals_tp.SuspendLayout()
        Me.Action.SuspendLayout()
        Me.SuspendLayout()
        '
        'SimplyfactDBDataSet1
        '
        Me.SimplyfactDBDataSet1.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet1.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        'Out_InvoiceTableAdapter
        '
        Me.Out_InvoiceTableAdapter.ClearBeforeFill = True
        '
        'CreditnoteproductsBindingSource
        '
        Me.CreditnoteproductsBindingSource.DataMember = "Creditnote_products"
        Me.CreditnoteproductsBindingSource.DataSource = Me.SimplyfactDBDataSet1
        '
        'OutInvoiceBindingSource
        '
        Me.OutInvoiceBindingSource.DataMember = "Out_Invoice"
        Me.OutInvoiceBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Creditnote_productsTableAdapter
        '
        Me.Creditnote_productsTableAdapter.ClearBeforeFill = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 540)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(784, 22)
        Me.StatusStrip1.TabIndex = 85
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(400, 16)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel1.Tag = "<ignore>"
        Me.ToolStripStatusLabel1.Text = "Status"
        '
        'InvoiceRemindersTableAdapter
        '
        Me.InvoiceRemindersTableAdapter.ClearBeforeFill = True
        '
        'PaymentTypesTableAdapter
        '
        Me.PaymentTypesTableAdapter.ClearBeforeFill = True
        '
        'InvoiceRemindersBindingSource
        '
        Me.InvoiceRemindersBindingSource.DataMember = "InvoiceReminders"
        Me.InvoiceRemindersBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'PaymentTypesBindingSource
        '
        Me.PaymentTypesBindingSource.DataMember = "PaymentTypes"
        Me.PaymentTypesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'OutCompleteInvoicesViewBindingSource
        '
        Me.OutCompleteInvoicesViewBindingSource.DataMember = "Out_CompleteInvoicesView"
        Me.OutCompleteInvoicesViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Out_ProductsTableAdapter
        '
        Me.Out_ProductsTableAdapter.ClearBeforeFill = True
        '
        'BookyearsBindingSource
        '
        Me.BookyearsBindingSource.DataMember = "Bookyears"
        Me.BookyearsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'CurrenciesBindingSource
        '
        Me.CurrenciesBindingSource.DataMember = "Currencies"
        Me.CurrenciesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'BookyearsTableAdapter
        '
        Me.BookyearsTableAdapter.ClearBeforeFill = True
        '
        'OutProductsBindingSource
        '
        Me.OutProductsBindingSource.DataMember = "Out_Products"
        Me.OutProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Out_CompleteInvoicesViewTableAdapter
        '
        Me.Out_CompleteInvoicesViewTableAdapter.ClearBeforeFill = True
        '
        'CurrenciesTableAdapter
        '
        Me.CurrenciesTableAdapter.ClearBeforeFill = True
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'CustomersTableAdapter
        '
        Me.CustomersTableAdapter.ClearBeforeFill = True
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NameDataGridViewTextBoxColumn, Me.inv_id, Me.inv_nr, Me.inv_date, Me.exp_date, Me.payed, Me.payed_date, Me.paytype, Me.PayTypeName, Me.percent_discount, Me.amount_discount, Me.prepaid, Me.prepaid_date, Me.prepaid_amount, Me.prepaid_paytype, Me.PrepaidPaymentName, Me.taxfree, Me.use_remark, Me.remark, Me.created_datetime, Me.altered_datetime, Me.customerid, Me.EnabledDataGridViewCheckBoxColumn, Me.CodeDataGridViewTextBoxColumn, Me.dutable, Me.contact, Me.vat, Me.adress_street, Me.adress_zip, Me.adress_city, Me.adress_country, Me.del_adress_street, Me.del_adress_zip, Me.del_adress_city, Me.del_adress_country, Me.customersince, Me.sector, Me.remarks, Me.bankaccount, Me.bankiban, Me.bankbank, Me.paymentmethod, Me.paymentterm, Me.paymentdiscount, Me.paymenttax})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip
        Me.DataGridView1.DataSource = Me.OutCompleteInvoicesViewBindingSource
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.Location = New System.Drawing.Point(12, 207)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(760, 320)
        Me.DataGridView1.TabIndex = 86
        '
        'NameDataGridViewTextBoxColumn
        '
        Me.NameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NameDataGridViewTextBoxColumn.DataPropertyName = "name"
        Me.NameDataGridViewTextBoxColumn.FillWeight = 60.0!
        Me.NameDataGridViewTextBoxColumn.HeaderText = "Customer name"
        Me.NameDataGridViewTextBoxColumn.Name = "NameDataGridViewTextBoxColumn"
        Me.NameDataGridViewTextBoxColumn.ReadOnly = True
        Me.NameDataGridViewTextBoxColumn.Visible = False
        '
        'inv_id
        '
        Me.inv_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.inv_id.DataPropertyName = "OutInvId"
        Me.inv_id.FillWeight = 30.0!
        Me.inv_id.HeaderText = "Invoice id"
        Me.inv_id.Name = "inv_id"
        Me.inv_id.ReadOnly = True
        Me.inv_id.Visible = False
        '
        'inv_nr
        '
        Me.inv_nr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.inv_nr.DataPropertyName = "inv_nr"
        Me.inv_nr.FillWeight = 30.0!
        Me.inv_nr.HeaderText = "invoice nr"
        Me.inv_nr.Name = "inv_nr"
        Me.inv_nr.ReadOnly = True
        '
        'inv_date
        '
        Me.inv_date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.inv_date.DataPropertyName = "inv_date"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.inv_date.DefaultCellStyle = DataGridViewCellStyle2
        Me.inv_date.FillWeight = 60.0!
        Me.inv_date.HeaderText = "invoice date"
        Me.inv_date.Name = "inv_date"
        Me.inv_date.ReadOnly = True
        '
        'exp_date
        '
        Me.exp_date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.exp_date.DataPropertyName = "exp_date"
        Me.exp_date.FillWeight = 60.0!
        Me.exp_date.HeaderText = "expiration date"
        Me.exp_date.Name = "exp_date"
        Me.exp_date.ReadOnly = True
        '
        'payed
        '
        Me.payed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.payed.DataPropertyName = "payed"
        Me.payed.FillWeight = 30.0!
        Me.payed.HeaderText = "payed"
        Me.payed.Name = "payed"
        Me.payed.ReadOnly = True
        '
        'payed_date
        '
        Me.payed_date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.payed_date.DataPropertyName = "payed_date"
        Me.payed_date.FillWeight = 60.0!
        Me.payed_date.HeaderText = "payed date"
        Me.payed_date.Name = "payed_date"
        Me.payed_date.ReadOnly = True
        Me.payed_date.Visible = False
        '
        'paytype
        '
        Me.paytype.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paytype.DataPropertyName = "paytype"
        Me.paytype.FillWeight = 40.0!
        Me.paytype.HeaderText = "payment type"
        Me.paytype.Name = "paytype"
        Me.paytype.ReadOnly = True
        Me.paytype.Visible = False
        '
        'PayTypeName
        '
        Me.PayTypeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.PayTypeName.DataPropertyName = "PayTypeName"
        Me.PayTypeName.HeaderText = "payment type name"
        Me.PayTypeName.Name = "PayTypeName"
        Me.PayTypeName.ReadOnly = True
        Me.PayTypeName.Visible = False
        '
        'percent_discount
        '
        Me.percent_discount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.percent_discount.DataPropertyName = "percent_discount"
        Me.percent_discount.FillWeight = 40.0!
        Me.percent_discount.HeaderText = "% discount"
        Me.percent_discount.Name = "percent_discount"
        Me.percent_discount.ReadOnly = True
        Me.percent_discount.Visible = False
        '
        'amount_discount
        '
        Me.amount_discount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.amount_discount.DataPropertyName = "amount_discount"
        Me.amount_discount.FillWeight = 40.0!
        Me.amount_discount.HeaderText = "discount"
        Me.amount_discount.Name = "amount_discount"
        Me.amount_discount.ReadOnly = True
        Me.amount_discount.Visible = False
        '
        'prepaid
        '
        Me.prepaid.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.prepaid.DataPropertyName = "prepaid"
        Me.prepaid.FillWeight = 30.0!
        Me.prepaid.HeaderText = "is prepaid"
        Me.prepaid.Name = "prepaid"
        Me.prepaid.ReadOnly = True
        Me.prepaid.Visible = False
        '
        'prepaid_date
        '
        Me.prepaid_date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.prepaid_date.DataPropertyName = "prepaid_date"
        Me.prepaid_date.FillWeight = 50.0!
        Me.prepaid_date.HeaderText = "prepaid date"
        Me.prepaid_date.Name = "prepaid_date"
        Me.prepaid_date.ReadOnly = True
        Me.prepaid_date.Visible = False
        '
        'prepaid_amount
        '
        Me.prepaid_amount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.prepaid_amount.DataPropertyName = "prepaid_amount"
        Me.prepaid_amount.FillWeight = 50.0!
        Me.prepaid_amount.HeaderText = "prepaid amount"
        Me.prepaid_amount.Name = "prepaid_amount"
        Me.prepaid_amount.ReadOnly = True
        Me.prepaid_amount.Visible = False
        '
        'prepaid_paytype
        '
        Me.prepaid_paytype.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.prepaid_paytype.DataPropertyName = "prepaid_paytype"
        Me.prepaid_paytype.FillWeight = 30.0!
        Me.prepaid_paytype.HeaderText = "prepaid payment type id"
        Me.prepaid_paytype.Name = "prepaid_paytype"
        Me.prepaid_paytype.ReadOnly = True
        Me.prepaid_paytype.Visible = False
        '
        'PrepaidPaymentName
        '
        Me.PrepaidPaymentName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.PrepaidPaymentName.DataPropertyName = "PrepaidPaymentName"
        Me.PrepaidPaymentName.FillWeight = 50.0!
        Me.PrepaidPaymentName.HeaderText = "prepaid payment type name"
        Me.PrepaidPaymentName.Name = "PrepaidPaymentName"
        Me.PrepaidPaymentName.ReadOnly = True
        Me.PrepaidPaymentName.Visible = False
        '
        'taxfree
        '
        Me.taxfree.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.taxfree.DataPropertyName = "taxfree"
        Me.taxfree.FillWeight = 20.0!
        Me.taxfree.HeaderText = "taxfree"
        Me.taxfree.Name = "taxfree"
        Me.taxfree.ReadOnly = True
        Me.taxfree.Visible = False
        '
        'use_remark
        '
        Me.use_remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.use_remark.DataPropertyName = "use_remark"
        Me.use_remark.FillWeight = 20.0!
        Me.use_remark.HeaderText = "use remark"
        Me.use_remark.Name = "use_remark"
        Me.use_remark.ReadOnly = True
        Me.use_remark.Visible = False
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
        'created_datetime
        '
        Me.created_datetime.DataPropertyName = "created_datetime"
        Me.created_datetime.HeaderText = "Created"
        Me.created_datetime.Name = "created_datetime"
        Me.created_datetime.ReadOnly = True
        Me.created_datetime.Visible = False
        '
        'altered_datetime
        '
        Me.altered_datetime.DataPropertyName = "altered_datetime"
        Me.altered_datetime.HeaderText = "Last changed"
        Me.altered_datetime.Name = "altered_datetime"
        Me.altered_datetime.ReadOnly = True
        Me.altered_datetime.Visible = False
        '
        'customerid
        '
        Me.customerid.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.customerid.DataPropertyName = "id"
        Me.customerid.FillWeight = 30.0!
        Me.customerid.HeaderText = "customer id"
        Me.customerid.Name = "customerid"
        Me.customerid.ReadOnly = True
        Me.customerid.Visible = False
        '
        'EnabledDataGridViewCheckBoxColumn
        '
        Me.EnabledDataGridViewCheckBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.EnabledDataGridViewCheckBoxColumn.DataPropertyName = "enabled"
        Me.EnabledDataGridViewCheckBoxColumn.FillWeight = 20.0!
        Me.EnabledDataGridViewCheckBoxColumn.HeaderText = "enabled"
        Me.EnabledDataGridViewCheckBoxColumn.Name = "EnabledDataGridViewCheckBoxColumn"
        Me.EnabledDataGridViewCheckBoxColumn.ReadOnly = True
        Me.EnabledDataGridViewCheckBoxColumn.Visible = False
        '
        'CodeDataGridViewTextBoxColumn
        '
        Me.CodeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CodeDataGridViewTextBoxColumn.DataPropertyName = "code"
        Me.CodeDataGridViewTextBoxColumn.FillWeight = 40.0!
        Me.CodeDataGridViewTextBoxColumn.HeaderText = "code"
        Me.CodeDataGridViewTextBoxColumn.Name = "CodeDataGridViewTextBoxColumn"
        Me.CodeDataGridViewTextBoxColumn.ReadOnly = True
        Me.CodeDataGridViewTextBoxColumn.Visible = False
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
        Me.contact.FillWeight = 40.0!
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
        Me.adress_street.FillWeight = 50.0!
        Me.adress_street.HeaderText = "customer street"
        Me.adress_street.Name = "adress_street"
        Me.adress_street.ReadOnly = True
        Me.adress_street.Visible = False
        '
        'adress_zip
        '
        Me.adress_zip.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.adress_zip.DataPropertyName = "adress_zip"
        Me.adress_zip.FillWeight = 30.0!
        Me.adress_zip.HeaderText = "customer zip"
        Me.adress_zip.Name = "adress_zip"
        Me.adress_zip.ReadOnly = True
        Me.adress_zip.Visible = False
        '
        'adress_city
        '
        Me.adress_city.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.adress_city.DataPropertyName = "adress_city"
        Me.adress_city.FillWeight = 50.0!
        Me.adress_city.HeaderText = "customer city"
        Me.adress_city.Name = "adress_city"
        Me.adress_city.ReadOnly = True
        Me.adress_city.Visible = False
        '
        'adress_country
        '
        Me.adress_country.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.adress_country.DataPropertyName = "adress_country"
        Me.adress_country.FillWeight = 50.0!
        Me.adress_country.HeaderText = "customer country"
        Me.adress_country.Name = "adress_country"
        Me.adress_country.ReadOnly = True
        Me.adress_country.Visible = False
        '
        'del_adress_street
        '
        Me.del_adress_street.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.del_adress_street.DataPropertyName = "del_adress_street"
        Me.del_adress_street.FillWeight = 50.0!
        Me.del_adress_street.HeaderText = "customer delivery street"
        Me.del_adress_street.Name = "del_adress_street"
        Me.del_adress_street.ReadOnly = True
        Me.del_adress_street.Visible = False
        '
        'del_adress_zip
        '
        Me.del_adress_zip.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.del_adress_zip.DataPropertyName = "del_adress_zip"
        Me.del_adress_zip.FillWeight = 30.0!
        Me.del_adress_zip.HeaderText = "customer delivery zip"
        Me.del_adress_zip.Name = "del_adress_zip"
        Me.del_adress_zip.ReadOnly = True
        Me.del_adress_zip.Visible = False
        '
        'del_adress_city
        '
        Me.del_adress_city.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.del_adress_city.DataPropertyName = "del_adress_city"
        Me.del_adress_city.FillWeight = 50.0!
        Me.del_adress_city.HeaderText = "customer delivery city"
        Me.del_adress_city.Name = "del_adress_city"
        Me.del_adress_city.ReadOnly = True
        Me.del_adress_city.Visible = False
        '
        'del_adress_country
        '
        Me.del_adress_country.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.del_adress_country.DataPropertyName = "del_adress_country"
        Me.del_adress_country.FillWeight = 50.0!
        Me.del_adress_country.HeaderText = "customer delivery country"
        Me.del_adress_country.Name = "del_adress_country"
        Me.del_adress_country.ReadOnly = True
        Me.del_adress_country.Visible = False
        '
        'customersince
        '
        Me.customersince.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.customersince.DataPropertyName = "customersince"
        Me.customersince.FillWeight = 60.0!
        Me.customersince.HeaderText = "customer since"
        Me.customersince.Name = "customersince"
        Me.customersince.ReadOnly = True
        Me.customersince.Visible = False
        '
        'sector
        '
        Me.sector.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.sector.DataPropertyName = "sector"
        Me.sector.FillWeight = 50.0!
        Me.sector.HeaderText = "sector"
        Me.sector.Name = "sector"
        Me.sector.ReadOnly = True
        Me.sector.Visible = False
        '
        'remarks
        '
        Me.remarks.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.remarks.DataPropertyName = "remarks"
        Me.remarks.HeaderText = "customer remarks"
        Me.remarks.Name = "remarks"
        Me.remarks.ReadOnly = True
        Me.remarks.Visible = False
        '
        'bankaccount
        '
        Me.bankaccount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.bankaccount.DataPropertyName = "bankaccount"
        Me.bankaccount.FillWeight = 60.0!
        Me.bankaccount.HeaderText = "customer bank account"
        Me.bankaccount.Name = "bankaccount"
        Me.bankaccount.ReadOnly = True
        Me.bankaccount.Visible = False
        '
        'bankiban
        '
        Me.bankiban.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.bankiban.DataPropertyName = "bankiban"
        Me.bankiban.FillWeight = 50.0!
        Me.bankiban.HeaderText = "customer bank iban"
        Me.bankiban.Name = "bankiban"
        Me.bankiban.ReadOnly = True
        Me.bankiban.Visible = False
        '
        'bankbank
        '
        Me.bankbank.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.bankbank.DataPropertyName = "bankbank"
        Me.bankbank.FillWeight = 50.0!
        Me.bankbank.HeaderText = "customer bank"
        Me.bankbank.Name = "bankbank"
        Me.bankbank.ReadOnly = True
        Me.bankbank.Visible = False
        '
        'paymentmethod
        '
        Me.paymentmethod.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paymentmethod.DataPropertyName = "paymentmethod"
        Me.paymentmethod.FillWeight = 50.0!
        Me.paymentmethod.HeaderText = "customer payment method"
        Me.paymentmethod.Name = "paymentmethod"
        Me.paymentmethod.ReadOnly = True
        Me.paymentmethod.Visible = False
        '
        'paymentterm
        '
        Me.paymentterm.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paymentterm.DataPropertyName = "paymentterm"
        Me.paymentterm.FillWeight = 50.0!
        Me.paymentterm.HeaderText = "customer payment term"
        Me.paymentterm.Name = "paymentterm"
        Me.paymentterm.ReadOnly = True
        Me.paymentterm.Visible = False
        '
        'paymentdiscount
        '
        Me.paymentdiscount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paymentdiscount.DataPropertyName = "paymentdiscount"
        Me.paymentdiscount.FillWeight = 50.0!
        Me.paymentdiscount.HeaderText = "customer payment discount"
        Me.paymentdiscount.Name = "paymentdiscount"
        Me.paymentdiscount.ReadOnly = True
        Me.paymentdiscount.Visible = False
        '
        'paymenttax
        '
        Me.paymenttax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paymenttax.DataPropertyName = "paymenttax"
        Me.paymenttax.FillWeight = 50.0!
        Me.paymenttax.HeaderText = "customer payment tax"
        Me.paymenttax.Name = "paymenttax"
        Me.paymenttax.ReadOnly = True
        Me.paymenttax.Visible = False
        '
        'ContextMenuStrip
        '
        Me.ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RC_Edit, Me.RC_Delete, Me.RC_Mail})
        Me.ContextMenuStrip.Name = "InvoiceEdit"
        Me.ContextMenuStrip.Size = New System.Drawing.Size(108, 70)
        Me.ContextMenuStrip.Tag = "<Invoice Menu>"
        '
        'RC_Edit
        '
        Me.RC_Edit.Name = "RC_Edit"
        Me.RC_Edit.Size = New System.Drawing.Size(107, 22)
        Me.RC_Edit.Tag = "<Edit>"
        Me.RC_Edit.Text = "Edit"
        '
        'RC_Delete
        '
        Me.RC_Delete.Name = "RC_Delete"
        Me.RC_Delete.Size = New System.Drawing.Size(107, 22)
        Me.RC_Delete.Tag = "<Delete>"
        Me.RC_Delete.Text = "Delete"
        '
        'RC_Mail
        '
        Me.RC_Mail.Name = "RC_Mail"
        Me.RC_Mail.Size = New System.Drawing.Size(107, 22)
        Me.RC_Mail.Tag = "<Mail>"
        Me.RC_Mail.Text = "Mail"
        '
        'TabControl1
        '
        Me.TabControl1.AllowDrop = True
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.Details_tp)
        Me.TabControl1.Controls.Add(Me.View_tp)
        Me.TabControl1.Controls.Add(Me.Filter_tp)
        Me.TabControl1.Controls.Add(Me.Print_tp)
        Me.TabControl1.Controls.Add(Me.Totals_tp)
        Me.TabControl1.Controls.Add(Me.Action)
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(12, 13)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(760, 188)
        Me.TabControl1.TabIndex = 87
        Me.TabControl1.Tag = "<tabcontrol>"
        '
        'Details_tp
        '
        Me.Details_tp.Controls.Add(Me.ProductDiscount_tb)
        Me.Details_tp.Controls.Add(Me.Label26)
        Me.Details_tp.Controls.Add(Me.Button2)
        Me.Details_tp.Controls.Add(Me.TextBox1)
        Me.Details_tp.Controls.Add(Me.Label25)
        Me.Details_tp.Controls.Add(Me.Button1)
        Me.Details_tp.Controls.Add(Me.lbl_LastSendByMail)
        Me.Details_tp.Controls.Add(Me.Label24)
        Me.Details_tp.Controls.Add(Me.Cancel_btn)
        Me.Details_tp.Controls.Add(Me.Refresh_button)
        Me.Details_tp.Controls.Add(Me.mail_button)
        Me.Details_tp.Controls.Add(Me.SubTotal_tb)
        Me.Details_tp.Controls.Add(Me.Label6)
        Me.Details_tp.Controls.Add(Me.totalInclVat_tb)
        Me.Details_tp.Controls.Add(Me.totalVat_tb)
        Me.Details_tp.Controls.Add(Me.Label8)
        Me.Details_tp.Controls.Add(Me.Label7)
        Me.Details_tp.Controls.Add(Me.DiscountSymbol_tb)
        Me.Details_tp.Controls.Add(Me.Discount_tb)
        Me.Details_tp.Controls.Add(Me.Label5)
        Me.Details_tp.Controls.Add(Me.totalExclVat_tb)
        Me.Details_tp.Controls.Add(Me.Label4)
        Me.Details_tp.Controls.Add(Me.ShapeContainer3)
        Me.Details_tp.Location = New System.Drawing.Point(4, 25)
        Me.Details_tp.Name = "Details_tp"
        Me.Details_tp.Padding = New System.Windows.Forms.Padding(3)
        Me.Details_tp.Size = New System.Drawing.Size(752, 159)
        Me.Details_tp.TabIndex = 0
        Me.Details_tp.Tag = "<Details>"
        Me.Details_tp.Text = "Details"
        Me.Details_tp.UseVisualStyleBackColor = True
        '
        'ProductDiscount_tb
        '
        Me.ProductDiscount_tb.Enabled = False
        Me.ProductDiscount_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProductDiscount_tb.Location = New System.Drawing.Point(187, 55)
        Me.ProductDiscount_tb.Name = "ProductDiscount_tb"
        Me.ProductDiscount_tb.ReadOnly = True
        Me.ProductDiscount_tb.Size = New System.Drawing.Size(110, 20)
        Me.ProductDiscount_tb.TabIndex = 108
        Me.ProductDiscount_tb.Tag = "<ignore>"
        Me.ProductDiscount_tb.Text = "0"
        Me.ProductDiscount_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label26.Location = New System.Drawing.Point(12, 57)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(123, 17)
        Me.Label26.TabIndex = 107
        Me.Label26.Tag = "<Product Discounts>"
        Me.Label26.Text = "Product Discounts"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources._0166
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(176, -405)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(141, 31)
        Me.Button2.TabIndex = 104
        Me.Button2.Tag = "<Reminder>"
        Me.Button2.Text = "Reminder"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(609, 92)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(50, 23)
        Me.TextBox1.TabIndex = 106
        Me.TextBox1.Tag = "<ignore>"
        Me.TextBox1.Text = "0"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(423, 95)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(122, 17)
        Me.Label25.TabIndex = 105
        Me.Label25.Tag = "<Total reminders>"
        Me.Label25.Text = "Total reminders"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources._0166
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(156, 122)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(141, 31)
        Me.Button1.TabIndex = 103
        Me.Button1.Tag = "<Reminder>"
        Me.Button1.Text = "Reminder"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lbl_LastSendByMail
        '
        Me.lbl_LastSendByMail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_LastSendByMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_LastSendByMail.ForeColor = System.Drawing.Color.Red
        Me.lbl_LastSendByMail.Location = New System.Drawing.Point(189, 92)
        Me.lbl_LastSendByMail.Name = "lbl_LastSendByMail"
        Me.lbl_LastSendByMail.Size = New System.Drawing.Size(201, 20)
        Me.lbl_LastSendByMail.TabIndex = 102
        Me.lbl_LastSendByMail.Tag = "<Never>"
        Me.lbl_LastSendByMail.Text = "Never"
        Me.lbl_LastSendByMail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label24.Location = New System.Drawing.Point(12, 96)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(110, 23)
        Me.Label24.TabIndex = 101
        Me.Label24.Tag = "<Last send by email : >"
        Me.Label24.Text = "Last send by email : "
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_btn.Image = My.Resources.Resources.ErrorCircle
        Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_btn.Location = New System.Drawing.Point(480, 122)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(130, 31)
        Me.Cancel_btn.TabIndex = 100
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'Refresh_button
        '
        Me.Refresh_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Refresh_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Refresh_button.Image = My.Resources.Resources.RECYCLE2
        Me.Refresh_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Refresh_button.Location = New System.Drawing.Point(616, 122)
        Me.Refresh_button.Name = "Refresh_button"
        Me.Refresh_button.Size = New System.Drawing.Size(130, 31)
        Me.Refresh_button.TabIndex = 99
        Me.Refresh_button.Tag = "<Refresh>"
        Me.Refresh_button.Text = "Refresh"
        Me.Refresh_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Refresh_button.UseVisualStyleBackColor = True
        '
        'mail_button
        '
        Me.mail_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.mail_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mail_button.Image = My.Resources.Resources.EmailEnvelope
        Me.mail_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mail_button.Location = New System.Drawing.Point(15, 122)
        Me.mail_button.Name = "mail_button"
        Me.mail_button.Size = New System.Drawing.Size(135, 31)
        Me.mail_button.TabIndex = 98
        Me.mail_button.Tag = "<Mail>"
        Me.mail_button.Text = "Mail"
        Me.mail_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mail_button.UseVisualStyleBackColor = True
        '
        'SubTotal_tb
        '
        Me.SubTotal_tb.Enabled = False
        Me.SubTotal_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubTotal_tb.Location = New System.Drawing.Point(550, 6)
        Me.SubTotal_tb.Name = "SubTotal_tb"
        Me.SubTotal_tb.ReadOnly = True
        Me.SubTotal_tb.Size = New System.Drawing.Size(110, 20)
        Me.SubTotal_tb.TabIndex = 96
        Me.SubTotal_tb.Tag = "<ignore>"
        Me.SubTotal_tb.Text = "0"
        Me.SubTotal_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(415, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 17)
        Me.Label6.TabIndex = 95
        Me.Label6.Tag = "<Subtotal>"
        Me.Label6.Text = "Subtotal"
        '
        'totalInclVat_tb
        '
        Me.totalInclVat_tb.Enabled = False
        Me.totalInclVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalInclVat_tb.Location = New System.Drawing.Point(550, 53)
        Me.totalInclVat_tb.Name = "totalInclVat_tb"
        Me.totalInclVat_tb.ReadOnly = True
        Me.totalInclVat_tb.Size = New System.Drawing.Size(110, 23)
        Me.totalInclVat_tb.TabIndex = 94
        Me.totalInclVat_tb.Tag = "<ignore>"
        Me.totalInclVat_tb.Text = "0"
        Me.totalInclVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'totalVat_tb
        '
        Me.totalVat_tb.Enabled = False
        Me.totalVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalVat_tb.Location = New System.Drawing.Point(550, 27)
        Me.totalVat_tb.Name = "totalVat_tb"
        Me.totalVat_tb.ReadOnly = True
        Me.totalVat_tb.Size = New System.Drawing.Size(110, 20)
        Me.totalVat_tb.TabIndex = 93
        Me.totalVat_tb.Tag = "<ignore>"
        Me.totalVat_tb.Text = "0"
        Me.totalVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(414, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 17)
        Me.Label8.TabIndex = 92
        Me.Label8.Tag = "<Total incl vat>"
        Me.Label8.Text = "Total incl vat"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(415, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 17)
        Me.Label7.TabIndex = 91
        Me.Label7.Tag = "<Total vat>"
        Me.Label7.Text = "Total vat"
        '
        'DiscountSymbol_tb
        '
        Me.DiscountSymbol_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DiscountSymbol_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DiscountSymbol_tb.Enabled = False
        Me.DiscountSymbol_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountSymbol_tb.Location = New System.Drawing.Point(167, 37)
        Me.DiscountSymbol_tb.Name = "DiscountSymbol_tb"
        Me.DiscountSymbol_tb.ReadOnly = True
        Me.DiscountSymbol_tb.Size = New System.Drawing.Size(14, 16)
        Me.DiscountSymbol_tb.TabIndex = 88
        Me.DiscountSymbol_tb.Tag = "<ignore>"
        Me.DiscountSymbol_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Discount_tb
        '
        Me.Discount_tb.Enabled = False
        Me.Discount_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Discount_tb.Location = New System.Drawing.Point(187, 35)
        Me.Discount_tb.Name = "Discount_tb"
        Me.Discount_tb.ReadOnly = True
        Me.Discount_tb.Size = New System.Drawing.Size(110, 20)
        Me.Discount_tb.TabIndex = 87
        Me.Discount_tb.Tag = "<ignore>"
        Me.Discount_tb.Text = "0"
        Me.Discount_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(72, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 17)
        Me.Label5.TabIndex = 86
        Me.Label5.Tag = "<Discount>"
        Me.Label5.Text = "Discount"
        '
        'totalExclVat_tb
        '
        Me.totalExclVat_tb.Enabled = False
        Me.totalExclVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalExclVat_tb.Location = New System.Drawing.Point(187, 9)
        Me.totalExclVat_tb.Name = "totalExclVat_tb"
        Me.totalExclVat_tb.ReadOnly = True
        Me.totalExclVat_tb.Size = New System.Drawing.Size(110, 20)
        Me.totalExclVat_tb.TabIndex = 85
        Me.totalExclVat_tb.Tag = "<ignore>"
        Me.totalExclVat_tb.Text = "0"
        Me.totalExclVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(44, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 17)
        Me.Label4.TabIndex = 84
        Me.Label4.Tag = "<Total excl vat>"
        Me.Label4.Text = "Total excl vat"
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape5, Me.LineShape4})
        Me.ShapeContainer3.Size = New System.Drawing.Size(746, 153)
        Me.ShapeContainer3.TabIndex = 97
        Me.ShapeContainer3.TabStop = False
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 319
        Me.LineShape5.X2 = 394
        Me.LineShape5.Y1 = 49
        Me.LineShape5.Y2 = 49
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 305
        Me.LineShape4.X2 = 305
        Me.LineShape4.Y1 = 29
        Me.LineShape4.Y2 = 68
        '
        'View_tp
        '
        Me.View_tp.Controls.Add(Me.ApplyMark_btn)
        Me.View_tp.Controls.Add(Me.toMarkSelection)
        Me.View_tp.Controls.Add(Me.ColorChooser)
        Me.View_tp.Controls.Add(Me.Label12)
        Me.View_tp.Controls.Add(Me.Label3)
        Me.View_tp.Controls.Add(Me.applyFilter_button)
        Me.View_tp.Controls.Add(Me.EnOrDisabled_CB)
        Me.View_tp.Controls.Add(Me.ColumnTitlesCollection_CB)
        Me.View_tp.Controls.Add(Me.ClearFilterCustomer_button)
        Me.View_tp.Controls.Add(Me.ClearFilterBookyear_button)
        Me.View_tp.Controls.Add(Me.Label2)
        Me.View_tp.Controls.Add(Me.applyFilterCustomer_button)
        Me.View_tp.Controls.Add(Me.Customers_CB)
        Me.View_tp.Controls.Add(Me.Label1)
        Me.View_tp.Controls.Add(Me.applyFilterBookyear_button)
        Me.View_tp.Controls.Add(Me.Bookyears_CB)
        Me.View_tp.Location = New System.Drawing.Point(4, 25)
        Me.View_tp.Name = "View_tp"
        Me.View_tp.Padding = New System.Windows.Forms.Padding(3)
        Me.View_tp.Size = New System.Drawing.Size(752, 159)
        Me.View_tp.TabIndex = 1
        Me.View_tp.Tag = "<View>"
        Me.View_tp.Text = "View"
        Me.View_tp.UseVisualStyleBackColor = True
        '
        'ApplyMark_btn
        '
        Me.ApplyMark_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyMark_btn.Location = New System.Drawing.Point(499, 101)
        Me.ApplyMark_btn.Name = "ApplyMark_btn"
        Me.ApplyMark_btn.Size = New System.Drawing.Size(162, 26)
        Me.ApplyMark_btn.TabIndex = 85
        Me.ApplyMark_btn.Tag = "<Apply>"
        Me.ApplyMark_btn.Text = "Apply"
        Me.ApplyMark_btn.UseVisualStyleBackColor = True
        '
        'toMarkSelection
        '
        Me.toMarkSelection.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.toMarkSelection.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.toMarkSelection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.toMarkSelection.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toMarkSelection.FormattingEnabled = True
        Me.toMarkSelection.Location = New System.Drawing.Point(147, 101)
        Me.toMarkSelection.Name = "toMarkSelection"
        Me.toMarkSelection.Size = New System.Drawing.Size(219, 24)
        Me.toMarkSelection.TabIndex = 84
        Me.toMarkSelection.Tag = "<ignore>"
        '
        'ColorChooser
        '
        Me.ColorChooser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColorChooser.Location = New System.Drawing.Point(407, 103)
        Me.ColorChooser.Name = "ColorChooser"
        Me.ColorChooser.Size = New System.Drawing.Size(42, 24)
        Me.ColorChooser.TabIndex = 83
        Me.ColorChooser.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(63, 105)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 17)
        Me.Label12.TabIndex = 82
        Me.Label12.Tag = "<Mark>"
        Me.Label12.Text = "Mark"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(63, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 17)
        Me.Label3.TabIndex = 52
        Me.Label3.Tag = "<View>"
        Me.Label3.Text = "View"
        '
        'applyFilter_button
        '
        Me.applyFilter_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applyFilter_button.Location = New System.Drawing.Point(499, 69)
        Me.applyFilter_button.Name = "applyFilter_button"
        Me.applyFilter_button.Size = New System.Drawing.Size(162, 26)
        Me.applyFilter_button.TabIndex = 51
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
        Me.EnOrDisabled_CB.Location = New System.Drawing.Point(371, 71)
        Me.EnOrDisabled_CB.Name = "EnOrDisabled_CB"
        Me.EnOrDisabled_CB.Size = New System.Drawing.Size(122, 24)
        Me.EnOrDisabled_CB.TabIndex = 49
        '
        'ColumnTitlesCollection_CB
        '
        Me.ColumnTitlesCollection_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnTitlesCollection_CB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColumnTitlesCollection_CB.FormattingEnabled = True
        Me.ColumnTitlesCollection_CB.Location = New System.Drawing.Point(147, 71)
        Me.ColumnTitlesCollection_CB.Name = "ColumnTitlesCollection_CB"
        Me.ColumnTitlesCollection_CB.Size = New System.Drawing.Size(219, 24)
        Me.ColumnTitlesCollection_CB.TabIndex = 50
        '
        'ClearFilterCustomer_button
        '
        Me.ClearFilterCustomer_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearFilterCustomer_button.Location = New System.Drawing.Point(499, 39)
        Me.ClearFilterCustomer_button.Name = "ClearFilterCustomer_button"
        Me.ClearFilterCustomer_button.Size = New System.Drawing.Size(162, 26)
        Me.ClearFilterCustomer_button.TabIndex = 48
        Me.ClearFilterCustomer_button.Tag = "<Clear customer>"
        Me.ClearFilterCustomer_button.Text = "Clear customer"
        Me.ClearFilterCustomer_button.UseVisualStyleBackColor = True
        '
        'ClearFilterBookyear_button
        '
        Me.ClearFilterBookyear_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearFilterBookyear_button.Location = New System.Drawing.Point(499, 9)
        Me.ClearFilterBookyear_button.Name = "ClearFilterBookyear_button"
        Me.ClearFilterBookyear_button.Size = New System.Drawing.Size(162, 26)
        Me.ClearFilterBookyear_button.TabIndex = 47
        Me.ClearFilterBookyear_button.Tag = "<Clear bookyear>"
        Me.ClearFilterBookyear_button.Text = "Clear bookyear"
        Me.ClearFilterBookyear_button.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(63, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 17)
        Me.Label2.TabIndex = 46
        Me.Label2.Tag = "<Customer>"
        Me.Label2.Text = "Customer"
        '
        'applyFilterCustomer_button
        '
        Me.applyFilterCustomer_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applyFilterCustomer_button.Location = New System.Drawing.Point(372, 39)
        Me.applyFilterCustomer_button.Name = "applyFilterCustomer_button"
        Me.applyFilterCustomer_button.Size = New System.Drawing.Size(121, 26)
        Me.applyFilterCustomer_button.TabIndex = 45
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
        Me.Customers_CB.Location = New System.Drawing.Point(147, 41)
        Me.Customers_CB.Name = "Customers_CB"
        Me.Customers_CB.Size = New System.Drawing.Size(219, 24)
        Me.Customers_CB.TabIndex = 44
        Me.Customers_CB.ValueMember = "id"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(63, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 17)
        Me.Label1.TabIndex = 43
        Me.Label1.Tag = "<Bookyear>"
        Me.Label1.Text = "Bookyear"
        '
        'applyFilterBookyear_button
        '
        Me.applyFilterBookyear_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applyFilterBookyear_button.Location = New System.Drawing.Point(372, 9)
        Me.applyFilterBookyear_button.Name = "applyFilterBookyear_button"
        Me.applyFilterBookyear_button.Size = New System.Drawing.Size(121, 26)
        Me.applyFilterBookyear_button.TabIndex = 42
        Me.applyFilterBookyear_button.Tag = "<Apply>"
        Me.applyFilterBookyear_button.Text = "Apply"
        Me.applyFilterBookyear_button.UseVisualStyleBackColor = True
        '
        'Bookyears_CB
        '
        Me.Bookyears_CB.DataSource = Me.BookyearsBindingSource
        Me.Bookyears_CB.DisplayMember = "name"
        Me.Bookyears_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Bookyears_CB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bookyears_CB.FormattingEnabled = True
        Me.Bookyears_CB.Location = New System.Drawing.Point(147, 11)
        Me.Bookyears_CB.Name = "Bookyears_CB"
        Me.Bookyears_CB.Size = New System.Drawing.Size(219, 24)
        Me.Bookyears_CB.TabIndex = 41
        Me.Bookyears_CB.ValueMember = "id"
        '
        'Filter_tp
        '
        Me.Filter_tp.Controls.Add(Me.GroupBox3)
        Me.Filter_tp.Controls.Add(Me.pFilter_none)
        Me.Filter_tp.Controls.Add(Me.pFilter_unpayed)
        Me.Filter_tp.Controls.Add(Me.pFilter_payed)
        Me.Filter_tp.Controls.Add(Me.Label10)
        Me.Filter_tp.Location = New System.Drawing.Point(4, 25)
        Me.Filter_tp.Name = "Filter_tp"
        Me.Filter_tp.Padding = New System.Windows.Forms.Padding(3)
        Me.Filter_tp.Size = New System.Drawing.Size(752, 159)
        Me.Filter_tp.TabIndex = 2
        Me.Filter_tp.Tag = "<Search>"
        Me.Filter_tp.Text = "Search"
        Me.Filter_tp.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Filter_btn)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.FilterOn_cb)
        Me.GroupBox3.Controls.Add(Me.FilterTitlesCollection_CB)
        Me.GroupBox3.Controls.Add(Me.FilterOnDescription_cb)
        Me.GroupBox3.Controls.Add(Me.filter_in)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 50)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(740, 53)
        Me.GroupBox3.TabIndex = 80
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "<Search>"
        Me.GroupBox3.Text = "Search"
        '
        'Filter_btn
        '
        Me.Filter_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Filter_btn.Location = New System.Drawing.Point(628, 19)
        Me.Filter_btn.Name = "Filter_btn"
        Me.Filter_btn.Size = New System.Drawing.Size(105, 26)
        Me.Filter_btn.TabIndex = 61
        Me.Filter_btn.Tag = "<Filter>"
        Me.Filter_btn.Text = "Filter"
        Me.Filter_btn.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(62, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 15)
        Me.Label11.TabIndex = 56
        Me.Label11.Tag = "<Overrules all above>"
        Me.Label11.Text = "Overrules all above"
        '
        'FilterOn_cb
        '
        Me.FilterOn_cb.AutoSize = True
        Me.FilterOn_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterOn_cb.Location = New System.Drawing.Point(339, 23)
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
        Me.FilterTitlesCollection_CB.Location = New System.Drawing.Point(419, 21)
        Me.FilterTitlesCollection_CB.Name = "FilterTitlesCollection_CB"
        Me.FilterTitlesCollection_CB.Size = New System.Drawing.Size(203, 24)
        Me.FilterTitlesCollection_CB.TabIndex = 54
        Me.FilterTitlesCollection_CB.Tag = "<ignore>"
        '
        'FilterOnDescription_cb
        '
        Me.FilterOnDescription_cb.AutoSize = True
        Me.FilterOnDescription_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterOnDescription_cb.Location = New System.Drawing.Point(8, 23)
        Me.FilterOnDescription_cb.Name = "FilterOnDescription_cb"
        Me.FilterOnDescription_cb.Size = New System.Drawing.Size(72, 21)
        Me.FilterOnDescription_cb.TabIndex = 53
        Me.FilterOnDescription_cb.Tag = "<Search>"
        Me.FilterOnDescription_cb.Text = "Search"
        Me.FilterOnDescription_cb.UseVisualStyleBackColor = True
        '
        'filter_in
        '
        Me.filter_in.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.filter_in.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.RecentlyUsedList
        Me.filter_in.Enabled = False
        Me.filter_in.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.filter_in.Location = New System.Drawing.Point(132, 21)
        Me.filter_in.Name = "filter_in"
        Me.filter_in.Size = New System.Drawing.Size(201, 23)
        Me.filter_in.TabIndex = 16
        Me.filter_in.Tag = "<ignore>"
        '
        'pFilter_none
        '
        Me.pFilter_none.AutoSize = True
        Me.pFilter_none.Checked = True
        Me.pFilter_none.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pFilter_none.Location = New System.Drawing.Point(153, 12)
        Me.pFilter_none.Name = "pFilter_none"
        Me.pFilter_none.Size = New System.Drawing.Size(58, 21)
        Me.pFilter_none.TabIndex = 79
        Me.pFilter_none.TabStop = True
        Me.pFilter_none.Tag = "<none>"
        Me.pFilter_none.Text = "none"
        Me.pFilter_none.UseVisualStyleBackColor = True
        '
        'pFilter_unpayed
        '
        Me.pFilter_unpayed.AutoSize = True
        Me.pFilter_unpayed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pFilter_unpayed.Location = New System.Drawing.Point(382, 12)
        Me.pFilter_unpayed.Name = "pFilter_unpayed"
        Me.pFilter_unpayed.Size = New System.Drawing.Size(81, 21)
        Me.pFilter_unpayed.TabIndex = 78
        Me.pFilter_unpayed.Tag = "<unpayed>"
        Me.pFilter_unpayed.Text = "unpayed"
        Me.pFilter_unpayed.UseVisualStyleBackColor = True
        '
        'pFilter_payed
        '
        Me.pFilter_payed.AutoSize = True
        Me.pFilter_payed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pFilter_payed.Location = New System.Drawing.Point(268, 12)
        Me.pFilter_payed.Name = "pFilter_payed"
        Me.pFilter_payed.Size = New System.Drawing.Size(65, 21)
        Me.pFilter_payed.TabIndex = 77
        Me.pFilter_payed.Tag = "<payed>"
        Me.pFilter_payed.Text = "payed"
        Me.pFilter_payed.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 17)
        Me.Label10.TabIndex = 76
        Me.Label10.Tag = "<Filter>"
        Me.Label10.Text = "Filter"
        '
        'Print_tp
        '
        Me.Print_tp.Controls.Add(Me.cb_isduplicate)
        Me.Print_tp.Controls.Add(Me.CancelPrint_btn)
        Me.Print_tp.Controls.Add(Me.UseNewEuroForm_cb)
        Me.Print_tp.Controls.Add(Me.UseEuroForm_cb)
        Me.Print_tp.Controls.Add(Me.print_unsorted_btn)
        Me.Print_tp.Controls.Add(Me.print_order_button)
        Me.Print_tp.Controls.Add(Me.print_invoice_button)
        Me.Print_tp.Controls.Add(Me.print_preview_button)
        Me.Print_tp.Controls.Add(Me.PrintOnlySelectedRows_cb)
        Me.Print_tp.Controls.Add(Me.Print_button)
        Me.Print_tp.Controls.Add(Me.PrintPreview_button)
        Me.Print_tp.Controls.Add(Me.PrintHiddenColumns_cb)
        Me.Print_tp.Controls.Add(Me.ShapeContainer2)
        Me.Print_tp.Location = New System.Drawing.Point(4, 25)
        Me.Print_tp.Name = "Print_tp"
        Me.Print_tp.Padding = New System.Windows.Forms.Padding(3)
        Me.Print_tp.Size = New System.Drawing.Size(752, 159)
        Me.Print_tp.TabIndex = 3
        Me.Print_tp.Tag = "<Print>"
        Me.Print_tp.Text = "Print"
        Me.Print_tp.UseVisualStyleBackColor = True
        '
        'cb_isduplicate
        '
        Me.cb_isduplicate.AutoSize = True
        Me.cb_isduplicate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_isduplicate.Location = New System.Drawing.Point(277, 117)
        Me.cb_isduplicate.Name = "cb_isduplicate"
        Me.cb_isduplicate.Size = New System.Drawing.Size(82, 17)
        Me.cb_isduplicate.TabIndex = 88
        Me.cb_isduplicate.Tag = "<is Duplicate>"
        Me.cb_isduplicate.Text = "Is Duplicate"
        Me.cb_isduplicate.UseVisualStyleBackColor = True
        '
        'CancelPrint_btn
        '
        Me.CancelPrint_btn.Enabled = False
        Me.CancelPrint_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelPrint_btn.Image = My.Resources.Resources._0159
        Me.CancelPrint_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CancelPrint_btn.Location = New System.Drawing.Point(6, 70)
        Me.CancelPrint_btn.Name = "CancelPrint_btn"
        Me.CancelPrint_btn.Size = New System.Drawing.Size(161, 31)
        Me.CancelPrint_btn.TabIndex = 86
        Me.CancelPrint_btn.Tag = "<Cancel print>"
        Me.CancelPrint_btn.Text = "Cancel print"
        Me.CancelPrint_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CancelPrint_btn.UseVisualStyleBackColor = True
        '
        'UseNewEuroForm_cb
        '
        Me.UseNewEuroForm_cb.AutoSize = True
        Me.UseNewEuroForm_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UseNewEuroForm_cb.Location = New System.Drawing.Point(277, 93)
        Me.UseNewEuroForm_cb.Name = "UseNewEuroForm_cb"
        Me.UseNewEuroForm_cb.Size = New System.Drawing.Size(118, 17)
        Me.UseNewEuroForm_cb.TabIndex = 71
        Me.UseNewEuroForm_cb.Tag = "<Use New Euro form>"
        Me.UseNewEuroForm_cb.Text = "Use New Euro form"
        Me.UseNewEuroForm_cb.UseVisualStyleBackColor = True
        '
        'UseEuroForm_cb
        '
        Me.UseEuroForm_cb.AutoSize = True
        Me.UseEuroForm_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UseEuroForm_cb.Location = New System.Drawing.Point(277, 70)
        Me.UseEuroForm_cb.Name = "UseEuroForm_cb"
        Me.UseEuroForm_cb.Size = New System.Drawing.Size(93, 17)
        Me.UseEuroForm_cb.TabIndex = 70
        Me.UseEuroForm_cb.Tag = "<Use Euro form>"
        Me.UseEuroForm_cb.Text = "Use Euro form"
        Me.UseEuroForm_cb.UseVisualStyleBackColor = True
        '
        'print_unsorted_btn
        '
        Me.print_unsorted_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.print_unsorted_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.print_unsorted_btn.Image = My.Resources.Resources._0157
        Me.print_unsorted_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.print_unsorted_btn.Location = New System.Drawing.Point(617, 70)
        Me.print_unsorted_btn.Name = "print_unsorted_btn"
        Me.print_unsorted_btn.Size = New System.Drawing.Size(130, 31)
        Me.print_unsorted_btn.TabIndex = 69
        Me.print_unsorted_btn.Tag = "<Print>"
        Me.print_unsorted_btn.Text = "Print"
        Me.print_unsorted_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.print_unsorted_btn.UseVisualStyleBackColor = True
        '
        'print_order_button
        '
        Me.print_order_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.print_order_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.print_order_button.Image = My.Resources.Resources._0173
        Me.print_order_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.print_order_button.Location = New System.Drawing.Point(481, 107)
        Me.print_order_button.Name = "print_order_button"
        Me.print_order_button.Size = New System.Drawing.Size(130, 31)
        Me.print_order_button.TabIndex = 68
        Me.print_order_button.Tag = "<Print order>"
        Me.print_order_button.Text = "Print order"
        Me.print_order_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.print_order_button.UseVisualStyleBackColor = True
        '
        'print_invoice_button
        '
        Me.print_invoice_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.print_invoice_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.print_invoice_button.Image = My.Resources.Resources._0060
        Me.print_invoice_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.print_invoice_button.Location = New System.Drawing.Point(617, 107)
        Me.print_invoice_button.Name = "print_invoice_button"
        Me.print_invoice_button.Size = New System.Drawing.Size(130, 31)
        Me.print_invoice_button.TabIndex = 67
        Me.print_invoice_button.Tag = "<Print sorted>"
        Me.print_invoice_button.Text = "Print sorted"
        Me.print_invoice_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.print_invoice_button.UseVisualStyleBackColor = True
        '
        'print_preview_button
        '
        Me.print_preview_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.print_preview_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.print_preview_button.Image = My.Resources.Resources._0161
        Me.print_preview_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.print_preview_button.Location = New System.Drawing.Point(481, 70)
        Me.print_preview_button.Name = "print_preview_button"
        Me.print_preview_button.Size = New System.Drawing.Size(130, 31)
        Me.print_preview_button.TabIndex = 66
        Me.print_preview_button.Tag = "<Print preview>"
        Me.print_preview_button.Text = "Print preview"
        Me.print_preview_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.print_preview_button.UseVisualStyleBackColor = True
        '
        'PrintOnlySelectedRows_cb
        '
        Me.PrintOnlySelectedRows_cb.AutoSize = True
        Me.PrintOnlySelectedRows_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintOnlySelectedRows_cb.Location = New System.Drawing.Point(393, 6)
        Me.PrintOnlySelectedRows_cb.Name = "PrintOnlySelectedRows_cb"
        Me.PrintOnlySelectedRows_cb.Size = New System.Drawing.Size(137, 17)
        Me.PrintOnlySelectedRows_cb.TabIndex = 65
        Me.PrintOnlySelectedRows_cb.Tag = "<Print only selected rows>"
        Me.PrintOnlySelectedRows_cb.Text = "Print only selected rows"
        Me.PrintOnlySelectedRows_cb.UseVisualStyleBackColor = True
        '
        'Print_button
        '
        Me.Print_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Print_button.Image = My.Resources.Resources.PRINT8
        Me.Print_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Print_button.Location = New System.Drawing.Point(192, 6)
        Me.Print_button.Name = "Print_button"
        Me.Print_button.Size = New System.Drawing.Size(172, 31)
        Me.Print_button.TabIndex = 63
        Me.Print_button.Tag = "<Print list>"
        Me.Print_button.Text = "Print list"
        Me.Print_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Print_button.UseVisualStyleBackColor = True
        '
        'PrintPreview_button
        '
        Me.PrintPreview_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintPreview_button.Image = My.Resources.Resources.Jpg_2
        Me.PrintPreview_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintPreview_button.Location = New System.Drawing.Point(3, 6)
        Me.PrintPreview_button.Name = "PrintPreview_button"
        Me.PrintPreview_button.Size = New System.Drawing.Size(183, 31)
        Me.PrintPreview_button.TabIndex = 62
        Me.PrintPreview_button.Tag = "<Print preview list>"
        Me.PrintPreview_button.Text = "Print preview list"
        Me.PrintPreview_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PrintPreview_button.UseVisualStyleBackColor = True
        '
        'PrintHiddenColumns_cb
        '
        Me.PrintHiddenColumns_cb.AutoSize = True
        Me.PrintHiddenColumns_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintHiddenColumns_cb.Location = New System.Drawing.Point(393, 29)
        Me.PrintHiddenColumns_cb.Name = "PrintHiddenColumns_cb"
        Me.PrintHiddenColumns_cb.Size = New System.Drawing.Size(124, 17)
        Me.PrintHiddenColumns_cb.TabIndex = 64
        Me.PrintHiddenColumns_cb.Tag = "<Print hidden columns>"
        Me.PrintHiddenColumns_cb.Text = "Print hidden columns"
        Me.PrintHiddenColumns_cb.UseVisualStyleBackColor = True
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3})
        Me.ShapeContainer2.Size = New System.Drawing.Size(746, 153)
        Me.ShapeContainer2.TabIndex = 87
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 3
        Me.LineShape3.X2 = 740
        Me.LineShape3.Y1 = 53
        Me.LineShape3.Y2 = 53
        '
        'Totals_tp
        '
        Me.Totals_tp.Controls.Add(Me.CancelCalc_btn)
        Me.Totals_tp.Controls.Add(Me.CalcTotals_btn)
        Me.Totals_tp.Controls.Add(Me.Label20)
        Me.Totals_tp.Controls.Add(Me.TotalInclAll_tb)
        Me.Totals_tp.Controls.Add(Me.Label17)
        Me.Totals_tp.Controls.Add(Me.VatTotal)
        Me.Totals_tp.Controls.Add(Me.TotalAmount_all_tb)
        Me.Totals_tp.Controls.Add(Me.Label16)
        Me.Totals_tp.Controls.Add(Me.Label23)
        Me.Totals_tp.Controls.Add(Me.TotalInclPrepaid_tb)
        Me.Totals_tp.Controls.Add(Me.Label21)
        Me.Totals_tp.Controls.Add(Me.TotalInclUnpayed_tb)
        Me.Totals_tp.Controls.Add(Me.Label18)
        Me.Totals_tp.Controls.Add(Me.VatUnpayed_tb)
        Me.Totals_tp.Controls.Add(Me.TotalAmount_unpayed_tb)
        Me.Totals_tp.Controls.Add(Me.Label15)
        Me.Totals_tp.Controls.Add(Me.TotalInclPayed_tb)
        Me.Totals_tp.Controls.Add(Me.Label22)
        Me.Totals_tp.Controls.Add(Me.VatPayed_tb)
        Me.Totals_tp.Controls.Add(Me.Label19)
        Me.Totals_tp.Controls.Add(Me.TotalAmount_payed_tb)
        Me.Totals_tp.Controls.Add(Me.Label14)
        Me.Totals_tp.Controls.Add(Me.ShapeContainer1)
        Me.Totals_tp.Location = New System.Drawing.Point(4, 25)
        Me.Totals_tp.Name = "Totals_tp"
        Me.Totals_tp.Padding = New System.Windows.Forms.Padding(3)
        Me.Totals_tp.Size = New System.Drawing.Size(752, 159)
        Me.Totals_tp.TabIndex = 4
        Me.Totals_tp.Tag = "<Totals>"
        Me.Totals_tp.Text = "Totals"
        Me.Totals_tp.UseVisualStyleBackColor = True
        '
        'CancelCalc_btn
        '
        Me.CancelCalc_btn.Enabled = False
        Me.CancelCalc_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelCalc_btn.Image = My.Resources.Resources._0159
        Me.CancelCalc_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CancelCalc_btn.Location = New System.Drawing.Point(562, 110)
        Me.CancelCalc_btn.Name = "CancelCalc_btn"
        Me.CancelCalc_btn.Size = New System.Drawing.Size(184, 27)
        Me.CancelCalc_btn.TabIndex = 122
        Me.CancelCalc_btn.Tag = "<Cancel>"
        Me.CancelCalc_btn.Text = "Cancel"
        Me.CancelCalc_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CancelCalc_btn.UseVisualStyleBackColor = True
        '
        'CalcTotals_btn
        '
        Me.CalcTotals_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalcTotals_btn.Image = My.Resources.Resources._0095
        Me.CalcTotals_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CalcTotals_btn.Location = New System.Drawing.Point(3, 110)
        Me.CalcTotals_btn.Name = "CalcTotals_btn"
        Me.CalcTotals_btn.Size = New System.Drawing.Size(192, 27)
        Me.CalcTotals_btn.TabIndex = 121
        Me.CalcTotals_btn.Tag = "<Calculate totals>"
        Me.CalcTotals_btn.Text = "Calculate totals"
        Me.CalcTotals_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CalcTotals_btn.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(531, 76)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 13)
        Me.Label20.TabIndex = 120
        Me.Label20.Tag = "<Total incl>"
        Me.Label20.Text = "Total incl"
        '
        'TotalInclAll_tb
        '
        Me.TotalInclAll_tb.Enabled = False
        Me.TotalInclAll_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalInclAll_tb.Location = New System.Drawing.Point(664, 73)
        Me.TotalInclAll_tb.Name = "TotalInclAll_tb"
        Me.TotalInclAll_tb.ReadOnly = True
        Me.TotalInclAll_tb.Size = New System.Drawing.Size(73, 20)
        Me.TotalInclAll_tb.TabIndex = 119
        Me.TotalInclAll_tb.Tag = "<ignore>"
        Me.TotalInclAll_tb.Text = "0"
        Me.TotalInclAll_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(533, 34)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 13)
        Me.Label17.TabIndex = 118
        Me.Label17.Tag = "<Vat>"
        Me.Label17.Text = "Vat"
        '
        'VatTotal
        '
        Me.VatTotal.Enabled = False
        Me.VatTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VatTotal.Location = New System.Drawing.Point(666, 31)
        Me.VatTotal.Name = "VatTotal"
        Me.VatTotal.ReadOnly = True
        Me.VatTotal.Size = New System.Drawing.Size(73, 20)
        Me.VatTotal.TabIndex = 117
        Me.VatTotal.Tag = "<ignore>"
        Me.VatTotal.Text = "0"
        Me.VatTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TotalAmount_all_tb
        '
        Me.TotalAmount_all_tb.Enabled = False
        Me.TotalAmount_all_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalAmount_all_tb.Location = New System.Drawing.Point(666, 10)
        Me.TotalAmount_all_tb.Name = "TotalAmount_all_tb"
        Me.TotalAmount_all_tb.ReadOnly = True
        Me.TotalAmount_all_tb.Size = New System.Drawing.Size(73, 20)
        Me.TotalAmount_all_tb.TabIndex = 116
        Me.TotalAmount_all_tb.Tag = "<ignore>"
        Me.TotalAmount_all_tb.Text = "0"
        Me.TotalAmount_all_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(531, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(111, 13)
        Me.Label16.TabIndex = 115
        Me.Label16.Tag = "<Total amount invoices>"
        Me.Label16.Text = "Total amount invoices"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(252, 55)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(43, 13)
        Me.Label23.TabIndex = 114
        Me.Label23.Tag = "<Prepaid>"
        Me.Label23.Text = "Prepaid"
        '
        'TotalInclPrepaid_tb
        '
        Me.TotalInclPrepaid_tb.Enabled = False
        Me.TotalInclPrepaid_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalInclPrepaid_tb.Location = New System.Drawing.Point(431, 52)
        Me.TotalInclPrepaid_tb.Name = "TotalInclPrepaid_tb"
        Me.TotalInclPrepaid_tb.ReadOnly = True
        Me.TotalInclPrepaid_tb.Size = New System.Drawing.Size(73, 20)
        Me.TotalInclPrepaid_tb.TabIndex = 113
        Me.TotalInclPrepaid_tb.Tag = "<ignore>"
        Me.TotalInclPrepaid_tb.Text = "0"
        Me.TotalInclPrepaid_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(252, 76)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 13)
        Me.Label21.TabIndex = 112
        Me.Label21.Tag = "<Total incl>"
        Me.Label21.Text = "Total incl"
        '
        'TotalInclUnpayed_tb
        '
        Me.TotalInclUnpayed_tb.Enabled = False
        Me.TotalInclUnpayed_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalInclUnpayed_tb.Location = New System.Drawing.Point(431, 73)
        Me.TotalInclUnpayed_tb.Name = "TotalInclUnpayed_tb"
        Me.TotalInclUnpayed_tb.ReadOnly = True
        Me.TotalInclUnpayed_tb.Size = New System.Drawing.Size(73, 20)
        Me.TotalInclUnpayed_tb.TabIndex = 111
        Me.TotalInclUnpayed_tb.Tag = "<ignore>"
        Me.TotalInclUnpayed_tb.Text = "0"
        Me.TotalInclUnpayed_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(252, 34)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 13)
        Me.Label18.TabIndex = 110
        Me.Label18.Tag = "<Vat>"
        Me.Label18.Text = "Vat"
        '
        'VatUnpayed_tb
        '
        Me.VatUnpayed_tb.Enabled = False
        Me.VatUnpayed_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VatUnpayed_tb.Location = New System.Drawing.Point(431, 31)
        Me.VatUnpayed_tb.Name = "VatUnpayed_tb"
        Me.VatUnpayed_tb.ReadOnly = True
        Me.VatUnpayed_tb.Size = New System.Drawing.Size(73, 20)
        Me.VatUnpayed_tb.TabIndex = 109
        Me.VatUnpayed_tb.Tag = "<ignore>"
        Me.VatUnpayed_tb.Text = "0"
        Me.VatUnpayed_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TotalAmount_unpayed_tb
        '
        Me.TotalAmount_unpayed_tb.Enabled = False
        Me.TotalAmount_unpayed_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalAmount_unpayed_tb.Location = New System.Drawing.Point(431, 10)
        Me.TotalAmount_unpayed_tb.Name = "TotalAmount_unpayed_tb"
        Me.TotalAmount_unpayed_tb.ReadOnly = True
        Me.TotalAmount_unpayed_tb.Size = New System.Drawing.Size(73, 20)
        Me.TotalAmount_unpayed_tb.TabIndex = 108
        Me.TotalAmount_unpayed_tb.Tag = "<ignore>"
        Me.TotalAmount_unpayed_tb.Text = "0"
        Me.TotalAmount_unpayed_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(252, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(155, 13)
        Me.Label15.TabIndex = 107
        Me.Label15.Tag = "<Total amount unpayed invoices>"
        Me.Label15.Text = "Total amount unpayed invoices"
        '
        'TotalInclPayed_tb
        '
        Me.TotalInclPayed_tb.Enabled = False
        Me.TotalInclPayed_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalInclPayed_tb.Location = New System.Drawing.Point(162, 73)
        Me.TotalInclPayed_tb.Name = "TotalInclPayed_tb"
        Me.TotalInclPayed_tb.ReadOnly = True
        Me.TotalInclPayed_tb.Size = New System.Drawing.Size(73, 20)
        Me.TotalInclPayed_tb.TabIndex = 104
        Me.TotalInclPayed_tb.Tag = "<ignore>"
        Me.TotalInclPayed_tb.Text = "0"
        Me.TotalInclPayed_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(13, 76)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 13)
        Me.Label22.TabIndex = 103
        Me.Label22.Tag = "<Total incl>"
        Me.Label22.Text = "Total incl"
        '
        'VatPayed_tb
        '
        Me.VatPayed_tb.Enabled = False
        Me.VatPayed_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VatPayed_tb.Location = New System.Drawing.Point(162, 31)
        Me.VatPayed_tb.Name = "VatPayed_tb"
        Me.VatPayed_tb.ReadOnly = True
        Me.VatPayed_tb.Size = New System.Drawing.Size(73, 20)
        Me.VatPayed_tb.TabIndex = 102
        Me.VatPayed_tb.Tag = "<ignore>"
        Me.VatPayed_tb.Text = "0"
        Me.VatPayed_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(13, 34)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 13)
        Me.Label19.TabIndex = 101
        Me.Label19.Tag = "<Vat>"
        Me.Label19.Text = "Vat"
        '
        'TotalAmount_payed_tb
        '
        Me.TotalAmount_payed_tb.Enabled = False
        Me.TotalAmount_payed_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalAmount_payed_tb.Location = New System.Drawing.Point(162, 10)
        Me.TotalAmount_payed_tb.Name = "TotalAmount_payed_tb"
        Me.TotalAmount_payed_tb.ReadOnly = True
        Me.TotalAmount_payed_tb.Size = New System.Drawing.Size(73, 20)
        Me.TotalAmount_payed_tb.TabIndex = 100
        Me.TotalAmount_payed_tb.Tag = "<ignore>"
        Me.TotalAmount_payed_tb.Text = "0"
        Me.TotalAmount_payed_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(13, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(143, 13)
        Me.Label14.TabIndex = 99
        Me.Label14.Tag = "<Total amount payed invoices>"
        Me.Label14.Text = "Total amount payed invoices"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(746, 153)
        Me.ShapeContainer1.TabIndex = 105
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 518
        Me.LineShape2.X2 = 518
        Me.LineShape2.Y1 = 23
        Me.LineShape2.Y2 = 106
        '
        'LineShape1
        '
        Me.LineShape1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 243
        Me.LineShape1.X2 = 243
        Me.LineShape1.Y1 = 22
        Me.LineShape1.Y2 = 105
        '
        'Action
        '
        Me.Action.Controls.Add(Me.TotalReminders_tb)
        Me.Action.Controls.Add(Me.Label13)
        Me.Action.Controls.Add(Me.DeleteProducts_btn)
        Me.Action.Controls.Add(Me.Delete_button)
        Me.Action.Controls.Add(Me.Edit_button)
        Me.Action.Controls.Add(Me.reminder_btn)
        Me.Action.Controls.Add(Me.PaymentType_combo)
        Me.Action.Controls.Add(Me.ChangePayed_btn)
        Me.Action.Location = New System.Drawing.Point(4, 25)
        Me.Action.Name = "Action"
        Me.Action.Padding = New System.Windows.Forms.Padding(3)
        Me.Action.Size = New System.Drawing.Size(752, 159)
        Me.Action.TabIndex = 5
        Me.Action.Tag = "<Action>"
        Me.Action.Text = "Action"
        Me.Action.UseVisualStyleBackColor = True
        '
        'TotalReminders_tb
        '
        Me.TotalReminders_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalReminders_tb.Enabled = False
        Me.TotalReminders_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalReminders_tb.Location = New System.Drawing.Point(696, 12)
        Me.TotalReminders_tb.Name = "TotalReminders_tb"
        Me.TotalReminders_tb.ReadOnly = True
        Me.TotalReminders_tb.Size = New System.Drawing.Size(50, 23)
        Me.TotalReminders_tb.TabIndex = 92
        Me.TotalReminders_tb.Tag = "<ignore>"
        Me.TotalReminders_tb.Text = "0"
        Me.TotalReminders_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(537, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(122, 17)
        Me.Label13.TabIndex = 91
        Me.Label13.Tag = "<Total reminders>"
        Me.Label13.Text = "Total reminders"
        '
        'DeleteProducts_btn
        '
        Me.DeleteProducts_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DeleteProducts_btn.Enabled = False
        Me.DeleteProducts_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteProducts_btn.Image = My.Resources.Resources._0141
        Me.DeleteProducts_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DeleteProducts_btn.Location = New System.Drawing.Point(540, 82)
        Me.DeleteProducts_btn.Name = "DeleteProducts_btn"
        Me.DeleteProducts_btn.Size = New System.Drawing.Size(206, 31)
        Me.DeleteProducts_btn.TabIndex = 83
        Me.DeleteProducts_btn.Tag = "<Delete all products>"
        Me.DeleteProducts_btn.Text = "Delete all products"
        Me.DeleteProducts_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DeleteProducts_btn.UseVisualStyleBackColor = True
        '
        'Delete_button
        '
        Me.Delete_button.Enabled = False
        Me.Delete_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Delete_button.Image = My.Resources.Resources._0143
        Me.Delete_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Delete_button.Location = New System.Drawing.Point(6, 82)
        Me.Delete_button.Name = "Delete_button"
        Me.Delete_button.Size = New System.Drawing.Size(130, 31)
        Me.Delete_button.TabIndex = 82
        Me.Delete_button.Tag = "<Delete>"
        Me.Delete_button.Text = "Delete"
        Me.Delete_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Delete_button.UseVisualStyleBackColor = True
        '
        'Edit_button
        '
        Me.Edit_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Edit_button.Image = My.Resources.Resources._0087
        Me.Edit_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Edit_button.Location = New System.Drawing.Point(142, 82)
        Me.Edit_button.Name = "Edit_button"
        Me.Edit_button.Size = New System.Drawing.Size(130, 31)
        Me.Edit_button.TabIndex = 81
        Me.Edit_button.Tag = "<Edit>"
        Me.Edit_button.Text = "Edit"
        Me.Edit_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Edit_button.UseVisualStyleBackColor = True
        '
        'reminder_btn
        '
        Me.reminder_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reminder_btn.Image = My.Resources.Resources._0166
        Me.reminder_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.reminder_btn.Location = New System.Drawing.Point(6, 8)
        Me.reminder_btn.Name = "reminder_btn"
        Me.reminder_btn.Size = New System.Drawing.Size(264, 31)
        Me.reminder_btn.TabIndex = 79
        Me.reminder_btn.Tag = "<Create / manage reminder(s)>"
        Me.reminder_btn.Text = "Create / manage reminder(s)"
        Me.reminder_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.reminder_btn.UseVisualStyleBackColor = True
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
        Me.PaymentType_combo.Location = New System.Drawing.Point(225, 49)
        Me.PaymentType_combo.Name = "PaymentType_combo"
        Me.PaymentType_combo.Size = New System.Drawing.Size(217, 24)
        Me.PaymentType_combo.TabIndex = 77
        Me.PaymentType_combo.ValueMember = "id"
        '
        'ChangePayed_btn
        '
        Me.ChangePayed_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangePayed_btn.Image = My.Resources.Resources.RECYCLE2
        Me.ChangePayed_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ChangePayed_btn.Location = New System.Drawing.Point(6, 45)
        Me.ChangePayed_btn.Name = "ChangePayed_btn"
        Me.ChangePayed_btn.Size = New System.Drawing.Size(213, 31)
        Me.ChangePayed_btn.TabIndex = 76
        Me.ChangePayed_btn.Tag = "<Change payed status>"
        Me.ChangePayed_btn.Text = "Change payed status"
        Me.ChangePayed_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChangePayed_btn.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(420, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 17)
        Me.Label9.TabIndex = 89
        Me.Label9.Tag = "<Currency>"
        Me.Label9.Text = "Currency"
        '
        'Currency_combo
        '
        Me.Currency_combo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Currency_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Currency_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Currency_combo.DataSource = Me.CurrenciesBindingSource
        Me.Currency_combo.DisplayMember = "name"
        Me.Currency_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Currency_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Currency_combo.FormattingEnabled = True
        Me.Currency_combo.Location = New System.Drawing.Point(566, 6)
        Me.Currency_combo.Name = "Currency_combo"
        Me.Currency_combo.Size = New System.Drawing.Size(202, 24)
        Me.Currency_combo.TabIndex = 88
        Me.Currency_combo.Tag = "<ignore>"
        Me.Currency_combo.ValueMember = "id"
        '
        'PrintSortedBackgroundWorker
        '
        '
        'PrintUnsortedBackgroundWorker
        '
        '
        'f86_Current_OutgoingInvoices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Currency_combo)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "f86_Current_OutgoingInvoices"
        Me.Tag = "<Current Outgoing Invoices>"
        Me.Text = "Current Outgoing Invoices"
        CType(Me.SimplyfactDBDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditnoteproductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutInvoiceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.InvoiceRemindersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutCompleteInvoicesViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BookyearsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.Details_tp.ResumeLayout(False)
        Me.Details_tp.PerformLayout()
        Me.View_tp.ResumeLayout(False)
        Me.View_tp.PerformLayout()
        CType(Me.ColorChooser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Filter_tp.ResumeLayout(False)
        Me.Filter_tp.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Print_tp.ResumeLayout(False)
        Me.Print_tp.PerformLayout()
        Me.Totals_tp.ResumeLayout(False)
        Me.Totals_tp.PerformLayout()
        Me.Action.ResumeLayout(False)
        Me.Action.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
