<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class m_EAdressBook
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(m_EAdressBook))
        Me.Change_btn = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.IsSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thename = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.email = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AdressbookBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.Select_btn = New System.Windows.Forms.Button
        Me.Remove_btn = New System.Windows.Forms.Button
        Me.AdressbookTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.AdressbookTableAdapter
        Me.SelectAll_cb = New System.Windows.Forms.CheckBox
        Me.ImportAB_btn = New System.Windows.Forms.Button
        Me.export_csv_btn = New System.Windows.Forms.Button
        Me.export_xls_btn = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdressbookBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Change_btn
        '
        Me.Change_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Change_btn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change_btn.Location = New System.Drawing.Point(514, 462)
        Me.Change_btn.Name = "Change_btn"
        Me.Change_btn.Size = New System.Drawing.Size(150, 35)
        Me.Change_btn.TabIndex = 8
        Me.Change_btn.Tag = "<Save changes>"
        Me.Change_btn.Text = "Save changes"
        Me.Change_btn.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IsSelected, Me.id, Me.thename, Me.email})
        Me.DataGridView1.DataSource = Me.AdressbookBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(12, 43)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(652, 370)
        Me.DataGridView1.TabIndex = 6
        '
        'IsSelected
        '
        Me.IsSelected.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.IsSelected.FalseValue = "0"
        Me.IsSelected.FillWeight = 20.0!
        Me.IsSelected.HeaderText = "v"
        Me.IsSelected.IndeterminateValue = "0"
        Me.IsSelected.Name = "IsSelected"
        Me.IsSelected.TrueValue = "1"
        '
        'id
        '
        Me.id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.id.DataPropertyName = "id"
        Me.id.FillWeight = 30.0!
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Visible = False
        '
        'thename
        '
        Me.thename.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.thename.DataPropertyName = "name"
        Me.thename.HeaderText = "name"
        Me.thename.Name = "thename"
        '
        'email
        '
        Me.email.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.email.DataPropertyName = "email"
        Me.email.HeaderText = "email"
        Me.email.Name = "email"
        '
        'AdressbookBindingSource
        '
        Me.AdressbookBindingSource.DataMember = "Adressbook"
        Me.AdressbookBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Select_btn
        '
        Me.Select_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Select_btn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Select_btn.Location = New System.Drawing.Point(514, 462)
        Me.Select_btn.Name = "Select_btn"
        Me.Select_btn.Size = New System.Drawing.Size(150, 35)
        Me.Select_btn.TabIndex = 5
        Me.Select_btn.Tag = "<Select>"
        Me.Select_btn.Text = "Select"
        Me.Select_btn.UseVisualStyleBackColor = True
        Me.Select_btn.Visible = False
        '
        'Remove_btn
        '
        Me.Remove_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Remove_btn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Remove_btn.Location = New System.Drawing.Point(378, 462)
        Me.Remove_btn.Name = "Remove_btn"
        Me.Remove_btn.Size = New System.Drawing.Size(130, 35)
        Me.Remove_btn.TabIndex = 9
        Me.Remove_btn.Tag = "<Remove selected>"
        Me.Remove_btn.Text = "Remove selected"
        Me.Remove_btn.UseVisualStyleBackColor = True
        '
        'AdressbookTableAdapter
        '
        Me.AdressbookTableAdapter.ClearBeforeFill = True
        '
        'SelectAll_cb
        '
        Me.SelectAll_cb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SelectAll_cb.AutoSize = True
        Me.SelectAll_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectAll_cb.Location = New System.Drawing.Point(12, 470)
        Me.SelectAll_cb.Name = "SelectAll_cb"
        Me.SelectAll_cb.Size = New System.Drawing.Size(84, 21)
        Me.SelectAll_cb.TabIndex = 45
        Me.SelectAll_cb.Tag = "<Select all>"
        Me.SelectAll_cb.Text = "Select all"
        Me.SelectAll_cb.UseVisualStyleBackColor = True
        '
        'ImportAB_btn
        '
        Me.ImportAB_btn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImportAB_btn.Location = New System.Drawing.Point(12, 2)
        Me.ImportAB_btn.Name = "ImportAB_btn"
        Me.ImportAB_btn.Size = New System.Drawing.Size(286, 35)
        Me.ImportAB_btn.TabIndex = 46
        Me.ImportAB_btn.Tag = "<Import adressbook>"
        Me.ImportAB_btn.Text = "Import adressbook"
        Me.ImportAB_btn.UseVisualStyleBackColor = True
        '
        'export_csv_btn
        '
        Me.export_csv_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.export_csv_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.export_csv_btn.Image = My.Resources.Resources._0166
        Me.export_csv_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.export_csv_btn.Location = New System.Drawing.Point(445, 425)
        Me.export_csv_btn.Name = "export_csv_btn"
        Me.export_csv_btn.Size = New System.Drawing.Size(219, 31)
        Me.export_csv_btn.TabIndex = 172
        Me.export_csv_btn.Tag = "<Export to csv>"
        Me.export_csv_btn.Text = "Export to csv"
        Me.export_csv_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.export_csv_btn.UseVisualStyleBackColor = True
        '
        'export_xls_btn
        '
        Me.export_xls_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.export_xls_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.export_xls_btn.Image = My.Resources.Resources._0173
        Me.export_xls_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.export_xls_btn.Location = New System.Drawing.Point(220, 425)
        Me.export_xls_btn.Name = "export_xls_btn"
        Me.export_xls_btn.Size = New System.Drawing.Size(219, 31)
        Me.export_xls_btn.TabIndex = 171
        Me.export_xls_btn.Tag = "<Export to xls>"
        Me.export_xls_btn.Text = "Export to xls"
        Me.export_xls_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.export_xls_btn.UseVisualStyleBackColor = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "xls"
        Me.SaveFileDialog1.Filter = "Microsoft Excel Workbook (*.xls)|*.xls"
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.DefaultExt = "csv"
        Me.SaveFileDialog2.Filter = "Comma Seperated Values (*.csv)|*.csv"
        '
        'm_EAdressBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(676, 509)
        Me.Controls.Add(Me.export_csv_btn)
        Me.Controls.Add(Me.export_xls_btn)
        Me.Controls.Add(Me.ImportAB_btn)
        Me.Controls.Add(Me.SelectAll_cb)
        Me.Controls.Add(Me.Remove_btn)
        Me.Controls.Add(Me.Change_btn)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Select_btn)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "m_EAdressBook"
        Me.ShowInTaskbar = False
        Me.Tag = "<Adressbook>"
        Me.Text = "Adressbook"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdressbookBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Change_btn As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Select_btn As System.Windows.Forms.Button
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents AdressbookBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AdressbookTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.AdressbookTableAdapter
    Friend WithEvents Remove_btn As System.Windows.Forms.Button
    Friend WithEvents SelectAll_cb As System.Windows.Forms.CheckBox
    Friend WithEvents IsSelected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportAB_btn As System.Windows.Forms.Button
    Friend WithEvents export_csv_btn As System.Windows.Forms.Button
    Friend WithEvents export_xls_btn As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
End Class
