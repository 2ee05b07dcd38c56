<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class p_ProductDetails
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nud_in_TaxRate = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nud_in_PricePerPiece = New System.Windows.Forms.NumericUpDown()
        Me.Comment_tb = New System.Windows.Forms.TextBox()
        Me.UseSerial_cb = New System.Windows.Forms.CheckBox()
        Me.Quantity_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.ProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter()
        Me.CurrenciesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.nud_in_TaxRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_in_PricePerPiece, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Quantity_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(415, 175)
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
        Me.OK_Button.Tag = "<OK>"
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
        Me.Cancel_Button.Tag = "<Cancel>"
        Me.Cancel_Button.Text = "Cancel"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 17)
        Me.Label4.TabIndex = 45
        Me.Label4.Tag = "<Net in price>"
        Me.Label4.Text = "Net in price"
        '
        'nud_in_TaxRate
        '
        Me.nud_in_TaxRate.DecimalPlaces = 2
        Me.nud_in_TaxRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_in_TaxRate.Location = New System.Drawing.Point(491, 46)
        Me.nud_in_TaxRate.Name = "nud_in_TaxRate"
        Me.nud_in_TaxRate.Size = New System.Drawing.Size(70, 23)
        Me.nud_in_TaxRate.TabIndex = 44
        Me.nud_in_TaxRate.Tag = "<ignore>"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(394, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 17)
        Me.Label3.TabIndex = 43
        Me.Label3.Tag = "<Taxrate>"
        Me.Label3.Text = "Taxrate"
        '
        'nud_in_PricePerPiece
        '
        Me.nud_in_PricePerPiece.DecimalPlaces = 4
        Me.nud_in_PricePerPiece.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_in_PricePerPiece.Location = New System.Drawing.Point(191, 46)
        Me.nud_in_PricePerPiece.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.nud_in_PricePerPiece.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.nud_in_PricePerPiece.Name = "nud_in_PricePerPiece"
        Me.nud_in_PricePerPiece.Size = New System.Drawing.Size(89, 23)
        Me.nud_in_PricePerPiece.TabIndex = 42
        Me.nud_in_PricePerPiece.Tag = "<ignore>"
        '
        'Comment_tb
        '
        Me.Comment_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comment_tb.Location = New System.Drawing.Point(13, 73)
        Me.Comment_tb.MaxLength = 255
        Me.Comment_tb.Multiline = True
        Me.Comment_tb.Name = "Comment_tb"
        Me.Comment_tb.Size = New System.Drawing.Size(548, 85)
        Me.Comment_tb.TabIndex = 41
        Me.Comment_tb.Tag = "<Comment>"
        Me.Comment_tb.Text = "<Comment>"
        '
        'UseSerial_cb
        '
        Me.UseSerial_cb.AutoSize = True
        Me.UseSerial_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UseSerial_cb.Location = New System.Drawing.Point(397, 19)
        Me.UseSerial_cb.Name = "UseSerial_cb"
        Me.UseSerial_cb.Size = New System.Drawing.Size(90, 21)
        Me.UseSerial_cb.TabIndex = 40
        Me.UseSerial_cb.Tag = "<Use serial>"
        Me.UseSerial_cb.Text = "Use serial"
        Me.UseSerial_cb.UseVisualStyleBackColor = True
        '
        'Quantity_nud
        '
        Me.Quantity_nud.DecimalPlaces = 4
        Me.Quantity_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quantity_nud.Location = New System.Drawing.Point(191, 17)
        Me.Quantity_nud.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.Quantity_nud.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Quantity_nud.Name = "Quantity_nud"
        Me.Quantity_nud.Size = New System.Drawing.Size(89, 23)
        Me.Quantity_nud.TabIndex = 39
        Me.Quantity_nud.Tag = "<ignore>"
        Me.Quantity_nud.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 17)
        Me.Label2.TabIndex = 38
        Me.Label2.Tag = "<Quantity>"
        Me.Label2.Text = "Quantity"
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
        'CurrenciesBindingSource
        '
        Me.CurrenciesBindingSource.DataMember = "Currencies"
        Me.CurrenciesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'CurrenciesTableAdapter
        '
        Me.CurrenciesTableAdapter.ClearBeforeFill = True
        '
        'p_ProductDetails
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(573, 216)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.nud_in_TaxRate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.nud_in_PricePerPiece)
        Me.Controls.Add(Me.Comment_tb)
        Me.Controls.Add(Me.UseSerial_cb)
        Me.Controls.Add(Me.Quantity_nud)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "p_ProductDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "<Product details>"
        Me.Text = "Product details"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.nud_in_TaxRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_in_PricePerPiece, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Quantity_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nud_in_TaxRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nud_in_PricePerPiece As System.Windows.Forms.NumericUpDown
    Friend WithEvents Comment_tb As System.Windows.Forms.TextBox
    Friend WithEvents UseSerial_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Quantity_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents ProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter
    Friend WithEvents CurrenciesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CurrenciesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter

End Class
