<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_Accountant_Mails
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
        Me.Select_check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.OutInvId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.inv_nr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.customer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.inv_date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.exp_date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.payed = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.payed_date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.paytype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.full_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dutable = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.contact = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.created_datetime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.altered_datetime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OutCompleteInvoicesViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.AccountantMailsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SelectAll_cb = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.mail_button = New System.Windows.Forms.Button()
        Me.mark_as_send_button = New System.Windows.Forms.Button()
        Me.Out_CompleteInvoicesUnsendTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_CompleteInvoicesUnsendTableAdapter()
        Me.AccountantMailsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.accountant_mailsTableAdapter()
        Me.PdfBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.generate_button = New System.Windows.Forms.Button()
        Me.Merge_cb = New System.Windows.Forms.CheckBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PdfMailBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.cb_show_all = New System.Windows.Forms.CheckBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutCompleteInvoicesViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountantMailsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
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
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Select_check, Me.OutInvId, Me.inv_nr, Me.customer, Me.inv_date, Me.exp_date, Me.payed, Me.payed_date, Me.paytype, Me.remark, Me.id, Me.full_name, Me.dutable, Me.contact, Me.created_datetime, Me.altered_datetime})
        Me.DataGridView1.DataSource = Me.OutCompleteInvoicesViewBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(6, 46)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(747, 426)
        Me.DataGridView1.TabIndex = 1
        '
        'Select_check
        '
        Me.Select_check.HeaderText = "v"
        Me.Select_check.Name = "Select_check"
        Me.Select_check.Width = 40
        '
        'OutInvId
        '
        Me.OutInvId.DataPropertyName = "OutInvId"
        Me.OutInvId.HeaderText = "OutInvId"
        Me.OutInvId.Name = "OutInvId"
        Me.OutInvId.Visible = False
        '
        'inv_nr
        '
        Me.inv_nr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.inv_nr.DataPropertyName = "inv_nr"
        Me.inv_nr.FillWeight = 40.0!
        Me.inv_nr.HeaderText = "Invoice nr"
        Me.inv_nr.Name = "inv_nr"
        '
        'customer
        '
        Me.customer.DataPropertyName = "customer"
        Me.customer.HeaderText = "customer"
        Me.customer.Name = "customer"
        Me.customer.Visible = False
        '
        'inv_date
        '
        Me.inv_date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.inv_date.DataPropertyName = "inv_date"
        Me.inv_date.FillWeight = 40.0!
        Me.inv_date.HeaderText = "Invoice date"
        Me.inv_date.Name = "inv_date"
        '
        'exp_date
        '
        Me.exp_date.DataPropertyName = "exp_date"
        Me.exp_date.HeaderText = "exp_date"
        Me.exp_date.Name = "exp_date"
        Me.exp_date.Visible = False
        '
        'payed
        '
        Me.payed.DataPropertyName = "payed"
        Me.payed.HeaderText = "payed"
        Me.payed.Name = "payed"
        Me.payed.Visible = False
        '
        'payed_date
        '
        Me.payed_date.DataPropertyName = "payed_date"
        Me.payed_date.HeaderText = "payed_date"
        Me.payed_date.Name = "payed_date"
        Me.payed_date.Visible = False
        '
        'paytype
        '
        Me.paytype.DataPropertyName = "paytype"
        Me.paytype.HeaderText = "paytype"
        Me.paytype.Name = "paytype"
        Me.paytype.Visible = False
        '
        'remark
        '
        Me.remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.remark.DataPropertyName = "remark"
        Me.remark.HeaderText = "Opmerking"
        Me.remark.Name = "remark"
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.Visible = False
        '
        'full_name
        '
        Me.full_name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.full_name.DataPropertyName = "name"
        Me.full_name.HeaderText = "Klant"
        Me.full_name.Name = "full_name"
        '
        'dutable
        '
        Me.dutable.DataPropertyName = "dutable"
        Me.dutable.HeaderText = "dutable"
        Me.dutable.Name = "dutable"
        Me.dutable.Visible = False
        '
        'contact
        '
        Me.contact.DataPropertyName = "contact"
        Me.contact.HeaderText = "contact"
        Me.contact.Name = "contact"
        Me.contact.Visible = False
        '
        'created_datetime
        '
        Me.created_datetime.DataPropertyName = "created_datetime"
        Me.created_datetime.HeaderText = "created_datetime"
        Me.created_datetime.Name = "created_datetime"
        Me.created_datetime.Visible = False
        '
        'altered_datetime
        '
        Me.altered_datetime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.altered_datetime.DataPropertyName = "altered_datetime"
        Me.altered_datetime.FillWeight = 40.0!
        Me.altered_datetime.HeaderText = "Laatst gewijzigd"
        Me.altered_datetime.Name = "altered_datetime"
        '
        'OutCompleteInvoicesViewBindingSource
        '
        Me.OutCompleteInvoicesViewBindingSource.DataMember = "Out_CompleteInvoicesUnsend"
        Me.OutCompleteInvoicesViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SelectAll_cb
        '
        Me.SelectAll_cb.AutoSize = True
        Me.SelectAll_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectAll_cb.Location = New System.Drawing.Point(18, 19)
        Me.SelectAll_cb.Name = "SelectAll_cb"
        Me.SelectAll_cb.Size = New System.Drawing.Size(84, 21)
        Me.SelectAll_cb.TabIndex = 47
        Me.SelectAll_cb.Tag = "<Select all>"
        Me.SelectAll_cb.Text = "Select all"
        Me.SelectAll_cb.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.cb_show_all)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Controls.Add(Me.SelectAll_cb)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(759, 478)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Unsend or invalidated invoices>"
        Me.GroupBox2.Text = "Unsend or invalidated invoices"
        '
        'mail_button
        '
        Me.mail_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mail_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mail_button.Image = My.Resources.Resources.EmailEnvelope
        Me.mail_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mail_button.Location = New System.Drawing.Point(541, 502)
        Me.mail_button.Name = "mail_button"
        Me.mail_button.Size = New System.Drawing.Size(225, 31)
        Me.mail_button.TabIndex = 49
        Me.mail_button.Tag = "<Generate and Mail>"
        Me.mail_button.Text = "Generate and Mail"
        Me.mail_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mail_button.UseVisualStyleBackColor = True
        '
        'mark_as_send_button
        '
        Me.mark_as_send_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.mark_as_send_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mark_as_send_button.Image = My.Resources.Resources._0173
        Me.mark_as_send_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mark_as_send_button.Location = New System.Drawing.Point(19, 502)
        Me.mark_as_send_button.Name = "mark_as_send_button"
        Me.mark_as_send_button.Size = New System.Drawing.Size(130, 31)
        Me.mark_as_send_button.TabIndex = 50
        Me.mark_as_send_button.Tag = "<Mark as send>"
        Me.mark_as_send_button.Text = "Mark as send"
        Me.mark_as_send_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mark_as_send_button.UseVisualStyleBackColor = True
        '
        'Out_CompleteInvoicesUnsendTableAdapter
        '
        Me.Out_CompleteInvoicesUnsendTableAdapter.ClearBeforeFill = True
        '
        'AccountantMailsTableAdapter
        '
        Me.AccountantMailsTableAdapter.ClearBeforeFill = True
        '
        'PdfBackgroundWorker
        '
        Me.PdfBackgroundWorker.WorkerReportsProgress = True
        Me.PdfBackgroundWorker.WorkerSupportsCancellation = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 539)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(784, 22)
        Me.StatusStrip1.TabIndex = 51
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(400, 16)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel1.Tag = "<ignore>"
        Me.ToolStripStatusLabel1.Text = "Status"
        '
        'generate_button
        '
        Me.generate_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.generate_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.generate_button.Image = My.Resources.Resources._0161
        Me.generate_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.generate_button.Location = New System.Drawing.Point(405, 502)
        Me.generate_button.Name = "generate_button"
        Me.generate_button.Size = New System.Drawing.Size(130, 31)
        Me.generate_button.TabIndex = 52
        Me.generate_button.Tag = "<Generate>"
        Me.generate_button.Text = "Generate"
        Me.generate_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.generate_button.UseVisualStyleBackColor = True
        '
        'Merge_cb
        '
        Me.Merge_cb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Merge_cb.AutoSize = True
        Me.Merge_cb.Checked = True
        Me.Merge_cb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Merge_cb.Location = New System.Drawing.Point(261, 512)
        Me.Merge_cb.Name = "Merge_cb"
        Me.Merge_cb.Size = New System.Drawing.Size(114, 17)
        Me.Merge_cb.TabIndex = 53
        Me.Merge_cb.Tag = "<Merge PDFs into 1>"
        Me.Merge_cb.Text = "Merge PDFs into 1"
        Me.Merge_cb.UseVisualStyleBackColor = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "Multi_Invoice.pdf"
        '
        'PdfMailBackgroundWorker
        '
        Me.PdfMailBackgroundWorker.WorkerReportsProgress = True
        Me.PdfMailBackgroundWorker.WorkerSupportsCancellation = True
        '
        'cb_show_all
        '
        Me.cb_show_all.AutoSize = True
        Me.cb_show_all.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_show_all.Location = New System.Drawing.Point(358, 19)
        Me.cb_show_all.Name = "cb_show_all"
        Me.cb_show_all.Size = New System.Drawing.Size(134, 21)
        Me.cb_show_all.TabIndex = 48
        Me.cb_show_all.Tag = "<Show all invoices>"
        Me.cb_show_all.Text = "Show all invoices"
        Me.cb_show_all.UseVisualStyleBackColor = True
        '
        'f_Accountant_Mails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.Merge_cb)
        Me.Controls.Add(Me.generate_button)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.mark_as_send_button)
        Me.Controls.Add(Me.mail_button)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "f_Accountant_Mails"
        Me.Tag = "<Accountant Mails>"
        Me.Text = "Accountant Mails"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutCompleteInvoicesViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountantMailsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents OutCompleteInvoicesViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Out_CompleteInvoicesUnsendTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_CompleteInvoicesUnsendTableAdapter
    Friend WithEvents AccountantMailsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AccountantMailsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.accountant_mailsTableAdapter
    Friend WithEvents SelectAll_cb As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents mail_button As System.Windows.Forms.Button
    Friend WithEvents mark_as_send_button As System.Windows.Forms.Button
    Friend WithEvents PdfBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents generate_button As System.Windows.Forms.Button
    Friend WithEvents Merge_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Select_check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents OutInvId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents inv_nr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents inv_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents exp_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents payed As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents payed_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paytype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents full_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dutable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents contact As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents created_datetime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents altered_datetime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PdfMailBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents cb_show_all As System.Windows.Forms.CheckBox
End Class
