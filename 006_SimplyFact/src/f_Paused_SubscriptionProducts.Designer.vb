<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_Paused_SubscriptionProducts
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Cancel_btn = New System.Windows.Forms.Button()
        Me.Refresh_button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Filter_Date_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CompleteSubscriptionProductsPausedViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.CompleteSubscriptionProductsPausedViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CompleteSubscriptionProductsPausedViewTableAdapter()
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomercodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomernameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubscriptionidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubscriptionprodidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InpauseDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductcodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EancodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.CompleteSubscriptionProductsPausedViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn, Me.CustomercodeDataGridViewTextBoxColumn, Me.CustomernameDataGridViewTextBoxColumn, Me.SubscriptionidDataGridViewTextBoxColumn, Me.SubscriptionprodidDataGridViewTextBoxColumn, Me.InpauseDataGridViewCheckBoxColumn, Me.DateDataGridViewTextBoxColumn, Me.ProductcodeDataGridViewTextBoxColumn, Me.EancodeDataGridViewTextBoxColumn, Me.ProductnameDataGridViewTextBoxColumn, Me.DescriptionDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.CompleteSubscriptionProductsPausedViewBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(13, 66)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(759, 417)
        Me.DataGridView1.TabIndex = 0
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_btn.Image = My.Resources.Resources.ErrorCircle
        Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_btn.Location = New System.Drawing.Point(12, 519)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(130, 31)
        Me.Cancel_btn.TabIndex = 62
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'Refresh_button
        '
        Me.Refresh_button.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Refresh_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Refresh_button.Image = My.Resources.Resources.RECYCLE2
        Me.Refresh_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Refresh_button.Location = New System.Drawing.Point(309, 489)
        Me.Refresh_button.Name = "Refresh_button"
        Me.Refresh_button.Size = New System.Drawing.Size(190, 31)
        Me.Refresh_button.TabIndex = 61
        Me.Refresh_button.Tag = "<Refresh>"
        Me.Refresh_button.Text = "Refresh"
        Me.Refresh_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Refresh_button.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Filter_Date_dtp)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 48)
        Me.GroupBox1.TabIndex = 63
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Filter>"
        Me.GroupBox1.Text = "Filter"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 17)
        Me.Label10.TabIndex = 71
        Me.Label10.Tag = "<Date>"
        Me.Label10.Text = "Date"
        '
        'Filter_Date_dtp
        '
        Me.Filter_Date_dtp.Location = New System.Drawing.Point(103, 16)
        Me.Filter_Date_dtp.Name = "Filter_Date_dtp"
        Me.Filter_Date_dtp.Size = New System.Drawing.Size(200, 20)
        Me.Filter_Date_dtp.TabIndex = 72
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources._0173
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(309, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 24)
        Me.Button1.TabIndex = 73
        Me.Button1.Tag = "<Refresh>"
        Me.Button1.Text = "Clear"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CompleteSubscriptionProductsPausedViewBindingSource
        '
        Me.CompleteSubscriptionProductsPausedViewBindingSource.DataMember = "CompleteSubscriptionProductsPausedView"
        Me.CompleteSubscriptionProductsPausedViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CompleteSubscriptionProductsPausedViewTableAdapter
        '
        Me.CompleteSubscriptionProductsPausedViewTableAdapter.ClearBeforeFill = True
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "id"
        Me.IdDataGridViewTextBoxColumn.HeaderText = "id"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.IdDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdDataGridViewTextBoxColumn.Visible = False
        '
        'CustomercodeDataGridViewTextBoxColumn
        '
        Me.CustomercodeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CustomercodeDataGridViewTextBoxColumn.DataPropertyName = "customercode"
        Me.CustomercodeDataGridViewTextBoxColumn.FillWeight = 40.0!
        Me.CustomercodeDataGridViewTextBoxColumn.HeaderText = "Code"
        Me.CustomercodeDataGridViewTextBoxColumn.Name = "CustomercodeDataGridViewTextBoxColumn"
        Me.CustomercodeDataGridViewTextBoxColumn.ReadOnly = True
        Me.CustomercodeDataGridViewTextBoxColumn.Visible = False
        '
        'CustomernameDataGridViewTextBoxColumn
        '
        Me.CustomernameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CustomernameDataGridViewTextBoxColumn.DataPropertyName = "customername"
        Me.CustomernameDataGridViewTextBoxColumn.FillWeight = 60.0!
        Me.CustomernameDataGridViewTextBoxColumn.HeaderText = "Customer"
        Me.CustomernameDataGridViewTextBoxColumn.Name = "CustomernameDataGridViewTextBoxColumn"
        Me.CustomernameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SubscriptionidDataGridViewTextBoxColumn
        '
        Me.SubscriptionidDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.SubscriptionidDataGridViewTextBoxColumn.DataPropertyName = "subscription_id"
        Me.SubscriptionidDataGridViewTextBoxColumn.FillWeight = 30.0!
        Me.SubscriptionidDataGridViewTextBoxColumn.HeaderText = "Sub. id"
        Me.SubscriptionidDataGridViewTextBoxColumn.Name = "SubscriptionidDataGridViewTextBoxColumn"
        Me.SubscriptionidDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SubscriptionprodidDataGridViewTextBoxColumn
        '
        Me.SubscriptionprodidDataGridViewTextBoxColumn.DataPropertyName = "subscriptionprod_id"
        Me.SubscriptionprodidDataGridViewTextBoxColumn.HeaderText = "subscriptionprod_id"
        Me.SubscriptionprodidDataGridViewTextBoxColumn.Name = "SubscriptionprodidDataGridViewTextBoxColumn"
        Me.SubscriptionprodidDataGridViewTextBoxColumn.ReadOnly = True
        Me.SubscriptionprodidDataGridViewTextBoxColumn.Visible = False
        '
        'InpauseDataGridViewCheckBoxColumn
        '
        Me.InpauseDataGridViewCheckBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.InpauseDataGridViewCheckBoxColumn.DataPropertyName = "inpause"
        Me.InpauseDataGridViewCheckBoxColumn.FillWeight = 30.0!
        Me.InpauseDataGridViewCheckBoxColumn.HeaderText = "Paused"
        Me.InpauseDataGridViewCheckBoxColumn.Name = "InpauseDataGridViewCheckBoxColumn"
        Me.InpauseDataGridViewCheckBoxColumn.ReadOnly = True
        '
        'DateDataGridViewTextBoxColumn
        '
        Me.DateDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DateDataGridViewTextBoxColumn.DataPropertyName = "date"
        Me.DateDataGridViewTextBoxColumn.FillWeight = 60.0!
        Me.DateDataGridViewTextBoxColumn.HeaderText = "Date"
        Me.DateDataGridViewTextBoxColumn.Name = "DateDataGridViewTextBoxColumn"
        Me.DateDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ProductcodeDataGridViewTextBoxColumn
        '
        Me.ProductcodeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ProductcodeDataGridViewTextBoxColumn.DataPropertyName = "productcode"
        Me.ProductcodeDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.ProductcodeDataGridViewTextBoxColumn.HeaderText = "productcode"
        Me.ProductcodeDataGridViewTextBoxColumn.Name = "ProductcodeDataGridViewTextBoxColumn"
        Me.ProductcodeDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProductcodeDataGridViewTextBoxColumn.Visible = False
        '
        'EancodeDataGridViewTextBoxColumn
        '
        Me.EancodeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.EancodeDataGridViewTextBoxColumn.DataPropertyName = "eancode"
        Me.EancodeDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.EancodeDataGridViewTextBoxColumn.HeaderText = "eancode"
        Me.EancodeDataGridViewTextBoxColumn.Name = "EancodeDataGridViewTextBoxColumn"
        Me.EancodeDataGridViewTextBoxColumn.ReadOnly = True
        Me.EancodeDataGridViewTextBoxColumn.Visible = False
        '
        'ProductnameDataGridViewTextBoxColumn
        '
        Me.ProductnameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ProductnameDataGridViewTextBoxColumn.DataPropertyName = "productname"
        Me.ProductnameDataGridViewTextBoxColumn.FillWeight = 60.0!
        Me.ProductnameDataGridViewTextBoxColumn.HeaderText = "Product"
        Me.ProductnameDataGridViewTextBoxColumn.Name = "ProductnameDataGridViewTextBoxColumn"
        Me.ProductnameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DescriptionDataGridViewTextBoxColumn
        '
        Me.DescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DescriptionDataGridViewTextBoxColumn.DataPropertyName = "description"
        Me.DescriptionDataGridViewTextBoxColumn.HeaderText = "Product description"
        Me.DescriptionDataGridViewTextBoxColumn.Name = "DescriptionDataGridViewTextBoxColumn"
        Me.DescriptionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'f_Paused_SubscriptionProducts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Controls.Add(Me.Refresh_button)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "f_Paused_SubscriptionProducts"
        Me.Tag = "<Paused Subscription Products>"
        Me.Text = "Paused Subscription Products"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.CompleteSubscriptionProductsPausedViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CompleteSubscriptionProductsPausedViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CompleteSubscriptionProductsPausedViewTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CompleteSubscriptionProductsPausedViewTableAdapter
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents Refresh_button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Filter_Date_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomercodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomernameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubscriptionidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubscriptionprodidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InpauseDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductcodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EancodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
