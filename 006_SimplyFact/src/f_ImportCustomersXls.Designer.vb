<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_ImportCustomersXls
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_ImportCustomersXls))
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Select_btn = New System.Windows.Forms.Button
        Me.BULocationTextBox = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Import_Button = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Preview_gb = New System.Windows.Forms.GroupBox
        Me.SaveCust_btn = New System.Windows.Forms.Button
        Me.Cancel_btn = New System.Windows.Forms.Button
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cb_banks = New System.Windows.Forms.ComboBox
        Me.BanksBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lbl_bank = New System.Windows.Forms.Label
        Me.cb_payments = New System.Windows.Forms.ComboBox
        Me.PaymentTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lbl_payment_method = New System.Windows.Forms.Label
        Me.BanksTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.BanksTableAdapter
        Me.PaymentTypesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter
        Me.Label6 = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Preview_gb.SuspendLayout()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.BanksBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(379, 23)
        Me.Label3.TabIndex = 113
        Me.Label3.Tag = "<Import customers from an excel sheet>"
        Me.Label3.Text = "Import customers from an excel sheet"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(379, 23)
        Me.Label1.TabIndex = 114
        Me.Label1.Tag = "<Important:>"
        Me.Label1.Text = "Important: "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(379, 23)
        Me.Label2.TabIndex = 115
        Me.Label2.Tag = "<Excel columns should be as followed:>"
        Me.Label2.Text = "Excel columns should be as followed:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(37, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(680, 23)
        Me.Label4.TabIndex = 116
        Me.Label4.Tag = "<STREET | NR | ZIP | CITY | NAME>"
        Me.Label4.Text = "STREET | NR | ZIP | CITY | NAME"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Select_btn
        '
        Me.Select_btn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Select_btn.Location = New System.Drawing.Point(442, 151)
        Me.Select_btn.Name = "Select_btn"
        Me.Select_btn.Size = New System.Drawing.Size(110, 23)
        Me.Select_btn.TabIndex = 121
        Me.Select_btn.Tag = "<Select>"
        Me.Select_btn.Text = "Select"
        Me.Select_btn.UseVisualStyleBackColor = True
        '
        'BULocationTextBox
        '
        Me.BULocationTextBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BULocationTextBox.Location = New System.Drawing.Point(15, 151)
        Me.BULocationTextBox.Name = "BULocationTextBox"
        Me.BULocationTextBox.ReadOnly = True
        Me.BULocationTextBox.Size = New System.Drawing.Size(421, 22)
        Me.BULocationTextBox.TabIndex = 120
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(174, 16)
        Me.Label5.TabIndex = 119
        Me.Label5.Tag = "<Select the file to be imported>"
        Me.Label5.Text = "Select the file to be imported"
        '
        'Import_Button
        '
        Me.Import_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Import_Button.Location = New System.Drawing.Point(558, 151)
        Me.Import_Button.Name = "Import_Button"
        Me.Import_Button.Size = New System.Drawing.Size(93, 23)
        Me.Import_Button.TabIndex = 0
        Me.Import_Button.Tag = "<Import>"
        Me.Import_Button.Text = "Import"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "Customers1"
        Me.OpenFileDialog1.Filter = "Excel file (.xls)|*.xls"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(6, 19)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(690, 176)
        Me.DataGridView1.TabIndex = 122
        '
        'Preview_gb
        '
        Me.Preview_gb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Preview_gb.Controls.Add(Me.DataGridView1)
        Me.Preview_gb.Location = New System.Drawing.Point(15, 263)
        Me.Preview_gb.Name = "Preview_gb"
        Me.Preview_gb.Size = New System.Drawing.Size(702, 201)
        Me.Preview_gb.TabIndex = 123
        Me.Preview_gb.TabStop = False
        Me.Preview_gb.Text = "Preview"
        '
        'SaveCust_btn
        '
        Me.SaveCust_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveCust_btn.Enabled = False
        Me.SaveCust_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveCust_btn.Location = New System.Drawing.Point(508, 470)
        Me.SaveCust_btn.Name = "SaveCust_btn"
        Me.SaveCust_btn.Size = New System.Drawing.Size(209, 23)
        Me.SaveCust_btn.TabIndex = 124
        Me.SaveCust_btn.Tag = "<Save new customers>"
        Me.SaveCust_btn.Text = "Save new customers"
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_btn.Location = New System.Drawing.Point(15, 470)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(93, 23)
        Me.Cancel_btn.TabIndex = 125
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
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
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cb_banks)
        Me.GroupBox1.Controls.Add(Me.lbl_bank)
        Me.GroupBox1.Controls.Add(Me.cb_payments)
        Me.GroupBox1.Controls.Add(Me.lbl_payment_method)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 180)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(702, 77)
        Me.GroupBox1.TabIndex = 126
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Defaults>"
        Me.GroupBox1.Text = "Defaults"
        '
        'cb_banks
        '
        Me.cb_banks.DataSource = Me.BanksBindingSource
        Me.cb_banks.DisplayMember = "name"
        Me.cb_banks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_banks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_banks.FormattingEnabled = True
        Me.cb_banks.Location = New System.Drawing.Point(190, 42)
        Me.cb_banks.Name = "cb_banks"
        Me.cb_banks.Size = New System.Drawing.Size(440, 24)
        Me.cb_banks.TabIndex = 99
        Me.cb_banks.ValueMember = "id"
        '
        'BanksBindingSource
        '
        Me.BanksBindingSource.DataMember = "Banks"
        Me.BanksBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'lbl_bank
        '
        Me.lbl_bank.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bank.Location = New System.Drawing.Point(13, 43)
        Me.lbl_bank.Name = "lbl_bank"
        Me.lbl_bank.Size = New System.Drawing.Size(98, 23)
        Me.lbl_bank.TabIndex = 98
        Me.lbl_bank.Tag = "<Bank>"
        Me.lbl_bank.Text = "Bank"
        Me.lbl_bank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cb_payments
        '
        Me.cb_payments.DataSource = Me.PaymentTypesBindingSource
        Me.cb_payments.DisplayMember = "name"
        Me.cb_payments.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_payments.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_payments.FormattingEnabled = True
        Me.cb_payments.Location = New System.Drawing.Point(190, 16)
        Me.cb_payments.Name = "cb_payments"
        Me.cb_payments.Size = New System.Drawing.Size(440, 24)
        Me.cb_payments.TabIndex = 97
        Me.cb_payments.ValueMember = "id"
        '
        'PaymentTypesBindingSource
        '
        Me.PaymentTypesBindingSource.DataMember = "PaymentTypes"
        Me.PaymentTypesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'lbl_payment_method
        '
        Me.lbl_payment_method.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_payment_method.Location = New System.Drawing.Point(13, 16)
        Me.lbl_payment_method.Name = "lbl_payment_method"
        Me.lbl_payment_method.Size = New System.Drawing.Size(158, 23)
        Me.lbl_payment_method.TabIndex = 96
        Me.lbl_payment_method.Tag = "<Payment method>"
        Me.lbl_payment_method.Text = "Payment method"
        Me.lbl_payment_method.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BanksTableAdapter
        '
        Me.BanksTableAdapter.ClearBeforeFill = True
        '
        'PaymentTypesTableAdapter
        '
        Me.PaymentTypesTableAdapter.ClearBeforeFill = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(377, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(340, 23)
        Me.Label6.TabIndex = 127
        Me.Label6.Tag = "<Optional: REMARK (column5 [column6])>"
        Me.Label6.Text = "Optional: REMARK (column5 [column6])"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 507)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(729, 22)
        Me.StatusStrip1.TabIndex = 128
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        Me.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ToolStripProgressBar1.Tag = "<ignore>"
        '
        'f_ImportCustomersXls
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(729, 529)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Controls.Add(Me.SaveCust_btn)
        Me.Controls.Add(Me.Preview_gb)
        Me.Controls.Add(Me.Import_Button)
        Me.Controls.Add(Me.Select_btn)
        Me.Controls.Add(Me.BULocationTextBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_ImportCustomersXls"
        Me.ShowInTaskbar = False
        Me.Tag = "<Import customer excel file>"
        Me.Text = "Import customer excel file"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Preview_gb.ResumeLayout(False)
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.BanksBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Select_btn As System.Windows.Forms.Button
    Friend WithEvents BULocationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Import_Button As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Preview_gb As System.Windows.Forms.GroupBox
    Friend WithEvents SaveCust_btn As System.Windows.Forms.Button
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CustomersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CustomersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cb_payments As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_payment_method As System.Windows.Forms.Label
    Friend WithEvents BanksBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BanksTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.BanksTableAdapter
    Friend WithEvents PaymentTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PaymentTypesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter
    Friend WithEvents cb_banks As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_bank As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar

End Class
