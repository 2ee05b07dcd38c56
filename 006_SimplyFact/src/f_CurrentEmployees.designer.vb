<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_CurrentEmployees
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PrintOnlySelectedRows_cb = New System.Windows.Forms.CheckBox
        Me.Delete_button = New System.Windows.Forms.Button
        Me.PrintHiddenColumns_cb = New System.Windows.Forms.CheckBox
        Me.Print_button = New System.Windows.Forms.Button
        Me.PrintPreview_button = New System.Windows.Forms.Button
        Me.ViewGroupBox = New System.Windows.Forms.GroupBox
        Me.applyFilter_button = New System.Windows.Forms.Button
        Me.EnOrDisabled_CB = New System.Windows.Forms.ComboBox
        Me.ColumnTitlesCollection_CB = New System.Windows.Forms.ComboBox
        Me.Edit_button = New System.Windows.Forms.Button
        Me.Refresh_button = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.EmployeesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EmployeesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.EmployeesTableAdapter
        Me.theId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FirstnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lastname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Employeenr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ViewGroupBox.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintOnlySelectedRows_cb
        '
        Me.PrintOnlySelectedRows_cb.AutoSize = True
        Me.PrintOnlySelectedRows_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintOnlySelectedRows_cb.Location = New System.Drawing.Point(201, 49)
        Me.PrintOnlySelectedRows_cb.Name = "PrintOnlySelectedRows_cb"
        Me.PrintOnlySelectedRows_cb.Size = New System.Drawing.Size(137, 17)
        Me.PrintOnlySelectedRows_cb.TabIndex = 73
        Me.PrintOnlySelectedRows_cb.Tag = "<Print only selected rows>"
        Me.PrintOnlySelectedRows_cb.Text = "Print only selected rows"
        Me.PrintOnlySelectedRows_cb.UseVisualStyleBackColor = True
        '
        'Delete_button
        '
        Me.Delete_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Delete_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Delete_button.Image = My.Resources.Resources.ErrorCircle
        Me.Delete_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Delete_button.Location = New System.Drawing.Point(506, 519)
        Me.Delete_button.Name = "Delete_button"
        Me.Delete_button.Size = New System.Drawing.Size(130, 31)
        Me.Delete_button.TabIndex = 72
        Me.Delete_button.Tag = "<Delete>"
        Me.Delete_button.Text = "Delete"
        Me.Delete_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Delete_button.UseVisualStyleBackColor = True
        '
        'PrintHiddenColumns_cb
        '
        Me.PrintHiddenColumns_cb.AutoSize = True
        Me.PrintHiddenColumns_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintHiddenColumns_cb.Location = New System.Drawing.Point(12, 49)
        Me.PrintHiddenColumns_cb.Name = "PrintHiddenColumns_cb"
        Me.PrintHiddenColumns_cb.Size = New System.Drawing.Size(124, 17)
        Me.PrintHiddenColumns_cb.TabIndex = 71
        Me.PrintHiddenColumns_cb.Tag = "<Print hidden columns>"
        Me.PrintHiddenColumns_cb.Text = "Print hidden columns"
        Me.PrintHiddenColumns_cb.UseVisualStyleBackColor = True
        '
        'Print_button
        '
        Me.Print_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Print_button.Image = My.Resources.Resources.PRINT8
        Me.Print_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Print_button.Location = New System.Drawing.Point(201, 12)
        Me.Print_button.Name = "Print_button"
        Me.Print_button.Size = New System.Drawing.Size(172, 31)
        Me.Print_button.TabIndex = 70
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
        Me.PrintPreview_button.Location = New System.Drawing.Point(12, 12)
        Me.PrintPreview_button.Name = "PrintPreview_button"
        Me.PrintPreview_button.Size = New System.Drawing.Size(183, 31)
        Me.PrintPreview_button.TabIndex = 69
        Me.PrintPreview_button.Tag = "<Print preview>"
        Me.PrintPreview_button.Text = "Print preview"
        Me.PrintPreview_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PrintPreview_button.UseVisualStyleBackColor = True
        '
        'ViewGroupBox
        '
        Me.ViewGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ViewGroupBox.Controls.Add(Me.applyFilter_button)
        Me.ViewGroupBox.Controls.Add(Me.EnOrDisabled_CB)
        Me.ViewGroupBox.Controls.Add(Me.ColumnTitlesCollection_CB)
        Me.ViewGroupBox.Location = New System.Drawing.Point(379, 2)
        Me.ViewGroupBox.Name = "ViewGroupBox"
        Me.ViewGroupBox.Size = New System.Drawing.Size(393, 55)
        Me.ViewGroupBox.TabIndex = 68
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
        'Edit_button
        '
        Me.Edit_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Edit_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Edit_button.Image = My.Resources.Resources.EDITMAN
        Me.Edit_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Edit_button.Location = New System.Drawing.Point(642, 519)
        Me.Edit_button.Name = "Edit_button"
        Me.Edit_button.Size = New System.Drawing.Size(130, 31)
        Me.Edit_button.TabIndex = 67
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
        Me.Refresh_button.Location = New System.Drawing.Point(12, 519)
        Me.Refresh_button.Name = "Refresh_button"
        Me.Refresh_button.Size = New System.Drawing.Size(130, 31)
        Me.Refresh_button.TabIndex = 66
        Me.Refresh_button.Tag = "<Refresh>"
        Me.Refresh_button.Text = "Refresh"
        Me.Refresh_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Refresh_button.UseVisualStyleBackColor = True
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.theId, Me.FirstnameDataGridViewTextBoxColumn, Me.lastname, Me.Employeenr})
        Me.DataGridView1.DataSource = Me.EmployeesBindingSource
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.Location = New System.Drawing.Point(12, 76)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(760, 437)
        Me.DataGridView1.TabIndex = 65
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EmployeesBindingSource
        '
        Me.EmployeesBindingSource.DataMember = "Employees"
        Me.EmployeesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'EmployeesTableAdapter
        '
        Me.EmployeesTableAdapter.ClearBeforeFill = True
        '
        'theId
        '
        Me.theId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.theId.DataPropertyName = "id"
        Me.theId.FillWeight = 30.0!
        Me.theId.HeaderText = "id"
        Me.theId.Name = "theId"
        Me.theId.ReadOnly = True
        '
        'FirstnameDataGridViewTextBoxColumn
        '
        Me.FirstnameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.FirstnameDataGridViewTextBoxColumn.DataPropertyName = "firstname"
        Me.FirstnameDataGridViewTextBoxColumn.HeaderText = "First name"
        Me.FirstnameDataGridViewTextBoxColumn.Name = "FirstnameDataGridViewTextBoxColumn"
        Me.FirstnameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'lastname
        '
        Me.lastname.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.lastname.DataPropertyName = "lastname"
        Me.lastname.HeaderText = "Last name"
        Me.lastname.Name = "lastname"
        Me.lastname.ReadOnly = True
        '
        'Employeenr
        '
        Me.Employeenr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Employeenr.DataPropertyName = "employeenr"
        Me.Employeenr.FillWeight = 50.0!
        Me.Employeenr.HeaderText = "Employee nr"
        Me.Employeenr.Name = "Employeenr"
        Me.Employeenr.ReadOnly = True
        '
        'f_CurrentEmployees
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.PrintOnlySelectedRows_cb)
        Me.Controls.Add(Me.Delete_button)
        Me.Controls.Add(Me.PrintHiddenColumns_cb)
        Me.Controls.Add(Me.Print_button)
        Me.Controls.Add(Me.PrintPreview_button)
        Me.Controls.Add(Me.ViewGroupBox)
        Me.Controls.Add(Me.Edit_button)
        Me.Controls.Add(Me.Refresh_button)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "f_CurrentEmployees"
        Me.Tag = "<Current employees>"
        Me.Text = "Current employees"
        Me.ViewGroupBox.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintOnlySelectedRows_cb As System.Windows.Forms.CheckBox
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
    Friend WithEvents EmployeesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.EmployeesTableAdapter
    Friend WithEvents theId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FirstnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lastname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Employeenr As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
