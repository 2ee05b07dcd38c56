<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_NewSelectOutProduct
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
        Me.ProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter
        Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
        Me.StockOutViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StockOutViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.StockOutViewTableAdapter
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.stockId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.serial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AvailableQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.Search_tb = New System.Windows.Forms.TextBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.theName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Quantity_nud = New System.Windows.Forms.NumericUpDown
        Me.NetPriceLabel = New System.Windows.Forms.Label
        Me.NetPrice_nud = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Tax_nud = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Comment_tb = New System.Windows.Forms.TextBox
        Me.Add_btn = New System.Windows.Forms.Button
        Me.Selected_lb = New System.Windows.Forms.ListBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockOutViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Quantity_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NetPrice_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tax_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ProductsBindingSource
        '
        Me.ProductsBindingSource.DataMember = "Products"
        Me.ProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'ProductsTableAdapter
        '
        Me.ProductsTableAdapter.ClearBeforeFill = True
        '
        'CurrenciesTableAdapter
        '
        Me.CurrenciesTableAdapter.ClearBeforeFill = True
        '
        'StockOutViewBindingSource
        '
        Me.StockOutViewBindingSource.DataMember = "StockOutView"
        Me.StockOutViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'StockOutViewTableAdapter
        '
        Me.StockOutViewTableAdapter.ClearBeforeFill = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.stockId, Me.serial, Me.AvailableQuantity, Me.remark})
        Me.DataGridView2.DataSource = Me.StockOutViewBindingSource
        Me.DataGridView2.Location = New System.Drawing.Point(12, 270)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(470, 150)
        Me.DataGridView2.TabIndex = 7
        '
        'stockId
        '
        Me.stockId.DataPropertyName = "id"
        Me.stockId.HeaderText = "Stock nr"
        Me.stockId.Name = "stockId"
        Me.stockId.ReadOnly = True
        '
        'serial
        '
        Me.serial.DataPropertyName = "serial"
        Me.serial.HeaderText = "Serial"
        Me.serial.Name = "serial"
        Me.serial.ReadOnly = True
        '
        'AvailableQuantity
        '
        Me.AvailableQuantity.DataPropertyName = "AvailableQuantity"
        Me.AvailableQuantity.HeaderText = "Available"
        Me.AvailableQuantity.Name = "AvailableQuantity"
        Me.AvailableQuantity.ReadOnly = True
        '
        'remark
        '
        Me.remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.remark.DataPropertyName = "remark"
        Me.remark.HeaderText = "Remark"
        Me.remark.Name = "remark"
        Me.remark.ReadOnly = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<Search>"
        Me.Label1.Text = "Search"
        '
        'Search_tb
        '
        Me.Search_tb.Location = New System.Drawing.Point(90, 12)
        Me.Search_tb.Name = "Search_tb"
        Me.Search_tb.Size = New System.Drawing.Size(250, 20)
        Me.Search_tb.TabIndex = 1
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.code, Me.theName, Me.description})
        Me.DataGridView1.DataSource = Me.ProductsBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(12, 40)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(470, 220)
        Me.DataGridView1.TabIndex = 2
        '
        'code
        '
        Me.code.DataPropertyName = "code"
        Me.code.HeaderText = "Code"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        '
        'theName
        '
        Me.theName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.theName.DataPropertyName = "name"
        Me.theName.HeaderText = "Name"
        Me.theName.Name = "theName"
        Me.theName.ReadOnly = True
        '
        'description
        '
        Me.description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.description.DataPropertyName = "description"
        Me.description.HeaderText = "Description"
        Me.description.Name = "description"
        Me.description.ReadOnly = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Quantity_nud)
        Me.GroupBox1.Controls.Add(Me.NetPriceLabel)
        Me.GroupBox1.Controls.Add(Me.NetPrice_nud)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Tax_nud)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Comment_tb)
        Me.GroupBox1.Controls.Add(Me.Add_btn)
        Me.GroupBox1.Location = New System.Drawing.Point(492, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 212)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Selected product>"
        Me.GroupBox1.Text = "Selected product"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Tag = "<Quantity>"
        Me.Label2.Text = "Quantity"
        '
        'Quantity_nud
        '
        Me.Quantity_nud.DecimalPlaces = 2
        Me.Quantity_nud.Location = New System.Drawing.Point(110, 22)
        Me.Quantity_nud.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.Quantity_nud.Name = "Quantity_nud"
        Me.Quantity_nud.Size = New System.Drawing.Size(140, 20)
        Me.Quantity_nud.TabIndex = 1
        Me.Quantity_nud.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NetPriceLabel
        '
        Me.NetPriceLabel.AutoSize = True
        Me.NetPriceLabel.Location = New System.Drawing.Point(8, 52)
        Me.NetPriceLabel.Name = "NetPriceLabel"
        Me.NetPriceLabel.Size = New System.Drawing.Size(68, 13)
        Me.NetPriceLabel.TabIndex = 2
        Me.NetPriceLabel.Tag = "<Net out price>"
        Me.NetPriceLabel.Text = "Net out price"
        '
        'NetPrice_nud
        '
        Me.NetPrice_nud.DecimalPlaces = 4
        Me.NetPrice_nud.Location = New System.Drawing.Point(110, 50)
        Me.NetPrice_nud.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.NetPrice_nud.Minimum = New Decimal(New Integer() {100000000, 0, 0, -2147483648})
        Me.NetPrice_nud.Name = "NetPrice_nud"
        Me.NetPrice_nud.Size = New System.Drawing.Size(140, 20)
        Me.NetPrice_nud.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Tag = "<Tax rate>"
        Me.Label3.Text = "Tax rate"
        '
        'Tax_nud
        '
        Me.Tax_nud.DecimalPlaces = 2
        Me.Tax_nud.Location = New System.Drawing.Point(110, 78)
        Me.Tax_nud.Name = "Tax_nud"
        Me.Tax_nud.Size = New System.Drawing.Size(140, 20)
        Me.Tax_nud.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Tag = "<Comment>"
        Me.Label4.Text = "Comment"
        '
        'Comment_tb
        '
        Me.Comment_tb.Location = New System.Drawing.Point(110, 106)
        Me.Comment_tb.Multiline = True
        Me.Comment_tb.Name = "Comment_tb"
        Me.Comment_tb.Size = New System.Drawing.Size(140, 60)
        Me.Comment_tb.TabIndex = 9
        '
        'Add_btn
        '
        Me.Add_btn.Location = New System.Drawing.Point(110, 176)
        Me.Add_btn.Name = "Add_btn"
        Me.Add_btn.Size = New System.Drawing.Size(140, 26)
        Me.Add_btn.TabIndex = 10
        Me.Add_btn.Tag = "<Add>"
        Me.Add_btn.Text = "Add"
        Me.Add_btn.UseVisualStyleBackColor = True
        '
        'Selected_lb
        '
        Me.Selected_lb.FormattingEnabled = True
        Me.Selected_lb.Location = New System.Drawing.Point(492, 262)
        Me.Selected_lb.Name = "Selected_lb"
        Me.Selected_lb.Size = New System.Drawing.Size(260, 160)
        Me.Selected_lb.TabIndex = 4
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(596, 434)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 26)
        Me.OK_Button.TabIndex = 5
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(677, 434)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 26)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Tag = "<Cancel>"
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'f_NewSelectOutProduct
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(764, 472)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Search_tb)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Selected_lb)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "f_NewSelectOutProduct"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "<Select items>"
        Me.Text = "Select items"
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StockOutViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Quantity_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NetPrice_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tax_nud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents ProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter
    Friend WithEvents CurrenciesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
    Friend WithEvents StockOutViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StockOutViewTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.StockOutViewTableAdapter
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents stockId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents serial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AvailableQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Search_tb As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents theName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Quantity_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents NetPriceLabel As System.Windows.Forms.Label
    Friend WithEvents NetPrice_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Tax_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Comment_tb As System.Windows.Forms.TextBox
    Friend WithEvents Add_btn As System.Windows.Forms.Button
    Friend WithEvents Selected_lb As System.Windows.Forms.ListBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
