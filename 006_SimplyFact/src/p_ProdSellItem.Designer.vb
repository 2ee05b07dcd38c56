<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class p_ProdSellItem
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.nud_out_TaxRate = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.nud_out_PricePerPiece = New System.Windows.Forms.NumericUpDown
        Me.Comment_tb = New System.Windows.Forms.TextBox
        Me.nud_out_TotalPrice = New System.Windows.Forms.NumericUpDown
        Me.out_useEndPrice = New System.Windows.Forms.RadioButton
        Me.out_useNetPrice = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SelProd_quantity = New System.Windows.Forms.NumericUpDown
        Me.SelProd_Ean = New System.Windows.Forms.TextBox
        Me.SelProd_Code = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.SelProd_Name = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.nud_out_TaxRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_out_PricePerPiece, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_out_TotalPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.SelProd_quantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(412, 352)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'nud_out_TaxRate
        '
        Me.nud_out_TaxRate.DecimalPlaces = 2
        Me.nud_out_TaxRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_out_TaxRate.Location = New System.Drawing.Point(462, 198)
        Me.nud_out_TaxRate.Name = "nud_out_TaxRate"
        Me.nud_out_TaxRate.Size = New System.Drawing.Size(70, 23)
        Me.nud_out_TaxRate.TabIndex = 52
        Me.nud_out_TaxRate.Tag = "<ignore>"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(372, 200)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 17)
        Me.Label3.TabIndex = 51
        Me.Label3.Tag = "<Taxrate>"
        Me.Label3.Text = "Taxrate"
        '
        'nud_out_PricePerPiece
        '
        Me.nud_out_PricePerPiece.DecimalPlaces = 4
        Me.nud_out_PricePerPiece.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_out_PricePerPiece.Location = New System.Drawing.Point(189, 198)
        Me.nud_out_PricePerPiece.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.nud_out_PricePerPiece.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.nud_out_PricePerPiece.Name = "nud_out_PricePerPiece"
        Me.nud_out_PricePerPiece.Size = New System.Drawing.Size(89, 23)
        Me.nud_out_PricePerPiece.TabIndex = 50
        Me.nud_out_PricePerPiece.Tag = "<ignore>"
        '
        'Comment_tb
        '
        Me.Comment_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comment_tb.Location = New System.Drawing.Point(7, 261)
        Me.Comment_tb.MaxLength = 255
        Me.Comment_tb.Multiline = True
        Me.Comment_tb.Name = "Comment_tb"
        Me.Comment_tb.Size = New System.Drawing.Size(548, 85)
        Me.Comment_tb.TabIndex = 49
        Me.Comment_tb.Tag = "<Comment>"
        Me.Comment_tb.Text = "<Comment>"
        '
        'nud_out_TotalPrice
        '
        Me.nud_out_TotalPrice.DecimalPlaces = 4
        Me.nud_out_TotalPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_out_TotalPrice.Location = New System.Drawing.Point(189, 227)
        Me.nud_out_TotalPrice.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.nud_out_TotalPrice.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.nud_out_TotalPrice.Name = "nud_out_TotalPrice"
        Me.nud_out_TotalPrice.Size = New System.Drawing.Size(89, 23)
        Me.nud_out_TotalPrice.TabIndex = 54
        Me.nud_out_TotalPrice.Tag = "<ignore>"
        '
        'out_useEndPrice
        '
        Me.out_useEndPrice.AutoSize = True
        Me.out_useEndPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.out_useEndPrice.Location = New System.Drawing.Point(12, 227)
        Me.out_useEndPrice.Name = "out_useEndPrice"
        Me.out_useEndPrice.Size = New System.Drawing.Size(132, 21)
        Me.out_useEndPrice.TabIndex = 57
        Me.out_useEndPrice.Tag = "<End price / piece>"
        Me.out_useEndPrice.Text = "End price / piece"
        Me.out_useEndPrice.UseVisualStyleBackColor = True
        '
        'out_useNetPrice
        '
        Me.out_useNetPrice.AutoSize = True
        Me.out_useNetPrice.Checked = True
        Me.out_useNetPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.out_useNetPrice.Location = New System.Drawing.Point(13, 198)
        Me.out_useNetPrice.Name = "out_useNetPrice"
        Me.out_useNetPrice.Size = New System.Drawing.Size(141, 21)
        Me.out_useNetPrice.TabIndex = 56
        Me.out_useNetPrice.TabStop = True
        Me.out_useNetPrice.Tag = "<Netto price / piece>"
        Me.out_useNetPrice.Text = "Netto price / piece"
        Me.out_useNetPrice.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(538, 200)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 17)
        Me.Label1.TabIndex = 58
        Me.Label1.Tag = "<ignore>"
        Me.Label1.Text = "%"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(363, 17)
        Me.Label2.TabIndex = 59
        Me.Label2.Tag = "<Please provide the details for following selected product:>"
        Me.Label2.Text = "Please provide the details for following selected product:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SelProd_quantity)
        Me.GroupBox1.Controls.Add(Me.SelProd_Ean)
        Me.GroupBox1.Controls.Add(Me.SelProd_Code)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.SelProd_Name)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 38)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(540, 154)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Selected product>"
        Me.GroupBox1.Text = "Selected product"
        '
        'SelProd_quantity
        '
        Me.SelProd_quantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelProd_quantity.Location = New System.Drawing.Point(127, 111)
        Me.SelProd_quantity.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.SelProd_quantity.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.SelProd_quantity.Name = "SelProd_quantity"
        Me.SelProd_quantity.Size = New System.Drawing.Size(89, 23)
        Me.SelProd_quantity.TabIndex = 59
        Me.SelProd_quantity.Tag = "<ignore>"
        Me.SelProd_quantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SelProd_quantity.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SelProd_Ean
        '
        Me.SelProd_Ean.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SelProd_Ean.Enabled = False
        Me.SelProd_Ean.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelProd_Ean.Location = New System.Drawing.Point(127, 81)
        Me.SelProd_Ean.MaxLength = 50
        Me.SelProd_Ean.Name = "SelProd_Ean"
        Me.SelProd_Ean.Size = New System.Drawing.Size(407, 23)
        Me.SelProd_Ean.TabIndex = 58
        '
        'SelProd_Code
        '
        Me.SelProd_Code.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SelProd_Code.Enabled = False
        Me.SelProd_Code.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelProd_Code.Location = New System.Drawing.Point(127, 52)
        Me.SelProd_Code.MaxLength = 50
        Me.SelProd_Code.Name = "SelProd_Code"
        Me.SelProd_Code.Size = New System.Drawing.Size(407, 23)
        Me.SelProd_Code.TabIndex = 57
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(18, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 17)
        Me.Label7.TabIndex = 56
        Me.Label7.Tag = "<EAN>"
        Me.Label7.Text = "EAN"
        '
        'SelProd_Name
        '
        Me.SelProd_Name.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SelProd_Name.Enabled = False
        Me.SelProd_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelProd_Name.Location = New System.Drawing.Point(127, 23)
        Me.SelProd_Name.MaxLength = 50
        Me.SelProd_Name.Name = "SelProd_Name"
        Me.SelProd_Name.Size = New System.Drawing.Size(407, 23)
        Me.SelProd_Name.TabIndex = 55
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(18, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 17)
        Me.Label6.TabIndex = 54
        Me.Label6.Tag = "<Quantity>"
        Me.Label6.Text = "Quantity"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 17)
        Me.Label5.TabIndex = 53
        Me.Label5.Tag = "<Code>"
        Me.Label5.Text = "Code"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 17)
        Me.Label4.TabIndex = 52
        Me.Label4.Tag = "<Name>"
        Me.Label4.Text = "Name"
        '
        'p_ProdSellItem
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(570, 393)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.out_useEndPrice)
        Me.Controls.Add(Me.out_useNetPrice)
        Me.Controls.Add(Me.nud_out_TotalPrice)
        Me.Controls.Add(Me.nud_out_TaxRate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.nud_out_PricePerPiece)
        Me.Controls.Add(Me.Comment_tb)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "p_ProdSellItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "<Product details>"
        Me.Text = "Product details"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.nud_out_TaxRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_out_PricePerPiece, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_out_TotalPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.SelProd_quantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents nud_out_TaxRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nud_out_PricePerPiece As System.Windows.Forms.NumericUpDown
    Friend WithEvents Comment_tb As System.Windows.Forms.TextBox
    Friend WithEvents nud_out_TotalPrice As System.Windows.Forms.NumericUpDown
    Friend WithEvents out_useEndPrice As System.Windows.Forms.RadioButton
    Friend WithEvents out_useNetPrice As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SelProd_Name As System.Windows.Forms.TextBox
    Friend WithEvents SelProd_Ean As System.Windows.Forms.TextBox
    Friend WithEvents SelProd_Code As System.Windows.Forms.TextBox
    Friend WithEvents SelProd_quantity As System.Windows.Forms.NumericUpDown

End Class
