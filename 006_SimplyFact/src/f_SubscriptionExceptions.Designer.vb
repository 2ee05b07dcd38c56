<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_SubscriptionExceptions
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_SubscriptionExceptions))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AddDates_GB = New System.Windows.Forms.GroupBox()
        Me.AddDate_btn = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EndDate_dtp = New System.Windows.Forms.DateTimePicker()
        Me.StartDate_dtp = New System.Windows.Forms.DateTimePicker()
        Me.OneDate_dtp = New System.Windows.Forms.DateTimePicker()
        Me.AddDateRange_rb = New System.Windows.Forms.RadioButton()
        Me.AddDate_rb = New System.Windows.Forms.RadioButton()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.theId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.subscription_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.theDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubscriptionExceptionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.DeleteItem_btn = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Extra_gb = New System.Windows.Forms.GroupBox()
        Me.ControlHolidays_btn = New System.Windows.Forms.Button()
        Me.AddHolidays_btn = New System.Windows.Forms.Button()
        Me.Subscription_ExceptionsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ExceptionsTableAdapter()
        Me.Remark_gb = New System.Windows.Forms.GroupBox()
        Me.Remark_tb = New System.Windows.Forms.TextBox()
        Me.Save_btn = New System.Windows.Forms.Button()
        Me.DateRangeLabel = New System.Windows.Forms.Label()
        Me.AddDates_GB.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubscriptionExceptionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Extra_gb.SuspendLayout()
        Me.Remark_gb.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(244, 17)
        Me.Label1.TabIndex = 44
        Me.Label1.Tag = "<Add exception dates to a subscription>"
        Me.Label1.Text = "Add exception dates to a subscription"
        '
        'AddDates_GB
        '
        Me.AddDates_GB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddDates_GB.Controls.Add(Me.AddDate_btn)
        Me.AddDates_GB.Controls.Add(Me.Label2)
        Me.AddDates_GB.Controls.Add(Me.EndDate_dtp)
        Me.AddDates_GB.Controls.Add(Me.StartDate_dtp)
        Me.AddDates_GB.Controls.Add(Me.OneDate_dtp)
        Me.AddDates_GB.Controls.Add(Me.AddDateRange_rb)
        Me.AddDates_GB.Controls.Add(Me.AddDate_rb)
        Me.AddDates_GB.Location = New System.Drawing.Point(14, 40)
        Me.AddDates_GB.Name = "AddDates_GB"
        Me.AddDates_GB.Size = New System.Drawing.Size(757, 93)
        Me.AddDates_GB.TabIndex = 45
        Me.AddDates_GB.TabStop = False
        Me.AddDates_GB.Tag = "<Add dates>"
        Me.AddDates_GB.Text = "Add dates"
        '
        'AddDate_btn
        '
        Me.AddDate_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddDate_btn.Image = My.Resources.Resources.OKShield
        Me.AddDate_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddDate_btn.Location = New System.Drawing.Point(626, 26)
        Me.AddDate_btn.Name = "AddDate_btn"
        Me.AddDate_btn.Size = New System.Drawing.Size(124, 53)
        Me.AddDate_btn.TabIndex = 46
        Me.AddDate_btn.Tag = "<Add>"
        Me.AddDate_btn.Text = "Add"
        Me.AddDate_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AddDate_btn.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(391, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 17)
        Me.Label2.TabIndex = 45
        Me.Label2.Tag = "<to>"
        Me.Label2.Text = "to"
        '
        'EndDate_dtp
        '
        Me.EndDate_dtp.Enabled = False
        Me.EndDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDate_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.EndDate_dtp.Location = New System.Drawing.Point(444, 55)
        Me.EndDate_dtp.Name = "EndDate_dtp"
        Me.EndDate_dtp.Size = New System.Drawing.Size(120, 23)
        Me.EndDate_dtp.TabIndex = 13
        '
        'StartDate_dtp
        '
        Me.StartDate_dtp.Enabled = False
        Me.StartDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDate_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.StartDate_dtp.Location = New System.Drawing.Point(240, 55)
        Me.StartDate_dtp.Name = "StartDate_dtp"
        Me.StartDate_dtp.Size = New System.Drawing.Size(120, 23)
        Me.StartDate_dtp.TabIndex = 12
        '
        'OneDate_dtp
        '
        Me.OneDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OneDate_dtp.Location = New System.Drawing.Point(240, 26)
        Me.OneDate_dtp.Name = "OneDate_dtp"
        Me.OneDate_dtp.Size = New System.Drawing.Size(324, 23)
        Me.OneDate_dtp.TabIndex = 11
        '
        'AddDateRange_rb
        '
        Me.AddDateRange_rb.AutoSize = True
        Me.AddDateRange_rb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddDateRange_rb.Location = New System.Drawing.Point(18, 58)
        Me.AddDateRange_rb.Name = "AddDateRange_rb"
        Me.AddDateRange_rb.Size = New System.Drawing.Size(124, 21)
        Me.AddDateRange_rb.TabIndex = 1
        Me.AddDateRange_rb.Tag = "<Add date range>"
        Me.AddDateRange_rb.Text = "Add date range"
        Me.AddDateRange_rb.UseVisualStyleBackColor = True
        '
        'AddDate_rb
        '
        Me.AddDate_rb.AutoSize = True
        Me.AddDate_rb.Checked = True
        Me.AddDate_rb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddDate_rb.Location = New System.Drawing.Point(18, 29)
        Me.AddDate_rb.Name = "AddDate_rb"
        Me.AddDate_rb.Size = New System.Drawing.Size(83, 21)
        Me.AddDate_rb.TabIndex = 0
        Me.AddDate_rb.TabStop = True
        Me.AddDate_rb.Tag = "<Add date>"
        Me.AddDate_rb.Text = "Add date"
        Me.AddDate_rb.UseVisualStyleBackColor = True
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.theId, Me.subscription_id, Me.theDate, Me.remark})
        Me.DataGridView1.DataSource = Me.SubscriptionExceptionsBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(10, 19)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(740, 247)
        Me.DataGridView1.TabIndex = 37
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
        'subscription_id
        '
        Me.subscription_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.subscription_id.DataPropertyName = "subscription_id"
        Me.subscription_id.FillWeight = 30.0!
        Me.subscription_id.HeaderText = "Subscription id"
        Me.subscription_id.Name = "subscription_id"
        Me.subscription_id.ReadOnly = True
        Me.subscription_id.Visible = False
        '
        'theDate
        '
        Me.theDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.theDate.DataPropertyName = "date"
        Me.theDate.FillWeight = 60.0!
        Me.theDate.HeaderText = "Date"
        Me.theDate.Name = "theDate"
        Me.theDate.ReadOnly = True
        '
        'remark
        '
        Me.remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.remark.DataPropertyName = "remark"
        Me.remark.HeaderText = "Remark"
        Me.remark.Name = "remark"
        Me.remark.ReadOnly = True
        '
        'SubscriptionExceptionsBindingSource
        '
        Me.SubscriptionExceptionsBindingSource.DataMember = "Subscription_Exceptions"
        Me.SubscriptionExceptionsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DeleteItem_btn
        '
        Me.DeleteItem_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DeleteItem_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteItem_btn.Image = My.Resources.Resources.ErrorCircle
        Me.DeleteItem_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DeleteItem_btn.Location = New System.Drawing.Point(601, 279)
        Me.DeleteItem_btn.Name = "DeleteItem_btn"
        Me.DeleteItem_btn.Size = New System.Drawing.Size(150, 31)
        Me.DeleteItem_btn.TabIndex = 43
        Me.DeleteItem_btn.Tag = "<Remove>"
        Me.DeleteItem_btn.Text = "Remove"
        Me.DeleteItem_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DeleteItem_btn.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.DeleteItem_btn)
        Me.GroupBox3.Controls.Add(Me.DataGridView1)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 301)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(757, 316)
        Me.GroupBox3.TabIndex = 47
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "<Details>"
        Me.GroupBox3.Text = "Details"
        '
        'Extra_gb
        '
        Me.Extra_gb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Extra_gb.Controls.Add(Me.ControlHolidays_btn)
        Me.Extra_gb.Controls.Add(Me.AddHolidays_btn)
        Me.Extra_gb.Location = New System.Drawing.Point(15, 232)
        Me.Extra_gb.Name = "Extra_gb"
        Me.Extra_gb.Size = New System.Drawing.Size(757, 63)
        Me.Extra_gb.TabIndex = 166
        Me.Extra_gb.TabStop = False
        Me.Extra_gb.Tag = "<Extra>"
        Me.Extra_gb.Text = "Extra"
        '
        'ControlHolidays_btn
        '
        Me.ControlHolidays_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ControlHolidays_btn.Image = My.Resources.Resources.Folder_Yellow_Documents
        Me.ControlHolidays_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ControlHolidays_btn.Location = New System.Drawing.Point(294, 19)
        Me.ControlHolidays_btn.Name = "ControlHolidays_btn"
        Me.ControlHolidays_btn.Size = New System.Drawing.Size(195, 33)
        Me.ControlHolidays_btn.TabIndex = 47
        Me.ControlHolidays_btn.Tag = "<Control holidays>"
        Me.ControlHolidays_btn.Text = "Control holidays"
        Me.ControlHolidays_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ControlHolidays_btn.UseVisualStyleBackColor = True
        '
        'AddHolidays_btn
        '
        Me.AddHolidays_btn.Enabled = False
        Me.AddHolidays_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddHolidays_btn.Image = My.Resources.Resources._0095
        Me.AddHolidays_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddHolidays_btn.Location = New System.Drawing.Point(17, 19)
        Me.AddHolidays_btn.Name = "AddHolidays_btn"
        Me.AddHolidays_btn.Size = New System.Drawing.Size(269, 33)
        Me.AddHolidays_btn.TabIndex = 46
        Me.AddHolidays_btn.Tag = "<Auto add holidays>"
        Me.AddHolidays_btn.Text = "Auto add holidays"
        Me.AddHolidays_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AddHolidays_btn.UseVisualStyleBackColor = True
        '
        'Subscription_ExceptionsTableAdapter
        '
        Me.Subscription_ExceptionsTableAdapter.ClearBeforeFill = True
        '
        'Remark_gb
        '
        Me.Remark_gb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Remark_gb.Controls.Add(Me.Remark_tb)
        Me.Remark_gb.Location = New System.Drawing.Point(14, 139)
        Me.Remark_gb.Name = "Remark_gb"
        Me.Remark_gb.Size = New System.Drawing.Size(757, 87)
        Me.Remark_gb.TabIndex = 48
        Me.Remark_gb.TabStop = False
        Me.Remark_gb.Tag = "<Remark>"
        Me.Remark_gb.Text = "Remark"
        '
        'Remark_tb
        '
        Me.Remark_tb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Remark_tb.Location = New System.Drawing.Point(11, 19)
        Me.Remark_tb.Multiline = True
        Me.Remark_tb.Name = "Remark_tb"
        Me.Remark_tb.Size = New System.Drawing.Size(740, 51)
        Me.Remark_tb.TabIndex = 24
        Me.Remark_tb.Tag = "<ignore>"
        '
        'Save_btn
        '
        Me.Save_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_btn.Image = My.Resources.Resources.OKShield
        Me.Save_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_btn.Location = New System.Drawing.Point(621, 623)
        Me.Save_btn.Name = "Save_btn"
        Me.Save_btn.Size = New System.Drawing.Size(150, 31)
        Me.Save_btn.TabIndex = 164
        Me.Save_btn.Tag = "<Close>"
        Me.Save_btn.Text = "Close"
        Me.Save_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Save_btn.UseVisualStyleBackColor = True
        '
        'DateRangeLabel
        '
        Me.DateRangeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateRangeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateRangeLabel.Location = New System.Drawing.Point(441, 11)
        Me.DateRangeLabel.Name = "DateRangeLabel"
        Me.DateRangeLabel.Size = New System.Drawing.Size(331, 26)
        Me.DateRangeLabel.TabIndex = 167
        Me.DateRangeLabel.Tag = "<ignore>"
        Me.DateRangeLabel.Text = "dateRangeLabel"
        Me.DateRangeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'f_SubscriptionExceptions
        '
        Me.AcceptButton = Me.Save_btn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 666)
        Me.Controls.Add(Me.DateRangeLabel)
        Me.Controls.Add(Me.Remark_gb)
        Me.Controls.Add(Me.Extra_gb)
        Me.Controls.Add(Me.Save_btn)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.AddDates_GB)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "f_SubscriptionExceptions"
        Me.ShowInTaskbar = False
        Me.Tag = "<Subscription exceptions>"
        Me.Text = "Subscription exceptions"
        Me.AddDates_GB.ResumeLayout(False)
        Me.AddDates_GB.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubscriptionExceptionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.Extra_gb.ResumeLayout(False)
        Me.Remark_gb.ResumeLayout(False)
        Me.Remark_gb.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AddDates_GB As System.Windows.Forms.GroupBox
    Friend WithEvents AddDateRange_rb As System.Windows.Forms.RadioButton
    Friend WithEvents AddDate_rb As System.Windows.Forms.RadioButton
    Friend WithEvents EndDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents StartDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents OneDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AddDate_btn As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DeleteItem_btn As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Extra_gb As System.Windows.Forms.GroupBox
    Friend WithEvents AddHolidays_btn As System.Windows.Forms.Button
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents SubscriptionExceptionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Subscription_ExceptionsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ExceptionsTableAdapter
    Friend WithEvents Remark_gb As System.Windows.Forms.GroupBox
    Friend WithEvents Remark_tb As System.Windows.Forms.TextBox
    Friend WithEvents theId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents subscription_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents theDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Save_btn As System.Windows.Forms.Button
    Friend WithEvents DateRangeLabel As System.Windows.Forms.Label
    Friend WithEvents ControlHolidays_btn As System.Windows.Forms.Button
End Class
