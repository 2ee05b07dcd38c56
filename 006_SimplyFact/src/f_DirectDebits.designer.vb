<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_DirectDebits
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Creditnr_combo = New System.Windows.Forms.ComboBox
        Me.CreditnrsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.Creditnr_txt = New System.Windows.Forms.Label
        Me.Add_btn = New System.Windows.Forms.Button
        Me.DebitKey_tb = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.DebitCode_tb = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CustomerCode_tb = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.StartDate_dtp = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_Supplier = New System.Windows.Forms.Label
        Me.Customer_combo = New System.Windows.Forms.ComboBox
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.PaymentType_combo = New System.Windows.Forms.ComboBox
        Me.PaymentTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label11 = New System.Windows.Forms.Label
        Me.LinkDd_btn = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Change_creditnr_combo = New System.Windows.Forms.ComboBox
        Me.CreditnrsBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label12 = New System.Windows.Forms.Label
        Me.Delete_Btn = New System.Windows.Forms.Button
        Me.Change_btn = New System.Windows.Forms.Button
        Me.Change_DebitKey_tb = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Change_DebitCode_tb = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Change_CustomerCode_tb = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Change_StartDate_dtp = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Change_Customer_combo = New System.Windows.Forms.ComboBox
        Me.CustomersBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.DirectDebitsCompleteViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
        Me.DirectdebitsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DirectdebitsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.directdebitsTableAdapter
        Me.DirectDebits_CompleteViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.DirectDebits_CompleteViewTableAdapter
        Me.PaymentTypesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter
        Me.SubscriptionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SubscriptionsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionsTableAdapter
        Me.CreditnrsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CreditnrsTableAdapter
        Me.theId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customername = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.startdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.debitnr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.debitkey = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.creditnr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.creditnumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        CType(Me.CreditnrsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.CreditnrsBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DirectDebitsCompleteViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DirectdebitsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubscriptionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 17)
        Me.Label1.TabIndex = 43
        Me.Label1.Tag = "<Current direct debits>"
        Me.Label1.Text = "Current direct debits"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Creditnr_combo)
        Me.GroupBox1.Controls.Add(Me.Creditnr_txt)
        Me.GroupBox1.Controls.Add(Me.Add_btn)
        Me.GroupBox1.Controls.Add(Me.DebitKey_tb)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.DebitCode_tb)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CustomerCode_tb)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.StartDate_dtp)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lbl_Supplier)
        Me.GroupBox1.Controls.Add(Me.Customer_combo)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(890, 151)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Create a new direct debit>"
        Me.GroupBox1.Text = "Create a new direct debit"
        '
        'Creditnr_combo
        '
        Me.Creditnr_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Creditnr_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Creditnr_combo.DataSource = Me.CreditnrsBindingSource
        Me.Creditnr_combo.DisplayMember = "creditnr"
        Me.Creditnr_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Creditnr_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Creditnr_combo.FormattingEnabled = True
        Me.Creditnr_combo.Location = New System.Drawing.Point(624, 77)
        Me.Creditnr_combo.Name = "Creditnr_combo"
        Me.Creditnr_combo.Size = New System.Drawing.Size(260, 24)
        Me.Creditnr_combo.TabIndex = 52
        Me.Creditnr_combo.ValueMember = "id"
        '
        'CreditnrsBindingSource
        '
        Me.CreditnrsBindingSource.DataMember = "Creditnrs"
        Me.CreditnrsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Creditnr_txt
        '
        Me.Creditnr_txt.AutoSize = True
        Me.Creditnr_txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Creditnr_txt.Location = New System.Drawing.Point(477, 80)
        Me.Creditnr_txt.Name = "Creditnr_txt"
        Me.Creditnr_txt.Size = New System.Drawing.Size(62, 17)
        Me.Creditnr_txt.TabIndex = 49
        Me.Creditnr_txt.Tag = "<Credit nr>"
        Me.Creditnr_txt.Text = "Credit nr"
        '
        'Add_btn
        '
        Me.Add_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Add_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add_btn.Image = My.Resources.Resources.OKShield
        Me.Add_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Add_btn.Location = New System.Drawing.Point(734, 111)
        Me.Add_btn.Name = "Add_btn"
        Me.Add_btn.Size = New System.Drawing.Size(150, 31)
        Me.Add_btn.TabIndex = 48
        Me.Add_btn.Tag = "<Add>"
        Me.Add_btn.Text = "Add"
        Me.Add_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Add_btn.UseVisualStyleBackColor = True
        '
        'DebitKey_tb
        '
        Me.DebitKey_tb.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DebitKey_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DebitKey_tb.Location = New System.Drawing.Point(624, 19)
        Me.DebitKey_tb.MaxLength = 10
        Me.DebitKey_tb.Name = "DebitKey_tb"
        Me.DebitKey_tb.Size = New System.Drawing.Size(132, 23)
        Me.DebitKey_tb.TabIndex = 29
        Me.DebitKey_tb.Tag = "<ignore>"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(477, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 17)
        Me.Label4.TabIndex = 28
        Me.Label4.Tag = "<Debit key>"
        Me.Label4.Text = "Debit key"
        '
        'DebitCode_tb
        '
        Me.DebitCode_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DebitCode_tb.Location = New System.Drawing.Point(624, 48)
        Me.DebitCode_tb.MaxLength = 50
        Me.DebitCode_tb.Name = "DebitCode_tb"
        Me.DebitCode_tb.Size = New System.Drawing.Size(260, 23)
        Me.DebitCode_tb.TabIndex = 27
        Me.DebitCode_tb.Tag = "<ignore>"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(477, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 17)
        Me.Label3.TabIndex = 26
        Me.Label3.Tag = "<Debit code>"
        Me.Label3.Text = "Debit code"
        '
        'CustomerCode_tb
        '
        Me.CustomerCode_tb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CustomerCode_tb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CustomerCode_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerCode_tb.Location = New System.Drawing.Point(188, 51)
        Me.CustomerCode_tb.Name = "CustomerCode_tb"
        Me.CustomerCode_tb.Size = New System.Drawing.Size(260, 23)
        Me.CustomerCode_tb.TabIndex = 25
        Me.CustomerCode_tb.Tag = "<ignore>"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(31, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 13)
        Me.Label14.TabIndex = 24
        Me.Label14.Tag = "<or>"
        Me.Label14.Text = "or"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(116, 17)
        Me.Label13.TabIndex = 23
        Me.Label13.Tag = "<Customer code>"
        Me.Label13.Text = "Customer code"
        '
        'StartDate_dtp
        '
        Me.StartDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDate_dtp.Location = New System.Drawing.Point(188, 80)
        Me.StartDate_dtp.Name = "StartDate_dtp"
        Me.StartDate_dtp.Size = New System.Drawing.Size(260, 23)
        Me.StartDate_dtp.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 17)
        Me.Label2.TabIndex = 19
        Me.Label2.Tag = "<Startdate>"
        Me.Label2.Text = "Startdate"
        '
        'lbl_Supplier
        '
        Me.lbl_Supplier.AutoSize = True
        Me.lbl_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Supplier.Location = New System.Drawing.Point(12, 22)
        Me.lbl_Supplier.Name = "lbl_Supplier"
        Me.lbl_Supplier.Size = New System.Drawing.Size(124, 17)
        Me.lbl_Supplier.TabIndex = 18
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
        Me.Customer_combo.Location = New System.Drawing.Point(188, 19)
        Me.Customer_combo.Name = "Customer_combo"
        Me.Customer_combo.Size = New System.Drawing.Size(260, 24)
        Me.Customer_combo.TabIndex = 17
        Me.Customer_combo.ValueMember = "id"
        '
        'CustomersBindingSource
        '
        Me.CustomersBindingSource.DataMember = "Customers"
        Me.CustomersBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 187)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(890, 441)
        Me.GroupBox2.TabIndex = 45
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Current direct debits>"
        Me.GroupBox2.Text = "Current direct debits"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.PaymentType_combo)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.LinkDd_btn)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 225)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(877, 55)
        Me.GroupBox4.TabIndex = 46
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = "<Link existing subscriptions>"
        Me.GroupBox4.Text = "Link existing subscriptions"
        '
        'PaymentType_combo
        '
        Me.PaymentType_combo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PaymentType_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PaymentType_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PaymentType_combo.DataSource = Me.PaymentTypesBindingSource
        Me.PaymentType_combo.DisplayMember = "name"
        Me.PaymentType_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PaymentType_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaymentType_combo.FormattingEnabled = True
        Me.PaymentType_combo.Location = New System.Drawing.Point(421, 20)
        Me.PaymentType_combo.Name = "PaymentType_combo"
        Me.PaymentType_combo.Size = New System.Drawing.Size(294, 24)
        Me.PaymentType_combo.TabIndex = 51
        Me.PaymentType_combo.ValueMember = "id"
        '
        'PaymentTypesBindingSource
        '
        Me.PaymentTypesBindingSource.DataMember = "PaymentTypes"
        Me.PaymentTypesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(409, 17)
        Me.Label11.TabIndex = 50
        Me.Label11.Tag = "<Link to all existing subscriptions where payment type = >"
        Me.Label11.Text = "Link to all existing subscriptions where payment type = "
        '
        'LinkDd_btn
        '
        Me.LinkDd_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkDd_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkDd_btn.Image = My.Resources.Resources._0166
        Me.LinkDd_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkDd_btn.Location = New System.Drawing.Point(721, 16)
        Me.LinkDd_btn.Name = "LinkDd_btn"
        Me.LinkDd_btn.Size = New System.Drawing.Size(150, 31)
        Me.LinkDd_btn.TabIndex = 49
        Me.LinkDd_btn.Tag = "<Link>"
        Me.LinkDd_btn.Text = "Link"
        Me.LinkDd_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LinkDd_btn.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Change_creditnr_combo)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Delete_Btn)
        Me.GroupBox3.Controls.Add(Me.Change_btn)
        Me.GroupBox3.Controls.Add(Me.Change_DebitKey_tb)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Change_DebitCode_tb)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Change_CustomerCode_tb)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Change_StartDate_dtp)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Change_Customer_combo)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(7, 278)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(878, 146)
        Me.GroupBox3.TabIndex = 45
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "<Change direct debit>"
        Me.GroupBox3.Text = "Change direct debit"
        '
        'Change_creditnr_combo
        '
        Me.Change_creditnr_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Change_creditnr_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Change_creditnr_combo.DataSource = Me.CreditnrsBindingSource1
        Me.Change_creditnr_combo.DisplayMember = "creditnr"
        Me.Change_creditnr_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Change_creditnr_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change_creditnr_combo.FormattingEnabled = True
        Me.Change_creditnr_combo.Location = New System.Drawing.Point(605, 77)
        Me.Change_creditnr_combo.Name = "Change_creditnr_combo"
        Me.Change_creditnr_combo.Size = New System.Drawing.Size(260, 24)
        Me.Change_creditnr_combo.TabIndex = 54
        Me.Change_creditnr_combo.ValueMember = "id"
        '
        'CreditnrsBindingSource1
        '
        Me.CreditnrsBindingSource1.DataMember = "Creditnrs"
        Me.CreditnrsBindingSource1.DataSource = Me.SimplyfactDBDataSet
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(478, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 17)
        Me.Label12.TabIndex = 53
        Me.Label12.Tag = "<Credit nr>"
        Me.Label12.Text = "Credit nr"
        '
        'Delete_Btn
        '
        Me.Delete_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Delete_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Delete_Btn.Image = My.Resources.Resources.ErrorCircle
        Me.Delete_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Delete_Btn.Location = New System.Drawing.Point(8, 109)
        Me.Delete_Btn.Name = "Delete_Btn"
        Me.Delete_Btn.Size = New System.Drawing.Size(150, 31)
        Me.Delete_Btn.TabIndex = 49
        Me.Delete_Btn.Tag = "<Delete>"
        Me.Delete_Btn.Text = "Delete"
        Me.Delete_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Delete_Btn.UseVisualStyleBackColor = True
        '
        'Change_btn
        '
        Me.Change_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Change_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change_btn.Image = My.Resources.Resources.APP11V
        Me.Change_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Change_btn.Location = New System.Drawing.Point(714, 109)
        Me.Change_btn.Name = "Change_btn"
        Me.Change_btn.Size = New System.Drawing.Size(150, 31)
        Me.Change_btn.TabIndex = 48
        Me.Change_btn.Tag = "<Change>"
        Me.Change_btn.Text = "Change"
        Me.Change_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Change_btn.UseVisualStyleBackColor = True
        '
        'Change_DebitKey_tb
        '
        Me.Change_DebitKey_tb.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Change_DebitKey_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change_DebitKey_tb.Location = New System.Drawing.Point(605, 19)
        Me.Change_DebitKey_tb.MaxLength = 10
        Me.Change_DebitKey_tb.Name = "Change_DebitKey_tb"
        Me.Change_DebitKey_tb.Size = New System.Drawing.Size(132, 23)
        Me.Change_DebitKey_tb.TabIndex = 29
        Me.Change_DebitKey_tb.Tag = "<ignore>"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(478, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 17)
        Me.Label5.TabIndex = 28
        Me.Label5.Tag = "<Debit key>"
        Me.Label5.Text = "Debit key"
        '
        'Change_DebitCode_tb
        '
        Me.Change_DebitCode_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change_DebitCode_tb.Location = New System.Drawing.Point(605, 48)
        Me.Change_DebitCode_tb.MaxLength = 50
        Me.Change_DebitCode_tb.Name = "Change_DebitCode_tb"
        Me.Change_DebitCode_tb.Size = New System.Drawing.Size(260, 23)
        Me.Change_DebitCode_tb.TabIndex = 27
        Me.Change_DebitCode_tb.Tag = "<ignore>"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(478, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 17)
        Me.Label6.TabIndex = 26
        Me.Label6.Tag = "<Debit code>"
        Me.Label6.Text = "Debit code"
        '
        'Change_CustomerCode_tb
        '
        Me.Change_CustomerCode_tb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Change_CustomerCode_tb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.Change_CustomerCode_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change_CustomerCode_tb.Location = New System.Drawing.Point(188, 51)
        Me.Change_CustomerCode_tb.Name = "Change_CustomerCode_tb"
        Me.Change_CustomerCode_tb.Size = New System.Drawing.Size(260, 23)
        Me.Change_CustomerCode_tb.TabIndex = 25
        Me.Change_CustomerCode_tb.Tag = "<ignore>"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(31, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 13)
        Me.Label7.TabIndex = 24
        Me.Label7.Tag = "<or>"
        Me.Label7.Text = "or"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(116, 17)
        Me.Label8.TabIndex = 23
        Me.Label8.Tag = "<Customer code>"
        Me.Label8.Text = "Customer code"
        '
        'Change_StartDate_dtp
        '
        Me.Change_StartDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change_StartDate_dtp.Location = New System.Drawing.Point(188, 80)
        Me.Change_StartDate_dtp.Name = "Change_StartDate_dtp"
        Me.Change_StartDate_dtp.Size = New System.Drawing.Size(260, 23)
        Me.Change_StartDate_dtp.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 17)
        Me.Label9.TabIndex = 19
        Me.Label9.Tag = "<Startdate>"
        Me.Label9.Text = "Startdate"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(124, 17)
        Me.Label10.TabIndex = 18
        Me.Label10.Tag = "<Select customer>"
        Me.Label10.Text = "Select customer"
        '
        'Change_Customer_combo
        '
        Me.Change_Customer_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Change_Customer_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Change_Customer_combo.DataSource = Me.CustomersBindingSource1
        Me.Change_Customer_combo.DisplayMember = "name"
        Me.Change_Customer_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Change_Customer_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change_Customer_combo.FormattingEnabled = True
        Me.Change_Customer_combo.Location = New System.Drawing.Point(188, 19)
        Me.Change_Customer_combo.Name = "Change_Customer_combo"
        Me.Change_Customer_combo.Size = New System.Drawing.Size(260, 24)
        Me.Change_Customer_combo.TabIndex = 17
        Me.Change_Customer_combo.ValueMember = "id"
        '
        'CustomersBindingSource1
        '
        Me.CustomersBindingSource1.DataMember = "Customers"
        Me.CustomersBindingSource1.DataSource = Me.SimplyfactDBDataSet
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.theId, Me.code, Me.customername, Me.startdate, Me.debitnr, Me.debitkey, Me.customer, Me.creditnr, Me.creditnumber})
        Me.DataGridView1.DataSource = Me.DirectDebitsCompleteViewBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(7, 20)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(877, 199)
        Me.DataGridView1.TabIndex = 0
        '
        'DirectDebitsCompleteViewBindingSource
        '
        Me.DirectDebitsCompleteViewBindingSource.DataMember = "DirectDebits_CompleteView"
        Me.DirectDebitsCompleteViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'CustomersTableAdapter
        '
        Me.CustomersTableAdapter.ClearBeforeFill = True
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
        'DirectDebits_CompleteViewTableAdapter
        '
        Me.DirectDebits_CompleteViewTableAdapter.ClearBeforeFill = True
        '
        'PaymentTypesTableAdapter
        '
        Me.PaymentTypesTableAdapter.ClearBeforeFill = True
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
        'CreditnrsTableAdapter
        '
        Me.CreditnrsTableAdapter.ClearBeforeFill = True
        '
        'theId
        '
        Me.theId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.theId.DataPropertyName = "id"
        Me.theId.FillWeight = 20.0!
        Me.theId.HeaderText = "Id"
        Me.theId.Name = "theId"
        Me.theId.ReadOnly = True
        '
        'code
        '
        Me.code.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.code.DataPropertyName = "code"
        Me.code.FillWeight = 50.0!
        Me.code.HeaderText = "Customer code"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        '
        'customername
        '
        Me.customername.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.customername.DataPropertyName = "name"
        Me.customername.HeaderText = "Customer"
        Me.customername.Name = "customername"
        Me.customername.ReadOnly = True
        '
        'startdate
        '
        Me.startdate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.startdate.DataPropertyName = "startdate"
        Me.startdate.FillWeight = 60.0!
        Me.startdate.HeaderText = "Startdate"
        Me.startdate.Name = "startdate"
        Me.startdate.ReadOnly = True
        '
        'debitnr
        '
        Me.debitnr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.debitnr.DataPropertyName = "debitnr"
        Me.debitnr.HeaderText = "Debit code"
        Me.debitnr.Name = "debitnr"
        Me.debitnr.ReadOnly = True
        '
        'debitkey
        '
        Me.debitkey.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.debitkey.DataPropertyName = "debitkey"
        Me.debitkey.FillWeight = 50.0!
        Me.debitkey.HeaderText = "Key"
        Me.debitkey.Name = "debitkey"
        Me.debitkey.ReadOnly = True
        '
        'customer
        '
        Me.customer.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.customer.DataPropertyName = "customer"
        Me.customer.HeaderText = "customer"
        Me.customer.Name = "customer"
        Me.customer.ReadOnly = True
        Me.customer.Visible = False
        '
        'creditnr
        '
        Me.creditnr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.creditnr.DataPropertyName = "creditnr"
        Me.creditnr.FillWeight = 60.0!
        Me.creditnr.HeaderText = "Credit nr id"
        Me.creditnr.Name = "creditnr"
        Me.creditnr.ReadOnly = True
        Me.creditnr.Visible = False
        '
        'creditnumber
        '
        Me.creditnumber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.creditnumber.DataPropertyName = "creditnumber"
        Me.creditnumber.HeaderText = "Credit nr"
        Me.creditnumber.Name = "creditnumber"
        Me.creditnumber.ReadOnly = True
        '
        'f_DirectDebits
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(915, 637)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "f_DirectDebits"
        Me.Tag = "<Direct debits>"
        Me.Text = "Direct debits"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.CreditnrsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.CreditnrsBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DirectDebitsCompleteViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DirectdebitsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubscriptionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CustomerCode_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents StartDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Supplier As System.Windows.Forms.Label
    Friend WithEvents Customer_combo As System.Windows.Forms.ComboBox
    Friend WithEvents DebitKey_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DebitCode_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Add_btn As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Change_btn As System.Windows.Forms.Button
    Friend WithEvents Change_DebitKey_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Change_DebitCode_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Change_CustomerCode_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Change_StartDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Change_Customer_combo As System.Windows.Forms.ComboBox
    Friend WithEvents Delete_Btn As System.Windows.Forms.Button
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CustomersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CustomersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
    Friend WithEvents DirectdebitsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DirectdebitsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.directdebitsTableAdapter
    Friend WithEvents DirectDebitsCompleteViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DirectDebits_CompleteViewTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.DirectDebits_CompleteViewTableAdapter
    Friend WithEvents CustomersBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents LinkDd_btn As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PaymentType_combo As System.Windows.Forms.ComboBox
    Friend WithEvents PaymentTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PaymentTypesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter
    Friend WithEvents SubscriptionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SubscriptionsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionsTableAdapter
    Friend WithEvents Creditnr_combo As System.Windows.Forms.ComboBox
    Friend WithEvents Creditnr_txt As System.Windows.Forms.Label
    Friend WithEvents CreditnrsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CreditnrsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CreditnrsTableAdapter
    Friend WithEvents Change_creditnr_combo As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CreditnrsBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents theId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customername As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents startdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents debitnr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents debitkey As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents creditnr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents creditnumber As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
