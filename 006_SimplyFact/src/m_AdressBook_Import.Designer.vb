<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class m_AdressBook_Import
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(m_AdressBook_Import))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgOrigin_combo = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.emailContact_cb = New System.Windows.Forms.ComboBox()
        Me.ContactTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ContactTypesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ContactTypesTableAdapter()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Cancel_btn = New System.Windows.Forms.Button()
        Me.Import_btn = New System.Windows.Forms.Button()
        Me.RemoveDuplicates_cb = New System.Windows.Forms.CheckBox()
        Me.AdressbookBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AdressbookTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.AdressbookTableAdapter()
        Me.SimplyfactDBDataSet1 = New ZensaTo.simplyfactDBDataSet()
        Me.ContactsCustomersViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ContactsCustomersViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ContactsCustomersViewTableAdapter()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ContactTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.AdressbookBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactsCustomersViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(304, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Tag = "<Please select the program to import from>"
        Me.Label1.Text = "Please select the program to import from"
        '
        'ProgOrigin_combo
        '
        Me.ProgOrigin_combo.DisplayMember = "name"
        Me.ProgOrigin_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ProgOrigin_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgOrigin_combo.FormattingEnabled = True
        Me.ProgOrigin_combo.Items.AddRange(New Object() {"SimplyFact", "Outlook 2000", "Outlook 2002", "Outlook 2003", "Outlook 2007", "Windows Mail", "Outlook Express"})
        Me.ProgOrigin_combo.Location = New System.Drawing.Point(321, 47)
        Me.ProgOrigin_combo.Name = "ProgOrigin_combo"
        Me.ProgOrigin_combo.Size = New System.Drawing.Size(306, 24)
        Me.ProgOrigin_combo.TabIndex = 32
        Me.ProgOrigin_combo.ValueMember = "code"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.emailContact_cb)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(12, 113)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(632, 88)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<SimplyFact details>"
        Me.GroupBox1.Text = "SimplyFact details"
        '
        'emailContact_cb
        '
        Me.emailContact_cb.DataSource = Me.ContactTypesBindingSource
        Me.emailContact_cb.DisplayMember = "name"
        Me.emailContact_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.emailContact_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailContact_cb.FormattingEnabled = True
        Me.emailContact_cb.Location = New System.Drawing.Point(309, 46)
        Me.emailContact_cb.Name = "emailContact_cb"
        Me.emailContact_cb.Size = New System.Drawing.Size(306, 24)
        Me.emailContact_cb.TabIndex = 33
        Me.emailContact_cb.ValueMember = "id"
        '
        'ContactTypesBindingSource
        '
        Me.ContactTypesBindingSource.DataMember = "ContactTypes"
        Me.ContactTypesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(16, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(329, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Tag = "<Please define which contacttype is the email>"
        Me.Label2.Text = "Please define which contacttype is the email"
        '
        'ContactTypesTableAdapter
        '
        Me.ContactTypesTableAdapter.ClearBeforeFill = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 251)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(656, 22)
        Me.StatusStrip1.TabIndex = 34
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(641, 17)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = "Status"
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_btn.Image = My.Resources.Resources.ErrorCircle
        Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_btn.Location = New System.Drawing.Point(12, 207)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(150, 31)
        Me.Cancel_btn.TabIndex = 43
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'Import_btn
        '
        Me.Import_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Import_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Import_btn.Image = My.Resources.Resources.OKShield
        Me.Import_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Import_btn.Location = New System.Drawing.Point(494, 207)
        Me.Import_btn.Name = "Import_btn"
        Me.Import_btn.Size = New System.Drawing.Size(150, 31)
        Me.Import_btn.TabIndex = 42
        Me.Import_btn.Tag = "<Import>"
        Me.Import_btn.Text = "Import"
        Me.Import_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Import_btn.UseVisualStyleBackColor = True
        '
        'RemoveDuplicates_cb
        '
        Me.RemoveDuplicates_cb.AutoSize = True
        Me.RemoveDuplicates_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveDuplicates_cb.Location = New System.Drawing.Point(321, 83)
        Me.RemoveDuplicates_cb.Name = "RemoveDuplicates_cb"
        Me.RemoveDuplicates_cb.Size = New System.Drawing.Size(135, 21)
        Me.RemoveDuplicates_cb.TabIndex = 44
        Me.RemoveDuplicates_cb.Tag = "<Ignore duplicates>"
        Me.RemoveDuplicates_cb.Text = "Ignore duplicates"
        Me.RemoveDuplicates_cb.UseVisualStyleBackColor = True
        '
        'AdressbookBindingSource
        '
        Me.AdressbookBindingSource.DataMember = "Adressbook"
        Me.AdressbookBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'AdressbookTableAdapter
        '
        Me.AdressbookTableAdapter.ClearBeforeFill = True
        '
        'SimplyfactDBDataSet1
        '
        Me.SimplyfactDBDataSet1.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet1.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ContactsCustomersViewBindingSource
        '
        Me.ContactsCustomersViewBindingSource.DataMember = "ContactsCustomersView"
        Me.ContactsCustomersViewBindingSource.DataSource = Me.SimplyfactDBDataSet1
        '
        'ContactsCustomersViewTableAdapter
        '
        Me.ContactsCustomersViewTableAdapter.ClearBeforeFill = True
        '
        'm_AdressBook_Import
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(656, 273)
        Me.Controls.Add(Me.RemoveDuplicates_cb)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Controls.Add(Me.Import_btn)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ProgOrigin_combo)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "m_AdressBook_Import"
        Me.ShowInTaskbar = False
        Me.Tag = "<Adressbook import>"
        Me.Text = "Adressbook import"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ContactTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.AdressbookBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactsCustomersViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgOrigin_combo As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents emailContact_cb As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents ContactTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ContactTypesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ContactTypesTableAdapter
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents Import_btn As System.Windows.Forms.Button
    Friend WithEvents RemoveDuplicates_cb As System.Windows.Forms.CheckBox
    Friend WithEvents AdressbookBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AdressbookTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.AdressbookTableAdapter
    Friend WithEvents SimplyfactDBDataSet1 As ZensaTo.simplyfactDBDataSet
    Friend WithEvents ContactsCustomersViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ContactsCustomersViewTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ContactsCustomersViewTableAdapter
End Class
