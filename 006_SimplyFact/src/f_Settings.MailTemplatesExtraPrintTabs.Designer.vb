Partial Class f_Settings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Settings))
        '
        'useSignature_cb
        '
        Me.useSignature_cb.Size = New System.Drawing.Size(127, 21)
        Me.useSignature_cb.TabIndex = 61
        Me.useSignature_cb.Tag = "<Use a signature>"
        Me.useSignature_cb.Text = "Use a signature"
        Me.useSignature_cb.UseVisualStyleBackColor = True
        '
        'ex_signature_btn
        '
        Me.ex_signature_btn.Image = CType(resources.GetObject("ex_signature_btn.Image"), System.Drawing.Image)
        Me.ex_signature_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ex_signature_btn.Location = New System.Drawing.Point(484, 43)
        Me.ex_signature_btn.Name = "ex_signature_btn"
        Me.ex_signature_btn.Size = New System.Drawing.Size(110, 25)
        Me.ex_signature_btn.TabIndex = 59
        Me.ex_signature_btn.Tag = "<Example>"
        Me.ex_signature_btn.Text = "Example"
        Me.ex_signature_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ex_signature_btn.UseVisualStyleBackColor = True
        '
        'cb_signaturetemplate
        '
        Me.cb_signaturetemplate.DisplayMember = "fileName"
        Me.cb_signaturetemplate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_signaturetemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_signaturetemplate.FormattingEnabled = True
        Me.cb_signaturetemplate.Location = New System.Drawing.Point(218, 44)
        Me.cb_signaturetemplate.Name = "cb_signaturetemplate"
        Me.cb_signaturetemplate.Size = New System.Drawing.Size(260, 24)
        Me.cb_signaturetemplate.TabIndex = 58
        Me.cb_signaturetemplate.ValueMember = "filePath"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(19, 47)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(127, 17)
        Me.Label97.TabIndex = 60
        Me.Label97.Tag = "<Signature template>"
        Me.Label97.Text = "Signature template"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(508, 155)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(99, 13)
        Me.Label96.TabIndex = 57
        Me.Label96.Tag = "<Real dimensions>"
        Me.Label96.Text = "Real dimensions"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(588, 244)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(19, 13)
        Me.Label95.TabIndex = 56
        Me.Label95.Tag = "<Px>"
        Me.Label95.Text = "Px"
        '
        'Image_height
        '
        Me.Image_height.Location = New System.Drawing.Point(509, 241)
        Me.Image_height.Name = "Image_height"
        Me.Image_height.ReadOnly = True
        Me.Image_height.Size = New System.Drawing.Size(78, 20)
        Me.Image_height.TabIndex = 55
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(588, 196)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(19, 13)
        Me.Label94.TabIndex = 54
        Me.Label94.Tag = "<Px>"
        Me.Label94.Text = "Px"
        '
        'Image_width
        '
        Me.Image_width.Location = New System.Drawing.Point(509, 193)
        Me.Image_width.Name = "Image_width"
        Me.Image_width.ReadOnly = True
        Me.Image_width.Size = New System.Drawing.Size(78, 20)
        Me.Image_width.TabIndex = 53
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(506, 225)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(47, 13)
        Me.Label93.TabIndex = 52
        Me.Label93.Tag = "<Height : >"
        Me.Label93.Text = "Height : "
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(506, 177)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(44, 13)
        Me.Label92.TabIndex = 51
        Me.Label92.Tag = "<Width : >"
        Me.Label92.Text = "Width : "
        '
        'MailLogo_pb
        '
        Me.MailLogo_pb.Location = New System.Drawing.Point(14, 133)
        Me.MailLogo_pb.Name = "MailLogo_pb"
        Me.MailLogo_pb.Size = New System.Drawing.Size(477, 158)
        Me.MailLogo_pb.TabIndex = 50
        Me.MailLogo_pb.TabStop = False
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(501, 274)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(112, 17)
        Me.Label91.TabIndex = 49
        Me.Label91.Tag = "<img cid: maillogo>"
        Me.Label91.Text = "img cid: maillogo"
        '
        'Browse_MailLogo_btn
        '
        Me.Browse_MailLogo_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Browse_MailLogo_btn.Image = CType(resources.GetObject("Browse_MailLogo_btn.Image"), System.Drawing.Image)
        Me.Browse_MailLogo_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Browse_MailLogo_btn.Location = New System.Drawing.Point(497, 97)
        Me.Browse_MailLogo_btn.Name = "Browse_MailLogo_btn"
        Me.Browse_MailLogo_btn.Size = New System.Drawing.Size(116, 29)
        Me.Browse_MailLogo_btn.TabIndex = 48
        Me.Browse_MailLogo_btn.Tag = "<Browse>"
        Me.Browse_MailLogo_btn.Text = "Browse"
        Me.Browse_MailLogo_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Browse_MailLogo_btn.UseVisualStyleBackColor = True
        '
        'mail_signaturelogo_location
        '
        Me.mail_signaturelogo_location.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mail_signaturelogo_location.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mail_signaturelogo_location.Location = New System.Drawing.Point(14, 100)
        Me.mail_signaturelogo_location.MaxLength = 50
        Me.mail_signaturelogo_location.Name = "mail_signaturelogo_location"
        Me.mail_signaturelogo_location.Size = New System.Drawing.Size(477, 23)
        Me.mail_signaturelogo_location.TabIndex = 47
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(11, 80)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(314, 17)
        Me.Label90.TabIndex = 46
        Me.Label90.Tag = "<Define the logo to be used in your mail signature>"
        Me.Label90.Text = "Define the logo to be used in your mail signature"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Button1)
        Me.GroupBox4.Controls.Add(Me.cb_emailtemp_invreminder)
        Me.GroupBox4.Controls.Add(Me.Label89)
        Me.GroupBox4.Controls.Add(Me.ex_emailtemp_delnote_btn)
        Me.GroupBox4.Controls.Add(Me.cb_emailtemp_delnote)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.ex_emailtemp_creditnote_btn)
        Me.GroupBox4.Controls.Add(Me.cb_emailtemp_creditnote)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.ex_emailtemp_workfiche_btn)
        Me.GroupBox4.Controls.Add(Me.cb_emailtemp_workfiche)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.ex_emailtemp_order_btn)
        Me.GroupBox4.Controls.Add(Me.cb_emailtemp_order)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.ex_emailtemp_offert_btn)
        Me.GroupBox4.Controls.Add(Me.cb_emailtemp_offert)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.ex_emailtemp_outinvoice_btn)
        Me.GroupBox4.Controls.Add(Me.cb_emailtemp_outinv)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.ex_emailtemp_ininvoice_btn)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.cb_emailtemp_ininv)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(624, 290)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = "<Default mail templates>"
        Me.GroupBox4.Text = "Default mail templates"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(484, 101)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 25)
        Me.Button1.TabIndex = 18
        Me.Button1.Tag = "<Example>"
        Me.Button1.Text = "Example"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cb_emailtemp_invreminder
        '
        Me.cb_emailtemp_invreminder.DisplayMember = "fileName"
        Me.cb_emailtemp_invreminder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_emailtemp_invreminder.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_emailtemp_invreminder.FormattingEnabled = True
        Me.cb_emailtemp_invreminder.Location = New System.Drawing.Point(218, 102)
        Me.cb_emailtemp_invreminder.Name = "cb_emailtemp_invreminder"
        Me.cb_emailtemp_invreminder.Size = New System.Drawing.Size(260, 24)
        Me.cb_emailtemp_invreminder.TabIndex = 17
        Me.cb_emailtemp_invreminder.ValueMember = "filePath"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(19, 105)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(112, 17)
        Me.Label89.TabIndex = 73
        Me.Label89.Tag = "<Invoice reminder>"
        Me.Label89.Text = "Invoice reminder"
        '
        'ex_emailtemp_delnote_btn
        '
        Me.ex_emailtemp_delnote_btn.Image = CType(resources.GetObject("ex_emailtemp_delnote_btn.Image"), System.Drawing.Image)
        Me.ex_emailtemp_delnote_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ex_emailtemp_delnote_btn.Location = New System.Drawing.Point(484, 191)
        Me.ex_emailtemp_delnote_btn.Name = "ex_emailtemp_delnote_btn"
        Me.ex_emailtemp_delnote_btn.Size = New System.Drawing.Size(110, 25)
        Me.ex_emailtemp_delnote_btn.TabIndex = 50
        Me.ex_emailtemp_delnote_btn.Tag = "<Example>"
        Me.ex_emailtemp_delnote_btn.Text = "Example"
        Me.ex_emailtemp_delnote_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ex_emailtemp_delnote_btn.UseVisualStyleBackColor = True
        '
        'cb_emailtemp_delnote
        '
        Me.cb_emailtemp_delnote.DisplayMember = "fileName"
        Me.cb_emailtemp_delnote.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_emailtemp_delnote.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_emailtemp_delnote.FormattingEnabled = True
        Me.cb_emailtemp_delnote.Location = New System.Drawing.Point(218, 192)
        Me.cb_emailtemp_delnote.Name = "cb_emailtemp_delnote"
        Me.cb_emailtemp_delnote.Size = New System.Drawing.Size(260, 24)
        Me.cb_emailtemp_delnote.TabIndex = 45
        Me.cb_emailtemp_delnote.ValueMember = "filePath"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(19, 195)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(91, 17)
        Me.Label30.TabIndex = 45
        Me.Label30.Tag = "<Delivery note>"
        Me.Label30.Text = "Delivery note"
        '
        'ex_emailtemp_creditnote_btn
        '
        Me.ex_emailtemp_creditnote_btn.Image = CType(resources.GetObject("ex_emailtemp_creditnote_btn.Image"), System.Drawing.Image)
        Me.ex_emailtemp_creditnote_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ex_emailtemp_creditnote_btn.Location = New System.Drawing.Point(484, 252)
        Me.ex_emailtemp_creditnote_btn.Name = "ex_emailtemp_creditnote_btn"
        Me.ex_emailtemp_creditnote_btn.Size = New System.Drawing.Size(110, 25)
        Me.ex_emailtemp_creditnote_btn.TabIndex = 70
        Me.ex_emailtemp_creditnote_btn.Tag = "<Example>"
        Me.ex_emailtemp_creditnote_btn.Text = "Example"
        Me.ex_emailtemp_creditnote_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ex_emailtemp_creditnote_btn.UseVisualStyleBackColor = True
        '
        'cb_emailtemp_creditnote
        '
        Me.cb_emailtemp_creditnote.DisplayMember = "fileName"
        Me.cb_emailtemp_creditnote.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_emailtemp_creditnote.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_emailtemp_creditnote.FormattingEnabled = True
        Me.cb_emailtemp_creditnote.Location = New System.Drawing.Point(218, 253)
        Me.cb_emailtemp_creditnote.Name = "cb_emailtemp_creditnote"
        Me.cb_emailtemp_creditnote.Size = New System.Drawing.Size(260, 24)
        Me.cb_emailtemp_creditnote.TabIndex = 65
        Me.cb_emailtemp_creditnote.ValueMember = "filePath"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(19, 256)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(77, 17)
        Me.Label29.TabIndex = 42
        Me.Label29.Tag = "<Credit note>"
        Me.Label29.Text = "Credit note"
        '
        'ex_emailtemp_workfiche_btn
        '
        Me.ex_emailtemp_workfiche_btn.Image = CType(resources.GetObject("ex_emailtemp_workfiche_btn.Image"), System.Drawing.Image)
        Me.ex_emailtemp_workfiche_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ex_emailtemp_workfiche_btn.Location = New System.Drawing.Point(484, 222)
        Me.ex_emailtemp_workfiche_btn.Name = "ex_emailtemp_workfiche_btn"
        Me.ex_emailtemp_workfiche_btn.Size = New System.Drawing.Size(110, 25)
        Me.ex_emailtemp_workfiche_btn.TabIndex = 60
        Me.ex_emailtemp_workfiche_btn.Tag = "<Example>"
        Me.ex_emailtemp_workfiche_btn.Text = "Example"
        Me.ex_emailtemp_workfiche_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ex_emailtemp_workfiche_btn.UseVisualStyleBackColor = True
        '
        'cb_emailtemp_workfiche
        '
        Me.cb_emailtemp_workfiche.DisplayMember = "fileName"
        Me.cb_emailtemp_workfiche.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_emailtemp_workfiche.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_emailtemp_workfiche.FormattingEnabled = True
        Me.cb_emailtemp_workfiche.Location = New System.Drawing.Point(218, 223)
        Me.cb_emailtemp_workfiche.Name = "cb_emailtemp_workfiche"
        Me.cb_emailtemp_workfiche.Size = New System.Drawing.Size(260, 24)
        Me.cb_emailtemp_workfiche.TabIndex = 55
        Me.cb_emailtemp_workfiche.ValueMember = "filePath"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(19, 226)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(71, 17)
        Me.Label28.TabIndex = 39
        Me.Label28.Tag = "<Workfiche>"
        Me.Label28.Text = "Workfiche"
        '
        'ex_emailtemp_order_btn
        '
        Me.ex_emailtemp_order_btn.Image = CType(resources.GetObject("ex_emailtemp_order_btn.Image"), System.Drawing.Image)
        Me.ex_emailtemp_order_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ex_emailtemp_order_btn.Location = New System.Drawing.Point(484, 161)
        Me.ex_emailtemp_order_btn.Name = "ex_emailtemp_order_btn"
        Me.ex_emailtemp_order_btn.Size = New System.Drawing.Size(110, 25)
        Me.ex_emailtemp_order_btn.TabIndex = 40
        Me.ex_emailtemp_order_btn.Tag = "<Example>"
        Me.ex_emailtemp_order_btn.Text = "Example"
        Me.ex_emailtemp_order_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ex_emailtemp_order_btn.UseVisualStyleBackColor = True
        '
        'cb_emailtemp_order
        '
        Me.cb_emailtemp_order.DisplayMember = "fileName"
        Me.cb_emailtemp_order.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_emailtemp_order.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_emailtemp_order.FormattingEnabled = True
        Me.cb_emailtemp_order.Location = New System.Drawing.Point(218, 162)
        Me.cb_emailtemp_order.Name = "cb_emailtemp_order"
        Me.cb_emailtemp_order.Size = New System.Drawing.Size(260, 24)
        Me.cb_emailtemp_order.TabIndex = 35
        Me.cb_emailtemp_order.ValueMember = "filePath"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(19, 165)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(45, 17)
        Me.Label27.TabIndex = 36
        Me.Label27.Tag = "<Order>"
        Me.Label27.Text = "Order"
        '
        'ex_emailtemp_offert_btn
        '
        Me.ex_emailtemp_offert_btn.Image = CType(resources.GetObject("ex_emailtemp_offert_btn.Image"), System.Drawing.Image)
        Me.ex_emailtemp_offert_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ex_emailtemp_offert_btn.Location = New System.Drawing.Point(484, 131)
        Me.ex_emailtemp_offert_btn.Name = "ex_emailtemp_offert_btn"
        Me.ex_emailtemp_offert_btn.Size = New System.Drawing.Size(110, 25)
        Me.ex_emailtemp_offert_btn.TabIndex = 30
        Me.ex_emailtemp_offert_btn.Tag = "<Example>"
        Me.ex_emailtemp_offert_btn.Text = "Example"
        Me.ex_emailtemp_offert_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ex_emailtemp_offert_btn.UseVisualStyleBackColor = True
        '
        'cb_emailtemp_offert
        '
        Me.cb_emailtemp_offert.DisplayMember = "fileName"
        Me.cb_emailtemp_offert.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_emailtemp_offert.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_emailtemp_offert.FormattingEnabled = True
        Me.cb_emailtemp_offert.Location = New System.Drawing.Point(218, 132)
        Me.cb_emailtemp_offert.Name = "cb_emailtemp_offert"
        Me.cb_emailtemp_offert.Size = New System.Drawing.Size(260, 24)
        Me.cb_emailtemp_offert.TabIndex = 25
        Me.cb_emailtemp_offert.ValueMember = "filePath"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(19, 135)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 17)
        Me.Label26.TabIndex = 33
        Me.Label26.Tag = "<Offert>"
        Me.Label26.Text = "Offert"
        '
        'ex_emailtemp_outinvoice_btn
        '
        Me.ex_emailtemp_outinvoice_btn.Image = CType(resources.GetObject("ex_emailtemp_outinvoice_btn.Image"), System.Drawing.Image)
        Me.ex_emailtemp_outinvoice_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ex_emailtemp_outinvoice_btn.Location = New System.Drawing.Point(484, 71)
        Me.ex_emailtemp_outinvoice_btn.Name = "ex_emailtemp_outinvoice_btn"
        Me.ex_emailtemp_outinvoice_btn.Size = New System.Drawing.Size(110, 25)
        Me.ex_emailtemp_outinvoice_btn.TabIndex = 20
        Me.ex_emailtemp_outinvoice_btn.Tag = "<Example>"
        Me.ex_emailtemp_outinvoice_btn.Text = "Example"
        Me.ex_emailtemp_outinvoice_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ex_emailtemp_outinvoice_btn.UseVisualStyleBackColor = True
        '
        'cb_emailtemp_outinv
        '
        Me.cb_emailtemp_outinv.DisplayMember = "fileName"
        Me.cb_emailtemp_outinv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_emailtemp_outinv.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_emailtemp_outinv.FormattingEnabled = True
        Me.cb_emailtemp_outinv.Location = New System.Drawing.Point(218, 72)
        Me.cb_emailtemp_outinv.Name = "cb_emailtemp_outinv"
        Me.cb_emailtemp_outinv.Size = New System.Drawing.Size(260, 24)
        Me.cb_emailtemp_outinv.TabIndex = 15
        Me.cb_emailtemp_outinv.ValueMember = "filePath"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(19, 75)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(114, 17)
        Me.Label23.TabIndex = 30
        Me.Label23.Tag = "<Outgoing invoice>"
        Me.Label23.Text = "Outgoing invoice"
        '
        'ex_emailtemp_ininvoice_btn
        '
        Me.ex_emailtemp_ininvoice_btn.Image = CType(resources.GetObject("ex_emailtemp_ininvoice_btn.Image"), System.Drawing.Image)
        Me.ex_emailtemp_ininvoice_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ex_emailtemp_ininvoice_btn.Location = New System.Drawing.Point(484, 41)
        Me.ex_emailtemp_ininvoice_btn.Name = "ex_emailtemp_ininvoice_btn"
        Me.ex_emailtemp_ininvoice_btn.Size = New System.Drawing.Size(110, 25)
        Me.ex_emailtemp_ininvoice_btn.TabIndex = 10
        Me.ex_emailtemp_ininvoice_btn.Tag = "<Example>"
        Me.ex_emailtemp_ininvoice_btn.Text = "Example"
        Me.ex_emailtemp_ininvoice_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ex_emailtemp_ininvoice_btn.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(19, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(275, 17)
        Me.Label24.TabIndex = 28
        Me.Label24.Tag = "<Define the default template for your emails>"
        Me.Label24.Text = "Define the default template for your emails"
        '
        'cb_emailtemp_ininv
        '
        Me.cb_emailtemp_ininv.DisplayMember = "fileName"
        Me.cb_emailtemp_ininv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_emailtemp_ininv.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_emailtemp_ininv.FormattingEnabled = True
        Me.cb_emailtemp_ininv.Location = New System.Drawing.Point(218, 42)
        Me.cb_emailtemp_ininv.Name = "cb_emailtemp_ininv"
        Me.cb_emailtemp_ininv.Size = New System.Drawing.Size(260, 24)
        Me.cb_emailtemp_ininv.TabIndex = 5
        Me.cb_emailtemp_ininv.ValueMember = "filePath"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(19, 45)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(112, 17)
        Me.Label25.TabIndex = 26
        Me.Label25.Tag = "<Incoming invoice>"
        Me.Label25.Text = "Incoming invoice"
        '
        'tab_Extra
        '
        Me.tab_Extra.Controls.Add(Me.GroupBox26)
        Me.tab_Extra.Controls.Add(Me.GroupBox24)
        Me.tab_Extra.Controls.Add(Me.GroupBox23)
        Me.tab_Extra.Controls.Add(Me.GroupBox22)
        Me.tab_Extra.Controls.Add(Me.GroupBox21)
        Me.tab_Extra.Location = New System.Drawing.Point(4, 70)
        Me.tab_Extra.Name = "tab_Extra"
        Me.tab_Extra.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_Extra.Size = New System.Drawing.Size(655, 624)
        Me.tab_Extra.TabIndex = 10
        Me.tab_Extra.Tag = "<Extra>"
        Me.tab_Extra.Text = "Extra"
        Me.tab_Extra.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox26.Controls.Add(Me.FilterDirectly_cb)
        Me.GroupBox26.Location = New System.Drawing.Point(16, 576)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(622, 53)
        Me.GroupBox26.TabIndex = 36
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Tag = "<Filter>"
        Me.GroupBox26.Text = "Filter"
        '
        'FilterDirectly_cb
        '
        Me.FilterDirectly_cb.AutoSize = True
        Me.FilterDirectly_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterDirectly_cb.Location = New System.Drawing.Point(21, 19)
        Me.FilterDirectly_cb.Name = "FilterDirectly_cb"
        Me.FilterDirectly_cb.Size = New System.Drawing.Size(247, 21)
        Me.FilterDirectly_cb.TabIndex = 47
        Me.FilterDirectly_cb.Tag = "<Filter directly on input text changed>"
        Me.FilterDirectly_cb.Text = "Filter directly on input text changed"
        Me.FilterDirectly_cb.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox24.Controls.Add(Me.CheckBookyears_cb)
        Me.GroupBox24.Controls.Add(Me.CheckSubscriptions_cb)
        Me.GroupBox24.Location = New System.Drawing.Point(16, 493)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(622, 77)
        Me.GroupBox24.TabIndex = 35
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Tag = "<Startup>"
        Me.GroupBox24.Text = "Startup"
        '
        'CheckBookyears_cb
        '
        Me.CheckBookyears_cb.AutoSize = True
        Me.CheckBookyears_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBookyears_cb.Location = New System.Drawing.Point(21, 46)
        Me.CheckBookyears_cb.Name = "CheckBookyears_cb"
        Me.CheckBookyears_cb.Size = New System.Drawing.Size(204, 21)
        Me.CheckBookyears_cb.TabIndex = 49
        Me.CheckBookyears_cb.Tag = "<Check bookyears on startup>"
        Me.CheckBookyears_cb.Text = "Check bookyears on startup"
        Me.CheckBookyears_cb.UseVisualStyleBackColor = True
        '
        'CheckSubscriptions_cb
        '
        Me.CheckSubscriptions_cb.AutoSize = True
        Me.CheckSubscriptions_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckSubscriptions_cb.Location = New System.Drawing.Point(21, 19)
        Me.CheckSubscriptions_cb.Name = "CheckSubscriptions_cb"
        Me.CheckSubscriptions_cb.Size = New System.Drawing.Size(221, 21)
        Me.CheckSubscriptions_cb.TabIndex = 48
        Me.CheckSubscriptions_cb.Tag = "<Check subscriptions on startup>"
        Me.CheckSubscriptions_cb.Text = "Check subscriptions on startup"
        Me.CheckSubscriptions_cb.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox23.Controls.Add(Me.UseFixedProfit_cb)
        Me.GroupBox23.Controls.Add(Me.Label57)
        Me.GroupBox23.Controls.Add(Me.FixedProfitPercent_nud)
        Me.GroupBox23.Location = New System.Drawing.Point(16, 433)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(622, 54)
        Me.GroupBox23.TabIndex = 34
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Tag = "<Products>"
        Me.GroupBox23.Text = "Products"
        '
        'UseFixedProfit_cb
        '
        Me.UseFixedProfit_cb.AutoSize = True
        Me.UseFixedProfit_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UseFixedProfit_cb.Location = New System.Drawing.Point(21, 19)
        Me.UseFixedProfit_cb.Name = "UseFixedProfit_cb"
        Me.UseFixedProfit_cb.Size = New System.Drawing.Size(121, 21)
        Me.UseFixedProfit_cb.TabIndex = 48
        Me.UseFixedProfit_cb.Tag = "<Use fixed profit>"
        Me.UseFixedProfit_cb.Text = "Use fixed profit"
        Me.UseFixedProfit_cb.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(371, 21)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(20, 17)
        Me.Label57.TabIndex = 43
        Me.Label57.Tag = "<ignore>"
        Me.Label57.Text = "%"
        '
        'FixedProfitPercent_nud
        '
        Me.FixedProfitPercent_nud.Enabled = False
        Me.FixedProfitPercent_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FixedProfitPercent_nud.Location = New System.Drawing.Point(323, 19)
        Me.FixedProfitPercent_nud.Name = "FixedProfitPercent_nud"
        Me.FixedProfitPercent_nud.Size = New System.Drawing.Size(42, 23)
        Me.FixedProfitPercent_nud.TabIndex = 42
        Me.FixedProfitPercent_nud.Tag = "<ignore>"
        '
        'GroupBox22
        '
        Me.GroupBox22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox22.Controls.Add(Me.SetAutoDuty_cb)
        Me.GroupBox22.Location = New System.Drawing.Point(16, 374)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(622, 53)
        Me.GroupBox22.TabIndex = 33
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Tag = "<Dutable>"
        Me.GroupBox22.Text = "Dutable"
        '
        'SetAutoDuty_cb
        '
        Me.SetAutoDuty_cb.AutoSize = True
        Me.SetAutoDuty_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetAutoDuty_cb.Location = New System.Drawing.Point(21, 19)
        Me.SetAutoDuty_cb.Name = "SetAutoDuty_cb"
        Me.SetAutoDuty_cb.Size = New System.Drawing.Size(281, 21)
        Me.SetAutoDuty_cb.TabIndex = 47
        Me.SetAutoDuty_cb.Tag = "<Set customer duty-free if foreign country>"
        Me.SetAutoDuty_cb.Text = "Set customer duty-free if foreign country"
        Me.SetAutoDuty_cb.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox21.Controls.Add(Me.in_Freetext)
        Me.GroupBox21.Controls.Add(Me.Label7)
        Me.GroupBox21.Controls.Add(Me.extra_taxfree_tb)
        Me.GroupBox21.Controls.Add(Me.Label56)
        Me.GroupBox21.Location = New System.Drawing.Point(16, 15)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(622, 353)
        Me.GroupBox21.TabIndex = 32
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Tag = "<Notes>"
        Me.GroupBox21.Text = "Notes"
        '
        'in_Freetext
        '
        Me.in_Freetext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.in_Freetext.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Freetext.Location = New System.Drawing.Point(16, 36)
        Me.in_Freetext.MaxLength = 50
        Me.in_Freetext.Name = "in_Freetext"
        Me.in_Freetext.Size = New System.Drawing.Size(593, 23)
        Me.in_Freetext.TabIndex = 77
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(13, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(244, 17)
        Me.Label7.TabIndex = 76
        Me.Label7.Tag = "<Free text to print (oneliner on invoice)>"
        Me.Label7.Text = "Free text to print (oneliner on invoice)"
        '
        'extra_taxfree_tb
        '
        Me.extra_taxfree_tb.AllowDrop = True
        Me.extra_taxfree_tb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.extra_taxfree_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.extra_taxfree_tb.Location = New System.Drawing.Point(16, 102)
        Me.extra_taxfree_tb.Multiline = True
        Me.extra_taxfree_tb.Name = "extra_taxfree_tb"
        Me.extra_taxfree_tb.Size = New System.Drawing.Size(593, 235)
        Me.extra_taxfree_tb.TabIndex = 52
        Me.extra_taxfree_tb.Tag = "<Enter your text here>"
        Me.extra_taxfree_tb.Text = "Enter your text here"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(6, 82)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(312, 17)
        Me.Label56.TabIndex = 51
        Me.Label56.Tag = "<This text will appear if the option 'taxfree' is used>"
        Me.Label56.Text = "This text will appear if the option 'taxfree' is used"
        '
        'tab_Print
        '
        Me.tab_Print.Controls.Add(Me.GroupBox20)
        Me.tab_Print.Controls.Add(Me.GroupBox25)
        Me.tab_Print.Location = New System.Drawing.Point(4, 70)
        Me.tab_Print.Name = "tab_Print"
        Me.tab_Print.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_Print.Size = New System.Drawing.Size(655, 624)
        Me.tab_Print.TabIndex = 11
        Me.tab_Print.Tag = "<Print>"
        Me.tab_Print.Text = "Print"
        Me.tab_Print.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox20.Controls.Add(Me.Default_UseInvoiceAsRemark_cb)
        Me.GroupBox20.Controls.Add(Me.Label60)
        Me.GroupBox20.Controls.Add(Me.Label63)
        Me.GroupBox20.Controls.Add(Me.EuroFormRightMargin_nud)
        Me.GroupBox20.Controls.Add(Me.Label64)
        Me.GroupBox20.Controls.Add(Me.Label62)
        Me.GroupBox20.Controls.Add(Me.EuroFormLeftMargin_nud)
        Me.GroupBox20.Controls.Add(Me.Label61)
        Me.GroupBox20.Controls.Add(Me.Label58)
        Me.GroupBox20.Controls.Add(Me.Label59)
        Me.GroupBox20.Controls.Add(Me.EuroFormVerticalOffset_nud)
        Me.GroupBox20.Controls.Add(Me.Default_UseNewEuroForm_cb)
        Me.GroupBox20.Controls.Add(Me.Default_UseEuroForm_cb)
        Me.GroupBox20.Controls.Add(Me.BackSideDisclaimer_cb)
        Me.GroupBox20.Location = New System.Drawing.Point(16, 6)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(622, 212)
        Me.GroupBox20.TabIndex = 33
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Tag = "<Printing>"
        Me.GroupBox20.Text = "Printing"
        '
        'Default_UseInvoiceAsRemark_cb
        '
        Me.Default_UseInvoiceAsRemark_cb.AutoSize = True
        Me.Default_UseInvoiceAsRemark_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Default_UseInvoiceAsRemark_cb.Location = New System.Drawing.Point(27, 146)
        Me.Default_UseInvoiceAsRemark_cb.Name = "Default_UseInvoiceAsRemark_cb"
        Me.Default_UseInvoiceAsRemark_cb.Size = New System.Drawing.Size(276, 21)
        Me.Default_UseInvoiceAsRemark_cb.TabIndex = 91
        Me.Default_UseInvoiceAsRemark_cb.Tag = "<Use invoice nr as remark on euro forms>"
        Me.Default_UseInvoiceAsRemark_cb.Text = "Use invoice nr as remark on euro forms"
        Me.Default_UseInvoiceAsRemark_cb.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(363, 70)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(210, 17)
        Me.Label60.TabIndex = 90
        Me.Label60.Tag = "<(Positive = up, negative = down)>"
        Me.Label60.Text = "(Positive = up, negative = down)"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(337, 122)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(20, 17)
        Me.Label63.TabIndex = 89
        Me.Label63.Tag = "<ignore>"
        Me.Label63.Text = "pt"
        '
        'EuroFormRightMargin_nud
        '
        Me.EuroFormRightMargin_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EuroFormRightMargin_nud.Location = New System.Drawing.Point(289, 120)
        Me.EuroFormRightMargin_nud.Name = "EuroFormRightMargin_nud"
        Me.EuroFormRightMargin_nud.Size = New System.Drawing.Size(42, 23)
        Me.EuroFormRightMargin_nud.TabIndex = 88
        Me.EuroFormRightMargin_nud.Tag = "<ignore>"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(24, 122)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(145, 17)
        Me.Label64.TabIndex = 87
        Me.Label64.Tag = "<Euroform right margin>"
        Me.Label64.Text = "Euroform right margin"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(337, 96)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(20, 17)
        Me.Label62.TabIndex = 86
        Me.Label62.Tag = "<ignore>"
        Me.Label62.Text = "pt"
        '
        'EuroFormLeftMargin_nud
        '
        Me.EuroFormLeftMargin_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EuroFormLeftMargin_nud.Location = New System.Drawing.Point(289, 94)
        Me.EuroFormLeftMargin_nud.Minimum = New Decimal(New Integer() {65, 0, 0, -2147483648})
        Me.EuroFormLeftMargin_nud.Name = "EuroFormLeftMargin_nud"
        Me.EuroFormLeftMargin_nud.Size = New System.Drawing.Size(42, 23)
        Me.EuroFormLeftMargin_nud.TabIndex = 85
        Me.EuroFormLeftMargin_nud.Tag = "<ignore>"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(24, 96)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(136, 17)
        Me.Label61.TabIndex = 84
        Me.Label61.Tag = "<Euroform left margin>"
        Me.Label61.Text = "Euroform left margin"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(337, 70)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(20, 17)
        Me.Label58.TabIndex = 82
        Me.Label58.Tag = "<ignore>"
        Me.Label58.Text = "pt"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(24, 70)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(158, 17)
        Me.Label59.TabIndex = 81
        Me.Label59.Tag = "<Euro form vertical offset>"
        Me.Label59.Text = "Euro form vertical offset"
        '
        'EuroFormVerticalOffset_nud
        '
        Me.EuroFormVerticalOffset_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EuroFormVerticalOffset_nud.Location = New System.Drawing.Point(289, 68)
        Me.EuroFormVerticalOffset_nud.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.EuroFormVerticalOffset_nud.Name = "EuroFormVerticalOffset_nud"
        Me.EuroFormVerticalOffset_nud.Size = New System.Drawing.Size(42, 23)
        Me.EuroFormVerticalOffset_nud.TabIndex = 80
        Me.EuroFormVerticalOffset_nud.Tag = "<ignore>"
        '
        'Default_UseNewEuroForm_cb
        '
        Me.Default_UseNewEuroForm_cb.AutoSize = True
        Me.Default_UseNewEuroForm_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Default_UseNewEuroForm_cb.Location = New System.Drawing.Point(289, 46)
        Me.Default_UseNewEuroForm_cb.Name = "Default_UseNewEuroForm_cb"
        Me.Default_UseNewEuroForm_cb.Size = New System.Drawing.Size(149, 21)
        Me.Default_UseNewEuroForm_cb.TabIndex = 48
        Me.Default_UseNewEuroForm_cb.Tag = "<Use New Euro form>"
        Me.Default_UseNewEuroForm_cb.Text = "Use New Euro form"
        Me.Default_UseNewEuroForm_cb.UseVisualStyleBackColor = True
        '
        'Default_UseEuroForm_cb
        '
        Me.Default_UseEuroForm_cb.AutoSize = True
        Me.Default_UseEuroForm_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Default_UseEuroForm_cb.Location = New System.Drawing.Point(26, 46)
        Me.Default_UseEuroForm_cb.Name = "Default_UseEuroForm_cb"
        Me.Default_UseEuroForm_cb.Size = New System.Drawing.Size(118, 21)
        Me.Default_UseEuroForm_cb.TabIndex = 47
        Me.Default_UseEuroForm_cb.Tag = "<Use Euro form>"
        Me.Default_UseEuroForm_cb.Text = "Use Euro form"
        Me.Default_UseEuroForm_cb.UseVisualStyleBackColor = True
        '
        'BackSideDisclaimer_cb
        '
        Me.BackSideDisclaimer_cb.AutoSize = True
        Me.BackSideDisclaimer_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackSideDisclaimer_cb.Location = New System.Drawing.Point(26, 19)
        Me.BackSideDisclaimer_cb.Name = "BackSideDisclaimer_cb"
        Me.BackSideDisclaimer_cb.Size = New System.Drawing.Size(297, 21)
        Me.BackSideDisclaimer_cb.TabIndex = 46
        Me.BackSideDisclaimer_cb.Tag = "<Print disclaimer on backside (duplex mode)>"
        Me.BackSideDisclaimer_cb.Text = "Print disclaimer on backside (duplex mode)"
        Me.BackSideDisclaimer_cb.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox25.Controls.Add(Me.print_useDuplexMode_cb)
        Me.GroupBox25.Controls.Add(Me.print_bwMode_cb)
        Me.GroupBox25.Enabled = False
        Me.GroupBox25.Location = New System.Drawing.Point(16, 554)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(622, 82)
        Me.GroupBox25.TabIndex = 32
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Tag = "<Printing>"
        Me.GroupBox25.Text = "Printing"
        '
        'print_useDuplexMode_cb
        '
        Me.print_useDuplexMode_cb.AutoSize = True
        Me.print_useDuplexMode_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.print_useDuplexMode_cb.Location = New System.Drawing.Point(18, 46)
        Me.print_useDuplexMode_cb.Name = "print_useDuplexMode_cb"
        Me.print_useDuplexMode_cb.Size = New System.Drawing.Size(136, 21)
        Me.print_useDuplexMode_cb.TabIndex = 48
        Me.print_useDuplexMode_cb.Tag = "<Use duplex mode>"
        Me.print_useDuplexMode_cb.Text = "Use duplex mode"
        Me.print_useDuplexMode_cb.UseVisualStyleBackColor = True
        '
        'print_bwMode_cb
        '
        Me.print_bwMode_cb.AutoSize = True
        Me.print_bwMode_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.print_bwMode_cb.Location = New System.Drawing.Point(18, 19)
        Me.print_bwMode_cb.Name = "print_bwMode_cb"
        Me.print_bwMode_cb.Size = New System.Drawing.Size(183, 21)
        Me.print_bwMode_cb.TabIndex = 47
        Me.print_bwMode_cb.Tag = "<Print in black/white mode>"
        Me.print_bwMode_cb.Text = "Print in black/white mode"
        Me.print_bwMode_cb.UseVisualStyleBackColor = True
        '
        'tab_bankaccounts
        '
        Me.tab_bankaccounts.Controls.Add(Me.GroupBox39)
        Me.tab_bankaccounts.Controls.Add(Me.GroupBox38)
        Me.tab_bankaccounts.Controls.Add(Me.GroupBox37)
        Me.tab_bankaccounts.Controls.Add(Me.Label77)
        Me.tab_bankaccounts.Controls.Add(Me.GroupBox36)
        Me.tab_bankaccounts.Location = New System.Drawing.Point(4, 70)
        Me.tab_bankaccounts.Name = "tab_bankaccounts"
        Me.tab_bankaccounts.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_bankaccounts.Size = New System.Drawing.Size(655, 624)
        Me.tab_bankaccounts.TabIndex = 12
        Me.tab_bankaccounts.Tag = "<Bankaccounts>"
        Me.tab_bankaccounts.Text = "Bankaccounts"
        Me.tab_bankaccounts.UseVisualStyleBackColor = True
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.active_bankacc5_cb)
        Me.GroupBox39.Controls.Add(Me.bankacc_bank5_combo)
        Me.GroupBox39.Controls.Add(Me.Label84)
        Me.GroupBox39.Controls.Add(Me.bankacc_iban5_tb)
        Me.GroupBox39.Controls.Add(Me.bankacc_nr5_tb)
        Me.GroupBox39.Controls.Add(Me.Label85)
        Me.GroupBox39.Controls.Add(Me.Label86)
        Me.GroupBox39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox39.Location = New System.Drawing.Point(19, 364)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(563, 99)
        Me.GroupBox39.TabIndex = 39
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Tag = "<Bank account #5>"
        Me.GroupBox39.Text = "Bank account #5"
        '
        'active_bankacc5_cb
        '
        Me.active_bankacc5_cb.AutoSize = True
        Me.active_bankacc5_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.active_bankacc5_cb.Location = New System.Drawing.Point(15, 19)
        Me.active_bankacc5_cb.Name = "active_bankacc5_cb"
        Me.active_bankacc5_cb.Size = New System.Drawing.Size(65, 21)
        Me.active_bankacc5_cb.TabIndex = 62
        Me.active_bankacc5_cb.Tag = "<Active>"
        Me.active_bankacc5_cb.Text = "Active"
        Me.active_bankacc5_cb.UseVisualStyleBackColor = True
        '
        'bankacc_bank5_combo
        '
        Me.bankacc_bank5_combo.DataSource = Me.BanksBindingSource4
    End Sub

End Class
