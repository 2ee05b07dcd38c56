<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_CurrentSuppliers
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_CurrentSuppliers))
        Me.PrintHiddenColumns_cb = New System.Windows.Forms.CheckBox()
        Me.ViewGroupBox = New System.Windows.Forms.GroupBox()
        Me.applyFilter_button = New System.Windows.Forms.Button()
        Me.EnOrDisabled_CB = New System.Windows.Forms.ComboBox()
        Me.ColumnTitlesCollection_CB = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SuppliersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.Delete_button = New System.Windows.Forms.Button()
        Me.Print_button = New System.Windows.Forms.Button()
        Me.PrintPreview_button = New System.Windows.Forms.Button()
        Me.Edit_button = New System.Windows.Forms.Button()
        Me.Refresh_button = New System.Windows.Forms.Button()
        Me.SuppliersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SuppliersTableAdapter()
        Me.SupplierContactsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SupplierContactsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SupplierContactsTableAdapter()
        Me.PrintOnlySelectedRows_cb = New System.Windows.Forms.CheckBox()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.isEnabled = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.thename = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dutable = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.contact = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.adress_street = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.adress_zip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.adress_city = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.adress_country = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.suppliersince = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bankaccount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bankiban = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bankbank = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ViewGroupBox.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuppliersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierContactsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintHiddenColumns_cb
        '
        Me.PrintHiddenColumns_cb.AutoSize = True
        Me.PrintHiddenColumns_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintHiddenColumns_cb.Location = New System.Drawing.Point(13, 54)
        Me.PrintHiddenColumns_cb.Name = "PrintHiddenColumns_cb"
        Me.PrintHiddenColumns_cb.Size = New System.Drawing.Size(124, 17)
        Me.PrintHiddenColumns_cb.TabIndex = 42
        Me.PrintHiddenColumns_cb.Tag = "<Print hidden columns>"
        Me.PrintHiddenColumns_cb.Text = "Print hidden columns"
        Me.PrintHiddenColumns_cb.UseVisualStyleBackColor = True
        '
        'ViewGroupBox
        '
        Me.ViewGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ViewGroupBox.Controls.Add(Me.applyFilter_button)
        Me.ViewGroupBox.Controls.Add(Me.EnOrDisabled_CB)
        Me.ViewGroupBox.Controls.Add(Me.ColumnTitlesCollection_CB)
        Me.ViewGroupBox.Location = New System.Drawing.Point(389, 11)
        Me.ViewGroupBox.Name = "ViewGroupBox"
        Me.ViewGroupBox.Size = New System.Drawing.Size(402, 55)
        Me.ViewGroupBox.TabIndex = 39
        Me.ViewGroupBox.TabStop = False
        Me.ViewGroupBox.Tag = "<View>"
        Me.ViewGroupBox.Text = "View"
        '
        'applyFilter_button
        '
        Me.applyFilter_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applyFilter_button.Location = New System.Drawing.Point(282, 15)
        Me.applyFilter_button.Name = "applyFilter_button"
        Me.applyFilter_button.Size = New System.Drawing.Size(105, 26)
        Me.applyFilter_button.TabIndex = 30
        Me.applyFilter_button.Tag = "<Apply>"
        Me.applyFilter_button.Text = "Apply"
        Me.applyFilter_button.UseVisualStyleBackColor = True
        '
        'EnOrDisabled_CB
        '
        Me.EnOrDisabled_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EnOrDisabled_CB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnOrDisabled_CB.FormattingEnabled = True
        Me.EnOrDisabled_CB.Items.AddRange(New Object() {"visible", "hidden"})
        Me.EnOrDisabled_CB.Location = New System.Drawing.Point(172, 16)
        Me.EnOrDisabled_CB.Name = "EnOrDisabled_CB"
        Me.EnOrDisabled_CB.Size = New System.Drawing.Size(104, 24)
        Me.EnOrDisabled_CB.TabIndex = 28
        '
        'ColumnTitlesCollection_CB
        '
        Me.ColumnTitlesCollection_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnTitlesCollection_CB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColumnTitlesCollection_CB.FormattingEnabled = True
        Me.ColumnTitlesCollection_CB.Location = New System.Drawing.Point(6, 16)
        Me.ColumnTitlesCollection_CB.Name = "ColumnTitlesCollection_CB"
        Me.ColumnTitlesCollection_CB.Size = New System.Drawing.Size(161, 24)
        Me.ColumnTitlesCollection_CB.TabIndex = 29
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.isEnabled, Me.code, Me.thename, Me.dutable, Me.contact, Me.vat, Me.adress_street, Me.adress_zip, Me.adress_city, Me.adress_country, Me.suppliersince, Me.remarks, Me.bankaccount, Me.bankiban, Me.bankbank})
        Me.DataGridView1.DataSource = Me.SuppliersBindingSource
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView1.Location = New System.Drawing.Point(13, 81)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(778, 400)
        Me.DataGridView1.TabIndex = 36
        '
        'SuppliersBindingSource
        '
        Me.SuppliersBindingSource.DataMember = "Suppliers"
        Me.SuppliersBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Delete_button
        '
        Me.Delete_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Delete_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Delete_button.Image = My.Resources.Resources.ErrorCircle
        Me.Delete_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Delete_button.Location = New System.Drawing.Point(525, 487)
        Me.Delete_button.Name = "Delete_button"
        Me.Delete_button.Size = New System.Drawing.Size(130, 31)
        Me.Delete_button.TabIndex = 43
        Me.Delete_button.Tag = "<Delete>"
        Me.Delete_button.Text = "Delete"
        Me.Delete_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Delete_button.UseVisualStyleBackColor = True
        '
        'Print_button
        '
        Me.Print_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Print_button.Image = My.Resources.Resources.PRINT8
        Me.Print_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Print_button.Location = New System.Drawing.Point(202, 17)
        Me.Print_button.Name = "Print_button"
        Me.Print_button.Size = New System.Drawing.Size(172, 31)
        Me.Print_button.TabIndex = 41
        Me.Print_button.Tag = "<Print>"
        Me.Print_button.Text = "Print"
        Me.Print_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Print_button.UseVisualStyleBackColor = True
        '
        'PrintPreview_button
        '
        Me.PrintPreview_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintPreview_button.Image = My.Resources.Resources.Jpg_2
        Me.PrintPreview_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintPreview_button.Location = New System.Drawing.Point(13, 17)
        Me.PrintPreview_button.Name = "PrintPreview_button"
        Me.PrintPreview_button.Size = New System.Drawing.Size(183, 31)
        Me.PrintPreview_button.TabIndex = 40
        Me.PrintPreview_button.Tag = "<Print preview>"
        Me.PrintPreview_button.Text = "Print preview"
        Me.PrintPreview_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PrintPreview_button.UseVisualStyleBackColor = True
        '
        'Edit_button
        '
        Me.Edit_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Edit_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Edit_button.Image = My.Resources.Resources.EDITMAN
        Me.Edit_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Edit_button.Location = New System.Drawing.Point(661, 487)
        Me.Edit_button.Name = "Edit_button"
        Me.Edit_button.Size = New System.Drawing.Size(130, 31)
        Me.Edit_button.TabIndex = 38
        Me.Edit_button.Tag = "<Edit>"
        Me.Edit_button.Text = "Edit"
        Me.Edit_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Edit_button.UseVisualStyleBackColor = True
        '
        'Refresh_button
        '
        Me.Refresh_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Refresh_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Refresh_button.Image = My.Resources.Resources.RECYCLE2
        Me.Refresh_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Refresh_button.Location = New System.Drawing.Point(13, 487)
        Me.Refresh_button.Name = "Refresh_button"
        Me.Refresh_button.Size = New System.Drawing.Size(130, 31)
        Me.Refresh_button.TabIndex = 37
        Me.Refresh_button.Tag = "<Refresh>"
        Me.Refresh_button.Text = "Refresh"
        Me.Refresh_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Refresh_button.UseVisualStyleBackColor = True
        '
        'SuppliersTableAdapter
        '
        Me.SuppliersTableAdapter.ClearBeforeFill = True
        '
        'SupplierContactsBindingSource
        '
        Me.SupplierContactsBindingSource.DataMember = "SupplierContacts"
        Me.SupplierContactsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SupplierContactsTableAdapter
        '
        Me.SupplierContactsTableAdapter.ClearBeforeFill = True
        '
        'PrintOnlySelectedRows_cb
        '
        Me.PrintOnlySelectedRows_cb.AutoSize = True
        Me.PrintOnlySelectedRows_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintOnlySelectedRows_cb.Location = New System.Drawing.Point(202, 54)
        Me.PrintOnlySelectedRows_cb.Name = "PrintOnlySelectedRows_cb"
        Me.PrintOnlySelectedRows_cb.Size = New System.Drawing.Size(137, 17)
        Me.PrintOnlySelectedRows_cb.TabIndex = 64
        Me.PrintOnlySelectedRows_cb.Tag = "<Print only selected rows>"
        Me.PrintOnlySelectedRows_cb.Text = "Print only selected rows"
        Me.PrintOnlySelectedRows_cb.UseVisualStyleBackColor = True
        '
        'id
        '
        Me.id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.id.DataPropertyName = "id"
        Me.id.FillWeight = 20.0!
        Me.id.HeaderText = "Id"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Visible = False
        '
        'isEnabled
        '
        Me.isEnabled.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.isEnabled.DataPropertyName = "enabled"
        Me.isEnabled.FillWeight = 20.0!
        Me.isEnabled.HeaderText = "enabled"
        Me.isEnabled.Name = "isEnabled"
        Me.isEnabled.ReadOnly = True
        Me.isEnabled.Visible = False
        '
        'code
        '
        Me.code.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.code.DataPropertyName = "code"
        Me.code.FillWeight = 60.0!
        Me.code.HeaderText = "code"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        '
        'thename
        '
        Me.thename.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.thename.DataPropertyName = "name"
        Me.thename.HeaderText = "name"
        Me.thename.Name = "thename"
        Me.thename.ReadOnly = True
        '
        'dutable
        '
        Me.dutable.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dutable.DataPropertyName = "dutable"
        Me.dutable.FillWeight = 20.0!
        Me.dutable.HeaderText = "dutable"
        Me.dutable.Name = "dutable"
        Me.dutable.ReadOnly = True
        Me.dutable.Visible = False
        '
        'contact
        '
        Me.contact.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.contact.DataPropertyName = "contact"
        Me.contact.FillWeight = 50.0!
        Me.contact.HeaderText = "contact"
        Me.contact.Name = "contact"
        Me.contact.ReadOnly = True
        Me.contact.Visible = False
        '
        'vat
        '
        Me.vat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.vat.DataPropertyName = "vat"
        Me.vat.FillWeight = 30.0!
        Me.vat.HeaderText = "vat"
        Me.vat.Name = "vat"
        Me.vat.ReadOnly = True
        Me.vat.Visible = False
        '
        'adress_street
        '
        Me.adress_street.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.adress_street.DataPropertyName = "adress_street"
        Me.adress_street.FillWeight = 50.0!
        Me.adress_street.HeaderText = "street"
        Me.adress_street.Name = "adress_street"
        Me.adress_street.ReadOnly = True
        Me.adress_street.Visible = False
        '
        'adress_zip
        '
        Me.adress_zip.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.adress_zip.DataPropertyName = "adress_zip"
        Me.adress_zip.FillWeight = 30.0!
        Me.adress_zip.HeaderText = "zip"
        Me.adress_zip.Name = "adress_zip"
        Me.adress_zip.ReadOnly = True
        '
        'adress_city
        '
        Me.adress_city.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.adress_city.DataPropertyName = "adress_city"
        Me.adress_city.FillWeight = 40.0!
        Me.adress_city.HeaderText = "city"
        Me.adress_city.Name = "adress_city"
        Me.adress_city.ReadOnly = True
        '
        'adress_country
        '
        Me.adress_country.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.adress_country.DataPropertyName = "adress_country"
        Me.adress_country.FillWeight = 30.0!
        Me.adress_country.HeaderText = "country"
        Me.adress_country.Name = "adress_country"
        Me.adress_country.ReadOnly = True
        '
        'suppliersince
        '
        Me.suppliersince.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.suppliersince.DataPropertyName = "suppliersince"
        Me.suppliersince.FillWeight = 40.0!
        Me.suppliersince.HeaderText = "supplier since"
        Me.suppliersince.Name = "suppliersince"
        Me.suppliersince.ReadOnly = True
        Me.suppliersince.Visible = False
        '
        'remarks
        '
        Me.remarks.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.remarks.DataPropertyName = "remarks"
        Me.remarks.HeaderText = "remarks"
        Me.remarks.Name = "remarks"
        Me.remarks.ReadOnly = True
        Me.remarks.Visible = False
        '
        'bankaccount
        '
        Me.bankaccount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.bankaccount.DataPropertyName = "bankaccount"
        Me.bankaccount.FillWeight = 30.0!
        Me.bankaccount.HeaderText = "bankaccount"
        Me.bankaccount.Name = "bankaccount"
        Me.bankaccount.ReadOnly = True
        Me.bankaccount.Visible = False
        '
        'bankiban
        '
        Me.bankiban.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.bankiban.DataPropertyName = "bankiban"
        Me.bankiban.FillWeight = 30.0!
        Me.bankiban.HeaderText = "iban"
        Me.bankiban.Name = "bankiban"
        Me.bankiban.ReadOnly = True
        Me.bankiban.Visible = False
        '
        'bankbank
        '
        Me.bankbank.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.bankbank.DataPropertyName = "bankbank"
        Me.bankbank.FillWeight = 20.0!
        Me.bankbank.HeaderText = "bank"
        Me.bankbank.Name = "bankbank"
        Me.bankbank.ReadOnly = True
        Me.bankbank.Visible = False
        '
        'f_CurrentSuppliers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(803, 528)
        Me.Controls.Add(Me.PrintOnlySelectedRows_cb)
        Me.Controls.Add(Me.Delete_button)
        Me.Controls.Add(Me.PrintHiddenColumns_cb)
        Me.Controls.Add(Me.Print_button)
        Me.Controls.Add(Me.PrintPreview_button)
        Me.Controls.Add(Me.ViewGroupBox)
        Me.Controls.Add(Me.Edit_button)
        Me.Controls.Add(Me.Refresh_button)
        Me.Controls.Add(Me.DataGridView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_CurrentSuppliers"
        Me.ShowInTaskbar = False
        Me.Tag = "<Current Suppliers>"
        Me.Text = "Current Suppliers"
        Me.ViewGroupBox.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuppliersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierContactsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Delete_button As System.Windows.Forms.Button
    Friend WithEvents PrintHiddenColumns_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Print_button As System.Windows.Forms.Button
    Friend WithEvents PrintPreview_button As System.Windows.Forms.Button
    Friend WithEvents ViewGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents applyFilter_button As System.Windows.Forms.Button
    Friend WithEvents EnOrDisabled_CB As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnTitlesCollection_CB As System.Windows.Forms.ComboBox
    Friend WithEvents Edit_button As System.Windows.Forms.Button
    Friend WithEvents Refresh_button As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents SuppliersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SuppliersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SuppliersTableAdapter
    Friend WithEvents SupplierContactsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SupplierContactsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SupplierContactsTableAdapter
    Friend WithEvents PrintOnlySelectedRows_cb As System.Windows.Forms.CheckBox
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents isEnabled As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dutable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents contact As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_street As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_zip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_city As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_country As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents suppliersince As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bankaccount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bankiban As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bankbank As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
