<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_Bookyear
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Bookyear))
        Me.Label1 = New System.Windows.Forms.Label
        Me.in_Name = New System.Windows.Forms.TextBox
        Me.lbl_Name = New System.Windows.Forms.Label
        Me.New_groupbox = New System.Windows.Forms.GroupBox
        Me.Create_Btn = New System.Windows.Forms.Button
        Me.EndDate_dtp = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.StartDate_dtp = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Current_groupbox = New System.Windows.Forms.GroupBox
        Me.CloseBookyear_btn = New System.Windows.Forms.Button
        Me.Delete_Btn = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thename = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.startdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.enddate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BookyearsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.BookyearsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.BookyearsTableAdapter
        Me.New_groupbox.SuspendLayout()
        Me.Current_groupbox.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BookyearsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(244, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Tag = "<Create and control current bookyears>"
        Me.Label1.Text = "Create and control current bookyears"
        '
        'in_Name
        '
        Me.in_Name.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.in_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Name.Location = New System.Drawing.Point(162, 19)
        Me.in_Name.MaxLength = 10
        Me.in_Name.Name = "in_Name"
        Me.in_Name.Size = New System.Drawing.Size(312, 23)
        Me.in_Name.TabIndex = 7
        '
        'lbl_Name
        '
        Me.lbl_Name.AutoSize = True
        Me.lbl_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Name.Location = New System.Drawing.Point(16, 22)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(49, 17)
        Me.lbl_Name.TabIndex = 6
        Me.lbl_Name.Tag = "<Name>"
        Me.lbl_Name.Text = "Name"
        '
        'New_groupbox
        '
        Me.New_groupbox.Controls.Add(Me.Create_Btn)
        Me.New_groupbox.Controls.Add(Me.EndDate_dtp)
        Me.New_groupbox.Controls.Add(Me.Label3)
        Me.New_groupbox.Controls.Add(Me.StartDate_dtp)
        Me.New_groupbox.Controls.Add(Me.Label2)
        Me.New_groupbox.Controls.Add(Me.in_Name)
        Me.New_groupbox.Controls.Add(Me.lbl_Name)
        Me.New_groupbox.Location = New System.Drawing.Point(15, 41)
        Me.New_groupbox.Name = "New_groupbox"
        Me.New_groupbox.Size = New System.Drawing.Size(488, 146)
        Me.New_groupbox.TabIndex = 8
        Me.New_groupbox.TabStop = False
        Me.New_groupbox.Tag = "<New>"
        Me.New_groupbox.Text = "New"
        '
        'Create_Btn
        '
        Me.Create_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Create_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Create_Btn.Image = My.Resources.Resources.OKShield
        Me.Create_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Create_Btn.Location = New System.Drawing.Point(344, 109)
        Me.Create_Btn.Name = "Create_Btn"
        Me.Create_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Create_Btn.TabIndex = 34
        Me.Create_Btn.Tag = "<Create>"
        Me.Create_Btn.Text = "Create"
        Me.Create_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Create_Btn.UseVisualStyleBackColor = True
        '
        'EndDate_dtp
        '
        Me.EndDate_dtp.Location = New System.Drawing.Point(162, 74)
        Me.EndDate_dtp.Name = "EndDate_dtp"
        Me.EndDate_dtp.Size = New System.Drawing.Size(312, 20)
        Me.EndDate_dtp.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 17)
        Me.Label3.TabIndex = 10
        Me.Label3.Tag = "<Enddate>"
        Me.Label3.Text = "Enddate"
        '
        'StartDate_dtp
        '
        Me.StartDate_dtp.Location = New System.Drawing.Point(162, 48)
        Me.StartDate_dtp.Name = "StartDate_dtp"
        Me.StartDate_dtp.Size = New System.Drawing.Size(312, 20)
        Me.StartDate_dtp.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 17)
        Me.Label2.TabIndex = 8
        Me.Label2.Tag = "<Startdate>"
        Me.Label2.Text = "Startdate"
        '
        'Current_groupbox
        '
        Me.Current_groupbox.Controls.Add(Me.CloseBookyear_btn)
        Me.Current_groupbox.Controls.Add(Me.Delete_Btn)
        Me.Current_groupbox.Controls.Add(Me.DataGridView1)
        Me.Current_groupbox.Location = New System.Drawing.Point(15, 194)
        Me.Current_groupbox.Name = "Current_groupbox"
        Me.Current_groupbox.Size = New System.Drawing.Size(489, 307)
        Me.Current_groupbox.TabIndex = 9
        Me.Current_groupbox.TabStop = False
        Me.Current_groupbox.Tag = "<Current bookyears>"
        Me.Current_groupbox.Text = "Current bookyears"
        '
        'CloseBookyear_btn
        '
        Me.CloseBookyear_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CloseBookyear_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseBookyear_btn.Image = My.Resources.Resources.Stuff_1
        Me.CloseBookyear_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseBookyear_btn.Location = New System.Drawing.Point(162, 268)
        Me.CloseBookyear_btn.Name = "CloseBookyear_btn"
        Me.CloseBookyear_btn.Size = New System.Drawing.Size(130, 31)
        Me.CloseBookyear_btn.TabIndex = 42
        Me.CloseBookyear_btn.Tag = "<Close now>"
        Me.CloseBookyear_btn.Text = "Close now"
        Me.CloseBookyear_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CloseBookyear_btn.UseVisualStyleBackColor = True
        Me.CloseBookyear_btn.Visible = False
        '
        'Delete_Btn
        '
        Me.Delete_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Delete_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Delete_Btn.Image = My.Resources.Resources.ErrorCircle
        Me.Delete_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Delete_Btn.Location = New System.Drawing.Point(7, 268)
        Me.Delete_Btn.Name = "Delete_Btn"
        Me.Delete_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Delete_Btn.TabIndex = 41
        Me.Delete_Btn.Tag = "<Delete>"
        Me.Delete_Btn.Text = "Delete"
        Me.Delete_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Delete_Btn.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.thename, Me.startdate, Me.enddate})
        Me.DataGridView1.DataSource = Me.BookyearsBindingSource
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView1.Location = New System.Drawing.Point(7, 20)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(476, 242)
        Me.DataGridView1.TabIndex = 0
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Visible = False
        '
        'thename
        '
        Me.thename.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.thename.DataPropertyName = "name"
        Me.thename.FillWeight = 50.0!
        Me.thename.HeaderText = "name"
        Me.thename.Name = "thename"
        Me.thename.ReadOnly = True
        '
        'startdate
        '
        Me.startdate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.startdate.DataPropertyName = "startdate"
        Me.startdate.HeaderText = "startdate"
        Me.startdate.Name = "startdate"
        Me.startdate.ReadOnly = True
        '
        'enddate
        '
        Me.enddate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.enddate.DataPropertyName = "enddate"
        Me.enddate.HeaderText = "enddate"
        Me.enddate.Name = "enddate"
        Me.enddate.ReadOnly = True
        '
        'BookyearsBindingSource
        '
        Me.BookyearsBindingSource.DataMember = "Bookyears"
        Me.BookyearsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BookyearsTableAdapter
        '
        Me.BookyearsTableAdapter.ClearBeforeFill = True
        '
        'f_Bookyear
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(516, 513)
        Me.Controls.Add(Me.Current_groupbox)
        Me.Controls.Add(Me.New_groupbox)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_Bookyear"
        Me.ShowInTaskbar = False
        Me.Tag = "<Bookyear>"
        Me.Text = "Bookyear"
        Me.New_groupbox.ResumeLayout(False)
        Me.New_groupbox.PerformLayout()
        Me.Current_groupbox.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BookyearsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents in_Name As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents New_groupbox As System.Windows.Forms.GroupBox
    Friend WithEvents EndDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents StartDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Create_Btn As System.Windows.Forms.Button
    Friend WithEvents Current_groupbox As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Delete_Btn As System.Windows.Forms.Button
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents BookyearsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BookyearsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.BookyearsTableAdapter
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents startdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents enddate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CloseBookyear_btn As System.Windows.Forms.Button
End Class
