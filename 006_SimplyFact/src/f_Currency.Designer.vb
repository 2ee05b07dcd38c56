<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_Currency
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Currency))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Save_DG_Btn = New System.Windows.Forms.Button()
        Me.Remove_Btn = New System.Windows.Forms.Button()
        Me.Change_Btn = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ReferenceValue_lbl = New System.Windows.Forms.Label()
        Me.nud_currencyvalue = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.in_Symbol = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Add_Btn = New System.Windows.Forms.Button()
        Me.in_Name = New System.Windows.Forms.TextBox()
        Me.lbl_name = New System.Windows.Forms.Label()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.thename = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.symbol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.thevalue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CurrenciesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter()
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nud_currencyvalue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(513, 23)
        Me.Label3.TabIndex = 115
        Me.Label3.Tag = "<Create a new / update a currency>"
        Me.Label3.Text = "Create a new / update a currency"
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
        Me.GroupBox2.Location = New System.Drawing.Point(15, 222)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(517, 280)
        Me.GroupBox2.TabIndex = 114
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Current currencies>"
        Me.GroupBox2.Text = "Current currencies"
        '
        'Save_DG_Btn
        '
        Me.Save_DG_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_DG_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_DG_Btn.Image = My.Resources.Resources.OKShield
        Me.Save_DG_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_DG_Btn.Location = New System.Drawing.Point(381, 243)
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
        Me.Remove_Btn.Location = New System.Drawing.Point(6, 243)
        Me.Remove_Btn.Name = "Remove_Btn"
        Me.Remove_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Remove_Btn.TabIndex = 35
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
        Me.Change_Btn.Location = New System.Drawing.Point(245, 243)
        Me.Change_Btn.Name = "Change_Btn"
        Me.Change_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Change_Btn.TabIndex = 40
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.thename, Me.symbol, Me.thevalue})
        Me.DataGridView1.DataSource = Me.CurrenciesBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(7, 20)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(504, 217)
        Me.DataGridView1.TabIndex = 25
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ReferenceValue_lbl)
        Me.GroupBox1.Controls.Add(Me.nud_currencyvalue)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.in_Symbol)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Add_Btn)
        Me.GroupBox1.Controls.Add(Me.in_Name)
        Me.GroupBox1.Controls.Add(Me.lbl_name)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(517, 172)
        Me.GroupBox1.TabIndex = 113
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Currency details>"
        Me.GroupBox1.Text = "Currency details"
        '
        'ReferenceValue_lbl
        '
        Me.ReferenceValue_lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReferenceValue_lbl.Location = New System.Drawing.Point(228, 108)
        Me.ReferenceValue_lbl.Name = "ReferenceValue_lbl"
        Me.ReferenceValue_lbl.Size = New System.Drawing.Size(162, 23)
        Me.ReferenceValue_lbl.TabIndex = 121
        Me.ReferenceValue_lbl.Tag = "<ignore>"
        Me.ReferenceValue_lbl.Text = "Ref Value"
        Me.ReferenceValue_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nud_currencyvalue
        '
        Me.nud_currencyvalue.DecimalPlaces = 10
        Me.nud_currencyvalue.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_currencyvalue.Location = New System.Drawing.Point(102, 108)
        Me.nud_currencyvalue.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.nud_currencyvalue.Name = "nud_currencyvalue"
        Me.nud_currencyvalue.Size = New System.Drawing.Size(120, 23)
        Me.nud_currencyvalue.TabIndex = 15
        Me.nud_currencyvalue.Tag = "<ignore>"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 119
        Me.Label4.Tag = "<Value>"
        Me.Label4.Text = "Value"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'in_Symbol
        '
        Me.in_Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Symbol.Location = New System.Drawing.Point(102, 79)
        Me.in_Symbol.MaxLength = 5
        Me.in_Symbol.Name = "in_Symbol"
        Me.in_Symbol.Size = New System.Drawing.Size(54, 23)
        Me.in_Symbol.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 118
        Me.Label2.Tag = "<Symbol>"
        Me.Label2.Text = "Symbol"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(505, 23)
        Me.Label1.TabIndex = 116
        Me.Label1.Tag = "<The first created currency will be automatically set as the default>"
        Me.Label1.Text = "The first created currency will be automatically set as the default"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Add_Btn
        '
        Me.Add_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add_Btn.Image = My.Resources.Resources.OKShield
        Me.Add_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Add_Btn.Location = New System.Drawing.Point(372, 135)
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
        Me.in_Name.Location = New System.Drawing.Point(102, 50)
        Me.in_Name.MaxLength = 50
        Me.in_Name.Name = "in_Name"
        Me.in_Name.Size = New System.Drawing.Size(400, 23)
        Me.in_Name.TabIndex = 5
        '
        'lbl_name
        '
        Me.lbl_name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_name.Location = New System.Drawing.Point(14, 50)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(80, 23)
        Me.lbl_name.TabIndex = 102
        Me.lbl_name.Tag = "<Name>"
        Me.lbl_name.Text = "Name"
        Me.lbl_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.thename.HeaderText = "name"
        Me.thename.Name = "thename"
        '
        'symbol
        '
        Me.symbol.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.symbol.DataPropertyName = "symbol"
        Me.symbol.FillWeight = 30.0!
        Me.symbol.HeaderText = "symbol"
        Me.symbol.Name = "symbol"
        '
        'thevalue
        '
        Me.thevalue.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.thevalue.DataPropertyName = "value"
        Me.thevalue.FillWeight = 40.0!
        Me.thevalue.HeaderText = "value"
        Me.thevalue.Name = "thevalue"
        '
        'CurrenciesBindingSource
        '
        Me.CurrenciesBindingSource.DataMember = "Currencies"
        Me.CurrenciesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CurrenciesTableAdapter
        '
        Me.CurrenciesTableAdapter.ClearBeforeFill = True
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
        'f_Currency
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(546, 513)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_Currency"
        Me.ShowInTaskbar = False
        Me.Tag = "<Currency>"
        Me.Text = "Currency"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nud_currencyvalue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents in_Symbol As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ReferenceValue_lbl As System.Windows.Forms.Label
    Friend WithEvents nud_currencyvalue As System.Windows.Forms.NumericUpDown
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CurrenciesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CurrenciesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents symbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thevalue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CustomersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
End Class
