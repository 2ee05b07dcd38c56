<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_CurrentSubscriptions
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
        Dim dataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_CurrentSubscriptions))
        Me.Label9 = New System.Windows.Forms.Label
        Me.Currency_combo = New System.Windows.Forms.ComboBox
        Me.CurrenciesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.print_invoice_button = New System.Windows.Forms.Button
        Me.print_preview_button = New System.Windows.Forms.Button
        Me.mail_button = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Print_button = New System.Windows.Forms.Button
        Me.PrintPreview_button = New System.Windows.Forms.Button
        Me.PrintHiddenColumns_cb = New System.Windows.Forms.CheckBox
        Me.ViewGroupBox = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.applyFilter_button = New System.Windows.Forms.Button
        Me.EnOrDisabled_CB = New System.Windows.Forms.ComboBox
        Me.ColumnTitlesCollection_CB = New System.Windows.Forms.ComboBox
        Me.ClearFilterCustomer_button = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.applyFilterCustomer_button = New System.Windows.Forms.Button
        Me.Customers_CB = New System.Windows.Forms.ComboBox
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.customer_name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.theId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.startdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.periodcount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.intervalcount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.intervalkind = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.paytype = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.topaywithindays = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.autocreateinvoice = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.autoinvoicecount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.autoinvoicetimer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.autoinvoiceplusmin = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.autoinvoiceprealertcount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.autoinvoiceprealertkind = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxfree = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.useremark = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.overruleprodprices = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.overruledperiodnetprice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.overruledintervalnetpirce = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.overruledvat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PayTypeNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CompleteSubscriptionsViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Cancel_btn = New System.Windows.Forms.Button
        Me.Delete_button = New System.Windows.Forms.Button
        Me.Edit_button = New System.Windows.Forms.Button
        Me.Refresh_button = New System.Windows.Forms.Button
        Me.CompleteSubscriptionsViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CompleteSubscriptionsViewTableAdapter
        Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
        Me.CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
        Me.SubscriptionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SubscriptionsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionsTableAdapter
        Me.SubscriptionProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Subscription_ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ProductsTableAdapter
        Me.SubscriptionExceptionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Subscription_ExceptionsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ExceptionsTableAdapter
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Filter_btn = New System.Windows.Forms.Button
        Me.FilterOnDescription_cb = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.filter_in = New System.Windows.Forms.TextBox
        Me.PrintOnlySelectedRows_cb = New System.Windows.Forms.CheckBox
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ViewGroupBox.SuspendLayout()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompleteSubscriptionsViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubscriptionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubscriptionProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubscriptionExceptionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(17, 94)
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
        Me.Currency_combo.Location = New System.Drawing.Point(159, 91)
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
        Me.print_preview_button.Enabled = False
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
        Me.mail_button.Enabled = False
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
        Me.GroupBox1.Size = New System.Drawing.Size(453, 73)
        Me.GroupBox1.TabIndex = 71
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Printing>"
        Me.GroupBox1.Text = "Printing"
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
        Me.ViewGroupBox.Controls.Add(Me.ClearFilterCustomer_button)
        Me.ViewGroupBox.Controls.Add(Me.Label2)
        Me.ViewGroupBox.Controls.Add(Me.applyFilterCustomer_button)
        Me.ViewGroupBox.Controls.Add(Me.Customers_CB)
        Me.ViewGroupBox.Location = New System.Drawing.Point(475, 12)
        Me.ViewGroupBox.Name = "ViewGroupBox"
        Me.ViewGroupBox.Size = New System.Drawing.Size(615, 103)
        Me.ViewGroupBox.TabIndex = 69
        Me.ViewGroupBox.TabStop = False
        Me.ViewGroupBox.Tag = "<View>"
        Me.ViewGroupBox.Text = "View"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 17)
        Me.Label3.TabIndex = 40
        Me.Label3.Tag = "<View>"
        Me.Label3.Text = "View"
        '
        'applyFilter_button
        '
        Me.applyFilter_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applyFilter_button.Location = New System.Drawing.Point(442, 52)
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
        Me.EnOrDisabled_CB.Location = New System.Drawing.Point(314, 54)
        Me.EnOrDisabled_CB.Name = "EnOrDisabled_CB"
        Me.EnOrDisabled_CB.Size = New System.Drawing.Size(122, 24)
        Me.EnOrDisabled_CB.TabIndex = 37
        '
        'ColumnTitlesCollection_CB
        '
        Me.ColumnTitlesCollection_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnTitlesCollection_CB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColumnTitlesCollection_CB.FormattingEnabled = True
        Me.ColumnTitlesCollection_CB.Location = New System.Drawing.Point(90, 54)
        Me.ColumnTitlesCollection_CB.Name = "ColumnTitlesCollection_CB"
        Me.ColumnTitlesCollection_CB.Size = New System.Drawing.Size(219, 24)
        Me.ColumnTitlesCollection_CB.TabIndex = 38
        '
        'ClearFilterCustomer_button
        '
        Me.ClearFilterCustomer_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearFilterCustomer_button.Location = New System.Drawing.Point(442, 22)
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
        Me.Label2.Location = New System.Drawing.Point(6, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 17)
        Me.Label2.TabIndex = 34
        Me.Label2.Tag = "<Customer>"
        Me.Label2.Text = "Customer"
        '
        'applyFilterCustomer_button
        '
        Me.applyFilterCustomer_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applyFilterCustomer_button.Location = New System.Drawing.Point(315, 22)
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
        Me.Customers_CB.Location = New System.Drawing.Point(90, 24)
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
        dataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle5
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.customer_name, Me.theId, Me.customer, Me.startdate, Me.periodcount, Me.intervalcount, Me.intervalkind, Me.paytype, Me.topaywithindays, Me.autocreateinvoice, Me.autoinvoicecount, Me.autoinvoicetimer, Me.autoinvoiceplusmin, Me.autoinvoiceprealertcount, Me.autoinvoiceprealertkind, Me.taxfree, Me.useremark, Me.remark, Me.overruleprodprices, Me.overruledperiodnetprice, Me.overruledintervalnetpirce, Me.overruledvat, Me.PayTypeNameDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.CompleteSubscriptionsViewBindingSource
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView1.Location = New System.Drawing.Point(16, 192)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1074, 329)
        Me.DataGridView1.TabIndex = 66
        '
        'customer_name
        '
        Me.customer_name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.customer_name.DataPropertyName = "name"
        Me.customer_name.FillWeight = 60.0!
        Me.customer_name.HeaderText = "Customer"
        Me.customer_name.Name = "customer_name"
        Me.customer_name.ReadOnly = True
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
        'startdate
        '
        Me.startdate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.startdate.DataPropertyName = "startdate"
        Me.startdate.FillWeight = 60.0!
        Me.startdate.HeaderText = "Start date"
        Me.startdate.Name = "startdate"
        Me.startdate.ReadOnly = True
        '
        'periodcount
        '
        Me.periodcount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.periodcount.DataPropertyName = "periodcount"
        Me.periodcount.FillWeight = 30.0!
        Me.periodcount.HeaderText = "Periods count"
        Me.periodcount.Name = "periodcount"
        Me.periodcount.ReadOnly = True
        Me.periodcount.Visible = False
        '
        'intervalcount
        '
        Me.intervalcount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.intervalcount.DataPropertyName = "intervalcount"
        Me.intervalcount.FillWeight = 30.0!
        Me.intervalcount.HeaderText = "Interval count"
        Me.intervalcount.Name = "intervalcount"
        Me.intervalcount.ReadOnly = True
        Me.intervalcount.Visible = False
        '
        'intervalkind
        '
        Me.intervalkind.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.intervalkind.DataPropertyName = "intervalkind"
        Me.intervalkind.HeaderText = "Interval kind"
        Me.intervalkind.Name = "intervalkind"
        Me.intervalkind.ReadOnly = True
        Me.intervalkind.Visible = False
        '
        'paytype
        '
        Me.paytype.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.paytype.DataPropertyName = "paytype"
        Me.paytype.FillWeight = 30.0!
        Me.paytype.HeaderText = "Paytype id"
        Me.paytype.Name = "paytype"
        Me.paytype.ReadOnly = True
        Me.paytype.Visible = False
        '
        'topaywithindays
        '
        Me.topaywithindays.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.topaywithindays.DataPropertyName = "topaywithindays"
        Me.topaywithindays.FillWeight = 30.0!
        Me.topaywithindays.HeaderText = "To pay within days"
        Me.topaywithindays.Name = "topaywithindays"
        Me.topaywithindays.ReadOnly = True
        '
        'autocreateinvoice
        '
        Me.autocreateinvoice.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.autocreateinvoice.DataPropertyName = "autocreateinvoice"
        Me.autocreateinvoice.FillWeight = 30.0!
        Me.autocreateinvoice.HeaderText = "Auto create invoice"
        Me.autocreateinvoice.Name = "autocreateinvoice"
        Me.autocreateinvoice.ReadOnly = True
        Me.autocreateinvoice.Visible = False
        '
        'autoinvoicecount
        '
        Me.autoinvoicecount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.autoinvoicecount.DataPropertyName = "autoinvoicecount"
        Me.autoinvoicecount.FillWeight = 30.0!
        Me.autoinvoicecount.HeaderText = "Auto invoice count"
        Me.autoinvoicecount.Name = "autoinvoicecount"
        Me.autoinvoicecount.ReadOnly = True
        Me.autoinvoicecount.Visible = False
        '
        'autoinvoicetimer
        '
        Me.autoinvoicetimer.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.autoinvoicetimer.DataPropertyName = "autoinvoicetimer"
        Me.autoinvoicetimer.FillWeight = 30.0!
        Me.autoinvoicetimer.HeaderText = "Auto invoice timer"
        Me.autoinvoicetimer.Name = "autoinvoicetimer"
        Me.autoinvoicetimer.ReadOnly = True
        Me.autoinvoicetimer.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.autoinvoicetimer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.autoinvoicetimer.Visible = False
        '
        'autoinvoiceplusmin
        '
        Me.autoinvoiceplusmin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.autoinvoiceplusmin.DataPropertyName = "autoinvoiceplusmin"
        Me.autoinvoiceplusmin.FillWeight = 30.0!
        Me.autoinvoiceplusmin.HeaderText = "Auto invoice plus min"
        Me.autoinvoiceplusmin.Name = "autoinvoiceplusmin"
        Me.autoinvoiceplusmin.ReadOnly = True
        Me.autoinvoiceplusmin.Visible = False
        '
        'autoinvoiceprealertcount
        '
        Me.autoinvoiceprealertcount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.autoinvoiceprealertcount.DataPropertyName = "autoinvoiceprealertcount"
        Me.autoinvoiceprealertcount.FillWeight = 30.0!
        Me.autoinvoiceprealertcount.HeaderText = "Auto invoice prealert count"
        Me.autoinvoiceprealertcount.Name = "autoinvoiceprealertcount"
        Me.autoinvoiceprealertcount.ReadOnly = True
        Me.autoinvoiceprealertcount.Visible = False
        '
        'autoinvoiceprealertkind
        '
        Me.autoinvoiceprealertkind.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.autoinvoiceprealertkind.DataPropertyName = "autoinvoiceprealertkind"
        Me.autoinvoiceprealertkind.FillWeight = 50.0!
        Me.autoinvoiceprealertkind.HeaderText = "Auto invoice prealert kind"
        Me.autoinvoiceprealertkind.Name = "autoinvoiceprealertkind"
        Me.autoinvoiceprealertkind.ReadOnly = True
        Me.autoinvoiceprealertkind.Visible = False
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
        'useremark
        '
        Me.useremark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.useremark.DataPropertyName = "useremark"
        Me.useremark.FillWeight = 30.0!
        Me.useremark.HeaderText = "Use remark"
        Me.useremark.Name = "useremark"
        Me.useremark.ReadOnly = True
        Me.useremark.Visible = False
        '
        'remark
        '
        Me.remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.remark.DataPropertyName = "remark"
        Me.remark.HeaderText = "Remark"
        Me.remark.Name = "remark"
        Me.remark.ReadOnly = True
        '
        'overruleprodprices
        '
        Me.overruleprodprices.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.overruleprodprices.DataPropertyName = "overruleprodprices"
        Me.overruleprodprices.FillWeight = 30.0!
        Me.overruleprodprices.HeaderText = "Overrule prices"
        Me.overruleprodprices.Name = "overruleprodprices"
        Me.overruleprodprices.ReadOnly = True
        '
        'overruledperiodnetprice
        '
        Me.overruledperiodnetprice.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.overruledperiodnetprice.DataPropertyName = "overruledperiodnetprice"
        Me.overruledperiodnetprice.FillWeight = 30.0!
        Me.overruledperiodnetprice.HeaderText = "Overruled period net price"
        Me.overruledperiodnetprice.Name = "overruledperiodnetprice"
        Me.overruledperiodnetprice.ReadOnly = True
        Me.overruledperiodnetprice.Visible = False
        '
        'overruledintervalnetpirce
        '
        Me.overruledintervalnetpirce.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.overruledintervalnetpirce.DataPropertyName = "overruledintervalnetpirce"
        Me.overruledintervalnetpirce.FillWeight = 40.0!
        Me.overruledintervalnetpirce.HeaderText = "Overruled interval net price"
        Me.overruledintervalnetpirce.Name = "overruledintervalnetpirce"
        Me.overruledintervalnetpirce.ReadOnly = True
        Me.overruledintervalnetpirce.Visible = False
        '
        'overruledvat
        '
        Me.overruledvat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.overruledvat.DataPropertyName = "overruledvat"
        Me.overruledvat.FillWeight = 40.0!
        Me.overruledvat.HeaderText = "Overruled vat"
        Me.overruledvat.Name = "overruledvat"
        Me.overruledvat.ReadOnly = True
        Me.overruledvat.Visible = False
        '
        'PayTypeNameDataGridViewTextBoxColumn
        '
        Me.PayTypeNameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.PayTypeNameDataGridViewTextBoxColumn.DataPropertyName = "PayTypeName"
        Me.PayTypeNameDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.PayTypeNameDataGridViewTextBoxColumn.HeaderText = "Payment type"
        Me.PayTypeNameDataGridViewTextBoxColumn.Name = "PayTypeNameDataGridViewTextBoxColumn"
        Me.PayTypeNameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CompleteSubscriptionsViewBindingSource
        '
        Me.CompleteSubscriptionsViewBindingSource.DataMember = "CompleteSubscriptionsView"
        Me.CompleteSubscriptionsViewBindingSource.DataSource = Me.SimplyfactDBDataSet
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
        'CompleteSubscriptionsViewTableAdapter
        '
        Me.CompleteSubscriptionsViewTableAdapter.ClearBeforeFill = True
        '
        'CurrenciesTableAdapter
        '
        Me.CurrenciesTableAdapter.ClearBeforeFill = True
        '
        'CustomersTableAdapter
        '
        Me.CustomersTableAdapter.ClearBeforeFill = True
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
        'SubscriptionProductsBindingSource
        '
        Me.SubscriptionProductsBindingSource.DataMember = "Subscription_Products"
        Me.SubscriptionProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Subscription_ProductsTableAdapter
        '
        Me.Subscription_ProductsTableAdapter.ClearBeforeFill = True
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
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Filter_btn)
        Me.GroupBox3.Controls.Add(Me.FilterOnDescription_cb)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.filter_in)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 121)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1074, 54)
        Me.GroupBox3.TabIndex = 82
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "<Filter>"
        Me.GroupBox3.Text = "Filter"
        '
        'Filter_btn
        '
        Me.Filter_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Filter_btn.Location = New System.Drawing.Point(399, 17)
        Me.Filter_btn.Name = "Filter_btn"
        Me.Filter_btn.Size = New System.Drawing.Size(105, 26)
        Me.Filter_btn.TabIndex = 62
        Me.Filter_btn.Tag = "<Filter>"
        Me.Filter_btn.Text = "Filter"
        Me.Filter_btn.UseVisualStyleBackColor = True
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
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(510, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(333, 17)
        Me.Label5.TabIndex = 35
        Me.Label5.Tag = "<Filter based on customer, remark and payment type>"
        Me.Label5.Text = "Filter based on customer, remark and payment type"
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
        'PrintOnlySelectedRows_cb
        '
        Me.PrintOnlySelectedRows_cb.AutoSize = True
        Me.PrintOnlySelectedRows_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintOnlySelectedRows_cb.Location = New System.Drawing.Point(195, 46)
        Me.PrintOnlySelectedRows_cb.Name = "PrintOnlySelectedRows_cb"
        Me.PrintOnlySelectedRows_cb.Size = New System.Drawing.Size(137, 17)
        Me.PrintOnlySelectedRows_cb.TabIndex = 63
        Me.PrintOnlySelectedRows_cb.Tag = "<Print only selected rows>"
        Me.PrintOnlySelectedRows_cb.Text = "Print only selected rows"
        Me.PrintOnlySelectedRows_cb.UseVisualStyleBackColor = True
        '
        'f_CurrentSubscriptions
        '
        Me.AcceptButton = Me.Filter_btn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_btn
        Me.ClientSize = New System.Drawing.Size(1107, 640)
        Me.Controls.Add(Me.GroupBox3)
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
        Me.Name = "f_CurrentSubscriptions"
        Me.ShowInTaskbar = False
        Me.Tag = "<Current subscriptions>"
        Me.Text = "Current subscriptions"
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ViewGroupBox.ResumeLayout(False)
        Me.ViewGroupBox.PerformLayout()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompleteSubscriptionsViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubscriptionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubscriptionProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubscriptionExceptionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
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
    Friend WithEvents ClearFilterCustomer_button As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents applyFilterCustomer_button As System.Windows.Forms.Button
    Friend WithEvents Customers_CB As System.Windows.Forms.ComboBox
    Friend WithEvents Edit_button As System.Windows.Forms.Button
    Friend WithEvents Refresh_button As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CompleteSubscriptionsViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CompleteSubscriptionsViewTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CompleteSubscriptionsViewTableAdapter
    Friend WithEvents CurrenciesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CurrenciesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
    Friend WithEvents CustomersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CustomersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
    Friend WithEvents SubscriptionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SubscriptionsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionsTableAdapter
    Friend WithEvents SubscriptionProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Subscription_ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ProductsTableAdapter
    Friend WithEvents SubscriptionExceptionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Subscription_ExceptionsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ExceptionsTableAdapter
    Friend WithEvents customer_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents theId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents startdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents periodcount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intervalcount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intervalkind As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paytype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents topaywithindays As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents autocreateinvoice As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents autoinvoicecount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents autoinvoicetimer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents autoinvoiceplusmin As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents autoinvoiceprealertcount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents autoinvoiceprealertkind As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taxfree As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents useremark As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents overruleprodprices As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents overruledperiodnetprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents overruledintervalnetpirce As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents overruledvat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PayTypeNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents FilterOnDescription_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents filter_in As System.Windows.Forms.TextBox
    Friend WithEvents Filter_btn As System.Windows.Forms.Button
    Friend WithEvents PrintOnlySelectedRows_cb As System.Windows.Forms.CheckBox
End Class
