<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_CurrentIncomingInvoices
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_CurrentIncomingInvoices))
        Me.DiscountSymbol_tb = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Currency_combo = New System.Windows.Forms.ComboBox()
        Me.CurrenciesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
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
        Me.ClearFilterSupplier_button = New System.Windows.Forms.Button()
        Me.ClearFilterBookyear_button = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.applyFilterCustomer_button = New System.Windows.Forms.Button()
        Me.Suppliers_CB = New System.Windows.Forms.ComboBox()
        Me.SuppliersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.applyFilterBookyear_button = New System.Windows.Forms.Button()
        Me.Bookyears_CB = New System.Windows.Forms.ComboBox()
        Me.BookyearsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.suppliername = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.theId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.inv_nr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.supplier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.inv_date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.exp_date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.payed = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.paydate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.paytype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.percent_discount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amount_discount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.taxfree = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.use_remark = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InCompleteInvoicesViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Cancel_btn = New System.Windows.Forms.Button()
        Me.Delete_button = New System.Windows.Forms.Button()
        Me.Edit_button = New System.Windows.Forms.Button()
        Me.Refresh_button = New System.Windows.Forms.Button()
        Me.In_CompleteInvoicesViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.In_CompleteInvoicesViewTableAdapter()
        Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter()
        Me.BookyearsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.BookyearsTableAdapter()
        Me.SuppliersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SuppliersTableAdapter()
        Me.InProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.In_ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter()
        Me.OutProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Out_ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter()
        Me.InInvoiceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.In_InvoiceTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.In_InvoiceTableAdapter()
        Me.OffertProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Offert_ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Offert_ProductsTableAdapter()
        Me.SubTotal_tb = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Discount_tb = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.totalInclVat_tb = New System.Windows.Forms.TextBox()
        Me.totalVat_tb = New System.Windows.Forms.TextBox()
        Me.totalExclVat_tb = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pFilter_none = New System.Windows.Forms.RadioButton()
        Me.pFilter_unpayed = New System.Windows.Forms.RadioButton()
        Me.pFilter_payed = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ViewGroupBox.SuspendLayout()
        CType(Me.SuppliersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BookyearsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InCompleteInvoicesViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InInvoiceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OffertProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DiscountSymbol_tb
        '
        Me.DiscountSymbol_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DiscountSymbol_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DiscountSymbol_tb.Enabled = False
        Me.DiscountSymbol_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountSymbol_tb.Location = New System.Drawing.Point(794, 464)
        Me.DiscountSymbol_tb.Name = "DiscountSymbol_tb"
        Me.DiscountSymbol_tb.ReadOnly = True
        Me.DiscountSymbol_tb.Size = New System.Drawing.Size(14, 16)
        Me.DiscountSymbol_tb.TabIndex = 84
        Me.DiscountSymbol_tb.Tag = "<ignore>"
        Me.DiscountSymbol_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 92)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 17)
        Me.Label9.TabIndex = 80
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
        Me.Currency_combo.Location = New System.Drawing.Point(158, 89)
        Me.Currency_combo.Name = "Currency_combo"
        Me.Currency_combo.Size = New System.Drawing.Size(310, 24)
        Me.Currency_combo.TabIndex = 79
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
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.print_invoice_button)
        Me.GroupBox2.Controls.Add(Me.print_preview_button)
        Me.GroupBox2.Controls.Add(Me.mail_button)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 527)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1074, 54)
        Me.GroupBox2.TabIndex = 72
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Options>"
        Me.GroupBox2.Text = "Options"
        '
        'print_invoice_button
        '
        Me.print_invoice_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.print_invoice_button.Enabled = False
        Me.print_invoice_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.print_invoice_button.Image = My.Resources.Resources.PRINT8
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
        Me.print_preview_button.Image = My.Resources.Resources.Jpg_2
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
        Me.mail_button.Image = My.Resources.Resources.EmailEnvelope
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
        Me.GroupBox1.TabIndex = 71
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Printing>"
        Me.GroupBox1.Text = "Printing"
        '
        'PrintOnlySelectedRows_cb
        '
        Me.PrintOnlySelectedRows_cb.AutoSize = True
        Me.PrintOnlySelectedRows_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintOnlySelectedRows_cb.Location = New System.Drawing.Point(195, 46)
        Me.PrintOnlySelectedRows_cb.Name = "PrintOnlySelectedRows_cb"
        Me.PrintOnlySelectedRows_cb.Size = New System.Drawing.Size(137, 17)
        Me.PrintOnlySelectedRows_cb.TabIndex = 60
        Me.PrintOnlySelectedRows_cb.Tag = "<Print only selected rows>"
        Me.PrintOnlySelectedRows_cb.Text = "Print only selected rows"
        Me.PrintOnlySelectedRows_cb.UseVisualStyleBackColor = True
        '
        'Print_button
        '
        Me.Print_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Print_button.Image = My.Resources.Resources.PRINT8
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
        Me.PrintPreview_button.Image = My.Resources.Resources.Jpg_2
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
        Me.PrintHiddenColumns_cb.Location = New System.Drawing.Point(6, 46)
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
        Me.ViewGroupBox.Controls.Add(Me.ClearFilterSupplier_button)
        Me.ViewGroupBox.Controls.Add(Me.ClearFilterBookyear_button)
        Me.ViewGroupBox.Controls.Add(Me.Label2)
        Me.ViewGroupBox.Controls.Add(Me.applyFilterCustomer_button)
        Me.ViewGroupBox.Controls.Add(Me.Suppliers_CB)
        Me.ViewGroupBox.Controls.Add(Me.Label1)
        Me.ViewGroupBox.Controls.Add(Me.applyFilterBookyear_button)
        Me.ViewGroupBox.Controls.Add(Me.Bookyears_CB)
        Me.ViewGroupBox.Location = New System.Drawing.Point(475, 12)
        Me.ViewGroupBox.Name = "ViewGroupBox"
        Me.ViewGroupBox.Size = New System.Drawing.Size(615, 124)
        Me.ViewGroupBox.TabIndex = 69
        Me.ViewGroupBox.TabStop = False
        Me.ViewGroupBox.Tag = "<View>"
        Me.ViewGroupBox.Text = "View"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 17)
        Me.Label3.TabIndex = 40
        Me.Label3.Tag = "<View>"
        Me.Label3.Text = "View"
        '
        'applyFilter_button
        '
        Me.applyFilter_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applyFilter_button.Location = New System.Drawing.Point(447, 75)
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
        Me.EnOrDisabled_CB.Location = New System.Drawing.Point(319, 77)
        Me.EnOrDisabled_CB.Name = "EnOrDisabled_CB"
        Me.EnOrDisabled_CB.Size = New System.Drawing.Size(122, 24)
        Me.EnOrDisabled_CB.TabIndex = 37
        '
        'ColumnTitlesCollection_CB
        '
        Me.ColumnTitlesCollection_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnTitlesCollection_CB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColumnTitlesCollection_CB.FormattingEnabled = True
        Me.ColumnTitlesCollection_CB.Location = New System.Drawing.Point(95, 77)
        Me.ColumnTitlesCollection_CB.Name = "ColumnTitlesCollection_CB"
        Me.ColumnTitlesCollection_CB.Size = New System.Drawing.Size(219, 24)
        Me.ColumnTitlesCollection_CB.TabIndex = 38
        '
        'ClearFilterSupplier_button
        '
        Me.ClearFilterSupplier_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearFilterSupplier_button.Location = New System.Drawing.Point(447, 45)
        Me.ClearFilterSupplier_button.Name = "ClearFilterSupplier_button"
        Me.ClearFilterSupplier_button.Size = New System.Drawing.Size(162, 26)
        Me.ClearFilterSupplier_button.TabIndex = 36
        Me.ClearFilterSupplier_button.Tag = "<Clear supplier>"
        Me.ClearFilterSupplier_button.Text = "Clear supplier"
        Me.ClearFilterSupplier_button.UseVisualStyleBackColor = True
        '
        'ClearFilterBookyear_button
        '
        Me.ClearFilterBookyear_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearFilterBookyear_button.Location = New System.Drawing.Point(447, 15)
        Me.ClearFilterBookyear_button.Name = "ClearFilterBookyear_button"
        Me.ClearFilterBookyear_button.Size = New System.Drawing.Size(162, 26)
        Me.ClearFilterBookyear_button.TabIndex = 35
        Me.ClearFilterBookyear_button.Tag = "<Clear bookyear>"
        Me.ClearFilterBookyear_button.Text = "Clear bookyear"
        Me.ClearFilterBookyear_button.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 17)
        Me.Label2.TabIndex = 34
        Me.Label2.Tag = "<Supplier>"
        Me.Label2.Text = "Supplier"
        '
        'applyFilterCustomer_button
        '
        Me.applyFilterCustomer_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applyFilterCustomer_button.Location = New System.Drawing.Point(320, 45)
        Me.applyFilterCustomer_button.Name = "applyFilterCustomer_button"
        Me.applyFilterCustomer_button.Size = New System.Drawing.Size(121, 26)
        Me.applyFilterCustomer_button.TabIndex = 33
        Me.applyFilterCustomer_button.Tag = "<Apply>"
        Me.applyFilterCustomer_button.Text = "Apply"
        Me.applyFilterCustomer_button.UseVisualStyleBackColor = True
        '
        'Suppliers_CB
        '
        Me.Suppliers_CB.DataSource = Me.SuppliersBindingSource
        Me.Suppliers_CB.DisplayMember = "name"
        Me.Suppliers_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Suppliers_CB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Suppliers_CB.FormattingEnabled = True
        Me.Suppliers_CB.Location = New System.Drawing.Point(95, 47)
        Me.Suppliers_CB.Name = "Suppliers_CB"
        Me.Suppliers_CB.Size = New System.Drawing.Size(219, 24)
        Me.Suppliers_CB.TabIndex = 32
        Me.Suppliers_CB.ValueMember = "id"
        '
        'SuppliersBindingSource
        '
        Me.SuppliersBindingSource.DataMember = "Suppliers"
        Me.SuppliersBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 17)
        Me.Label1.TabIndex = 31
        Me.Label1.Tag = "<Bookyear>"
        Me.Label1.Text = "Bookyear"
        '
        'applyFilterBookyear_button
        '
        Me.applyFilterBookyear_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applyFilterBookyear_button.Location = New System.Drawing.Point(320, 15)
        Me.applyFilterBookyear_button.Name = "applyFilterBookyear_button"
        Me.applyFilterBookyear_button.Size = New System.Drawing.Size(121, 26)
        Me.applyFilterBookyear_button.TabIndex = 30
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
        Me.Bookyears_CB.Location = New System.Drawing.Point(95, 17)
        Me.Bookyears_CB.Name = "Bookyears_CB"
        Me.Bookyears_CB.Size = New System.Drawing.Size(219, 24)
        Me.Bookyears_CB.TabIndex = 29
        Me.Bookyears_CB.ValueMember = "id"
        '
        'BookyearsBindingSource
        '
        Me.BookyearsBindingSource.DataMember = "Bookyears"
        Me.BookyearsBindingSource.DataSource = Me.SimplyfactDBDataSet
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.suppliername, Me.theId, Me.inv_nr, Me.supplier, Me.inv_date, Me.exp_date, Me.payed, Me.paydate, Me.paytype, Me.percent_discount, Me.amount_discount, Me.taxfree, Me.use_remark, Me.remark})
        Me.DataGridView1.DataSource = Me.InCompleteInvoicesViewBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(16, 161)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1074, 294)
        Me.DataGridView1.TabIndex = 66
        '
        'suppliername
        '
        Me.suppliername.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.suppliername.DataPropertyName = "name"
        Me.suppliername.HeaderText = "Supplier"
        Me.suppliername.Name = "suppliername"
        Me.suppliername.ReadOnly = True
        '
        'theId
        '
        Me.theId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.theId.DataPropertyName = "id"
        Me.theId.FillWeight = 40.0!
        Me.theId.HeaderText = "id"
        Me.theId.Name = "theId"
        Me.theId.ReadOnly = True
        Me.theId.Visible = False
        '
        'inv_nr
        '
        Me.inv_nr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.inv_nr.DataPropertyName = "inv_nr"
        Me.inv_nr.FillWeight = 40.0!
        Me.inv_nr.HeaderText = "invoice nr"
        Me.inv_nr.Name = "inv_nr"
        Me.inv_nr.ReadOnly = True
        '
        'supplier
        '
        Me.supplier.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.supplier.DataPropertyName = "supplier"
        Me.supplier.FillWeight = 40.0!
        Me.supplier.HeaderText = "supplier id"
        Me.supplier.Name = "supplier"
        Me.supplier.ReadOnly = True
        Me.supplier.Visible = False
        '
        'inv_date
        '
        Me.inv_date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.inv_date.DataPropertyName = "inv_date"
        Me.inv_date.FillWeight = 80.0!
        Me.inv_date.HeaderText = "invoice date"
        Me.inv_date.Name = "inv_date"
        Me.inv_date.ReadOnly = True
        '
        'exp_date
        '
        Me.exp_date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.exp_date.DataPropertyName = "exp_date"
        Me.exp_date.FillWeight = 80.0!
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
        'paydate
        '
        Me.paydate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paydate.DataPropertyName = "paydate"
        Me.paydate.FillWeight = 80.0!
        Me.paydate.HeaderText = "paydate"
        Me.paydate.Name = "paydate"
        Me.paydate.ReadOnly = True
        Me.paydate.Visible = False
        '
        'paytype
        '
        Me.paytype.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paytype.DataPropertyName = "paytype"
        Me.paytype.FillWeight = 40.0!
        Me.paytype.HeaderText = "paytype"
        Me.paytype.Name = "paytype"
        Me.paytype.ReadOnly = True
        Me.paytype.Visible = False
        '
        'percent_discount
        '
        Me.percent_discount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.percent_discount.DataPropertyName = "percent_discount"
        Me.percent_discount.FillWeight = 40.0!
        Me.percent_discount.HeaderText = "%"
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
        'taxfree
        '
        Me.taxfree.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.taxfree.DataPropertyName = "taxfree"
        Me.taxfree.FillWeight = 40.0!
        Me.taxfree.HeaderText = "taxfree"
        Me.taxfree.Name = "taxfree"
        Me.taxfree.ReadOnly = True
        Me.taxfree.Visible = False
        '
        'use_remark
        '
        Me.use_remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.use_remark.DataPropertyName = "use_remark"
        Me.use_remark.FillWeight = 40.0!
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
        '
        'InCompleteInvoicesViewBindingSource
        '
        Me.InCompleteInvoicesViewBindingSource.DataMember = "In_CompleteInvoicesView"
        Me.InCompleteInvoicesViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_btn.Image = My.Resources.Resources.ErrorCircle
        Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_btn.Location = New System.Drawing.Point(19, 597)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(130, 31)
        Me.Cancel_btn.TabIndex = 81
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'Delete_button
        '
        Me.Delete_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Delete_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Delete_button.Image = My.Resources.Resources.ErrorCircle
        Me.Delete_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Delete_button.Location = New System.Drawing.Point(824, 597)
        Me.Delete_button.Name = "Delete_button"
        Me.Delete_button.Size = New System.Drawing.Size(130, 31)
        Me.Delete_button.TabIndex = 70
        Me.Delete_button.Tag = "<Delete>"
        Me.Delete_button.Text = "Delete"
        Me.Delete_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Delete_button.UseVisualStyleBackColor = True
        '
        'Edit_button
        '
        Me.Edit_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Edit_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Edit_button.Image = My.Resources.Resources.EDITMAN
        Me.Edit_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Edit_button.Location = New System.Drawing.Point(960, 597)
        Me.Edit_button.Name = "Edit_button"
        Me.Edit_button.Size = New System.Drawing.Size(130, 31)
        Me.Edit_button.TabIndex = 68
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
        Me.Refresh_button.Location = New System.Drawing.Point(158, 597)
        Me.Refresh_button.Name = "Refresh_button"
        Me.Refresh_button.Size = New System.Drawing.Size(130, 31)
        Me.Refresh_button.TabIndex = 67
        Me.Refresh_button.Tag = "<Refresh>"
        Me.Refresh_button.Text = "Refresh"
        Me.Refresh_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Refresh_button.UseVisualStyleBackColor = True
        '
        'In_CompleteInvoicesViewTableAdapter
        '
        Me.In_CompleteInvoicesViewTableAdapter.ClearBeforeFill = True
        '
        'CurrenciesTableAdapter
        '
        Me.CurrenciesTableAdapter.ClearBeforeFill = True
        '
        'BookyearsTableAdapter
        '
        Me.BookyearsTableAdapter.ClearBeforeFill = True
        '
        'SuppliersTableAdapter
        '
        Me.SuppliersTableAdapter.ClearBeforeFill = True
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
        'OutProductsBindingSource
        '
        Me.OutProductsBindingSource.DataMember = "Out_Products"
        Me.OutProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Out_ProductsTableAdapter
        '
        Me.Out_ProductsTableAdapter.ClearBeforeFill = True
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
        'OffertProductsBindingSource
        '
        Me.OffertProductsBindingSource.DataMember = "Offert_Products"
        Me.OffertProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Offert_ProductsTableAdapter
        '
        Me.Offert_ProductsTableAdapter.ClearBeforeFill = True
        '
        'SubTotal_tb
        '
        Me.SubTotal_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubTotal_tb.Enabled = False
        Me.SubTotal_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubTotal_tb.Location = New System.Drawing.Point(974, 461)
        Me.SubTotal_tb.Name = "SubTotal_tb"
        Me.SubTotal_tb.ReadOnly = True
        Me.SubTotal_tb.Size = New System.Drawing.Size(110, 20)
        Me.SubTotal_tb.TabIndex = 95
        Me.SubTotal_tb.Tag = "<ignore>"
        Me.SubTotal_tb.Text = "0"
        Me.SubTotal_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(839, 464)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 94
        Me.Label6.Tag = "<Subtotal>"
        Me.Label6.Text = "Subtotal"
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(830, 464)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(14, 16)
        Me.TextBox1.TabIndex = 93
        Me.TextBox1.Tag = "<ignore>"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Discount_tb
        '
        Me.Discount_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Discount_tb.Enabled = False
        Me.Discount_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Discount_tb.Location = New System.Drawing.Point(678, 461)
        Me.Discount_tb.Name = "Discount_tb"
        Me.Discount_tb.ReadOnly = True
        Me.Discount_tb.Size = New System.Drawing.Size(110, 20)
        Me.Discount_tb.TabIndex = 92
        Me.Discount_tb.Tag = "<ignore>"
        Me.Discount_tb.Text = "0"
        Me.Discount_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(556, 464)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 91
        Me.Label5.Tag = "<Discount>"
        Me.Label5.Text = "Discount"
        '
        'totalInclVat_tb
        '
        Me.totalInclVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalInclVat_tb.Enabled = False
        Me.totalInclVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalInclVat_tb.Location = New System.Drawing.Point(974, 498)
        Me.totalInclVat_tb.Name = "totalInclVat_tb"
        Me.totalInclVat_tb.ReadOnly = True
        Me.totalInclVat_tb.Size = New System.Drawing.Size(110, 23)
        Me.totalInclVat_tb.TabIndex = 90
        Me.totalInclVat_tb.Tag = "<ignore>"
        Me.totalInclVat_tb.Text = "0"
        Me.totalInclVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'totalVat_tb
        '
        Me.totalVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalVat_tb.Enabled = False
        Me.totalVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalVat_tb.Location = New System.Drawing.Point(974, 478)
        Me.totalVat_tb.Name = "totalVat_tb"
        Me.totalVat_tb.ReadOnly = True
        Me.totalVat_tb.Size = New System.Drawing.Size(110, 20)
        Me.totalVat_tb.TabIndex = 89
        Me.totalVat_tb.Tag = "<ignore>"
        Me.totalVat_tb.Text = "0"
        Me.totalVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'totalExclVat_tb
        '
        Me.totalExclVat_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.totalExclVat_tb.Enabled = False
        Me.totalExclVat_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalExclVat_tb.Location = New System.Drawing.Point(391, 461)
        Me.totalExclVat_tb.Name = "totalExclVat_tb"
        Me.totalExclVat_tb.ReadOnly = True
        Me.totalExclVat_tb.Size = New System.Drawing.Size(110, 20)
        Me.totalExclVat_tb.TabIndex = 88
        Me.totalExclVat_tb.Tag = "<ignore>"
        Me.totalExclVat_tb.Text = "0"
        Me.totalExclVat_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(838, 501)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 17)
        Me.Label8.TabIndex = 87
        Me.Label8.Tag = "<Total incl vat>"
        Me.Label8.Text = "Total incl vat"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(839, 481)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 86
        Me.Label7.Tag = "<Total vat>"
        Me.Label7.Text = "Total vat"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(247, 464)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 85
        Me.Label4.Tag = "<Total excl vat>"
        Me.Label4.Text = "Total excl vat"
        '
        'pFilter_none
        '
        Me.pFilter_none.AutoSize = True
        Me.pFilter_none.Checked = True
        Me.pFilter_none.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pFilter_none.Location = New System.Drawing.Point(161, 120)
        Me.pFilter_none.Name = "pFilter_none"
        Me.pFilter_none.Size = New System.Drawing.Size(58, 21)
        Me.pFilter_none.TabIndex = 99
        Me.pFilter_none.TabStop = True
        Me.pFilter_none.Tag = "<none>"
        Me.pFilter_none.Text = "none"
        Me.pFilter_none.UseVisualStyleBackColor = True
        '
        'pFilter_unpayed
        '
        Me.pFilter_unpayed.AutoSize = True
        Me.pFilter_unpayed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pFilter_unpayed.Location = New System.Drawing.Point(390, 120)
        Me.pFilter_unpayed.Name = "pFilter_unpayed"
        Me.pFilter_unpayed.Size = New System.Drawing.Size(81, 21)
        Me.pFilter_unpayed.TabIndex = 98
        Me.pFilter_unpayed.Tag = "<unpayed>"
        Me.pFilter_unpayed.Text = "unpayed"
        Me.pFilter_unpayed.UseVisualStyleBackColor = True
        '
        'pFilter_payed
        '
        Me.pFilter_payed.AutoSize = True
        Me.pFilter_payed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pFilter_payed.Location = New System.Drawing.Point(276, 120)
        Me.pFilter_payed.Name = "pFilter_payed"
        Me.pFilter_payed.Size = New System.Drawing.Size(65, 21)
        Me.pFilter_payed.TabIndex = 97
        Me.pFilter_payed.Tag = "<payed>"
        Me.pFilter_payed.Text = "payed"
        Me.pFilter_payed.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(19, 124)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 17)
        Me.Label10.TabIndex = 96
        Me.Label10.Tag = "<Filter>"
        Me.Label10.Text = "Filter"
        '
        'f_CurrentIncomingInvoices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1107, 640)
        Me.Controls.Add(Me.pFilter_none)
        Me.Controls.Add(Me.pFilter_unpayed)
        Me.Controls.Add(Me.pFilter_payed)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.SubTotal_tb)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Discount_tb)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.totalInclVat_tb)
        Me.Controls.Add(Me.totalVat_tb)
        Me.Controls.Add(Me.totalExclVat_tb)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DiscountSymbol_tb)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Currency_combo)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Delete_button)
        Me.Controls.Add(Me.ViewGroupBox)
        Me.Controls.Add(Me.Edit_button)
        Me.Controls.Add(Me.Refresh_button)
        Me.Controls.Add(Me.DataGridView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_CurrentIncomingInvoices"
        Me.ShowInTaskbar = False
        Me.Tag = "<Current Incoming Invoices>"
        Me.Text = "Current Incoming Invoices"
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ViewGroupBox.ResumeLayout(False)
        Me.ViewGroupBox.PerformLayout()
        CType(Me.SuppliersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BookyearsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InCompleteInvoicesViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InInvoiceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OffertProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DiscountSymbol_tb As System.Windows.Forms.TextBox
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Currency_combo As System.Windows.Forms.ComboBox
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
    Friend WithEvents ClearFilterSupplier_button As System.Windows.Forms.Button
    Friend WithEvents ClearFilterBookyear_button As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents applyFilterCustomer_button As System.Windows.Forms.Button
    Friend WithEvents Suppliers_CB As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents applyFilterBookyear_button As System.Windows.Forms.Button
    Friend WithEvents Bookyears_CB As System.Windows.Forms.ComboBox
    Friend WithEvents Edit_button As System.Windows.Forms.Button
    Friend WithEvents Refresh_button As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents InCompleteInvoicesViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents In_CompleteInvoicesViewTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.In_CompleteInvoicesViewTableAdapter
    Friend WithEvents CurrenciesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CurrenciesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
    Friend WithEvents BookyearsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BookyearsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.BookyearsTableAdapter
    Friend WithEvents SuppliersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SuppliersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SuppliersTableAdapter
    Friend WithEvents InProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents In_ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter
    Friend WithEvents suppliername As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents theId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents inv_nr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents supplier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents inv_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents exp_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents payed As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents paydate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paytype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents percent_discount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amount_discount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taxfree As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents use_remark As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Out_ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter
    Friend WithEvents InInvoiceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents In_InvoiceTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.In_InvoiceTableAdapter
    Friend WithEvents OffertProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Offert_ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Offert_ProductsTableAdapter
    Friend WithEvents SubTotal_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Discount_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents totalInclVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents totalVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents totalExclVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pFilter_none As System.Windows.Forms.RadioButton
    Friend WithEvents pFilter_unpayed As System.Windows.Forms.RadioButton
    Friend WithEvents pFilter_payed As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PrintOnlySelectedRows_cb As System.Windows.Forms.CheckBox
End Class
