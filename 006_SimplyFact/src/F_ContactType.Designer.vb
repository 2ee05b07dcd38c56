<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_ContactType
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_ContactType))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Save_DG_Btn = New System.Windows.Forms.Button()
        Me.Remove_Btn = New System.Windows.Forms.Button()
        Me.Change_Btn = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContactTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Add_Btn = New System.Windows.Forms.Button()
        Me.in_Name = New System.Windows.Forms.TextBox()
        Me.lbl_name = New System.Windows.Forms.Label()
        Me.ContactTypesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ContactTypesTableAdapter()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(513, 23)
        Me.Label3.TabIndex = 115
        Me.Label3.Tag = "<Create a new / update a contact type>"
        Me.Label3.Text = "Create a new / update a contact type"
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
        Me.GroupBox2.Location = New System.Drawing.Point(15, 143)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(517, 359)
        Me.GroupBox2.TabIndex = 114
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Current types>"
        Me.GroupBox2.Text = "Current types"
        '
        'Save_DG_Btn
        '
        Me.Save_DG_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_DG_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_DG_Btn.Image = My.Resources.Resources.OKShield
        Me.Save_DG_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_DG_Btn.Location = New System.Drawing.Point(381, 322)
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
        Me.Remove_Btn.Location = New System.Drawing.Point(6, 322)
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
        Me.Change_Btn.Location = New System.Drawing.Point(245, 322)
        Me.Change_Btn.Name = "Change_Btn"
        Me.Change_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Change_Btn.TabIndex = 25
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn, Me.NameDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.ContactTypesBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(7, 20)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(504, 296)
        Me.DataGridView1.TabIndex = 20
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
        'ContactTypesBindingSource
        '
        Me.ContactTypesBindingSource.DataMember = "ContactTypes"
        Me.ContactTypesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Add_Btn)
        Me.GroupBox1.Controls.Add(Me.in_Name)
        Me.GroupBox1.Controls.Add(Me.lbl_name)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(517, 93)
        Me.GroupBox1.TabIndex = 113
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Contact type details>"
        Me.GroupBox1.Text = "Contact type details"
        '
        'Add_Btn
        '
        Me.Add_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add_Btn.Image = My.Resources.Resources.OKShield
        Me.Add_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Add_Btn.Location = New System.Drawing.Point(372, 51)
        Me.Add_Btn.Name = "Add_Btn"
        Me.Add_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Add_Btn.TabIndex = 15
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
        Me.in_Name.Size = New System.Drawing.Size(400, 23)
        Me.in_Name.TabIndex = 10
        '
        'lbl_name
        '
        Me.lbl_name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_name.Location = New System.Drawing.Point(14, 22)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(80, 23)
        Me.lbl_name.TabIndex = 102
        Me.lbl_name.Tag = "<Name>"
        Me.lbl_name.Text = "Name"
        Me.lbl_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContactTypesTableAdapter
        '
        Me.ContactTypesTableAdapter.ClearBeforeFill = True
        '
        'f_ContactType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(546, 513)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_ContactType"
        Me.ShowInTaskbar = False
        Me.Tag = "<Contact Types>"
        Me.Text = "Contact Types"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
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
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents ContactTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ContactTypesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ContactTypesTableAdapter
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
