<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_Bank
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Bank))
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Save_DG_Btn = New System.Windows.Forms.Button
        Me.Remove_Btn = New System.Windows.Forms.Button
        Me.Change_Btn = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.in_Bic = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Add_Btn = New System.Windows.Forms.Button
        Me.in_Name = New System.Windows.Forms.TextBox
        Me.lbl_name = New System.Windows.Forms.Label
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BicDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BanksBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.BanksTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.BanksTableAdapter
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
        Me.SuppliersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SuppliersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SuppliersTableAdapter
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.BanksBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuppliersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(513, 23)
        Me.Label3.TabIndex = 112
        Me.Label3.Tag = "<Create a new / update a bank>"
        Me.Label3.Text = "Create a new / update a bank"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Save_DG_Btn)
        Me.GroupBox2.Controls.Add(Me.Remove_Btn)
        Me.GroupBox2.Controls.Add(Me.Change_Btn)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 154)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(678, 401)
        Me.GroupBox2.TabIndex = 111
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Current banks>"
        Me.GroupBox2.Text = "Current banks"
        '
        'Save_DG_Btn
        '
        Me.Save_DG_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_DG_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_DG_Btn.Image = My.Resources.Resources.OKShield
        Me.Save_DG_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_DG_Btn.Location = New System.Drawing.Point(542, 364)
        Me.Save_DG_Btn.Name = "Save_DG_Btn"
        Me.Save_DG_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Save_DG_Btn.TabIndex = 30
        Me.Save_DG_Btn.Tag = "<Save>"
        Me.Save_DG_Btn.Text = "Save"
        Me.Save_DG_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Save_DG_Btn.UseVisualStyleBackColor = True
        '
        'Remove_Btn
        '
        Me.Remove_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Remove_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Remove_Btn.Image = My.Resources.Resources.ErrorCircle
        Me.Remove_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Remove_Btn.Location = New System.Drawing.Point(6, 364)
        Me.Remove_Btn.Name = "Remove_Btn"
        Me.Remove_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Remove_Btn.TabIndex = 40
        Me.Remove_Btn.Tag = "<Remove>"
        Me.Remove_Btn.Text = "Remove"
        Me.Remove_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Remove_Btn.UseVisualStyleBackColor = True
        '
        'Change_Btn
        '
        Me.Change_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Change_Btn.Enabled = False
        Me.Change_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change_Btn.Image = My.Resources.Resources.APP11V
        Me.Change_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Change_Btn.Location = New System.Drawing.Point(406, 364)
        Me.Change_Btn.Name = "Change_Btn"
        Me.Change_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Change_Btn.TabIndex = 35
        Me.Change_Btn.Tag = "<Change>"
        Me.Change_Btn.Text = "Change"
        Me.Change_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Change_Btn.UseVisualStyleBackColor = True
        Me.Change_Btn.Visible = False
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn, Me.NameDataGridViewTextBoxColumn, Me.BicDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.BanksBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(7, 20)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(665, 338)
        Me.DataGridView1.TabIndex = 25
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.in_Bic)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Add_Btn)
        Me.GroupBox1.Controls.Add(Me.in_Name)
        Me.GroupBox1.Controls.Add(Me.lbl_name)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(678, 96)
        Me.GroupBox1.TabIndex = 110
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Bank details>"
        Me.GroupBox1.Text = "Bank details"
        '
        'in_Bic
        '
        Me.in_Bic.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.in_Bic.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Bic.Location = New System.Drawing.Point(542, 22)
        Me.in_Bic.MaxLength = 8
        Me.in_Bic.Name = "in_Bic"
        Me.in_Bic.Size = New System.Drawing.Size(130, 23)
        Me.in_Bic.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(459, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 23)
        Me.Label1.TabIndex = 104
        Me.Label1.Tag = "<BIC>"
        Me.Label1.Text = "BIC"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Add_Btn
        '
        Me.Add_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add_Btn.Image = My.Resources.Resources.OKShield
        Me.Add_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Add_Btn.Location = New System.Drawing.Point(542, 60)
        Me.Add_Btn.Name = "Add_Btn"
        Me.Add_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Add_Btn.TabIndex = 20
        Me.Add_Btn.Tag = "<Add>"
        Me.Add_Btn.Text = "Add"
        Me.Add_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Add_Btn.UseVisualStyleBackColor = True
        '
        'in_Name
        '
        Me.in_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Name.Location = New System.Drawing.Point(102, 22)
        Me.in_Name.MaxLength = 50
        Me.in_Name.Name = "in_Name"
        Me.in_Name.Size = New System.Drawing.Size(300, 23)
        Me.in_Name.TabIndex = 10
        '
        'lbl_name
        '
        Me.lbl_name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_name.Location = New System.Drawing.Point(14, 22)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(80, 23)
        Me.lbl_name.TabIndex = 102
        Me.lbl_name.Tag = "<Name>"
        Me.lbl_name.Text = "Name"
        Me.lbl_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "id"
        Me.IdDataGridViewTextBoxColumn.HeaderText = "id"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.IdDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdDataGridViewTextBoxColumn.Visible = False
        '
        'NameDataGridViewTextBoxColumn
        '
        Me.NameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NameDataGridViewTextBoxColumn.DataPropertyName = "name"
        Me.NameDataGridViewTextBoxColumn.HeaderText = "name"
        Me.NameDataGridViewTextBoxColumn.MaxInputLength = 50
        Me.NameDataGridViewTextBoxColumn.Name = "NameDataGridViewTextBoxColumn"
        '
        'BicDataGridViewTextBoxColumn
        '
        Me.BicDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.BicDataGridViewTextBoxColumn.DataPropertyName = "bic"
        Me.BicDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.BicDataGridViewTextBoxColumn.HeaderText = "bic"
        Me.BicDataGridViewTextBoxColumn.MaxInputLength = 8
        Me.BicDataGridViewTextBoxColumn.Name = "BicDataGridViewTextBoxColumn"
        '
        'BanksBindingSource
        '
        Me.BanksBindingSource.DataMember = "Banks"
        Me.BanksBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BanksTableAdapter
        '
        Me.BanksTableAdapter.ClearBeforeFill = True
        '
        'CustomersBindingSource
        '
        Me.CustomersBindingSource.DataMember = "Customers"
        Me.CustomersBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'CustomersTableAdapter
        '
        Me.CustomersTableAdapter.ClearBeforeFill = True
        '
        'SuppliersBindingSource
        '
        Me.SuppliersBindingSource.DataMember = "Suppliers"
        Me.SuppliersBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SuppliersTableAdapter
        '
        Me.SuppliersTableAdapter.ClearBeforeFill = True
        '
        'f_Bank
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 567)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_Bank"
        Me.ShowInTaskbar = False
        Me.Tag = "<Banks>"
        Me.Text = "Banks"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.BanksBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuppliersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Save_DG_Btn As System.Windows.Forms.Button
    Friend WithEvents Remove_Btn As System.Windows.Forms.Button
    Friend WithEvents Change_Btn As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Add_Btn As System.Windows.Forms.Button
    Friend WithEvents in_Name As System.Windows.Forms.TextBox
    Friend WithEvents lbl_name As System.Windows.Forms.Label
    Friend WithEvents in_Bic As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents BanksBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BanksTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.BanksTableAdapter
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BicDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CustomersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
    Friend WithEvents SuppliersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SuppliersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SuppliersTableAdapter
End Class
