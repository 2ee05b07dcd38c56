<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class er_DirectDebits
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
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.StartDate_dtp = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.SelectAll_cb = New System.Windows.Forms.CheckBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.CheckNow_btn = New System.Windows.Forms.Button
        Me.Cancel_btn = New System.Windows.Forms.Button
        Me.export_xls_btn = New System.Windows.Forms.Button
        Me.export_csv_btn = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.move_down_btn = New System.Windows.Forms.Button
        Me.move_up_btn = New System.Windows.Forms.Button
        Me.remove_li_btn = New System.Windows.Forms.Button
        Me.add_li_btn = New System.Windows.Forms.Button
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.SubscriptionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SubscriptionsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionsTableAdapter
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.CurrenciesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog
        Me.SaveTemplate_btn = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubscriptionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label1.Tag = "<Export report subscriptions by direct debit>"
        Me.Label1.Text = "Export report subscriptions by direct debit"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.StartDate_dtp)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(755, 57)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Date range>"
        Me.GroupBox1.Text = "Date range"
        '
        'StartDate_dtp
        '
        Me.StartDate_dtp.CustomFormat = "MMMM yyyy"
        Me.StartDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDate_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.StartDate_dtp.Location = New System.Drawing.Point(191, 22)
        Me.StartDate_dtp.Name = "StartDate_dtp"
        Me.StartDate_dtp.Size = New System.Drawing.Size(180, 23)
        Me.StartDate_dtp.TabIndex = 47
        Me.StartDate_dtp.Tag = "<ignore>"
        Me.StartDate_dtp.Value = New Date(2008, 1, 1, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 17)
        Me.Label2.TabIndex = 46
        Me.Label2.Tag = "<Select a month>"
        Me.Label2.Text = "Select a month"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.SelectAll_cb)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 129)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(759, 257)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Found>"
        Me.GroupBox2.Text = "Found"
        '
        'SelectAll_cb
        '
        Me.SelectAll_cb.AutoSize = True
        Me.SelectAll_cb.Enabled = False
        Me.SelectAll_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectAll_cb.Location = New System.Drawing.Point(18, 22)
        Me.SelectAll_cb.Name = "SelectAll_cb"
        Me.SelectAll_cb.Size = New System.Drawing.Size(84, 21)
        Me.SelectAll_cb.TabIndex = 46
        Me.SelectAll_cb.Tag = "<Select all>"
        Me.SelectAll_cb.Text = "Select all"
        Me.SelectAll_cb.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView1.Location = New System.Drawing.Point(7, 49)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView1.Size = New System.Drawing.Size(746, 202)
        Me.DataGridView1.TabIndex = 0
        '
        'CheckNow_btn
        '
        Me.CheckNow_btn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckNow_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckNow_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckNow_btn.Location = New System.Drawing.Point(15, 93)
        Me.CheckNow_btn.Name = "CheckNow_btn"
        Me.CheckNow_btn.Size = New System.Drawing.Size(753, 30)
        Me.CheckNow_btn.TabIndex = 47
        Me.CheckNow_btn.Tag = "<Check now>"
        Me.CheckNow_btn.Text = "Check now"
        Me.CheckNow_btn.UseVisualStyleBackColor = True
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_btn.Image = My.Resources.Resources.ErrorCircle
        Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_btn.Location = New System.Drawing.Point(12, 576)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(150, 31)
        Me.Cancel_btn.TabIndex = 165
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'export_xls_btn
        '
        Me.export_xls_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.export_xls_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.export_xls_btn.Image = My.Resources.Resources._0173
        Me.export_xls_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.export_xls_btn.Location = New System.Drawing.Point(543, 576)
        Me.export_xls_btn.Name = "export_xls_btn"
        Me.export_xls_btn.Size = New System.Drawing.Size(219, 31)
        Me.export_xls_btn.TabIndex = 166
        Me.export_xls_btn.Tag = "<Export to xls>"
        Me.export_xls_btn.Text = "Export to xls"
        Me.export_xls_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.export_xls_btn.UseVisualStyleBackColor = True
        '
        'export_csv_btn
        '
        Me.export_csv_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.export_csv_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.export_csv_btn.Image = My.Resources.Resources._0166
        Me.export_csv_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.export_csv_btn.Location = New System.Drawing.Point(318, 576)
        Me.export_csv_btn.Name = "export_csv_btn"
        Me.export_csv_btn.Size = New System.Drawing.Size(219, 31)
        Me.export_csv_btn.TabIndex = 167
        Me.export_csv_btn.Tag = "<Export to csv>"
        Me.export_csv_btn.Text = "Export to csv"
        Me.export_csv_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.export_csv_btn.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.SaveTemplate_btn)
        Me.GroupBox3.Controls.Add(Me.move_down_btn)
        Me.GroupBox3.Controls.Add(Me.move_up_btn)
        Me.GroupBox3.Controls.Add(Me.remove_li_btn)
        Me.GroupBox3.Controls.Add(Me.add_li_btn)
        Me.GroupBox3.Controls.Add(Me.ListBox2)
        Me.GroupBox3.Controls.Add(Me.ListBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 392)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(753, 178)
        Me.GroupBox3.TabIndex = 168
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "<Columns to export>"
        Me.GroupBox3.Text = "Columns to export"
        '
        'move_down_btn
        '
        Me.move_down_btn.Location = New System.Drawing.Point(672, 48)
        Me.move_down_btn.Name = "move_down_btn"
        Me.move_down_btn.Size = New System.Drawing.Size(75, 23)
        Me.move_down_btn.TabIndex = 5
        Me.move_down_btn.Tag = "<Down>"
        Me.move_down_btn.Text = "Down"
        Me.move_down_btn.UseVisualStyleBackColor = True
        '
        'move_up_btn
        '
        Me.move_up_btn.Location = New System.Drawing.Point(672, 19)
        Me.move_up_btn.Name = "move_up_btn"
        Me.move_up_btn.Size = New System.Drawing.Size(75, 23)
        Me.move_up_btn.TabIndex = 4
        Me.move_up_btn.Tag = "<Up>"
        Me.move_up_btn.Text = "Up"
        Me.move_up_btn.UseVisualStyleBackColor = True
        '
        'remove_li_btn
        '
        Me.remove_li_btn.Location = New System.Drawing.Point(290, 75)
        Me.remove_li_btn.Name = "remove_li_btn"
        Me.remove_li_btn.Size = New System.Drawing.Size(75, 23)
        Me.remove_li_btn.TabIndex = 3
        Me.remove_li_btn.Tag = "<ignore>"
        Me.remove_li_btn.Text = "<<"
        Me.remove_li_btn.UseVisualStyleBackColor = True
        '
        'add_li_btn
        '
        Me.add_li_btn.Location = New System.Drawing.Point(290, 46)
        Me.add_li_btn.Name = "add_li_btn"
        Me.add_li_btn.Size = New System.Drawing.Size(75, 23)
        Me.add_li_btn.TabIndex = 2
        Me.add_li_btn.Tag = "<ignore>"
        Me.add_li_btn.Text = ">>"
        Me.add_li_btn.UseVisualStyleBackColor = True
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(385, 19)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(281, 147)
        Me.ListBox2.TabIndex = 1
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(7, 19)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(266, 147)
        Me.ListBox1.TabIndex = 0
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 624)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(780, 22)
        Me.StatusStrip1.TabIndex = 169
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
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "xls"
        Me.SaveFileDialog1.Filter = "Microsoft Excel Workbook (*.xls)|*.xls"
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
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.DefaultExt = "csv"
        Me.SaveFileDialog2.Filter = "Comma Seperated Values (*.csv)|*.csv"
        '
        'SaveTemplate_btn
        '
        Me.SaveTemplate_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveTemplate_btn.Location = New System.Drawing.Point(672, 143)
        Me.SaveTemplate_btn.Name = "SaveTemplate_btn"
        Me.SaveTemplate_btn.Size = New System.Drawing.Size(75, 23)
        Me.SaveTemplate_btn.TabIndex = 6
        Me.SaveTemplate_btn.Tag = "<Save>"
        Me.SaveTemplate_btn.Text = "Save"
        Me.SaveTemplate_btn.UseVisualStyleBackColor = True
        '
        'er_DirectDebits
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 646)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.export_csv_btn)
        Me.Controls.Add(Me.export_xls_btn)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.CheckNow_btn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "er_DirectDebits"
        Me.Tag = "<Direct debits export report>"
        Me.Text = "Direct debits export report"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubscriptionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StartDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents SelectAll_cb As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckNow_btn As System.Windows.Forms.Button
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents export_xls_btn As System.Windows.Forms.Button
    Friend WithEvents export_csv_btn As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents remove_li_btn As System.Windows.Forms.Button
    Friend WithEvents add_li_btn As System.Windows.Forms.Button
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents move_down_btn As System.Windows.Forms.Button
    Friend WithEvents move_up_btn As System.Windows.Forms.Button
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents SubscriptionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SubscriptionsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionsTableAdapter
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents CurrenciesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CurrenciesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveTemplate_btn As System.Windows.Forms.Button
End Class
