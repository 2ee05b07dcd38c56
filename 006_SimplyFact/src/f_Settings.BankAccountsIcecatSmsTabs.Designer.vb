Partial Class f_Settings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Settings))
        '
        'bankacc_bank5_combo
        '
        Me.bankacc_bank5_combo.DisplayMember = "name"
        Me.bankacc_bank5_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.bankacc_bank5_combo.Enabled = False
        Me.bankacc_bank5_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankacc_bank5_combo.FormattingEnabled = True
        Me.bankacc_bank5_combo.Location = New System.Drawing.Point(123, 69)
        Me.bankacc_bank5_combo.Name = "bankacc_bank5_combo"
        Me.bankacc_bank5_combo.Size = New System.Drawing.Size(434, 24)
        Me.bankacc_bank5_combo.TabIndex = 50
        Me.bankacc_bank5_combo.ValueMember = "id"
        '
        'BanksBindingSource4
        '
        Me.BanksBindingSource4.DataMember = "Banks"
        Me.BanksBindingSource4.DataSource = Me.SimplyfactDBDataSet
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(19, 70)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(98, 23)
        Me.Label84.TabIndex = 22
        Me.Label84.Tag = "<Bank>"
        Me.Label84.Text = "Bank"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bankacc_iban5_tb
        '
        Me.bankacc_iban5_tb.Enabled = False
        Me.bankacc_iban5_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankacc_iban5_tb.Location = New System.Drawing.Point(421, 40)
        Me.bankacc_iban5_tb.MaxLength = 20
        Me.bankacc_iban5_tb.Name = "bankacc_iban5_tb"
        Me.bankacc_iban5_tb.Size = New System.Drawing.Size(136, 23)
        Me.bankacc_iban5_tb.TabIndex = 45
        '
        'bankacc_nr5_tb
        '
        Me.bankacc_nr5_tb.Enabled = False
        Me.bankacc_nr5_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankacc_nr5_tb.Location = New System.Drawing.Point(123, 40)
        Me.bankacc_nr5_tb.MaxLength = 20
        Me.bankacc_nr5_tb.Name = "bankacc_nr5_tb"
        Me.bankacc_nr5_tb.Size = New System.Drawing.Size(136, 23)
        Me.bankacc_nr5_tb.TabIndex = 40
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(317, 40)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(100, 23)
        Me.Label85.TabIndex = 17
        Me.Label85.Tag = "<IBAN>"
        Me.Label85.Text = "IBAN"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(19, 40)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(100, 23)
        Me.Label86.TabIndex = 16
        Me.Label86.Tag = "<Account nr>"
        Me.Label86.Text = "Account nr"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.active_bankacc4_cb)
        Me.GroupBox38.Controls.Add(Me.bankacc_bank4_combo)
        Me.GroupBox38.Controls.Add(Me.Label81)
        Me.GroupBox38.Controls.Add(Me.bankacc_iban4_tb)
        Me.GroupBox38.Controls.Add(Me.bankacc_nr4_tb)
        Me.GroupBox38.Controls.Add(Me.Label82)
        Me.GroupBox38.Controls.Add(Me.Label83)
        Me.GroupBox38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox38.Location = New System.Drawing.Point(19, 259)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(563, 99)
        Me.GroupBox38.TabIndex = 38
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Tag = "<Bank account #4>"
        Me.GroupBox38.Text = "Bank account #4"
        '
        'active_bankacc4_cb
        '
        Me.active_bankacc4_cb.AutoSize = True
        Me.active_bankacc4_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.active_bankacc4_cb.Location = New System.Drawing.Point(15, 19)
        Me.active_bankacc4_cb.Name = "active_bankacc4_cb"
        Me.active_bankacc4_cb.Size = New System.Drawing.Size(65, 21)
        Me.active_bankacc4_cb.TabIndex = 62
        Me.active_bankacc4_cb.Tag = "<Active>"
        Me.active_bankacc4_cb.Text = "Active"
        Me.active_bankacc4_cb.UseVisualStyleBackColor = True
        '
        'bankacc_bank4_combo
        '
        Me.bankacc_bank4_combo.DataSource = Me.BanksBindingSource3
        Me.bankacc_bank4_combo.DisplayMember = "name"
        Me.bankacc_bank4_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.bankacc_bank4_combo.Enabled = False
        Me.bankacc_bank4_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankacc_bank4_combo.FormattingEnabled = True
        Me.bankacc_bank4_combo.Location = New System.Drawing.Point(123, 69)
        Me.bankacc_bank4_combo.Name = "bankacc_bank4_combo"
        Me.bankacc_bank4_combo.Size = New System.Drawing.Size(434, 24)
        Me.bankacc_bank4_combo.TabIndex = 50
        Me.bankacc_bank4_combo.ValueMember = "id"
        '
        'BanksBindingSource3
        '
        Me.BanksBindingSource3.DataMember = "Banks"
        Me.BanksBindingSource3.DataSource = Me.SimplyfactDBDataSet
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(19, 70)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(98, 23)
        Me.Label81.TabIndex = 22
        Me.Label81.Tag = "<Bank>"
        Me.Label81.Text = "Bank"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bankacc_iban4_tb
        '
        Me.bankacc_iban4_tb.Enabled = False
        Me.bankacc_iban4_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankacc_iban4_tb.Location = New System.Drawing.Point(421, 40)
        Me.bankacc_iban4_tb.MaxLength = 20
        Me.bankacc_iban4_tb.Name = "bankacc_iban4_tb"
        Me.bankacc_iban4_tb.Size = New System.Drawing.Size(136, 23)
        Me.bankacc_iban4_tb.TabIndex = 45
        '
        'bankacc_nr4_tb
        '
        Me.bankacc_nr4_tb.Enabled = False
        Me.bankacc_nr4_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankacc_nr4_tb.Location = New System.Drawing.Point(123, 40)
        Me.bankacc_nr4_tb.MaxLength = 20
        Me.bankacc_nr4_tb.Name = "bankacc_nr4_tb"
        Me.bankacc_nr4_tb.Size = New System.Drawing.Size(136, 23)
        Me.bankacc_nr4_tb.TabIndex = 40
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(317, 40)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(100, 23)
        Me.Label82.TabIndex = 17
        Me.Label82.Tag = "<IBAN>"
        Me.Label82.Text = "IBAN"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(19, 40)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(100, 23)
        Me.Label83.TabIndex = 16
        Me.Label83.Tag = "<Account nr>"
        Me.Label83.Text = "Account nr"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.active_bankacc3_cb)
        Me.GroupBox37.Controls.Add(Me.bankacc_bank3_combo)
        Me.GroupBox37.Controls.Add(Me.Label78)
        Me.GroupBox37.Controls.Add(Me.bankacc_iban3_tb)
        Me.GroupBox37.Controls.Add(Me.bankacc_nr3_tb)
        Me.GroupBox37.Controls.Add(Me.Label79)
        Me.GroupBox37.Controls.Add(Me.Label80)
        Me.GroupBox37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox37.Location = New System.Drawing.Point(19, 154)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(563, 99)
        Me.GroupBox37.TabIndex = 37
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Tag = "<Bank account #3>"
        Me.GroupBox37.Text = "Bank account #3"
        '
        'active_bankacc3_cb
        '
        Me.active_bankacc3_cb.AutoSize = True
        Me.active_bankacc3_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.active_bankacc3_cb.Location = New System.Drawing.Point(15, 19)
        Me.active_bankacc3_cb.Name = "active_bankacc3_cb"
        Me.active_bankacc3_cb.Size = New System.Drawing.Size(65, 21)
        Me.active_bankacc3_cb.TabIndex = 62
        Me.active_bankacc3_cb.Tag = "<Active>"
        Me.active_bankacc3_cb.Text = "Active"
        Me.active_bankacc3_cb.UseVisualStyleBackColor = True
        '
        'bankacc_bank3_combo
        '
        Me.bankacc_bank3_combo.DataSource = Me.BanksBindingSource2
        Me.bankacc_bank3_combo.DisplayMember = "name"
        Me.bankacc_bank3_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.bankacc_bank3_combo.Enabled = False
        Me.bankacc_bank3_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankacc_bank3_combo.FormattingEnabled = True
        Me.bankacc_bank3_combo.Location = New System.Drawing.Point(123, 69)
        Me.bankacc_bank3_combo.Name = "bankacc_bank3_combo"
        Me.bankacc_bank3_combo.Size = New System.Drawing.Size(434, 24)
        Me.bankacc_bank3_combo.TabIndex = 50
        Me.bankacc_bank3_combo.ValueMember = "id"
        '
        'BanksBindingSource2
        '
        Me.BanksBindingSource2.DataMember = "Banks"
        Me.BanksBindingSource2.DataSource = Me.SimplyfactDBDataSet
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(19, 70)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(98, 23)
        Me.Label78.TabIndex = 22
        Me.Label78.Tag = "<Bank>"
        Me.Label78.Text = "Bank"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bankacc_iban3_tb
        '
        Me.bankacc_iban3_tb.Enabled = False
        Me.bankacc_iban3_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankacc_iban3_tb.Location = New System.Drawing.Point(421, 40)
        Me.bankacc_iban3_tb.MaxLength = 20
        Me.bankacc_iban3_tb.Name = "bankacc_iban3_tb"
        Me.bankacc_iban3_tb.Size = New System.Drawing.Size(136, 23)
        Me.bankacc_iban3_tb.TabIndex = 45
        '
        'bankacc_nr3_tb
        '
        Me.bankacc_nr3_tb.Enabled = False
        Me.bankacc_nr3_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankacc_nr3_tb.Location = New System.Drawing.Point(123, 40)
        Me.bankacc_nr3_tb.MaxLength = 20
        Me.bankacc_nr3_tb.Name = "bankacc_nr3_tb"
        Me.bankacc_nr3_tb.Size = New System.Drawing.Size(136, 23)
        Me.bankacc_nr3_tb.TabIndex = 40
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(317, 40)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(100, 23)
        Me.Label79.TabIndex = 17
        Me.Label79.Tag = "<IBAN>"
        Me.Label79.Text = "IBAN"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(19, 40)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(100, 23)
        Me.Label80.TabIndex = 16
        Me.Label80.Tag = "<Account nr>"
        Me.Label80.Text = "Account nr"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(16, 19)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(271, 17)
        Me.Label77.TabIndex = 36
        Me.Label77.Tag = "<Add and activate additional bankaccounts>"
        Me.Label77.Text = "Add and activate additional bankaccounts"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.active_bankacc2_cb)
        Me.GroupBox36.Controls.Add(Me.bankacc_bank2_combo)
        Me.GroupBox36.Controls.Add(Me.Label73)
        Me.GroupBox36.Controls.Add(Me.bankacc_iban2_tb)
        Me.GroupBox36.Controls.Add(Me.bankacc_nr2_tb)
        Me.GroupBox36.Controls.Add(Me.Label75)
        Me.GroupBox36.Controls.Add(Me.Label76)
        Me.GroupBox36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox36.Location = New System.Drawing.Point(19, 49)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(563, 99)
        Me.GroupBox36.TabIndex = 35
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Tag = "<Bank account #2>"
        Me.GroupBox36.Text = "Bank account #2"
        '
        'active_bankacc2_cb
        '
        Me.active_bankacc2_cb.AutoSize = True
        Me.active_bankacc2_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.active_bankacc2_cb.Location = New System.Drawing.Point(15, 19)
        Me.active_bankacc2_cb.Name = "active_bankacc2_cb"
        Me.active_bankacc2_cb.Size = New System.Drawing.Size(65, 21)
        Me.active_bankacc2_cb.TabIndex = 62
        Me.active_bankacc2_cb.Tag = "<Active>"
        Me.active_bankacc2_cb.Text = "Active"
        Me.active_bankacc2_cb.UseVisualStyleBackColor = True
        '
        'bankacc_bank2_combo
        '
        Me.bankacc_bank2_combo.DataSource = Me.BanksBindingSource1
        Me.bankacc_bank2_combo.DisplayMember = "name"
        Me.bankacc_bank2_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.bankacc_bank2_combo.Enabled = False
        Me.bankacc_bank2_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankacc_bank2_combo.FormattingEnabled = True
        Me.bankacc_bank2_combo.Location = New System.Drawing.Point(123, 69)
        Me.bankacc_bank2_combo.Name = "bankacc_bank2_combo"
        Me.bankacc_bank2_combo.Size = New System.Drawing.Size(434, 24)
        Me.bankacc_bank2_combo.TabIndex = 50
        Me.bankacc_bank2_combo.ValueMember = "id"
        '
        'BanksBindingSource1
        '
        Me.BanksBindingSource1.DataMember = "Banks"
        Me.BanksBindingSource1.DataSource = Me.SimplyfactDBDataSet
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(19, 70)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(98, 23)
        Me.Label73.TabIndex = 22
        Me.Label73.Tag = "<Bank>"
        Me.Label73.Text = "Bank"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bankacc_iban2_tb
        '
        Me.bankacc_iban2_tb.Enabled = False
        Me.bankacc_iban2_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankacc_iban2_tb.Location = New System.Drawing.Point(421, 40)
        Me.bankacc_iban2_tb.MaxLength = 20
        Me.bankacc_iban2_tb.Name = "bankacc_iban2_tb"
        Me.bankacc_iban2_tb.Size = New System.Drawing.Size(136, 23)
        Me.bankacc_iban2_tb.TabIndex = 45
        '
        'bankacc_nr2_tb
        '
        Me.bankacc_nr2_tb.Enabled = False
        Me.bankacc_nr2_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankacc_nr2_tb.Location = New System.Drawing.Point(123, 40)
        Me.bankacc_nr2_tb.MaxLength = 20
        Me.bankacc_nr2_tb.Name = "bankacc_nr2_tb"
        Me.bankacc_nr2_tb.Size = New System.Drawing.Size(136, 23)
        Me.bankacc_nr2_tb.TabIndex = 40
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(317, 40)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(100, 23)
        Me.Label75.TabIndex = 17
        Me.Label75.Tag = "<IBAN>"
        Me.Label75.Text = "IBAN"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(19, 40)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(100, 23)
        Me.Label76.TabIndex = 16
        Me.Label76.Tag = "<Account nr>"
        Me.Label76.Text = "Account nr"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox44)
        Me.TabPage1.Controls.Add(Me.GroupBox42)
        Me.TabPage1.Location = New System.Drawing.Point(4, 70)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(655, 624)
        Me.TabPage1.TabIndex = 14
        Me.TabPage1.Tag = "<Products>"
        Me.TabPage1.Text = "Products"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox44
        '
        Me.GroupBox44.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox44.Controls.Add(Me.btn_prodImageLocations)
        Me.GroupBox44.Controls.Add(Me.ProductImagesLocation)
        Me.GroupBox44.Controls.Add(Me.Label109)
        Me.GroupBox44.Location = New System.Drawing.Point(7, 533)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(642, 95)
        Me.GroupBox44.TabIndex = 1
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Tag = "<Images>"
        Me.GroupBox44.Text = "Images"
        '
        'btn_prodImageLocations
        '
        Me.btn_prodImageLocations.Image = CType(resources.GetObject("btn_prodImageLocations.Image"), System.Drawing.Image)
        Me.btn_prodImageLocations.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_prodImageLocations.Location = New System.Drawing.Point(450, 45)
        Me.btn_prodImageLocations.Name = "btn_prodImageLocations"
        Me.btn_prodImageLocations.Size = New System.Drawing.Size(116, 29)
        Me.btn_prodImageLocations.TabIndex = 31
        Me.btn_prodImageLocations.Tag = "<Browse>"
        Me.btn_prodImageLocations.Text = "Browse"
        Me.btn_prodImageLocations.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_prodImageLocations.UseVisualStyleBackColor = True
        '
        'ProductImagesLocation
        '
        Me.ProductImagesLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProductImagesLocation.Location = New System.Drawing.Point(25, 48)
        Me.ProductImagesLocation.MaxLength = 50
        Me.ProductImagesLocation.Name = "ProductImagesLocation"
        Me.ProductImagesLocation.Size = New System.Drawing.Size(416, 23)
        Me.ProductImagesLocation.TabIndex = 33
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(22, 28)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(362, 17)
        Me.Label109.TabIndex = 32
        Me.Label109.Tag = "<Define the location where the product images are stored>"
        Me.Label109.Text = "Define the location where the product images are stored"
        '
        'GroupBox42
        '
        Me.GroupBox42.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox42.Controls.Add(Me.cb_IC_useIntLang)
        Me.GroupBox42.Controls.Add(Me.GroupBox45)
        Me.GroupBox42.Controls.Add(Me.Label112)
        Me.GroupBox42.Controls.Add(Me.Label111)
        Me.GroupBox42.Controls.Add(Me.combo_ic_proddescription)
        Me.GroupBox42.Controls.Add(Me.cb_useicecatdescription)
        Me.GroupBox42.Controls.Add(Me.cb_icecat_saveimages)
        Me.GroupBox42.Controls.Add(Me.btn_icecatprodsheetlocation)
        Me.GroupBox42.Controls.Add(Me.tb_icacatprodsheet_location)
        Me.GroupBox42.Controls.Add(Me.Label110)
        Me.GroupBox42.Controls.Add(Me.Label108)
        Me.GroupBox42.Controls.Add(Me.tb_icecatlanguage)
        Me.GroupBox42.Controls.Add(Me.link_icecat_tou)
        Me.GroupBox42.Controls.Add(Me.link_icecat_site)
        Me.GroupBox42.Controls.Add(Me.Label107)
        Me.GroupBox42.Controls.Add(Me.GroupBox43)
        Me.GroupBox42.Controls.Add(Me.rb_fullicecat)
        Me.GroupBox42.Controls.Add(Me.rb_openicecat)
        Me.GroupBox42.Controls.Add(Me.cb_useIceCat)
        Me.GroupBox42.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(642, 510)
        Me.GroupBox42.TabIndex = 0
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Tag = "<IceCat Features>"
        Me.GroupBox42.Text = "IceCat Features"
        '
        'cb_IC_useIntLang
        '
        Me.cb_IC_useIntLang.AutoSize = True
        Me.cb_IC_useIntLang.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_IC_useIntLang.Location = New System.Drawing.Point(488, 29)
        Me.cb_IC_useIntLang.Name = "cb_IC_useIntLang"
        Me.cb_IC_useIntLang.Size = New System.Drawing.Size(78, 21)
        Me.cb_IC_useIntLang.TabIndex = 76
        Me.cb_IC_useIntLang.Tag = "<Use INT>"
        Me.cb_IC_useIntLang.Text = "Use INT"
        Me.cb_IC_useIntLang.UseVisualStyleBackColor = True
        '
        'GroupBox45
        '
        Me.GroupBox45.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox45.Controls.Add(Me.cb_showDisclaimer)
        Me.GroupBox45.Controls.Add(Me.tb_productDisclaimer)
        Me.GroupBox45.Controls.Add(Me.Label113)
        Me.GroupBox45.Location = New System.Drawing.Point(12, 284)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(624, 110)
        Me.GroupBox45.TabIndex = 75
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Tag = "<Disclaimer>"
        Me.GroupBox45.Text = "Disclaimer"
        '
        'cb_showDisclaimer
        '
        Me.cb_showDisclaimer.AutoSize = True
        Me.cb_showDisclaimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_showDisclaimer.Location = New System.Drawing.Point(22, 35)
        Me.cb_showDisclaimer.Name = "cb_showDisclaimer"
        Me.cb_showDisclaimer.Size = New System.Drawing.Size(128, 21)
        Me.cb_showDisclaimer.TabIndex = 53
        Me.cb_showDisclaimer.Tag = "<Show disclaimer>"
        Me.cb_showDisclaimer.Text = "Show disclaimer"
        Me.cb_showDisclaimer.UseVisualStyleBackColor = True
        '
        'tb_productDisclaimer
        '
        Me.tb_productDisclaimer.AllowDrop = True
        Me.tb_productDisclaimer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_productDisclaimer.Enabled = False
        Me.tb_productDisclaimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_productDisclaimer.Location = New System.Drawing.Point(22, 62)
        Me.tb_productDisclaimer.Multiline = True
        Me.tb_productDisclaimer.Name = "tb_productDisclaimer"
        Me.tb_productDisclaimer.Size = New System.Drawing.Size(593, 42)
        Me.tb_productDisclaimer.TabIndex = 50
        Me.tb_productDisclaimer.Tag = "<Enter your text here>"
        Me.tb_productDisclaimer.Text = "Enter your text here"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(19, 16)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(369, 17)
        Me.Label113.TabIndex = 0
        Me.Label113.Tag = "<This text will appear at the beginning of the product sheet>"
        Me.Label113.Text = "This text will appear at the beginning of the product sheet"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(51, 455)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(443, 13)
        Me.Label112.TabIndex = 74
        Me.Label112.Tag = "<Make sure you signed up for the xml feed and you've entered your IP at the Iceca" & _
            "t options !!!>"
        Me.Label112.Text = "Make sure you signed up for the xml feed and you've entered your IP at the Iceca" & _
            "t options !!!"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(51, 437)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(240, 13)
        Me.Label111.TabIndex = 73
        Me.Label111.Tag = "<Buy your subscription for Full Icecat at Bumper.be>"
        Me.Label111.Text = "Buy your subscription for Full Icecat at Bumper.be"
        '
        'combo_ic_proddescription
        '
        Me.combo_ic_proddescription.Enabled = False
        Me.combo_ic_proddescription.FormattingEnabled = True
        Me.combo_ic_proddescription.Items.AddRange(New Object() {"Short description", "Long description", "Short summary (standardized)", "Long summary (standardized)"})
        Me.combo_ic_proddescription.Location = New System.Drawing.Point(336, 257)
        Me.combo_ic_proddescription.Name = "combo_ic_proddescription"
        Me.combo_ic_proddescription.Size = New System.Drawing.Size(271, 21)
        Me.combo_ic_proddescription.TabIndex = 72
        '
        'cb_useicecatdescription
        '
        Me.cb_useicecatdescription.AutoSize = True
        Me.cb_useicecatdescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_useicecatdescription.Location = New System.Drawing.Point(54, 258)
        Me.cb_useicecatdescription.Name = "cb_useicecatdescription"
        Me.cb_useicecatdescription.Size = New System.Drawing.Size(218, 21)
        Me.cb_useicecatdescription.TabIndex = 71
        Me.cb_useicecatdescription.Tag = "<Use Icecat product description>"
        Me.cb_useicecatdescription.Text = "Use Icecat product description"
        Me.cb_useicecatdescription.UseVisualStyleBackColor = True
        '
        'cb_icecat_saveimages
        '
        Me.cb_icecat_saveimages.AutoSize = True
        Me.cb_icecat_saveimages.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_icecat_saveimages.Location = New System.Drawing.Point(54, 231)
        Me.cb_icecat_saveimages.Name = "cb_icecat_saveimages"
        Me.cb_icecat_saveimages.Size = New System.Drawing.Size(165, 21)
        Me.cb_icecat_saveimages.TabIndex = 70
        Me.cb_icecat_saveimages.Tag = "<Save the images local>"
        Me.cb_icecat_saveimages.Text = "Save the images local"
        Me.cb_icecat_saveimages.UseVisualStyleBackColor = True
        '
        'btn_icecatprodsheetlocation
        '
        Me.btn_icecatprodsheetlocation.Image = CType(resources.GetObject("btn_icecatprodsheetlocation.Image"), System.Drawing.Image)
        Me.btn_icecatprodsheetlocation.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_icecatprodsheetlocation.Location = New System.Drawing.Point(479, 199)
        Me.btn_icecatprodsheetlocation.Name = "btn_icecatprodsheetlocation"
        Me.btn_icecatprodsheetlocation.Size = New System.Drawing.Size(116, 29)
        Me.btn_icecatprodsheetlocation.TabIndex = 67
        Me.btn_icecatprodsheetlocation.Tag = "<Browse>"
        Me.btn_icecatprodsheetlocation.Text = "Browse"
        Me.btn_icecatprodsheetlocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_icecatprodsheetlocation.UseVisualStyleBackColor = True
        '
        'tb_icacatprodsheet_location
        '
        Me.tb_icacatprodsheet_location.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_icacatprodsheet_location.Location = New System.Drawing.Point(54, 202)
        Me.tb_icacatprodsheet_location.MaxLength = 50
        Me.tb_icacatprodsheet_location.Name = "tb_icacatprodsheet_location"
        Me.tb_icacatprodsheet_location.Size = New System.Drawing.Size(416, 23)
        Me.tb_icacatprodsheet_location.TabIndex = 69
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(51, 182)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(424, 17)
        Me.Label110.TabIndex = 68
        Me.Label110.Tag = "<Define the location where the icecat xml product sheets are stored>"
        Me.Label110.Text = "Define the location where the icecat xml product sheets are stored"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(275, 30)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(109, 17)
        Me.Label108.TabIndex = 66
        Me.Label108.Tag = "<Language Code>"
        Me.Label108.Text = "Language Code"
        '
        'tb_icecatlanguage
        '
        Me.tb_icecatlanguage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_icecatlanguage.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tb_icecatlanguage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_icecatlanguage.Location = New System.Drawing.Point(413, 27)
        Me.tb_icecatlanguage.MaxLength = 2
        Me.tb_icecatlanguage.Name = "tb_icecatlanguage"
        Me.tb_icecatlanguage.Size = New System.Drawing.Size(41, 23)
        Me.tb_icecatlanguage.TabIndex = 54
        Me.tb_icecatlanguage.Tag = "<ignore>"
        Me.tb_icecatlanguage.Text = "NL"
        '
        'link_icecat_tou
        '
        Me.link_icecat_tou.AutoSize = True
        Me.link_icecat_tou.Location = New System.Drawing.Point(184, 479)
        Me.link_icecat_tou.Name = "link_icecat_tou"
        Me.link_icecat_tou.Size = New System.Drawing.Size(187, 13)
        Me.link_icecat_tou.TabIndex = 64
        Me.link_icecat_tou.TabStop = True
        Me.link_icecat_tou.Tag = "<ignore>"
        Me.link_icecat_tou.Text = "Open Icecat Disclaimer - Terms of use"
        '
        'link_icecat_site
        '
        Me.link_icecat_site.AutoSize = True
        Me.link_icecat_site.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.link_icecat_site.Location = New System.Drawing.Point(192, 397)
        Me.link_icecat_site.Name = "link_icecat_site"
        Me.link_icecat_site.Size = New System.Drawing.Size(179, 17)
        Me.link_icecat_site.TabIndex = 63
        Me.link_icecat_site.TabStop = True
        Me.link_icecat_site.Tag = "<ignore>"
        Me.link_icecat_site.Text = "Icecat: http://www.Icecat.biz"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(52, 420)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(511, 13)
        Me.Label107.TabIndex = 62
        Me.Label107.Tag = "<Create a free account for Open icecat use. For all products and manufacturers, u" & _
            "se the Full Icecat service. >"
        Me.Label107.Text = "Create a free account for Open icecat use; For all products and manufacturers, u" & _
            "se the Full Icecat service. "
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.tb_icecatuser)
        Me.GroupBox43.Controls.Add(Me.Label106)
        Me.GroupBox43.Controls.Add(Me.tb_icecatpassword)
        Me.GroupBox43.Controls.Add(Me.Label1)
        Me.GroupBox43.Location = New System.Drawing.Point(54, 83)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(416, 84)
        Me.GroupBox43.TabIndex = 61
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Tag = "<ignore>"
        '
        'tb_icecatuser
        '
        Me.tb_icecatuser.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.tb_icecatuser.Location = New System.Drawing.Point(128, 19)
        Me.tb_icecatuser.Name = "tb_icecatuser"
        Me.tb_icecatuser.Size = New System.Drawing.Size(268, 23)
        Me.tb_icecatuser.TabIndex = 59
        Me.tb_icecatuser.Tag = "<ignore>"
        Me.tb_icecatuser.Text = "YOUR_ICECAT_USER"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label106.Location = New System.Drawing.Point(24, 22)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(43, 17)
        Me.Label106.TabIndex = 54
        Me.Label106.Tag = "<Login>"
        Me.Label106.Text = "Login"
        '
        'tb_icecatpassword
        '
        Me.tb_icecatpassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.tb_icecatpassword.Location = New System.Drawing.Point(128, 49)
        Me.tb_icecatpassword.Name = "tb_icecatpassword"
        Me.tb_icecatpassword.Size = New System.Drawing.Size(268, 23)
        Me.tb_icecatpassword.TabIndex = 60
        Me.tb_icecatpassword.Tag = "<ignore>"
        Me.tb_icecatpassword.Text = "YOUR_ICECAT_PASSWORD"
        Me.tb_icecatpassword.UseSystemPasswordChar = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(24, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 17)
        Me.Label1.TabIndex = 56
        Me.Label1.Tag = "<Password>"
        Me.Label1.Text = "Password"
        '
        'rb_fullicecat
        '
        Me.rb_fullicecat.AutoSize = True
        Me.rb_fullicecat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_fullicecat.Location = New System.Drawing.Point(320, 56)
        Me.rb_fullicecat.Name = "rb_fullicecat"
        Me.rb_fullicecat.Size = New System.Drawing.Size(150, 21)
        Me.rb_fullicecat.TabIndex = 58
        Me.rb_fullicecat.Tag = "<Use Full Icecat XML>"
        Me.rb_fullicecat.Text = "Use Full Icecat XML"
        Me.rb_fullicecat.UseVisualStyleBackColor = True
        '
        'rb_openicecat
        '
        Me.rb_openicecat.AutoSize = True
        Me.rb_openicecat.Checked = True
        Me.rb_openicecat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_openicecat.Location = New System.Drawing.Point(20, 56)
        Me.rb_openicecat.Name = "rb_openicecat"
        Me.rb_openicecat.Size = New System.Drawing.Size(163, 21)
        Me.rb_openicecat.TabIndex = 57
        Me.rb_openicecat.TabStop = True
        Me.rb_openicecat.Tag = "<Use Open Icecat XML>"
        Me.rb_openicecat.Text = "Use Open Icecat XML"
        Me.rb_openicecat.UseVisualStyleBackColor = True
        '
        'cb_useIceCat
        '
        Me.cb_useIceCat.AutoSize = True
        Me.cb_useIceCat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_useIceCat.Location = New System.Drawing.Point(20, 29)
        Me.cb_useIceCat.Name = "cb_useIceCat"
        Me.cb_useIceCat.Size = New System.Drawing.Size(201, 21)
        Me.cb_useIceCat.TabIndex = 52
        Me.cb_useIceCat.Tag = "<Use Icecat product features>"
        Me.cb_useIceCat.Text = "Use Icecat product features"
        Me.cb_useIceCat.UseVisualStyleBackColor = True
        '
        'tab_Sms
        '
        Me.tab_Sms.Controls.Add(Me.btn_SMS_Balance)
        Me.tab_Sms.Controls.Add(Me.Label120)
        Me.tab_Sms.Controls.Add(Me.SMS_Text_Tabcontrol)
        Me.tab_Sms.Controls.Add(Me.GroupBox_sms)
        Me.tab_Sms.Controls.Add(Me.cb_useSms)
        Me.tab_Sms.Location = New System.Drawing.Point(4, 70)
        Me.tab_Sms.Name = "tab_Sms"
        Me.tab_Sms.Size = New System.Drawing.Size(655, 624)
        Me.tab_Sms.TabIndex = 15
        Me.tab_Sms.Tag = "<SMS>"
        Me.tab_Sms.Text = "SMS"
        Me.tab_Sms.UseVisualStyleBackColor = True
        '
        'btn_SMS_Balance
        '
        Me.btn_SMS_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SMS_Balance.Image = My.Resources.APP11V
        Me.btn_SMS_Balance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SMS_Balance.Location = New System.Drawing.Point(467, 261)
        Me.btn_SMS_Balance.Name = "btn_SMS_Balance"
        Me.btn_SMS_Balance.Size = New System.Drawing.Size(166, 31)
        Me.btn_SMS_Balance.TabIndex = 72
        Me.btn_SMS_Balance.Tag = "<Show balance>"
        Me.btn_SMS_Balance.Text = "Show balance"
        Me.btn_SMS_Balance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_SMS_Balance.UseVisualStyleBackColor = True
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(26, 272)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(68, 17)
        Me.Label120.TabIndex = 71
        Me.Label120.Tag = "<SMS Text>"
        Me.Label120.Text = "SMS Text"
        '
        'SMS_Text_Tabcontrol
        '
        Me.SMS_Text_Tabcontrol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SMS_Text_Tabcontrol.Controls.Add(Me.TabPage2)
        Me.SMS_Text_Tabcontrol.Location = New System.Drawing.Point(25, 302)
        Me.SMS_Text_Tabcontrol.Name = "SMS_Text_Tabcontrol"
        Me.SMS_Text_Tabcontrol.SelectedIndex = 0
        Me.SMS_Text_Tabcontrol.Size = New System.Drawing.Size(608, 305)
        Me.SMS_Text_Tabcontrol.TabIndex = 68
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox46)
        Me.TabPage2.Controls.Add(Me.Label122)
        Me.TabPage2.Controls.Add(Me.tb_sms_invreminder_max_left)
        Me.TabPage2.Controls.Add(Me.Label121)
        Me.TabPage2.Controls.Add(Me.tb_sms_invreminder)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(600, 279)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Tag = "<Reminder Due Invoice>"
        Me.TabPage2.Text = "Reminder Due Invoice"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox46
        '
        Me.GroupBox46.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox46.Controls.Add(Me.Label135)
        Me.GroupBox46.Controls.Add(Me.Label136)
        Me.GroupBox46.Controls.Add(Me.Label137)
        Me.GroupBox46.Controls.Add(Me.Label132)
        Me.GroupBox46.Controls.Add(Me.Label133)
        Me.GroupBox46.Controls.Add(Me.Label134)
        Me.GroupBox46.Controls.Add(Me.Label129)
        Me.GroupBox46.Controls.Add(Me.Label130)
        Me.GroupBox46.Controls.Add(Me.Label131)
        Me.GroupBox46.Controls.Add(Me.Label126)
        Me.GroupBox46.Controls.Add(Me.Label127)
        Me.GroupBox46.Controls.Add(Me.Label128)
        Me.GroupBox46.Controls.Add(Me.Label125)
        Me.GroupBox46.Controls.Add(Me.Label124)
        Me.GroupBox46.Controls.Add(Me.Label123)
        Me.GroupBox46.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(585, 112)
        Me.GroupBox46.TabIndex = 76
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Tag = "<Parameters>"
        Me.GroupBox46.Text = "Parameters"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(278, 84)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(107, 17)
        Me.Label135.TabIndex = 89
        Me.Label135.Tag = "<Customer name>"
        Me.Label135.Text = "Customer name"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(208, 84)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(16, 17)
        Me.Label136.TabIndex = 88
        Me.Label136.Tag = "<ignore>"
        Me.Label136.Text = "="
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(9, 84)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(141, 17)
        Me.Label137.TabIndex = 87
        Me.Label137.Tag = "<ignore>"
        Me.Label137.Text = "##customer_name##"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(278, 67)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(104, 17)
        Me.Label132.TabIndex = 86
        Me.Label132.Tag = "<Invoice number>"
        Me.Label132.Text = "Invoice number"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.Location = New System.Drawing.Point(208, 67)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(16, 17)
        Me.Label133.TabIndex = 85
        Me.Label133.Tag = "<ignore>"
        Me.Label133.Text = "="
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(9, 67)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(140, 17)
        Me.Label134.TabIndex = 84
        Me.Label134.Tag = "<ignore>"
        Me.Label134.Text = "##invoice_number##"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(278, 50)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(115, 17)
        Me.Label129.TabIndex = 83
        Me.Label129.Tag = "<Amount total due>"
        Me.Label129.Text = "Amount total due"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(208, 50)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(16, 17)
        Me.Label130.TabIndex = 82
        Me.Label130.Tag = "<ignore>"
        Me.Label130.Text = "="
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(9, 50)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(143, 17)
        Me.Label131.TabIndex = 81
        Me.Label131.Tag = "<ignore>"
        Me.Label131.Text = "##amount_tot_due##"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(278, 33)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(112, 17)
        Me.Label126.TabIndex = 80
        Me.Label126.Tag = "<Invoice due date>"
        Me.Label126.Text = "Invoice due date"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(208, 33)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(16, 17)
        Me.Label127.TabIndex = 79
        Me.Label127.Tag = "<ignore>"
        Me.Label127.Text = "="
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(9, 33)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(152, 17)
        Me.Label128.TabIndex = 78
        Me.Label128.Tag = "<ignore>"
        Me.Label128.Text = "##invoice_due_date##"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(278, 16)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(84, 17)
        Me.Label125.TabIndex = 77
        Me.Label125.Tag = "<Invoice date>"
        Me.Label125.Text = "Invoice date"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
    End Sub

End Class
