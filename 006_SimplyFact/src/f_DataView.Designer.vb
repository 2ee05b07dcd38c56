<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_DataView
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Save_In_Btn = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.InProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.OutProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.In_ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter()
        Me.Out_ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter()
        Me.Save_Out_Btn = New System.Windows.Forms.Button()
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProdidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IntaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ManualDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.QuantityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetinpriceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvidDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InprodidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantityDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OutpriceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OuttaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Save_In_Btn)
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(654, 217)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'Save_In_Btn
        '
        Me.Save_In_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_In_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_In_Btn.Image = Global.SimplyFact.My.Resources.Resources.OKShield
        Me.Save_In_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_In_Btn.Location = New System.Drawing.Point(518, 180)
        Me.Save_In_Btn.Name = "Save_In_Btn"
        Me.Save_In_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Save_In_Btn.TabIndex = 56
        Me.Save_In_Btn.Tag = "<Save>"
        Me.Save_In_Btn.Text = "Save"
        Me.Save_In_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Save_In_Btn.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn, Me.ProdidDataGridViewTextBoxColumn, Me.InvidDataGridViewTextBoxColumn, Me.SerialDataGridViewTextBoxColumn, Me.IntaxDataGridViewTextBoxColumn, Me.RemarkDataGridViewTextBoxColumn, Me.ManualDataGridViewCheckBoxColumn, Me.QuantityDataGridViewTextBoxColumn, Me.NetinpriceDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.InProductsBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(7, 20)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(641, 153)
        Me.DataGridView1.TabIndex = 0
        '
        'InProductsBindingSource
        '
        Me.InProductsBindingSource.DataMember = "In_Products"
        Me.InProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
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
        Me.GroupBox2.Controls.Add(Me.DataGridView2)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 236)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(654, 179)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'DataGridView2
        '
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn1, Me.InvidDataGridViewTextBoxColumn1, Me.InprodidDataGridViewTextBoxColumn, Me.QuantityDataGridViewTextBoxColumn1, Me.OutpriceDataGridViewTextBoxColumn, Me.OuttaxDataGridViewTextBoxColumn, Me.RemarkDataGridViewTextBoxColumn1})
        Me.DataGridView2.DataSource = Me.OutProductsBindingSource
        Me.DataGridView2.Location = New System.Drawing.Point(7, 19)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(641, 156)
        Me.DataGridView2.TabIndex = 1
        '
        'OutProductsBindingSource
        '
        Me.OutProductsBindingSource.DataMember = "Out_Products"
        Me.OutProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'In_ProductsTableAdapter
        '
        Me.In_ProductsTableAdapter.ClearBeforeFill = True
        '
        'Out_ProductsTableAdapter
        '
        Me.Out_ProductsTableAdapter.ClearBeforeFill = True
        '
        'Save_Out_Btn
        '
        Me.Save_Out_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_Out_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_Out_Btn.Image = Global.SimplyFact.My.Resources.Resources.OKShield
        Me.Save_Out_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_Out_Btn.Location = New System.Drawing.Point(531, 421)
        Me.Save_Out_Btn.Name = "Save_Out_Btn"
        Me.Save_Out_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Save_Out_Btn.TabIndex = 55
        Me.Save_Out_Btn.Tag = "<Save>"
        Me.Save_Out_Btn.Text = "Save"
        Me.Save_Out_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Save_Out_Btn.UseVisualStyleBackColor = True
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "id"
        Me.IdDataGridViewTextBoxColumn.FillWeight = 20.0!
        Me.IdDataGridViewTextBoxColumn.HeaderText = "id"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        '
        'ProdidDataGridViewTextBoxColumn
        '
        Me.ProdidDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ProdidDataGridViewTextBoxColumn.DataPropertyName = "prod_id"
        Me.ProdidDataGridViewTextBoxColumn.FillWeight = 20.0!
        Me.ProdidDataGridViewTextBoxColumn.HeaderText = "prod_id"
        Me.ProdidDataGridViewTextBoxColumn.Name = "ProdidDataGridViewTextBoxColumn"
        '
        'InvidDataGridViewTextBoxColumn
        '
        Me.InvidDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.InvidDataGridViewTextBoxColumn.DataPropertyName = "inv_id"
        Me.InvidDataGridViewTextBoxColumn.FillWeight = 20.0!
        Me.InvidDataGridViewTextBoxColumn.HeaderText = "inv_id"
        Me.InvidDataGridViewTextBoxColumn.Name = "InvidDataGridViewTextBoxColumn"
        '
        'SerialDataGridViewTextBoxColumn
        '
        Me.SerialDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.SerialDataGridViewTextBoxColumn.DataPropertyName = "serial"
        Me.SerialDataGridViewTextBoxColumn.HeaderText = "serial"
        Me.SerialDataGridViewTextBoxColumn.Name = "SerialDataGridViewTextBoxColumn"
        '
        'IntaxDataGridViewTextBoxColumn
        '
        Me.IntaxDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.IntaxDataGridViewTextBoxColumn.DataPropertyName = "in_tax"
        Me.IntaxDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.IntaxDataGridViewTextBoxColumn.HeaderText = "in_tax"
        Me.IntaxDataGridViewTextBoxColumn.Name = "IntaxDataGridViewTextBoxColumn"
        '
        'RemarkDataGridViewTextBoxColumn
        '
        Me.RemarkDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.RemarkDataGridViewTextBoxColumn.DataPropertyName = "remark"
        Me.RemarkDataGridViewTextBoxColumn.HeaderText = "remark"
        Me.RemarkDataGridViewTextBoxColumn.Name = "RemarkDataGridViewTextBoxColumn"
        '
        'ManualDataGridViewCheckBoxColumn
        '
        Me.ManualDataGridViewCheckBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ManualDataGridViewCheckBoxColumn.DataPropertyName = "manual"
        Me.ManualDataGridViewCheckBoxColumn.FillWeight = 30.0!
        Me.ManualDataGridViewCheckBoxColumn.HeaderText = "manual"
        Me.ManualDataGridViewCheckBoxColumn.Name = "ManualDataGridViewCheckBoxColumn"
        '
        'QuantityDataGridViewTextBoxColumn
        '
        Me.QuantityDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.QuantityDataGridViewTextBoxColumn.DataPropertyName = "quantity"
        Me.QuantityDataGridViewTextBoxColumn.FillWeight = 40.0!
        Me.QuantityDataGridViewTextBoxColumn.HeaderText = "quantity"
        Me.QuantityDataGridViewTextBoxColumn.Name = "QuantityDataGridViewTextBoxColumn"
        '
        'NetinpriceDataGridViewTextBoxColumn
        '
        Me.NetinpriceDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NetinpriceDataGridViewTextBoxColumn.DataPropertyName = "net_in_price"
        Me.NetinpriceDataGridViewTextBoxColumn.FillWeight = 60.0!
        Me.NetinpriceDataGridViewTextBoxColumn.HeaderText = "net_in_price"
        Me.NetinpriceDataGridViewTextBoxColumn.Name = "NetinpriceDataGridViewTextBoxColumn"
        '
        'IdDataGridViewTextBoxColumn1
        '
        Me.IdDataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.IdDataGridViewTextBoxColumn1.DataPropertyName = "id"
        Me.IdDataGridViewTextBoxColumn1.FillWeight = 20.0!
        Me.IdDataGridViewTextBoxColumn1.HeaderText = "id"
        Me.IdDataGridViewTextBoxColumn1.Name = "IdDataGridViewTextBoxColumn1"
        Me.IdDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'InvidDataGridViewTextBoxColumn1
        '
        Me.InvidDataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.InvidDataGridViewTextBoxColumn1.DataPropertyName = "inv_id"
        Me.InvidDataGridViewTextBoxColumn1.FillWeight = 20.0!
        Me.InvidDataGridViewTextBoxColumn1.HeaderText = "inv_id"
        Me.InvidDataGridViewTextBoxColumn1.Name = "InvidDataGridViewTextBoxColumn1"
        '
        'InprodidDataGridViewTextBoxColumn
        '
        Me.InprodidDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.InprodidDataGridViewTextBoxColumn.DataPropertyName = "in_prod_id"
        Me.InprodidDataGridViewTextBoxColumn.FillWeight = 20.0!
        Me.InprodidDataGridViewTextBoxColumn.HeaderText = "in_prod_id"
        Me.InprodidDataGridViewTextBoxColumn.Name = "InprodidDataGridViewTextBoxColumn"
        '
        'QuantityDataGridViewTextBoxColumn1
        '
        Me.QuantityDataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.QuantityDataGridViewTextBoxColumn1.DataPropertyName = "quantity"
        Me.QuantityDataGridViewTextBoxColumn1.FillWeight = 40.0!
        Me.QuantityDataGridViewTextBoxColumn1.HeaderText = "quantity"
        Me.QuantityDataGridViewTextBoxColumn1.Name = "QuantityDataGridViewTextBoxColumn1"
        '
        'OutpriceDataGridViewTextBoxColumn
        '
        Me.OutpriceDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.OutpriceDataGridViewTextBoxColumn.DataPropertyName = "out_price"
        Me.OutpriceDataGridViewTextBoxColumn.FillWeight = 60.0!
        Me.OutpriceDataGridViewTextBoxColumn.HeaderText = "out_price"
        Me.OutpriceDataGridViewTextBoxColumn.Name = "OutpriceDataGridViewTextBoxColumn"
        '
        'OuttaxDataGridViewTextBoxColumn
        '
        Me.OuttaxDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.OuttaxDataGridViewTextBoxColumn.DataPropertyName = "out_tax"
        Me.OuttaxDataGridViewTextBoxColumn.FillWeight = 60.0!
        Me.OuttaxDataGridViewTextBoxColumn.HeaderText = "out_tax"
        Me.OuttaxDataGridViewTextBoxColumn.Name = "OuttaxDataGridViewTextBoxColumn"
        '
        'RemarkDataGridViewTextBoxColumn1
        '
        Me.RemarkDataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.RemarkDataGridViewTextBoxColumn1.DataPropertyName = "remark"
        Me.RemarkDataGridViewTextBoxColumn1.HeaderText = "remark"
        Me.RemarkDataGridViewTextBoxColumn1.Name = "RemarkDataGridViewTextBoxColumn1"
        '
        'f_DataView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(679, 460)
        Me.Controls.Add(Me.Save_Out_Btn)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "f_DataView"
        Me.Tag = "<DataView In-Out Products>"
        Me.Text = "f_DataView"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents InProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents In_ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter
    Friend WithEvents OutProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Out_ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter
    Friend WithEvents Save_Out_Btn As System.Windows.Forms.Button
    Friend WithEvents Save_In_Btn As System.Windows.Forms.Button
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IntaxDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarkDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ManualDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents QuantityDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NetinpriceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvidDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InprodidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantityDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutpriceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OuttaxDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarkDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
