Partial Class f_Settings
  Inherits System.Windows.Forms.Form

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer. 
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart7()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Settings))
    '
    'Label124
    '
    Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label124.Location = New System.Drawing.Point(208, 16)
    Me.Label124.Name = "Label124"
    Me.Label124.Size = New System.Drawing.Size(16, 17)
    Me.Label124.TabIndex = 76
    Me.Label124.Tag = "<ignore>"
    Me.Label124.Text = "="
    '
    'Label123
    '
    Me.Label123.AutoSize = True
    Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label123.Location = New System.Drawing.Point(9, 16)
    Me.Label123.Name = "Label123"
    Me.Label123.Size = New System.Drawing.Size(120, 17)
    Me.Label123.TabIndex = 75
    Me.Label123.Tag = "<ignore>"
    Me.Label123.Text = "##invoice_date##"
    '
    'Label122
    '
    Me.Label122.AutoSize = True
    Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label122.Location = New System.Drawing.Point(212, 133)
    Me.Label122.Name = "Label122"
    Me.Label122.Size = New System.Drawing.Size(27, 17)
    Me.Label122.TabIndex = 74
    Me.Label122.Tag = "<left>"
    Me.Label122.Text = "left"
    '
    'tb_sms_invreminder_max_left
    '
    Me.tb_sms_invreminder_max_left.Location = New System.Drawing.Point(173, 132)
    Me.tb_sms_invreminder_max_left.Name = "tb_sms_invreminder_max_left"
    Me.tb_sms_invreminder_max_left.ReadOnly = True
    Me.tb_sms_invreminder_max_left.Size = New System.Drawing.Size(33, 20)
    Me.tb_sms_invreminder_max_left.TabIndex = 73
    Me.tb_sms_invreminder_max_left.Tag = "<ignore>"
    Me.tb_sms_invreminder_max_left.Text = "160"
    '
    'Label121
    '
    Me.Label121.AutoSize = True
    Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label121.Location = New System.Drawing.Point(20, 132)
    Me.Label121.Name = "Label121"
    Me.Label121.Size = New System.Drawing.Size(136, 17)
    Me.Label121.TabIndex = 72
    Me.Label121.Tag = "<160 characters MAX>"
    Me.Label121.Text = "160 characters MAX"
    '
    'tb_sms_invreminder
    '
    Me.tb_sms_invreminder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.tb_sms_invreminder.Location = New System.Drawing.Point(7, 161)
    Me.tb_sms_invreminder.MaxLength = 160
    Me.tb_sms_invreminder.Multiline = True
    Me.tb_sms_invreminder.Name = "tb_sms_invreminder"
    Me.tb_sms_invreminder.Size = New System.Drawing.Size(587, 112)
    Me.tb_sms_invreminder.TabIndex = 0
    '
    'GroupBox_sms
    '
    Me.GroupBox_sms.Controls.Add(Me.cb_sms_contacttypes)
    Me.GroupBox_sms.Controls.Add(Me.Label119)
    Me.GroupBox_sms.Controls.Add(Me.Label116)
    Me.GroupBox_sms.Controls.Add(Me.tb_sms_api_id)
    Me.GroupBox_sms.Controls.Add(Me.Label118)
    Me.GroupBox_sms.Controls.Add(Me.tb_sms_sender_id)
    Me.GroupBox_sms.Controls.Add(Me.Label114)
    Me.GroupBox_sms.Controls.Add(Me.tb_sms_username)
    Me.GroupBox_sms.Controls.Add(Me.Label115)
    Me.GroupBox_sms.Controls.Add(Me.tb_sms_password)
    Me.GroupBox_sms.Controls.Add(Me.cb_smsProvider)
    Me.GroupBox_sms.Controls.Add(Me.Label117)
    Me.GroupBox_sms.Enabled = False
    Me.GroupBox_sms.Location = New System.Drawing.Point(25, 50)
    Me.GroupBox_sms.Name = "GroupBox_sms"
    Me.GroupBox_sms.Size = New System.Drawing.Size(608, 205)
    Me.GroupBox_sms.TabIndex = 67
    Me.GroupBox_sms.TabStop = False
    '
    'cb_sms_contacttypes
    '
    Me.cb_sms_contacttypes.DataSource = Me.ContactTypesBindingSource1
    Me.cb_sms_contacttypes.DisplayMember = "name"
    Me.cb_sms_contacttypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cb_sms_contacttypes.FormattingEnabled = True
    Me.cb_sms_contacttypes.Location = New System.Drawing.Point(237, 171)
    Me.cb_sms_contacttypes.Name = "cb_sms_contacttypes"
    Me.cb_sms_contacttypes.Size = New System.Drawing.Size(175, 21)
    Me.cb_sms_contacttypes.TabIndex = 76
    Me.cb_sms_contacttypes.ValueMember = "id"
    '
    'ContactTypesBindingSource1
    '
    Me.ContactTypesBindingSource1.DataMember = "ContactTypes"
    Me.ContactTypesBindingSource1.DataSource = Me.SimplyfactDBDataSet
    '
    'Label119
    '
    Me.Label119.AutoSize = True
    Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label119.Location = New System.Drawing.Point(22, 171)
    Me.Label119.Name = "Label119"
    Me.Label119.Size = New System.Drawing.Size(179, 17)
    Me.Label119.TabIndex = 75
    Me.Label119.Tag = "<Default mobile contact type>"
    Me.Label119.Text = "Default mobile contact type"
    '
    'Label116
    '
    Me.Label116.AutoSize = True
    Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label116.Location = New System.Drawing.Point(22, 112)
    Me.Label116.Name = "Label116"
    Me.Label116.Size = New System.Drawing.Size(50, 17)
    Me.Label116.TabIndex = 73
    Me.Label116.Tag = "<API_ID>"
    Me.Label116.Text = "API_ID"
    '
    'tb_sms_api_id
    '
    Me.tb_sms_api_id.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.tb_sms_api_id.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.tb_sms_api_id.Location = New System.Drawing.Point(160, 109)
    Me.tb_sms_api_id.MaxLength = 50
    Me.tb_sms_api_id.Name = "tb_sms_api_id"
    Me.tb_sms_api_id.Size = New System.Drawing.Size(315, 23)
    Me.tb_sms_api_id.TabIndex = 71
    '
    'Label118
    '
    Me.Label118.AutoSize = True
    Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label118.Location = New System.Drawing.Point(22, 141)
    Me.Label118.Name = "Label118"
    Me.Label118.Size = New System.Drawing.Size(71, 17)
    Me.Label118.TabIndex = 74
    Me.Label118.Tag = "<Sender ID>"
    Me.Label118.Text = "Sender ID"
    '
    'tb_sms_sender_id
    '
    Me.tb_sms_sender_id.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.tb_sms_sender_id.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.tb_sms_sender_id.Location = New System.Drawing.Point(160, 138)
    Me.tb_sms_sender_id.MaxLength = 50
    Me.tb_sms_sender_id.Name = "tb_sms_sender_id"
    Me.tb_sms_sender_id.Size = New System.Drawing.Size(315, 23)
    Me.tb_sms_sender_id.TabIndex = 72
    '
    'Label114
    '
    Me.Label114.AutoSize = True
    Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label114.Location = New System.Drawing.Point(22, 55)
    Me.Label114.Name = "Label114"
    Me.Label114.Size = New System.Drawing.Size(73, 17)
    Me.Label114.TabIndex = 69
    Me.Label114.Tag = "<Username>"
    Me.Label114.Text = "Username"
    '
    'tb_sms_username
    '
    Me.tb_sms_username.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.tb_sms_username.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.tb_sms_username.Location = New System.Drawing.Point(160, 52)
    Me.tb_sms_username.MaxLength = 50
    Me.tb_sms_username.Name = "tb_sms_username"
    Me.tb_sms_username.Size = New System.Drawing.Size(315, 23)
    Me.tb_sms_username.TabIndex = 67
    '
    'Label115
    '
    Me.Label115.AutoSize = True
    Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label115.Location = New System.Drawing.Point(22, 84)
    Me.Label115.Name = "Label115"
    Me.Label115.Size = New System.Drawing.Size(69, 17)
    Me.Label115.TabIndex = 70
    Me.Label115.Tag = "<Password>"
    Me.Label115.Text = "Password"
    '
    'tb_sms_password
    '
    Me.tb_sms_password.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.tb_sms_password.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.tb_sms_password.Location = New System.Drawing.Point(160, 81)
    Me.tb_sms_password.MaxLength = 50
    Me.tb_sms_password.Name = "tb_sms_password"
    Me.tb_sms_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.tb_sms_password.Size = New System.Drawing.Size(315, 23)
    Me.tb_sms_password.TabIndex = 68
    Me.tb_sms_password.UseSystemPasswordChar = True
    '
    'cb_smsProvider
    '
    Me.cb_smsProvider.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cb_smsProvider.FormattingEnabled = True
    Me.cb_smsProvider.Items.AddRange(New Object() {"Clickatell"})
    Me.cb_smsProvider.Location = New System.Drawing.Point(160, 25)
    Me.cb_smsProvider.Name = "cb_smsProvider"
    Me.cb_smsProvider.Size = New System.Drawing.Size(252, 21)
    Me.cb_smsProvider.TabIndex = 66
    '
    'Label117
    '
    Me.Label117.AutoSize = True
    Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label117.Location = New System.Drawing.Point(22, 25)
    Me.Label117.Name = "Label117"
    Me.Label117.Size = New System.Drawing.Size(61, 17)
    Me.Label117.TabIndex = 65
    Me.Label117.Tag = "<Provider>"
    Me.Label117.Text = "Provider"
    '
    'cb_useSms
    '
    Me.cb_useSms.AutoSize = True
    Me.cb_useSms.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cb_useSms.Location = New System.Drawing.Point(25, 22)
    Me.cb_useSms.Name = "cb_useSms"
    Me.cb_useSms.Size = New System.Drawing.Size(226, 21)
    Me.cb_useSms.TabIndex = 63
    Me.cb_useSms.Tag = "<Use Mobile Messaging Provider>"
    Me.cb_useSms.Text = "Use Mobile Messaging Provider"
    Me.cb_useSms.UseVisualStyleBackColor = True
    '
    'tab_Accountant
    '
    Me.tab_Accountant.Controls.Add(Me.GroupBox48)
    Me.tab_Accountant.Controls.Add(Me.GroupBox47)
    Me.tab_Accountant.Controls.Add(Me.accountant_name)
    Me.tab_Accountant.Controls.Add(Me.Label141)
    Me.tab_Accountant.Controls.Add(Me.accountant_merge_pdfs)
    Me.tab_Accountant.Controls.Add(Me.accountant_mail)
    Me.tab_Accountant.Controls.Add(Me.Label138)
    Me.tab_Accountant.Location = New System.Drawing.Point(4, 70)
    Me.tab_Accountant.Name = "tab_Accountant"
    Me.tab_Accountant.Padding = New System.Windows.Forms.Padding(3)
    Me.tab_Accountant.Size = New System.Drawing.Size(655, 624)
    Me.tab_Accountant.TabIndex = 16
    Me.tab_Accountant.Tag = "<Accountant>"
    Me.tab_Accountant.Text = "Accountant"
    Me.tab_Accountant.UseVisualStyleBackColor = True
    '
    'GroupBox48
    '
    Me.GroupBox48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupBox48.Controls.Add(Me.Label142)
    Me.GroupBox48.Controls.Add(Me.Label149)
    Me.GroupBox48.Controls.Add(Me.barcode_height_to_use)
    Me.GroupBox48.Controls.Add(Me.Label150)
    Me.GroupBox48.Controls.Add(Me.barcode_width_to_use)
    Me.GroupBox48.Controls.Add(Me.Label151)
    Me.GroupBox48.Controls.Add(Me.Label152)
    Me.GroupBox48.Controls.Add(Me.barcode_resized_preview_lbl)
    Me.GroupBox48.Controls.Add(Me.Label143)
    Me.GroupBox48.Controls.Add(Me.Label144)
    Me.GroupBox48.Controls.Add(Me.barcode_height)
    Me.GroupBox48.Controls.Add(Me.Label145)
    Me.GroupBox48.Controls.Add(Me.barcode_width)
    Me.GroupBox48.Controls.Add(Me.Label146)
    Me.GroupBox48.Controls.Add(Me.Label147)
    Me.GroupBox48.Controls.Add(Me.pb_accountant_barcode)
    Me.GroupBox48.Controls.Add(Me.accountant_barcode_browse)
    Me.GroupBox48.Controls.Add(Me.accountant_barcode)
    Me.GroupBox48.Controls.Add(Me.Label148)
    Me.GroupBox48.Location = New System.Drawing.Point(22, 320)
    Me.GroupBox48.Name = "GroupBox48"
    Me.GroupBox48.Size = New System.Drawing.Size(612, 305)
    Me.GroupBox48.TabIndex = 59
    Me.GroupBox48.TabStop = False
    Me.GroupBox48.Tag = "<Barcode>"
    Me.GroupBox48.Text = "Barcode"
    '
    'Label142
    '
    Me.Label142.AutoSize = True
    Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label142.Location = New System.Drawing.Point(12, 270)
    Me.Label142.Name = "Label142"
    Me.Label142.Size = New System.Drawing.Size(112, 13)
    Me.Label142.TabIndex = 81
    Me.Label142.Tag = "<To use dimensions>"
    Me.Label142.Text = "To use dimensions"
    '
    'Label149
    '
    Me.Label149.AutoSize = True
    Me.Label149.Location = New System.Drawing.Point(455, 272)
    Me.Label149.Name = "Label149"
    Me.Label149.Size = New System.Drawing.Size(19, 13)
    Me.Label149.TabIndex = 80
    Me.Label149.Tag = "<Px>"
    Me.Label149.Text = "Px"
    '
    'barcode_height_to_use
    '
    Me.barcode_height_to_use.Location = New System.Drawing.Point(376, 269)
    Me.barcode_height_to_use.Name = "barcode_height_to_use"
    Me.barcode_height_to_use.Size = New System.Drawing.Size(78, 20)
    Me.barcode_height_to_use.TabIndex = 79
    '
    'Label150
    '
    Me.Label150.AutoSize = True
    Me.Label150.Location = New System.Drawing.Point(287, 272)
    Me.Label150.Name = "Label150"
    Me.Label150.Size = New System.Drawing.Size(19, 13)
    Me.Label150.TabIndex = 78
    Me.Label150.Tag = "<Px>"
    Me.Label150.Text = "Px"
    '
    'barcode_width_to_use
    '
    Me.barcode_width_to_use.Location = New System.Drawing.Point(208, 269)
    Me.barcode_width_to_use.Name = "barcode_width_to_use"
    Me.barcode_width_to_use.Size = New System.Drawing.Size(78, 20)
    Me.barcode_width_to_use.TabIndex = 77
    '
    'Label151
    '
    Me.Label151.AutoSize = True
    Me.Label151.Location = New System.Drawing.Point(373, 253)
    Me.Label151.Name = "Label151"
    Me.Label151.Size = New System.Drawing.Size(47, 13)
    Me.Label151.TabIndex = 76
    Me.Label151.Tag = "<Height : >"
    Me.Label151.Text = "Height : "
    '
    'Label152
    '
    Me.Label152.AutoSize = True
    Me.Label152.Location = New System.Drawing.Point(205, 253)
    Me.Label152.Name = "Label152"
    Me.Label152.Size = New System.Drawing.Size(44, 13)
    Me.Label152.TabIndex = 75
    Me.Label152.Tag = "<Width : >"
    Me.Label152.Text = "Width : "
    '
    'barcode_resized_preview_lbl
    '
    Me.barcode_resized_preview_lbl.AutoSize = True
    Me.barcode_resized_preview_lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.barcode_resized_preview_lbl.ForeColor = System.Drawing.Color.Red
    Me.barcode_resized_preview_lbl.Location = New System.Drawing.Point(501, 69)
    Me.barcode_resized_preview_lbl.Name = "barcode_resized_preview_lbl"
    Me.barcode_resized_preview_lbl.Size = New System.Drawing.Size(100, 13)
    Me.barcode_resized_preview_lbl.TabIndex = 74
    Me.barcode_resized_preview_lbl.Tag = "<Resized preview>"
    Me.barcode_resized_preview_lbl.Text = "Resized preview"
    Me.barcode_resized_preview_lbl.Visible = False
    '
    'Label143
    '
    Me.Label143.AutoSize = True
    Me.Label143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label143.Location = New System.Drawing.Point(503, 91)
    Me.Label143.Name = "Label143"
    Me.Label143.Size = New System.Drawing.Size(99, 13)
    Me.Label143.TabIndex = 73
    Me.Label143.Tag = "<Real dimensions>"
    Me.Label143.Text = "Real dimensions"
    '
    'Label144
    '
    Me.Label144.AutoSize = True
    Me.Label144.Location = New System.Drawing.Point(583, 180)
    Me.Label144.Name = "Label144"
    Me.Label144.Size = New System.Drawing.Size(19, 13)
    Me.Label144.TabIndex = 72
    Me.Label144.Tag = "<Px>"
    Me.Label144.Text = "Px"
    '
    'barcode_height
    '
    Me.barcode_height.Location = New System.Drawing.Point(504, 177)
    Me.barcode_height.Name = "barcode_height"
    Me.barcode_height.ReadOnly = True
    Me.barcode_height.Size = New System.Drawing.Size(78, 20)
    Me.barcode_height.TabIndex = 71
    '
    'Label145
    '
    Me.Label145.AutoSize = True
    Me.Label145.Location = New System.Drawing.Point(583, 132)
    Me.Label145.Name = "Label145"
    Me.Label145.Size = New System.Drawing.Size(19, 13)
    Me.Label145.TabIndex = 70
    Me.Label145.Tag = "<Px>"
    Me.Label145.Text = "Px"
    '
    'barcode_width
    '
    Me.barcode_width.Location = New System.Drawing.Point(504, 129)
    Me.barcode_width.Name = "barcode_width"
    Me.barcode_width.ReadOnly = True
    Me.barcode_width.Size = New System.Drawing.Size(78, 20)
    Me.barcode_width.TabIndex = 69
    '
    'Label146
    '
    Me.Label146.AutoSize = True
    Me.Label146.Location = New System.Drawing.Point(501, 161)
    Me.Label146.Name = "Label146"
    Me.Label146.Size = New System.Drawing.Size(47, 13)
    Me.Label146.TabIndex = 68
    Me.Label146.Tag = "<Height : >"
    Me.Label146.Text = "Height : "
    '
    'Label147
    '
    Me.Label147.AutoSize = True
    Me.Label147.Location = New System.Drawing.Point(501, 113)
    Me.Label147.Name = "Label147"
    Me.Label147.Size = New System.Drawing.Size(44, 13)
    Me.Label147.TabIndex = 67
    Me.Label147.Tag = "<Width : >"
    Me.Label147.Text = "Width : "
    '
    'pb_accountant_barcode
    '
    Me.pb_accountant_barcode.Location = New System.Drawing.Point(9, 69)
    Me.pb_accountant_barcode.Name = "pb_accountant_barcode"
    Me.pb_accountant_barcode.Size = New System.Drawing.Size(477, 158)
    Me.pb_accountant_barcode.TabIndex = 66
    Me.pb_accountant_barcode.TabStop = False
    '
    'accountant_barcode_browse
    '
    Me.accountant_barcode_browse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.accountant_barcode_browse.Image = CType(resources.GetObject("accountant_barcode_browse.Image"), System.Drawing.Image)
    Me.accountant_barcode_browse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.accountant_barcode_browse.Location = New System.Drawing.Point(492, 33)
    Me.accountant_barcode_browse.Name = "accountant_barcode_browse"
    Me.accountant_barcode_browse.Size = New System.Drawing.Size(116, 29)
    Me.accountant_barcode_browse.TabIndex = 65
    Me.accountant_barcode_browse.Tag = "<Browse>"
    Me.accountant_barcode_browse.Text = "Browse"
    Me.accountant_barcode_browse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.accountant_barcode_browse.UseVisualStyleBackColor = True
    '
    'accountant_barcode
    '
    Me.accountant_barcode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.accountant_barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.accountant_barcode.Location = New System.Drawing.Point(9, 36)
    Me.accountant_barcode.MaxLength = 50
    Me.accountant_barcode.Name = "accountant_barcode"
    Me.accountant_barcode.Size = New System.Drawing.Size(477, 23)
    Me.accountant_barcode.TabIndex = 64
    '
    'Label148
    '
    Me.Label148.AutoSize = True
    Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label148.Location = New System.Drawing.Point(6, 16)
    Me.Label148.Name = "Label148"
    Me.Label148.Size = New System.Drawing.Size(398, 17)
    Me.Label148.TabIndex = 63
    Me.Label148.Tag = "<Define a barcode to be used on every first page of the invoice>"
    Me.Label148.Text = "Define a barcode to be used on every first page of the invoice"
    '
    'GroupBox47
    '
    Me.GroupBox47.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.GroupBox47.Controls.Add(Me.Label140)
    Me.GroupBox47.Controls.Add(Me.accountant_mailbody)
    Me.GroupBox47.Controls.Add(Me.Label139)
    Me.GroupBox47.Controls.Add(Me.accountant_mail_title)
    Me.GroupBox47.Location = New System.Drawing.Point(22, 124)
    Me.GroupBox47.Name = "GroupBox47"
    Me.GroupBox47.Size = New System.Drawing.Size(612, 190)
    Me.GroupBox47.TabIndex = 58
    Me.GroupBox47.TabStop = False
    Me.GroupBox47.Tag = "<Mail formatting>"
    Me.GroupBox47.Text = "Mail formatting"
    '
    'Label140
    '
    Me.Label140.AutoSize = True
    Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label140.Location = New System.Drawing.Point(6, 28)
    Me.Label140.Name = "Label140"
    Me.Label140.Size = New System.Drawing.Size(68, 17)
    Me.Label140.TabIndex = 54
    Me.Label140.Tag = "<Email title>"
    Me.Label140.Text = "Email title"
    '
    'accountant_mailbody
    '
    Me.accountant_mailbody.AllowDrop = True
    Me.accountant_mailbody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.accountant_mailbody.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.accountant_mailbody.Location = New System.Drawing.Point(9, 80)
    Me.accountant_mailbody.Multiline = True
    Me.accountant_mailbody.Name = "accountant_mailbody"
    Me.accountant_mailbody.Size = New System.Drawing.Size(597, 104)
    Me.accountant_mailbody.TabIndex = 51
    Me.accountant_mailbody.Tag = "<Enter your text here>"
    Me.accountant_mailbody.Text = "Enter your text here"
    '
    'Label139
    '
    Me.Label139.AutoSize = True
    Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label139.Location = New System.Drawing.Point(6, 60)
    Me.Label139.Name = "Label139"
    Me.Label139.Size = New System.Drawing.Size(77, 17)
    Me.Label139.TabIndex = 52
    Me.Label139.Tag = "<Email>"
    Me.Label139.Text = "Email body"
    '
    'accountant_mail_title
    '
    Me.accountant_mail_title.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.accountant_mail_title.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.accountant_mail_title.Location = New System.Drawing.Point(144, 25)
    Me.accountant_mail_title.MaxLength = 50
    Me.accountant_mail_title.Name = "accountant_mail_title"
    Me.accountant_mail_title.Size = New System.Drawing.Size(462, 23)
    Me.accountant_mail_title.TabIndex = 53
    Me.ToolTip1.SetToolTip(Me.accountant_mail_title, "Split multiple addresses using a semicolumn ;")
    '
    'accountant_name
    '
    Me.accountant_name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.accountant_name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.accountant_name.Location = New System.Drawing.Point(157, 22)
    Me.accountant_name.MaxLength = 100
    Me.accountant_name.Name = "accountant_name"
    Me.accountant_name.Size = New System.Drawing.Size(477, 23)
    Me.accountant_name.TabIndex = 56
    Me.ToolTip1.SetToolTip(Me.accountant_name, "Split multiple addresses using a semicolumn ;")
    '
    'Label141
    '
    Me.Label141.AutoSize = True
    Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label141.Location = New System.Drawing.Point(19, 25)
    Me.Label141.Name = "Label141"
    Me.Label141.Size = New System.Drawing.Size(45, 17)
    Me.Label141.TabIndex = 57
    Me.Label141.Tag = "<Name>"
    Me.Label141.Text = "Name"
    '
    'accountant_merge_pdfs
    '
    Me.accountant_merge_pdfs.AutoSize = True
    Me.accountant_merge_pdfs.Location = New System.Drawing.Point(22, 90)
    Me.accountant_merge_pdfs.Name = "accountant_merge_pdfs"
    Me.accountant_merge_pdfs.Size = New System.Drawing.Size(150, 17)
    Me.accountant_merge_pdfs.TabIndex = 55
    Me.accountant_merge_pdfs.Tag = "<Merge PDF files by default>"
    Me.accountant_merge_pdfs.Text = "Merge PDF files by default"
    Me.accountant_merge_pdfs.UseVisualStyleBackColor = True
    '
    'accountant_mail
    '
    Me.accountant_mail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.accountant_mail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.accountant_mail.Location = New System.Drawing.Point(157, 51)
    Me.accountant_mail.MaxLength = 100
    Me.accountant_mail.Name = "accountant_mail"
    Me.accountant_mail.Size = New System.Drawing.Size(477, 23)
    Me.accountant_mail.TabIndex = 44
    Me.ToolTip1.SetToolTip(Me.accountant_mail, "Split multiple addresses using a semicolumn ;")
    '
    'Label138
    '
    Me.Label138.AutoSize = True
    Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label138.Location = New System.Drawing.Point(19, 54)
    Me.Label138.Name = "Label138"
    Me.Label138.Size = New System.Drawing.Size(97, 17)
    Me.Label138.TabIndex = 45
    Me.Label138.Tag = "<Email address>"
    Me.Label138.Text = "Email address"
    '
    'Save_Btn
    '
    Me.Save_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Save_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Save_Btn.Image = Global.SimplyFact.My.Resources.Resources.OKShield
    Me.Save_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Save_Btn.Location = New System.Drawing.Point(542, 719)
    Me.Save_Btn.Name = "Save_Btn"
    Me.Save_Btn.Size = New System.Drawing.Size(130, 31)
    Me.Save_Btn.TabIndex = 1
    Me.Save_Btn.Tag = "<Save>"
    Me.Save_Btn.Text = "Save"
    Me.Save_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Save_Btn.UseVisualStyleBackColor = True
    '
    'BanksTableAdapter
    '
    Me.BanksTableAdapter.ClearBeforeFill = True
    '
    'CountriesTableAdapter
    '
    Me.CountriesTableAdapter.ClearBeforeFill = True
    '
    'CurrenciesBindingSource
    '
    Me.CurrenciesBindingSource.DataMember = "Currencies"
    Me.CurrenciesBindingSource.DataSource = Me.SimplyfactDBDataSet
    '
    'CurrenciesTableAdapter
    '
    Me.CurrenciesTableAdapter.ClearBeforeFill = True
    '
    'Cancel_btn
    '
    Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Cancel_btn.Image = Global.SimplyFact.My.Resources.Resources.ErrorCircle
    Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Cancel_btn.Location = New System.Drawing.Point(13, 719)
    Me.Cancel_btn.Name = "Cancel_btn"
    Me.Cancel_btn.Size = New System.Drawing.Size(150, 31)
    Me.Cancel_btn.TabIndex = 2
    Me.Cancel_btn.Tag = "<Cancel>"
    Me.Cancel_btn.Text = "Cancel"
    Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Cancel_btn.UseVisualStyleBackColor = True
    '
    'ContactTypesTableAdapter
    '
    Me.ContactTypesTableAdapter.ClearBeforeFill = True
    '
    'PaymentTypesTableAdapter
    '
    Me.PaymentTypesTableAdapter.ClearBeforeFill = True
    '
    'OpenFileDialog1
    '
    Me.OpenFileDialog1.FileName = "OpenFileDialog1"
    Me.OpenFileDialog1.Filter = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG)|*.BMP;*.JPG;*.GIF;*.PNG"
    '
    'ErrorProvider1
    '
    Me.ErrorProvider1.ContainerControl = Me
    '
    'f_Settings
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.ClientSize = New System.Drawing.Size(690, 762)
    Me.Controls.Add(Me.Cancel_btn)
    Me.Controls.Add(Me.Save_Btn)
    Me.Controls.Add(Me.TabControl1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "f_Settings"
    Me.ShowInTaskbar = False
    Me.Tag = "<Settings>"
    Me.Text = "Settings"
    Me.TabControl1.ResumeLayout(False)
    Me.tab_General.ResumeLayout(False)
    Me.tab_General.PerformLayout()
    Me.address_groupbox.ResumeLayout(False)
    Me.address_groupbox.PerformLayout()
    CType(Me.CountriesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    CType(Me.BanksBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tab_Defaults.ResumeLayout(False)
    Me.GroupBox29.ResumeLayout(False)
    Me.GroupBox29.PerformLayout()
    CType(Me.UpdateInterval_nud, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox27.ResumeLayout(False)
    Me.GroupBox27.PerformLayout()
    CType(Me.Dec_Price_nud, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Dec_Quantities_nud, System.ComponentModel.ISupportInitialize).EndInit()
    Me.InvoiceNumbering_groupbox.ResumeLayout(False)
    Me.InvoiceNumbering_groupbox.PerformLayout()
    CType(Me.nud_startInvoiceNr, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.nud_customprefix, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.nud_fixedchars, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Defaults_groupbox.ResumeLayout(False)
    Me.Defaults_groupbox.PerformLayout()
    CType(Me.defaultVat_nud, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ContactTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tab_Invoices.ResumeLayout(False)
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.invoice_general_groupbox.ResumeLayout(False)
    Me.invoice_general_groupbox.PerformLayout()
    Me.layout_groupbox.ResumeLayout(False)
    Me.layout_groupbox.PerformLayout()
    Me.Disclaimer_groupbox.ResumeLayout(False)
    Me.Disclaimer_groupbox.PerformLayout()
    Me.tab_Orders.ResumeLayout(False)
    Me.GroupBox28.ResumeLayout(False)
    Me.GroupBox28.PerformLayout()
    Me.GroupBox15.ResumeLayout(False)
    Me.GroupBox15.PerformLayout()
    Me.GroupBox6.ResumeLayout(False)
    Me.GroupBox6.PerformLayout()
    Me.GroupBox5.ResumeLayout(False)
    Me.GroupBox5.PerformLayout()
    Me.tab_Offerts.ResumeLayout(False)
    Me.GroupBox16.ResumeLayout(False)
    Me.GroupBox16.PerformLayout()
    Me.GroupBox7.ResumeLayout(False)
    Me.GroupBox7.PerformLayout()
    Me.GroupBox8.ResumeLayout(False)
    Me.GroupBox8.PerformLayout()
    Me.tab_Delnotes.ResumeLayout(False)
    Me.GroupBox17.ResumeLayout(False)
    Me.GroupBox17.PerformLayout()
    Me.GroupBox9.ResumeLayout(False)
    Me.GroupBox9.PerformLayout()
    Me.GroupBox10.ResumeLayout(False)
    Me.GroupBox10.PerformLayout()
    Me.tab_Creditnotes.ResumeLayout(False)
    Me.GroupBox49.ResumeLayout(False)
    Me.GroupBox49.PerformLayout()
    Me.GroupBox41.ResumeLayout(False)
    Me.GroupBox41.PerformLayout()
    Me.GroupBox18.ResumeLayout(False)
    Me.GroupBox18.PerformLayout()
    Me.GroupBox11.ResumeLayout(False)
    Me.GroupBox11.PerformLayout()
    Me.GroupBox12.ResumeLayout(False)
    Me.GroupBox12.PerformLayout()
    Me.tab_Workfiches.ResumeLayout(False)
    Me.GroupBox19.ResumeLayout(False)
    Me.GroupBox19.PerformLayout()
    Me.GroupBox13.ResumeLayout(False)
    Me.GroupBox13.PerformLayout()
    Me.GroupBox14.ResumeLayout(False)
    Me.GroupBox14.PerformLayout()
    Me.tab_Email.ResumeLayout(False)
    Me.tab_Email.PerformLayout()
    Me.GroupBox30.ResumeLayout(False)
    Me.GroupBox35.ResumeLayout(False)
    Me.GroupBox35.PerformLayout()
    Me.GroupBox32.ResumeLayout(False)
    Me.GroupBox32.PerformLayout()
    Me.GroupBox33.ResumeLayout(False)
    Me.GroupBox33.PerformLayout()
    Me.GroupBox34.ResumeLayout(False)
    Me.GroupBox34.PerformLayout()
    Me.GroupBox31.ResumeLayout(False)
    Me.GroupBox31.PerformLayout()
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    Me.Email_groupbox.ResumeLayout(False)
    Me.Email_groupbox.PerformLayout()
    Me.tab_Smtp.ResumeLayout(False)
    Me.tab_Smtp.PerformLayout()
    CType(Me.nud_smtp_timeout, System.ComponentModel.ISupportInitialize).EndInit()
    Me.gb_smtp.ResumeLayout(False)
    Me.gb_smtp.PerformLayout()
    CType(Me.nud_smtp_port, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tab_Templates.ResumeLayout(False)
    Me.GroupBox40.ResumeLayout(False)
    Me.GroupBox40.PerformLayout()
    CType(Me.MailLogo_pb, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox4.ResumeLayout(False)
    Me.GroupBox4.PerformLayout()
    Me.tab_Extra.ResumeLayout(False)
    Me.GroupBox26.ResumeLayout(False)
    Me.GroupBox26.PerformLayout()
    Me.GroupBox24.ResumeLayout(False)
    Me.GroupBox24.PerformLayout()
    Me.GroupBox23.ResumeLayout(False)
    Me.GroupBox23.PerformLayout()
    CType(Me.FixedProfitPercent_nud, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox22.ResumeLayout(False)
    Me.GroupBox22.PerformLayout()
    Me.GroupBox21.ResumeLayout(False)
    Me.GroupBox21.PerformLayout()
    Me.tab_Print.ResumeLayout(False)
    Me.GroupBox20.ResumeLayout(False)
    Me.GroupBox20.PerformLayout()
    CType(Me.EuroFormRightMargin_nud, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EuroFormLeftMargin_nud, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EuroFormVerticalOffset_nud, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox25.ResumeLayout(False)
    Me.GroupBox25.PerformLayout()
    Me.tab_bankaccounts.ResumeLayout(False)
    Me.tab_bankaccounts.PerformLayout()
    Me.GroupBox39.ResumeLayout(False)
    Me.GroupBox39.PerformLayout()
    CType(Me.BanksBindingSource4, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox38.ResumeLayout(False)
    Me.GroupBox38.PerformLayout()
    CType(Me.BanksBindingSource3, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox37.ResumeLayout(False)
    Me.GroupBox37.PerformLayout()
    CType(Me.BanksBindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox36.ResumeLayout(False)
    Me.GroupBox36.PerformLayout()
    CType(Me.BanksBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabPage1.ResumeLayout(False)
    Me.GroupBox44.ResumeLayout(False)
    Me.GroupBox44.PerformLayout()
    Me.GroupBox42.ResumeLayout(False)
    Me.GroupBox42.PerformLayout()
    Me.GroupBox45.ResumeLayout(False)
    Me.GroupBox45.PerformLayout()
    Me.GroupBox43.ResumeLayout(False)
    Me.GroupBox43.PerformLayout()
    Me.tab_Sms.ResumeLayout(False)
    Me.tab_Sms.PerformLayout()
    Me.SMS_Text_Tabcontrol.ResumeLayout(False)
    Me.TabPage2.ResumeLayout(False)
    Me.TabPage2.PerformLayout()
    Me.GroupBox46.ResumeLayout(False)
    Me.GroupBox46.PerformLayout()
    Me.GroupBox_sms.ResumeLayout(False)
    Me.GroupBox_sms.PerformLayout()
    CType(Me.ContactTypesBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tab_Accountant.ResumeLayout(False)
    Me.tab_Accountant.PerformLayout()
    Me.GroupBox48.ResumeLayout(False)
    Me.GroupBox48.PerformLayout()
    CType(Me.pb_accountant_barcode, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox47.ResumeLayout(False)
    Me.GroupBox47.PerformLayout()
    CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
End Class
