<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_SubscriptionProductCheck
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.EndDate_dtp = New System.Windows.Forms.DateTimePicker
        Me.StartDate_dtp = New System.Windows.Forms.DateTimePicker
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ProductCode_tb = New System.Windows.Forms.TextBox
        Me.SubscriptionUniqueProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.Label4 = New System.Windows.Forms.Label
        Me.ProductDescription_tb = New System.Windows.Forms.TextBox
        Me.ProductFilter_cb = New System.Windows.Forms.ComboBox
        Me.FilterOnProduct_checkbox = New System.Windows.Forms.CheckBox
        Me.CheckNow_btn = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.PrintPreview_btn = New System.Windows.Forms.Button
        Me.Cancel_btn = New System.Windows.Forms.Button
        Me.SubscriptionUniqueProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionUniqueProductsTableAdapter
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.SubscriptionsIdByDateBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SubscriptionsIdByDateTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionsIdByDateTableAdapter
        Me.SubscriptionIdsViewByProductBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SubscriptionIdsViewByProductTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionIdsViewByProductTableAdapter
        Me.GroupByProduct_btn = New System.Windows.Forms.Button
        Me.GroupByProdAndDate_btn = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Print_btn = New System.Windows.Forms.Button
        Me.ExportToCSV_btn = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.SubscriptionUniqueProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.SubscriptionsIdByDateBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubscriptionIdsViewByProductBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(270, 17)
        Me.Label1.TabIndex = 45
        Me.Label1.Tag = "<Create reports from subscription products>"
        Me.Label1.Text = "Create reports from subscription products"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.EndDate_dtp)
        Me.GroupBox1.Controls.Add(Me.StartDate_dtp)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 29)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(614, 86)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Date>"
        Me.GroupBox1.Text = "Date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 17)
        Me.Label3.TabIndex = 46
        Me.Label3.Tag = "<Enddate>"
        Me.Label3.Text = "Enddate"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 17)
        Me.Label2.TabIndex = 45
        Me.Label2.Tag = "<Startdate>"
        Me.Label2.Text = "Startdate"
        '
        'EndDate_dtp
        '
        Me.EndDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDate_dtp.Location = New System.Drawing.Point(256, 48)
        Me.EndDate_dtp.Name = "EndDate_dtp"
        Me.EndDate_dtp.Size = New System.Drawing.Size(333, 23)
        Me.EndDate_dtp.TabIndex = 29
        Me.EndDate_dtp.Tag = "<ignore>"
        Me.EndDate_dtp.Value = New Date(2009, 1, 25, 0, 0, 0, 0)
        '
        'StartDate_dtp
        '
        Me.StartDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDate_dtp.Location = New System.Drawing.Point(256, 19)
        Me.StartDate_dtp.Name = "StartDate_dtp"
        Me.StartDate_dtp.Size = New System.Drawing.Size(333, 23)
        Me.StartDate_dtp.TabIndex = 28
        Me.StartDate_dtp.Tag = "<ignore>"
        Me.StartDate_dtp.Value = New Date(2008, 1, 1, 0, 0, 0, 0)
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.ProductCode_tb)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.ProductDescription_tb)
        Me.GroupBox2.Controls.Add(Me.ProductFilter_cb)
        Me.GroupBox2.Controls.Add(Me.FilterOnProduct_checkbox)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 121)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(614, 121)
        Me.GroupBox2.TabIndex = 47
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Product>"
        Me.GroupBox2.Text = "Product"
        '
        'ProductCode_tb
        '
        Me.ProductCode_tb.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SubscriptionUniqueProductsBindingSource, "code", True))
        Me.ProductCode_tb.Location = New System.Drawing.Point(256, 46)
        Me.ProductCode_tb.Name = "ProductCode_tb"
        Me.ProductCode_tb.ReadOnly = True
        Me.ProductCode_tb.Size = New System.Drawing.Size(333, 20)
        Me.ProductCode_tb.TabIndex = 47
        '
        'SubscriptionUniqueProductsBindingSource
        '
        Me.SubscriptionUniqueProductsBindingSource.DataMember = "SubscriptionUniqueProducts"
        Me.SubscriptionUniqueProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 17)
        Me.Label4.TabIndex = 46
        Me.Label4.Tag = "<Product code>"
        Me.Label4.Text = "Product code"
        '
        'ProductDescription_tb
        '
        Me.ProductDescription_tb.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SubscriptionUniqueProductsBindingSource, "description", True))
        Me.ProductDescription_tb.Location = New System.Drawing.Point(9, 72)
        Me.ProductDescription_tb.Multiline = True
        Me.ProductDescription_tb.Name = "ProductDescription_tb"
        Me.ProductDescription_tb.ReadOnly = True
        Me.ProductDescription_tb.Size = New System.Drawing.Size(580, 40)
        Me.ProductDescription_tb.TabIndex = 2
        Me.ProductDescription_tb.Tag = "<Product description>"
        Me.ProductDescription_tb.Text = "Product description"
        '
        'ProductFilter_cb
        '
        Me.ProductFilter_cb.DataSource = Me.SubscriptionUniqueProductsBindingSource
        Me.ProductFilter_cb.DisplayMember = "name"
        Me.ProductFilter_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ProductFilter_cb.Enabled = False
        Me.ProductFilter_cb.FormattingEnabled = True
        Me.ProductFilter_cb.Location = New System.Drawing.Point(256, 19)
        Me.ProductFilter_cb.Name = "ProductFilter_cb"
        Me.ProductFilter_cb.Size = New System.Drawing.Size(333, 21)
        Me.ProductFilter_cb.TabIndex = 1
        Me.ProductFilter_cb.ValueMember = "product_id"
        '
        'FilterOnProduct_checkbox
        '
        Me.FilterOnProduct_checkbox.AutoSize = True
        Me.FilterOnProduct_checkbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.FilterOnProduct_checkbox.Location = New System.Drawing.Point(9, 19)
        Me.FilterOnProduct_checkbox.Name = "FilterOnProduct_checkbox"
        Me.FilterOnProduct_checkbox.Size = New System.Drawing.Size(130, 21)
        Me.FilterOnProduct_checkbox.TabIndex = 0
        Me.FilterOnProduct_checkbox.Tag = "<Filter on product>"
        Me.FilterOnProduct_checkbox.Text = "Filter on product"
        Me.FilterOnProduct_checkbox.UseVisualStyleBackColor = True
        '
        'CheckNow_btn
        '
        Me.CheckNow_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckNow_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckNow_btn.Location = New System.Drawing.Point(12, 248)
        Me.CheckNow_btn.Name = "CheckNow_btn"
        Me.CheckNow_btn.Size = New System.Drawing.Size(614, 30)
        Me.CheckNow_btn.TabIndex = 48
        Me.CheckNow_btn.Tag = "<Check now>"
        Me.CheckNow_btn.Text = "Check now"
        Me.CheckNow_btn.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.DataGridView1)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 284)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(614, 200)
        Me.GroupBox3.TabIndex = 49
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "<Found items>"
        Me.GroupBox3.Text = "Found items"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(7, 19)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.Size = New System.Drawing.Size(601, 175)
        Me.DataGridView1.TabIndex = 0
        '
        'PrintPreview_btn
        '
        Me.PrintPreview_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintPreview_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintPreview_btn.Image = My.Resources.Resources.Jpg_2
        Me.PrintPreview_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintPreview_btn.Location = New System.Drawing.Point(376, 490)
        Me.PrintPreview_btn.Name = "PrintPreview_btn"
        Me.PrintPreview_btn.Size = New System.Drawing.Size(250, 31)
        Me.PrintPreview_btn.TabIndex = 167
        Me.PrintPreview_btn.Tag = "<Print Preview>"
        Me.PrintPreview_btn.Text = "Print Preview"
        Me.PrintPreview_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PrintPreview_btn.UseVisualStyleBackColor = True
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_btn.Image = My.Resources.Resources.ErrorCircle
        Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_btn.Location = New System.Drawing.Point(12, 563)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(150, 31)
        Me.Cancel_btn.TabIndex = 166
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'SubscriptionUniqueProductsTableAdapter
        '
        Me.SubscriptionUniqueProductsTableAdapter.ClearBeforeFill = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 597)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(641, 22)
        Me.StatusStrip1.TabIndex = 168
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
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel1.Tag = "<Status...>"
        Me.ToolStripStatusLabel1.Text = "Status..."
        '
        'SubscriptionsIdByDateBindingSource
        '
        Me.SubscriptionsIdByDateBindingSource.DataMember = "SubscriptionsIdByDate"
        Me.SubscriptionsIdByDateBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SubscriptionsIdByDateTableAdapter
        '
        Me.SubscriptionsIdByDateTableAdapter.ClearBeforeFill = True
        '
        'SubscriptionIdsViewByProductBindingSource
        '
        Me.SubscriptionIdsViewByProductBindingSource.DataMember = "SubscriptionIdsViewByProduct"
        Me.SubscriptionIdsViewByProductBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SubscriptionIdsViewByProductTableAdapter
        '
        Me.SubscriptionIdsViewByProductTableAdapter.ClearBeforeFill = True
        '
        'GroupByProduct_btn
        '
        Me.GroupByProduct_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupByProduct_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupByProduct_btn.Image = My.Resources.Resources._0095
        Me.GroupByProduct_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupByProduct_btn.Location = New System.Drawing.Point(15, 490)
        Me.GroupByProduct_btn.Name = "GroupByProduct_btn"
        Me.GroupByProduct_btn.Size = New System.Drawing.Size(302, 31)
        Me.GroupByProduct_btn.TabIndex = 169
        Me.GroupByProduct_btn.Tag = "<Group by product>"
        Me.GroupByProduct_btn.Text = "Group by product"
        Me.GroupByProduct_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupByProduct_btn.UseVisualStyleBackColor = True
        '
        'GroupByProdAndDate_btn
        '
        Me.GroupByProdAndDate_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupByProdAndDate_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupByProdAndDate_btn.Image = My.Resources.Resources._0095
        Me.GroupByProdAndDate_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupByProdAndDate_btn.Location = New System.Drawing.Point(15, 527)
        Me.GroupByProdAndDate_btn.Name = "GroupByProdAndDate_btn"
        Me.GroupByProdAndDate_btn.Size = New System.Drawing.Size(302, 31)
        Me.GroupByProdAndDate_btn.TabIndex = 170
        Me.GroupByProdAndDate_btn.Tag = "<Group by product and date>"
        Me.GroupByProdAndDate_btn.Text = "Group by product and date"
        Me.GroupByProdAndDate_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupByProdAndDate_btn.UseVisualStyleBackColor = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "csv"
        Me.SaveFileDialog1.Filter = "Comma Seperated Values (*.csv)|*.csv"
        '
        'Print_btn
        '
        Me.Print_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Print_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Print_btn.Image = My.Resources.Resources.PRINT8
        Me.Print_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Print_btn.Location = New System.Drawing.Point(376, 527)
        Me.Print_btn.Name = "Print_btn"
        Me.Print_btn.Size = New System.Drawing.Size(250, 31)
        Me.Print_btn.TabIndex = 171
        Me.Print_btn.Tag = "<Print>"
        Me.Print_btn.Text = "Print"
        Me.Print_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Print_btn.UseVisualStyleBackColor = True
        '
        'ExportToCSV_btn
        '
        Me.ExportToCSV_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExportToCSV_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportToCSV_btn.Image = My.Resources.Resources._0166
        Me.ExportToCSV_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExportToCSV_btn.Location = New System.Drawing.Point(376, 563)
        Me.ExportToCSV_btn.Name = "ExportToCSV_btn"
        Me.ExportToCSV_btn.Size = New System.Drawing.Size(250, 31)
        Me.ExportToCSV_btn.TabIndex = 172
        Me.ExportToCSV_btn.Tag = "<Export to CSV>"
        Me.ExportToCSV_btn.Text = "Export to CSV"
        Me.ExportToCSV_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ExportToCSV_btn.UseVisualStyleBackColor = True
        '
        'f_SubscriptionProductCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(641, 619)
        Me.Controls.Add(Me.ExportToCSV_btn)
        Me.Controls.Add(Me.Print_btn)
        Me.Controls.Add(Me.GroupByProdAndDate_btn)
        Me.Controls.Add(Me.GroupByProduct_btn)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PrintPreview_btn)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.CheckNow_btn)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "f_SubscriptionProductCheck"
        Me.ShowInTaskbar = False
        Me.Tag = "<Subscription Product Report>"
        Me.Text = "Subscription Product Report"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.SubscriptionUniqueProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.SubscriptionsIdByDateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubscriptionIdsViewByProductBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EndDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents StartDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents FilterOnProduct_checkbox As System.Windows.Forms.CheckBox
    Friend WithEvents ProductFilter_cb As System.Windows.Forms.ComboBox
    Friend WithEvents CheckNow_btn As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents PrintPreview_btn As System.Windows.Forms.Button
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents ProductDescription_tb As System.Windows.Forms.TextBox
    Friend WithEvents ProductCode_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents SubscriptionUniqueProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SubscriptionUniqueProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionUniqueProductsTableAdapter
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SubscriptionsIdByDateBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SubscriptionsIdByDateTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionsIdByDateTableAdapter
    Friend WithEvents SubscriptionIdsViewByProductBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SubscriptionIdsViewByProductTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionIdsViewByProductTableAdapter
    Friend WithEvents GroupByProduct_btn As System.Windows.Forms.Button
    Friend WithEvents GroupByProdAndDate_btn As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Print_btn As System.Windows.Forms.Button
    Friend WithEvents ExportToCSV_btn As System.Windows.Forms.Button
End Class
