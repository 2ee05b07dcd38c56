<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class er_CreditNr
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Remark_tb = New System.Windows.Forms.TextBox()
        Me.Add_btn = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Iban_tb = New System.Windows.Forms.TextBox()
        Me.Creditnr_tb = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.denId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.creditnr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.creditiban = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CreditnrsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.Cancel_btn = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Delete_btn = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cur_Remark_tb = New System.Windows.Forms.TextBox()
        Me.Change_btn = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cur_Iban_tb = New System.Windows.Forms.TextBox()
        Me.cur_Creditnr_tb = New System.Windows.Forms.TextBox()
        Me.CreditnrsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CreditnrsTableAdapter()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditnrsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(253, 17)
        Me.Label1.TabIndex = 46
        Me.Label1.Tag = "<Control credit numbers for direct debits>"
        Me.Label1.Text = "Control credit numbers for direct debits"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Remark_tb)
        Me.GroupBox1.Controls.Add(Me.Add_btn)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Iban_tb)
        Me.GroupBox1.Controls.Add(Me.Creditnr_tb)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 29)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(395, 152)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Add credit nr>"
        Me.GroupBox1.Text = "Add credit nr"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 17)
        Me.Label8.TabIndex = 51
        Me.Label8.Tag = "<Remark>"
        Me.Label8.Text = "Remark"
        '
        'Remark_tb
        '
        Me.Remark_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Remark_tb.Location = New System.Drawing.Point(166, 77)
        Me.Remark_tb.MaxLength = 255
        Me.Remark_tb.Name = "Remark_tb"
        Me.Remark_tb.Size = New System.Drawing.Size(223, 23)
        Me.Remark_tb.TabIndex = 50
        Me.Remark_tb.Tag = "<ignore>"
        '
        'Add_btn
        '
        Me.Add_btn.Enabled = False
        Me.Add_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add_btn.Image = My.Resources.Resources.OKShield
        Me.Add_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Add_btn.Location = New System.Drawing.Point(19, 115)
        Me.Add_btn.Name = "Add_btn"
        Me.Add_btn.Size = New System.Drawing.Size(370, 31)
        Me.Add_btn.TabIndex = 49
        Me.Add_btn.Tag = "<Add>"
        Me.Add_btn.Text = "Add"
        Me.Add_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Add_btn.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 17)
        Me.Label3.TabIndex = 48
        Me.Label3.Tag = "<IBAN format>"
        Me.Label3.Text = "IBAN format"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 17)
        Me.Label2.TabIndex = 47
        Me.Label2.Tag = "<Credit nr>"
        Me.Label2.Text = "Credit nr"
        '
        'Iban_tb
        '
        Me.Iban_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Iban_tb.Location = New System.Drawing.Point(166, 48)
        Me.Iban_tb.MaxLength = 50
        Me.Iban_tb.Name = "Iban_tb"
        Me.Iban_tb.Size = New System.Drawing.Size(223, 23)
        Me.Iban_tb.TabIndex = 1
        Me.Iban_tb.Tag = "<ignore>"
        '
        'Creditnr_tb
        '
        Me.Creditnr_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Creditnr_tb.Location = New System.Drawing.Point(166, 19)
        Me.Creditnr_tb.MaxLength = 50
        Me.Creditnr_tb.Name = "Creditnr_tb"
        Me.Creditnr_tb.Size = New System.Drawing.Size(223, 23)
        Me.Creditnr_tb.TabIndex = 0
        Me.Creditnr_tb.Tag = "<ignore>"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 187)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(759, 208)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Current credit nrs>"
        Me.GroupBox2.Text = "Current credit nrs"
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.denId, Me.creditnr, Me.creditiban, Me.remark})
        Me.DataGridView1.DataSource = Me.CreditnrsBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(7, 20)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(746, 182)
        Me.DataGridView1.TabIndex = 0
        '
        'denId
        '
        Me.denId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.denId.DataPropertyName = "id"
        Me.denId.FillWeight = 30.0!
        Me.denId.HeaderText = "id"
        Me.denId.Name = "denId"
        Me.denId.ReadOnly = True
        '
        'creditnr
        '
        Me.creditnr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.creditnr.DataPropertyName = "creditnr"
        Me.creditnr.HeaderText = "creditnr"
        Me.creditnr.Name = "creditnr"
        Me.creditnr.ReadOnly = True
        '
        'creditiban
        '
        Me.creditiban.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.creditiban.DataPropertyName = "creditiban"
        Me.creditiban.HeaderText = "creditiban"
        Me.creditiban.Name = "creditiban"
        Me.creditiban.ReadOnly = True
        '
        'remark
        '
        Me.remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.remark.DataPropertyName = "remark"
        Me.remark.FillWeight = 150.0!
        Me.remark.HeaderText = "remark"
        Me.remark.Name = "remark"
        Me.remark.ReadOnly = True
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
        'Cancel_btn
        '
        Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_btn.Image = My.Resources.Resources.ErrorCircle
        Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Cancel_btn.Location = New System.Drawing.Point(622, 411)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(150, 139)
        Me.Cancel_btn.TabIndex = 166
        Me.Cancel_btn.Tag = "<Close>"
        Me.Cancel_btn.Text = "Close"
        Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Delete_btn)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.cur_Remark_tb)
        Me.GroupBox4.Controls.Add(Me.Change_btn)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.cur_Iban_tb)
        Me.GroupBox4.Controls.Add(Me.cur_Creditnr_tb)
        Me.GroupBox4.Location = New System.Drawing.Point(15, 401)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(601, 149)
        Me.GroupBox4.TabIndex = 167
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = "<Change current selection>"
        Me.GroupBox4.Text = "Change current selection"
        '
        'Delete_btn
        '
        Me.Delete_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Delete_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Delete_btn.Enabled = False
        Me.Delete_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Delete_btn.Image = My.Resources.Resources.ErrorCircle
        Me.Delete_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Delete_btn.Location = New System.Drawing.Point(408, 19)
        Me.Delete_btn.Name = "Delete_btn"
        Me.Delete_btn.Size = New System.Drawing.Size(187, 49)
        Me.Delete_btn.TabIndex = 167
        Me.Delete_btn.Tag = "<Delete>"
        Me.Delete_btn.Text = "Delete"
        Me.Delete_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Delete_btn.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 17)
        Me.Label10.TabIndex = 53
        Me.Label10.Tag = "<Remark>"
        Me.Label10.Text = "Remark"
        '
        'cur_Remark_tb
        '
        Me.cur_Remark_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cur_Remark_tb.Location = New System.Drawing.Point(166, 77)
        Me.cur_Remark_tb.MaxLength = 255
        Me.cur_Remark_tb.Name = "cur_Remark_tb"
        Me.cur_Remark_tb.Size = New System.Drawing.Size(429, 23)
        Me.cur_Remark_tb.TabIndex = 52
        Me.cur_Remark_tb.Tag = "<ignore>"
        '
        'Change_btn
        '
        Me.Change_btn.Enabled = False
        Me.Change_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change_btn.Image = My.Resources.Resources._0095
        Me.Change_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Change_btn.Location = New System.Drawing.Point(17, 112)
        Me.Change_btn.Name = "Change_btn"
        Me.Change_btn.Size = New System.Drawing.Size(578, 31)
        Me.Change_btn.TabIndex = 49
        Me.Change_btn.Tag = "<Change>"
        Me.Change_btn.Text = "Change"
        Me.Change_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Change_btn.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 17)
        Me.Label6.TabIndex = 48
        Me.Label6.Tag = "<IBAN format>"
        Me.Label6.Text = "IBAN format"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 17)
        Me.Label7.TabIndex = 47
        Me.Label7.Tag = "<Credit nr>"
        Me.Label7.Text = "Credit nr"
        '
        'cur_Iban_tb
        '
        Me.cur_Iban_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cur_Iban_tb.Location = New System.Drawing.Point(166, 48)
        Me.cur_Iban_tb.MaxLength = 50
        Me.cur_Iban_tb.Name = "cur_Iban_tb"
        Me.cur_Iban_tb.Size = New System.Drawing.Size(223, 23)
        Me.cur_Iban_tb.TabIndex = 1
        Me.cur_Iban_tb.Tag = "<ignore>"
        '
        'cur_Creditnr_tb
        '
        Me.cur_Creditnr_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cur_Creditnr_tb.Location = New System.Drawing.Point(166, 19)
        Me.cur_Creditnr_tb.MaxLength = 50
        Me.cur_Creditnr_tb.Name = "cur_Creditnr_tb"
        Me.cur_Creditnr_tb.Size = New System.Drawing.Size(223, 23)
        Me.cur_Creditnr_tb.TabIndex = 0
        Me.cur_Creditnr_tb.Tag = "<ignore>"
        '
        'CreditnrsTableAdapter
        '
        Me.CreditnrsTableAdapter.ClearBeforeFill = True
        '
        'er_CreditNr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "er_CreditNr"
        Me.Tag = "<Direct debit credit nrs>"
        Me.Text = "Direct debit credit nrs"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditnrsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Creditnr_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Iban_tb As System.Windows.Forms.TextBox
    Friend WithEvents Add_btn As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CreditnrsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CreditnrsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CreditnrsTableAdapter
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Remark_tb As System.Windows.Forms.TextBox
    Friend WithEvents denId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents creditnr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents creditiban As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Change_btn As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cur_Iban_tb As System.Windows.Forms.TextBox
    Friend WithEvents cur_Creditnr_tb As System.Windows.Forms.TextBox
    Friend WithEvents Delete_btn As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cur_Remark_tb As System.Windows.Forms.TextBox
    Friend WithEvents ddTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.directdebitsTableAdapter
End Class
