<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_Creditnote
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
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
        Me.OutCompleteInvoicesViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Out_CompleteInvoicesViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_CompleteInvoicesViewTableAdapter
        Me.OutCompleteProductsViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Out_CompleteProductsViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_CompleteProductsViewTableAdapter
        Me.CreditnoteproductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Creditnote_productsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Creditnote_productsTableAdapter
        Me.CreditnotesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CreditnotesTableAdapter
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Customer_combo = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CreditnoteDate_dtp = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.CreditnoteNr_nud = New System.Windows.Forms.NumericUpDown
        Me.IsTaxFree_cb = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.DiscountPercent_nud = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.DiscountAmount_nud = New System.Windows.Forms.NumericUpDown
        Me.UseRemark_cb = New System.Windows.Forms.CheckBox
        Me.Remark_tb = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.OutInvoice_combo = New System.Windows.Forms.ComboBox
        Me.InvLine_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InvLine_code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InvLine_name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InvLine_quantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InvLine_price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InvLine_tax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InvLine_remark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.Label7 = New System.Windows.Forms.Label
        Me.Quantity_nud = New System.Windows.Forms.NumericUpDown
        Me.AddItem_btn = New System.Windows.Forms.Button
        Me.theId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.theName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.quantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.net_price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.DeleteItem_btn = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.TotalNet_tb = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TotalVat_tb = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TotalAll_tb = New System.Windows.Forms.TextBox
        Me.Save_btn = New System.Windows.Forms.Button
        Me.Change_Button = New System.Windows.Forms.Button
        Me.Cancel_btn = New System.Windows.Forms.Button
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutCompleteInvoicesViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutCompleteProductsViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditnoteproductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditnoteNr_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountPercent_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountAmount_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Quantity_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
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
        'OutCompleteInvoicesViewBindingSource
        '
        Me.OutCompleteInvoicesViewBindingSource.DataMember = "Out_CompleteInvoicesView"
        Me.OutCompleteInvoicesViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Out_CompleteInvoicesViewTableAdapter
        '
        Me.Out_CompleteInvoicesViewTableAdapter.ClearBeforeFill = True
        '
        'OutCompleteProductsViewBindingSource
        '
        Me.OutCompleteProductsViewBindingSource.DataMember = "Out_CompleteProductsView"
        Me.OutCompleteProductsViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Out_CompleteProductsViewTableAdapter
        '
        Me.Out_CompleteProductsViewTableAdapter.ClearBeforeFill = True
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
        'CreditnotesTableAdapter
        '
        Me.CreditnotesTableAdapter.ClearBeforeFill = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Customer_combo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CreditnoteDate_dtp)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CreditnoteNr_nud)
        Me.GroupBox1.Controls.Add(Me.IsTaxFree_cb)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.DiscountPercent_nud)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DiscountAmount_nud)
        Me.GroupBox1.Controls.Add(Me.UseRemark_cb)
        Me.GroupBox1.Controls.Add(Me.Remark_tb)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(420, 250)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Credit note>"
        Me.GroupBox1.Text = "Credit note"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Tag = "<Customer>"
        Me.Label1.Text = "Customer"
        '
        'Customer_combo
        '
        Me.Customer_combo.DataSource = Me.CustomersBindingSource
        Me.Customer_combo.DisplayMember = "name"
        Me.Customer_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Customer_combo.FormattingEnabled = True
        Me.Customer_combo.Location = New System.Drawing.Point(130, 21)
        Me.Customer_combo.Name = "Customer_combo"
        Me.Customer_combo.Size = New System.Drawing.Size(280, 21)
        Me.Customer_combo.TabIndex = 2
        Me.Customer_combo.ValueMember = "id"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Tag = "<Date>"
        Me.Label2.Text = "Date"
        '
        'CreditnoteDate_dtp
        '
        Me.CreditnoteDate_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.CreditnoteDate_dtp.Location = New System.Drawing.Point(130, 48)
        Me.CreditnoteDate_dtp.Name = "CreditnoteDate_dtp"
        Me.CreditnoteDate_dtp.Size = New System.Drawing.Size(280, 20)
        Me.CreditnoteDate_dtp.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Tag = "<Credit note nr>"
        Me.Label3.Text = "Credit note nr"
        '
        'CreditnoteNr_nud
        '
        Me.CreditnoteNr_nud.DecimalPlaces = 0
        Me.CreditnoteNr_nud.Location = New System.Drawing.Point(130, 75)
        Me.CreditnoteNr_nud.Maximum = New Decimal(New Integer() {2000000000, 0, 0, 0})
        Me.CreditnoteNr_nud.Name = "CreditnoteNr_nud"
        Me.CreditnoteNr_nud.Size = New System.Drawing.Size(280, 20)
        Me.CreditnoteNr_nud.TabIndex = 6
        '
        'IsTaxFree_cb
        '
        Me.IsTaxFree_cb.AutoSize = True
        Me.IsTaxFree_cb.Location = New System.Drawing.Point(130, 102)
        Me.IsTaxFree_cb.Name = "IsTaxFree_cb"
        Me.IsTaxFree_cb.Size = New System.Drawing.Size(68, 17)
        Me.IsTaxFree_cb.TabIndex = 7
        Me.IsTaxFree_cb.Tag = "<Tax free>"
        Me.IsTaxFree_cb.Text = "Tax free"
        Me.IsTaxFree_cb.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Tag = "<Discount %>"
        Me.Label4.Text = "Discount %"
        '
        'DiscountPercent_nud
        '
        Me.DiscountPercent_nud.DecimalPlaces = 2
        Me.DiscountPercent_nud.Location = New System.Drawing.Point(130, 126)
        Me.DiscountPercent_nud.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.DiscountPercent_nud.Name = "DiscountPercent_nud"
        Me.DiscountPercent_nud.Size = New System.Drawing.Size(280, 20)
        Me.DiscountPercent_nud.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Tag = "<Discount amount>"
        Me.Label5.Text = "Discount amount"
        '
        'DiscountAmount_nud
        '
        Me.DiscountAmount_nud.DecimalPlaces = 2
        Me.DiscountAmount_nud.Location = New System.Drawing.Point(130, 153)
        Me.DiscountAmount_nud.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.DiscountAmount_nud.Name = "DiscountAmount_nud"
        Me.DiscountAmount_nud.Size = New System.Drawing.Size(280, 20)
        Me.DiscountAmount_nud.TabIndex = 11
        '
        'UseRemark_cb
        '
        Me.UseRemark_cb.AutoSize = True
        Me.UseRemark_cb.Location = New System.Drawing.Point(8, 182)
        Me.UseRemark_cb.Name = "UseRemark_cb"
        Me.UseRemark_cb.Size = New System.Drawing.Size(56, 17)
        Me.UseRemark_cb.TabIndex = 12
        Me.UseRemark_cb.Tag = "<Remark>"
        Me.UseRemark_cb.Text = "Remark"
        Me.UseRemark_cb.UseVisualStyleBackColor = True
        '
        'Remark_tb
        '
        Me.Remark_tb.Location = New System.Drawing.Point(130, 180)
        Me.Remark_tb.Name = "Remark_tb"
        Me.Remark_tb.Size = New System.Drawing.Size(280, 60)
        Me.Remark_tb.TabIndex = 13
        Me.Remark_tb.Multiline = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.OutInvoice_combo)
        Me.GroupBox2.Controls.Add(Me.DataGridView2)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Quantity_nud)
        Me.GroupBox2.Controls.Add(Me.AddItem_btn)
        Me.GroupBox2.Location = New System.Drawing.Point(444, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(540, 250)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Invoice lines>"
        Me.GroupBox2.Text = "Invoice lines"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Tag = "<Invoice>"
        Me.Label6.Text = "Invoice"
        '
        'OutInvoice_combo
        '
        Me.OutInvoice_combo.DataSource = Me.OutCompleteInvoicesViewBindingSource
        Me.OutInvoice_combo.DisplayMember = "inv_nr"
        Me.OutInvoice_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OutInvoice_combo.FormattingEnabled = True
        Me.OutInvoice_combo.Location = New System.Drawing.Point(110, 21)
        Me.OutInvoice_combo.Name = "OutInvoice_combo"
        Me.OutInvoice_combo.Size = New System.Drawing.Size(200, 21)
        Me.OutInvoice_combo.TabIndex = 15
        Me.OutInvoice_combo.ValueMember = "OutInvId"
        '
        'InvLine_id
        '
        Me.InvLine_id.DataPropertyName = "id"
        Me.InvLine_id.HeaderText = "Id"
        Me.InvLine_id.Name = "InvLine_id"
        Me.InvLine_id.ReadOnly = True
        Me.InvLine_id.Visible = False
        '
        'InvLine_code
        '
        Me.InvLine_code.DataPropertyName = "code"
        Me.InvLine_code.HeaderText = "Code"
        Me.InvLine_code.Name = "InvLine_code"
        Me.InvLine_code.ReadOnly = True
        '
        'InvLine_name
        '
        Me.InvLine_name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.InvLine_name.DataPropertyName = "name"
        Me.InvLine_name.HeaderText = "Name"
        Me.InvLine_name.Name = "InvLine_name"
        Me.InvLine_name.ReadOnly = True
        '
        'InvLine_quantity
        '
        Me.InvLine_quantity.DataPropertyName = "quantity"
        Me.InvLine_quantity.HeaderText = "Quantity"
        Me.InvLine_quantity.Name = "InvLine_quantity"
        Me.InvLine_quantity.ReadOnly = True
        '
        'InvLine_price
        '
        Me.InvLine_price.DataPropertyName = "out_price"
        Me.InvLine_price.HeaderText = "Price"
        Me.InvLine_price.Name = "InvLine_price"
        Me.InvLine_price.ReadOnly = True
        '
        'InvLine_tax
        '
        Me.InvLine_tax.DataPropertyName = "out_tax"
        Me.InvLine_tax.HeaderText = "Tax"
        Me.InvLine_tax.Name = "InvLine_tax"
        Me.InvLine_tax.ReadOnly = True
        '
        'InvLine_remark
        '
        Me.InvLine_remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.InvLine_remark.DataPropertyName = "OutProd_remark"
        Me.InvLine_remark.HeaderText = "Remark"
        Me.InvLine_remark.Name = "InvLine_remark"
        Me.InvLine_remark.ReadOnly = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InvLine_id, Me.InvLine_code, Me.InvLine_name, Me.InvLine_quantity, Me.InvLine_price, Me.InvLine_tax, Me.InvLine_remark})
        Me.DataGridView2.DataSource = Me.OutCompleteProductsViewBindingSource
        Me.DataGridView2.Location = New System.Drawing.Point(8, 48)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(524, 160)
        Me.DataGridView2.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 219)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Tag = "<Quantity>"
        Me.Label7.Text = "Quantity"
        '
        'Quantity_nud
        '
        Me.Quantity_nud.DecimalPlaces = 2
        Me.Quantity_nud.Location = New System.Drawing.Point(110, 216)
        Me.Quantity_nud.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.Quantity_nud.Name = "Quantity_nud"
        Me.Quantity_nud.Size = New System.Drawing.Size(100, 20)
        Me.Quantity_nud.TabIndex = 18
        Me.Quantity_nud.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'AddItem_btn
        '
        Me.AddItem_btn.Location = New System.Drawing.Point(330, 212)
        Me.AddItem_btn.Name = "AddItem_btn"
        Me.AddItem_btn.Size = New System.Drawing.Size(202, 30)
        Me.AddItem_btn.TabIndex = 19
        Me.AddItem_btn.Tag = "<Credit this line>"
        Me.AddItem_btn.Text = "Credit this line"
        Me.AddItem_btn.UseVisualStyleBackColor = True
        '
        'theId
        '
        Me.theId.DataPropertyName = "id"
        Me.theId.HeaderText = "Id"
        Me.theId.Name = "theId"
        Me.theId.ReadOnly = True
        Me.theId.Visible = False
        '
        'theName
        '
        Me.theName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.theName.HeaderText = "Name"
        Me.theName.Name = "theName"
        Me.theName.ReadOnly = True
        '
        'quantity
        '
        Me.quantity.DataPropertyName = "quantity"
        Me.quantity.HeaderText = "Quantity"
        Me.quantity.Name = "quantity"
        Me.quantity.ReadOnly = True
        '
        'net_price
        '
        Me.net_price.DataPropertyName = "net_price"
        Me.net_price.HeaderText = "Price"
        Me.net_price.Name = "net_price"
        Me.net_price.ReadOnly = True
        '
        'tax
        '
        Me.tax.DataPropertyName = "tax"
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
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.theId, Me.theName, Me.quantity, Me.net_price, Me.tax, Me.remark})
        Me.DataGridView1.DataSource = Me.CreditnoteproductsBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(12, 272)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(972, 230)
        Me.DataGridView1.TabIndex = 22
        '
        'DeleteItem_btn
        '
        Me.DeleteItem_btn.Location = New System.Drawing.Point(12, 510)
        Me.DeleteItem_btn.Name = "DeleteItem_btn"
        Me.DeleteItem_btn.Size = New System.Drawing.Size(160, 30)
        Me.DeleteItem_btn.TabIndex = 23
        Me.DeleteItem_btn.Tag = "<Remove>"
        Me.DeleteItem_btn.Text = "Remove"
        Me.DeleteItem_btn.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(640, 513)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Tag = "<Total excl. VAT>"
        Me.Label8.Text = "Total excl. VAT"
        '
        'TotalNet_tb
        '
        Me.TotalNet_tb.Location = New System.Drawing.Point(784, 510)
        Me.TotalNet_tb.Name = "TotalNet_tb"
        Me.TotalNet_tb.Size = New System.Drawing.Size(200, 20)
        Me.TotalNet_tb.TabIndex = 25
        Me.TotalNet_tb.ReadOnly = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(640, 540)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Tag = "<VAT>"
        Me.Label9.Text = "VAT"
        '
        'TotalVat_tb
        '
        Me.TotalVat_tb.Location = New System.Drawing.Point(784, 537)
        Me.TotalVat_tb.Name = "TotalVat_tb"
        Me.TotalVat_tb.Size = New System.Drawing.Size(200, 20)
        Me.TotalVat_tb.TabIndex = 27
        Me.TotalVat_tb.ReadOnly = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(640, 567)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 13)
        Me.Label10.TabIndex = 28
        Me.Label10.Tag = "<Total incl. VAT>"
        Me.Label10.Text = "Total incl. VAT"
        '
        'TotalAll_tb
        '
        Me.TotalAll_tb.Location = New System.Drawing.Point(784, 564)
        Me.TotalAll_tb.Name = "TotalAll_tb"
        Me.TotalAll_tb.Size = New System.Drawing.Size(200, 20)
        Me.TotalAll_tb.TabIndex = 29
        Me.TotalAll_tb.ReadOnly = True
        '
        'Save_btn
        '
        Me.Save_btn.Location = New System.Drawing.Point(12, 570)
        Me.Save_btn.Name = "Save_btn"
        Me.Save_btn.Size = New System.Drawing.Size(140, 34)
        Me.Save_btn.TabIndex = 30
        Me.Save_btn.Tag = "<Save>"
        Me.Save_btn.Text = "Save"
        Me.Save_btn.UseVisualStyleBackColor = True
        '
        'Change_Button
        '
        Me.Change_Button.Location = New System.Drawing.Point(160, 570)
        Me.Change_Button.Name = "Change_Button"
        Me.Change_Button.Size = New System.Drawing.Size(140, 34)
        Me.Change_Button.TabIndex = 31
        Me.Change_Button.Tag = "<Change>"
        Me.Change_Button.Text = "Change"
        Me.Change_Button.UseVisualStyleBackColor = True
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Location = New System.Drawing.Point(308, 570)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(140, 34)
        Me.Cancel_btn.TabIndex = 32
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'f_Creditnote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 616)
        Me.Name = "f_Creditnote"
        Me.Tag = "<Credit note>"
        Me.Text = "Credit note"
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.DeleteItem_btn)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TotalNet_tb)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TotalVat_tb)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TotalAll_tb)
        Me.Controls.Add(Me.Save_btn)
        Me.Controls.Add(Me.Change_Button)
        Me.Controls.Add(Me.Cancel_btn)
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutCompleteInvoicesViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutCompleteProductsViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditnoteproductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditnoteNr_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountPercent_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountAmount_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Quantity_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CustomersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CustomersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
    Friend WithEvents OutCompleteInvoicesViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Out_CompleteInvoicesViewTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_CompleteInvoicesViewTableAdapter
    Friend WithEvents OutCompleteProductsViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Out_CompleteProductsViewTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_CompleteProductsViewTableAdapter
    Friend WithEvents CreditnoteproductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Creditnote_productsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Creditnote_productsTableAdapter
    Friend WithEvents CreditnotesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CreditnotesTableAdapter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Customer_combo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CreditnoteDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CreditnoteNr_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents IsTaxFree_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DiscountPercent_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DiscountAmount_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents UseRemark_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Remark_tb As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents OutInvoice_combo As System.Windows.Forms.ComboBox
    Friend WithEvents InvLine_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvLine_code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvLine_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvLine_quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvLine_price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvLine_tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvLine_remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Quantity_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents AddItem_btn As System.Windows.Forms.Button
    Friend WithEvents theId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents theName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents net_price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DeleteItem_btn As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TotalNet_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TotalVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TotalAll_tb As System.Windows.Forms.TextBox
    Friend WithEvents Save_btn As System.Windows.Forms.Button
    Friend WithEvents Change_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
End Class
