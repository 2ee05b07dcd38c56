Partial Class f_Settings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Settings))
        '
        'order_disclaimer
        '
        Me.order_disclaimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.order_disclaimer.Location = New System.Drawing.Point(22, 42)
        Me.order_disclaimer.Multiline = True
        Me.order_disclaimer.Name = "order_disclaimer"
        Me.order_disclaimer.Size = New System.Drawing.Size(593, 185)
        Me.order_disclaimer.TabIndex = 50
        Me.order_disclaimer.Tag = "<Enter your text here>"
        Me.order_disclaimer.Text = "Enter your text here"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(19, 22)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(507, 17)
        Me.Label51.TabIndex = 0
        Me.Label51.Tag = "<This text will appear at the bottom of each order (max 5 rows if no duplex mode" & _
            ")>"
        Me.Label51.Text = "This text will appear at the bottom of each order (max 5 rows if no duplex mode)"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.cb_order_txt)
        Me.GroupBox6.Controls.Add(Me.cb_order_xml)
        Me.GroupBox6.Controls.Add(Me.cb_order_pdf)
        Me.GroupBox6.Controls.Add(Me.browse_saveloc_orders_btn)
        Me.GroupBox6.Controls.Add(Me.order_loglocation)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 121)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(624, 96)
        Me.GroupBox6.TabIndex = 30
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Tag = "<Log>"
        Me.GroupBox6.Text = "Log"
        '
        'cb_order_txt
        '
        Me.cb_order_txt.AutoSize = True
        Me.cb_order_txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_order_txt.Location = New System.Drawing.Point(251, 65)
        Me.cb_order_txt.Name = "cb_order_txt"
        Me.cb_order_txt.Size = New System.Drawing.Size(86, 21)
        Me.cb_order_txt.TabIndex = 40
        Me.cb_order_txt.Tag = "<Text (.txt)>"
        Me.cb_order_txt.Text = "Text (.txt)"
        Me.cb_order_txt.UseVisualStyleBackColor = True
        '
        'cb_order_xml
        '
        Me.cb_order_xml.AutoSize = True
        Me.cb_order_xml.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_order_xml.Location = New System.Drawing.Point(135, 65)
        Me.cb_order_xml.Name = "cb_order_xml"
        Me.cb_order_xml.Size = New System.Drawing.Size(95, 21)
        Me.cb_order_xml.TabIndex = 35
        Me.cb_order_xml.Tag = "<Data (.xml)>"
        Me.cb_order_xml.Text = "Data (.xml)"
        Me.cb_order_xml.UseVisualStyleBackColor = True
        '
        'cb_order_pdf
        '
        Me.cb_order_pdf.AutoSize = True
        Me.cb_order_pdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_order_pdf.Location = New System.Drawing.Point(26, 65)
        Me.cb_order_pdf.Name = "cb_order_pdf"
        Me.cb_order_pdf.Size = New System.Drawing.Size(86, 21)
        Me.cb_order_pdf.TabIndex = 30
        Me.cb_order_pdf.Tag = "<Pdf (.pdf)>"
        Me.cb_order_pdf.Text = "Pdf (.pdf)"
        Me.cb_order_pdf.UseVisualStyleBackColor = True
        '
        'browse_saveloc_orders_btn
        '
        Me.browse_saveloc_orders_btn.Image = CType(resources.GetObject("browse_saveloc_orders_btn.Image"), System.Drawing.Image)
        Me.browse_saveloc_orders_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.browse_saveloc_orders_btn.Location = New System.Drawing.Point(447, 33)
        Me.browse_saveloc_orders_btn.Name = "browse_saveloc_orders_btn"
        Me.browse_saveloc_orders_btn.Size = New System.Drawing.Size(116, 29)
        Me.browse_saveloc_orders_btn.TabIndex = 25
        Me.browse_saveloc_orders_btn.Tag = "<Browse>"
        Me.browse_saveloc_orders_btn.Text = "Browse"
        Me.browse_saveloc_orders_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.browse_saveloc_orders_btn.UseVisualStyleBackColor = True
        '
        'order_loglocation
        '
        Me.order_loglocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.order_loglocation.Location = New System.Drawing.Point(22, 36)
        Me.order_loglocation.MaxLength = 50
        Me.order_loglocation.Name = "order_loglocation"
        Me.order_loglocation.Size = New System.Drawing.Size(416, 23)
        Me.order_loglocation.TabIndex = 30
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(19, 16)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(394, 17)
        Me.Label34.TabIndex = 29
        Me.Label34.Tag = "<Define the location where the logfiles of the orders are stored>"
        Me.Label34.Text = "Define the location where the logfiles of the orders are stored"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.order_Style_combo)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.order_ex_template_btn)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.order_Template_combo)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Location = New System.Drawing.Point(16, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(624, 109)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Tag = "<Lay-out>"
        Me.GroupBox5.Text = "Lay-out"
        '
        'order_Style_combo
        '
        Me.order_Style_combo.DisplayMember = "name"
        Me.order_Style_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.order_Style_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.order_Style_combo.FormattingEnabled = True
        Me.order_Style_combo.Location = New System.Drawing.Point(121, 72)
        Me.order_Style_combo.Name = "order_Style_combo"
        Me.order_Style_combo.Size = New System.Drawing.Size(317, 24)
        Me.order_Style_combo.TabIndex = 10
        Me.order_Style_combo.ValueMember = "Name"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(19, 75)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(39, 17)
        Me.Label31.TabIndex = 30
        Me.Label31.Tag = "<Style>"
        Me.Label31.Text = "Style"
        '
        'order_ex_template_btn
        '
        Me.order_ex_template_btn.Image = CType(resources.GetObject("order_ex_template_btn.Image"), System.Drawing.Image)
        Me.order_ex_template_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.order_ex_template_btn.Location = New System.Drawing.Point(444, 43)
        Me.order_ex_template_btn.Name = "order_ex_template_btn"
        Me.order_ex_template_btn.Size = New System.Drawing.Size(116, 53)
        Me.order_ex_template_btn.TabIndex = 15
        Me.order_ex_template_btn.Tag = "<Example>"
        Me.order_ex_template_btn.Text = "Example"
        Me.order_ex_template_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.order_ex_template_btn.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(19, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(345, 17)
        Me.Label32.TabIndex = 28
        Me.Label32.Tag = "<Define the looks of your order by selecting a template>"
        Me.Label32.Text = "Define the looks of your order by selecting a template"
        '
        'order_Template_combo
        '
        Me.order_Template_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.order_Template_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.order_Template_combo.FormattingEnabled = True
        Me.order_Template_combo.Location = New System.Drawing.Point(121, 42)
        Me.order_Template_combo.Name = "order_Template_combo"
        Me.order_Template_combo.Size = New System.Drawing.Size(317, 24)
        Me.order_Template_combo.TabIndex = 5
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(19, 45)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(67, 17)
        Me.Label33.TabIndex = 26
        Me.Label33.Tag = "<Template>"
        Me.Label33.Text = "Template"
        '
        'tab_Offerts
        '
        Me.tab_Offerts.AllowDrop = True
        Me.tab_Offerts.Controls.Add(Me.GroupBox16)
        Me.tab_Offerts.Controls.Add(Me.GroupBox7)
        Me.tab_Offerts.Controls.Add(Me.GroupBox8)
        Me.tab_Offerts.Location = New System.Drawing.Point(4, 70)
        Me.tab_Offerts.Name = "tab_Offerts"
        Me.tab_Offerts.Size = New System.Drawing.Size(655, 624)
        Me.tab_Offerts.TabIndex = 6
        Me.tab_Offerts.Tag = "<Offerts>"
        Me.tab_Offerts.Text = "Offerts"
        Me.tab_Offerts.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox16.Controls.Add(Me.offert_disclaimer)
        Me.GroupBox16.Controls.Add(Me.Label52)
        Me.GroupBox16.Location = New System.Drawing.Point(16, 223)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(624, 429)
        Me.GroupBox16.TabIndex = 33
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Tag = "<Disclaimer>"
        Me.GroupBox16.Text = "Disclaimer"
        '
        'offert_disclaimer
        '
        Me.offert_disclaimer.AllowDrop = True
        Me.offert_disclaimer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.offert_disclaimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.offert_disclaimer.Location = New System.Drawing.Point(22, 42)
        Me.offert_disclaimer.Multiline = True
        Me.offert_disclaimer.Name = "offert_disclaimer"
        Me.offert_disclaimer.Size = New System.Drawing.Size(593, 344)
        Me.offert_disclaimer.TabIndex = 50
        Me.offert_disclaimer.Tag = "<Enter your text here>"
        Me.offert_disclaimer.Text = "Enter your text here"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(19, 22)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(506, 17)
        Me.Label52.TabIndex = 0
        Me.Label52.Tag = "<This text will appear at the bottom of each offert (max 5 rows if no duplex mode" & _
            ")>"
        Me.Label52.Text = "This text will appear at the bottom of each offert (max 5 rows if no duplex mode)"
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.cb_offert_txt)
        Me.GroupBox7.Controls.Add(Me.cb_offert_xml)
        Me.GroupBox7.Controls.Add(Me.cb_offert_pdf)
        Me.GroupBox7.Controls.Add(Me.browse_saveloc_offerts_btn)
        Me.GroupBox7.Controls.Add(Me.offert_loglocation)
        Me.GroupBox7.Controls.Add(Me.Label35)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 121)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(624, 96)
        Me.GroupBox7.TabIndex = 32
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Tag = "<Log>"
        Me.GroupBox7.Text = "Log"
        '
        'cb_offert_txt
        '
        Me.cb_offert_txt.AutoSize = True
        Me.cb_offert_txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_offert_txt.Location = New System.Drawing.Point(251, 65)
        Me.cb_offert_txt.Name = "cb_offert_txt"
        Me.cb_offert_txt.Size = New System.Drawing.Size(86, 21)
        Me.cb_offert_txt.TabIndex = 40
        Me.cb_offert_txt.Tag = "<Text (.txt)>"
        Me.cb_offert_txt.Text = "Text (.txt)"
        Me.cb_offert_txt.UseVisualStyleBackColor = True
        '
        'cb_offert_xml
        '
        Me.cb_offert_xml.AutoSize = True
        Me.cb_offert_xml.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_offert_xml.Location = New System.Drawing.Point(135, 65)
        Me.cb_offert_xml.Name = "cb_offert_xml"
        Me.cb_offert_xml.Size = New System.Drawing.Size(95, 21)
        Me.cb_offert_xml.TabIndex = 35
        Me.cb_offert_xml.Tag = "<Data (.xml)>"
        Me.cb_offert_xml.Text = "Data (.xml)"
        Me.cb_offert_xml.UseVisualStyleBackColor = True
        '
        'cb_offert_pdf
        '
        Me.cb_offert_pdf.AutoSize = True
        Me.cb_offert_pdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_offert_pdf.Location = New System.Drawing.Point(26, 65)
        Me.cb_offert_pdf.Name = "cb_offert_pdf"
        Me.cb_offert_pdf.Size = New System.Drawing.Size(86, 21)
        Me.cb_offert_pdf.TabIndex = 30
        Me.cb_offert_pdf.Tag = "<Pdf (.pdf)>"
        Me.cb_offert_pdf.Text = "Pdf (.pdf)"
        Me.cb_offert_pdf.UseVisualStyleBackColor = True
        '
        'browse_saveloc_offerts_btn
        '
        Me.browse_saveloc_offerts_btn.Image = CType(resources.GetObject("browse_saveloc_offerts_btn.Image"), System.Drawing.Image)
        Me.browse_saveloc_offerts_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.browse_saveloc_offerts_btn.Location = New System.Drawing.Point(447, 33)
        Me.browse_saveloc_offerts_btn.Name = "browse_saveloc_offerts_btn"
        Me.browse_saveloc_offerts_btn.Size = New System.Drawing.Size(116, 29)
        Me.browse_saveloc_offerts_btn.TabIndex = 25
        Me.browse_saveloc_offerts_btn.Tag = "<Browse>"
        Me.browse_saveloc_offerts_btn.Text = "Browse"
        Me.browse_saveloc_offerts_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.browse_saveloc_offerts_btn.UseVisualStyleBackColor = True
        '
        'offert_loglocation
        '
        Me.offert_loglocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.offert_loglocation.Location = New System.Drawing.Point(22, 36)
        Me.offert_loglocation.MaxLength = 50
        Me.offert_loglocation.Name = "offert_loglocation"
        Me.offert_loglocation.Size = New System.Drawing.Size(416, 23)
        Me.offert_loglocation.TabIndex = 30
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(19, 16)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(393, 17)
        Me.Label35.TabIndex = 29
        Me.Label35.Tag = "<Define the location where the logfiles of the offerts are stored>"
        Me.Label35.Text = "Define the location where the logfiles of the offerts are stored"
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.offert_Style_combo)
        Me.GroupBox8.Controls.Add(Me.Label36)
        Me.GroupBox8.Controls.Add(Me.offert_ex_template_btn)
        Me.GroupBox8.Controls.Add(Me.Label37)
        Me.GroupBox8.Controls.Add(Me.offert_Template_combo)
        Me.GroupBox8.Controls.Add(Me.Label38)
        Me.GroupBox8.Location = New System.Drawing.Point(16, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(624, 109)
        Me.GroupBox8.TabIndex = 31
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Tag = "<Lay-out>"
        Me.GroupBox8.Text = "Lay-out"
        '
        'offert_Style_combo
        '
        Me.offert_Style_combo.DisplayMember = "name"
        Me.offert_Style_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.offert_Style_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.offert_Style_combo.FormattingEnabled = True
        Me.offert_Style_combo.Location = New System.Drawing.Point(121, 72)
        Me.offert_Style_combo.Name = "offert_Style_combo"
        Me.offert_Style_combo.Size = New System.Drawing.Size(317, 24)
        Me.offert_Style_combo.TabIndex = 10
        Me.offert_Style_combo.ValueMember = "Name"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(19, 75)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(39, 17)
        Me.Label36.TabIndex = 30
        Me.Label36.Tag = "<Style>"
        Me.Label36.Text = "Style"
        '
        'offert_ex_template_btn
        '
        Me.offert_ex_template_btn.Image = CType(resources.GetObject("offert_ex_template_btn.Image"), System.Drawing.Image)
        Me.offert_ex_template_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.offert_ex_template_btn.Location = New System.Drawing.Point(444, 43)
        Me.offert_ex_template_btn.Name = "offert_ex_template_btn"
        Me.offert_ex_template_btn.Size = New System.Drawing.Size(116, 53)
        Me.offert_ex_template_btn.TabIndex = 15
        Me.offert_ex_template_btn.Tag = "<Example>"
        Me.offert_ex_template_btn.Text = "Example"
        Me.offert_ex_template_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.offert_ex_template_btn.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(19, 16)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(344, 17)
        Me.Label37.TabIndex = 28
        Me.Label37.Tag = "<Define the looks of your offert by selecting a template>"
        Me.Label37.Text = "Define the looks of your offert by selecting a template"
        '
        'offert_Template_combo
        '
        Me.offert_Template_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.offert_Template_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.offert_Template_combo.FormattingEnabled = True
        Me.offert_Template_combo.Location = New System.Drawing.Point(121, 42)
        Me.offert_Template_combo.Name = "offert_Template_combo"
        Me.offert_Template_combo.Size = New System.Drawing.Size(317, 24)
        Me.offert_Template_combo.TabIndex = 5
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(19, 45)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(67, 17)
        Me.Label38.TabIndex = 26
        Me.Label38.Tag = "<Template>"
        Me.Label38.Text = "Template"
        '
        'tab_Delnotes
        '
        Me.tab_Delnotes.AllowDrop = True
        Me.tab_Delnotes.Controls.Add(Me.GroupBox17)
        Me.tab_Delnotes.Controls.Add(Me.GroupBox9)
        Me.tab_Delnotes.Controls.Add(Me.GroupBox10)
        Me.tab_Delnotes.Location = New System.Drawing.Point(4, 70)
        Me.tab_Delnotes.Name = "tab_Delnotes"
        Me.tab_Delnotes.Size = New System.Drawing.Size(655, 624)
        Me.tab_Delnotes.TabIndex = 7
        Me.tab_Delnotes.Tag = "<Delivery notes>"
        Me.tab_Delnotes.Text = "Delivery notes"
        Me.tab_Delnotes.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox17.Controls.Add(Me.delnotes_disclaimer)
        Me.GroupBox17.Controls.Add(Me.Label53)
        Me.GroupBox17.Location = New System.Drawing.Point(16, 223)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(624, 423)
        Me.GroupBox17.TabIndex = 34
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Tag = "<Disclaimer>"
        Me.GroupBox17.Text = "Disclaimer"
        '
        'delnotes_disclaimer
        '
        Me.delnotes_disclaimer.AllowDrop = True
        Me.delnotes_disclaimer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.delnotes_disclaimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delnotes_disclaimer.Location = New System.Drawing.Point(22, 42)
        Me.delnotes_disclaimer.Multiline = True
        Me.delnotes_disclaimer.Name = "delnotes_disclaimer"
        Me.delnotes_disclaimer.Size = New System.Drawing.Size(593, 343)
        Me.delnotes_disclaimer.TabIndex = 50
        Me.delnotes_disclaimer.Tag = "<Enter your text here>"
        Me.delnotes_disclaimer.Text = "Enter your text here"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(19, 22)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(554, 17)
        Me.Label53.TabIndex = 0
        Me.Label53.Tag = "<This text will appear at the bottom of each delivery note (max 5 rows if no dupl" & _
            "ex mode)>"
        Me.Label53.Text = "This text will appear at the bottom of each delivery note (max 5 rows if no duple" & _
            "x mode)"
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.cb_delnote_txt)
        Me.GroupBox9.Controls.Add(Me.cb_delnote_xml)
        Me.GroupBox9.Controls.Add(Me.cb_delnote_pdf)
        Me.GroupBox9.Controls.Add(Me.browse_saveloc_delnotes_btn)
        Me.GroupBox9.Controls.Add(Me.delnote_loglocation)
        Me.GroupBox9.Controls.Add(Me.Label39)
        Me.GroupBox9.Location = New System.Drawing.Point(16, 121)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(624, 96)
        Me.GroupBox9.TabIndex = 32
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Tag = "<Log>"
        Me.GroupBox9.Text = "Log"
        '
        'cb_delnote_txt
        '
        Me.cb_delnote_txt.AutoSize = True
        Me.cb_delnote_txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_delnote_txt.Location = New System.Drawing.Point(251, 65)
        Me.cb_delnote_txt.Name = "cb_delnote_txt"
        Me.cb_delnote_txt.Size = New System.Drawing.Size(86, 21)
        Me.cb_delnote_txt.TabIndex = 40
        Me.cb_delnote_txt.Tag = "<Text (.txt)>"
        Me.cb_delnote_txt.Text = "Text (.txt)"
        Me.cb_delnote_txt.UseVisualStyleBackColor = True
        '
        'cb_delnote_xml
        '
        Me.cb_delnote_xml.AutoSize = True
        Me.cb_delnote_xml.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_delnote_xml.Location = New System.Drawing.Point(135, 65)
        Me.cb_delnote_xml.Name = "cb_delnote_xml"
        Me.cb_delnote_xml.Size = New System.Drawing.Size(95, 21)
        Me.cb_delnote_xml.TabIndex = 35
        Me.cb_delnote_xml.Tag = "<Data (.xml)>"
        Me.cb_delnote_xml.Text = "Data (.xml)"
        Me.cb_delnote_xml.UseVisualStyleBackColor = True
        '
        'cb_delnote_pdf
        '
        Me.cb_delnote_pdf.AutoSize = True
        Me.cb_delnote_pdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_delnote_pdf.Location = New System.Drawing.Point(26, 65)
        Me.cb_delnote_pdf.Name = "cb_delnote_pdf"
        Me.cb_delnote_pdf.Size = New System.Drawing.Size(86, 21)
        Me.cb_delnote_pdf.TabIndex = 30
        Me.cb_delnote_pdf.Tag = "<Pdf (.pdf)>"
        Me.cb_delnote_pdf.Text = "Pdf (.pdf)"
        Me.cb_delnote_pdf.UseVisualStyleBackColor = True
        '
        'browse_saveloc_delnotes_btn
        '
        Me.browse_saveloc_delnotes_btn.Image = CType(resources.GetObject("browse_saveloc_delnotes_btn.Image"), System.Drawing.Image)
        Me.browse_saveloc_delnotes_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.browse_saveloc_delnotes_btn.Location = New System.Drawing.Point(447, 33)
        Me.browse_saveloc_delnotes_btn.Name = "browse_saveloc_delnotes_btn"
        Me.browse_saveloc_delnotes_btn.Size = New System.Drawing.Size(116, 29)
        Me.browse_saveloc_delnotes_btn.TabIndex = 25
        Me.browse_saveloc_delnotes_btn.Tag = "<Browse>"
        Me.browse_saveloc_delnotes_btn.Text = "Browse"
        Me.browse_saveloc_delnotes_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.browse_saveloc_delnotes_btn.UseVisualStyleBackColor = True
        '
        'delnote_loglocation
        '
        Me.delnote_loglocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delnote_loglocation.Location = New System.Drawing.Point(22, 36)
        Me.delnote_loglocation.MaxLength = 50
        Me.delnote_loglocation.Name = "delnote_loglocation"
        Me.delnote_loglocation.Size = New System.Drawing.Size(416, 23)
        Me.delnote_loglocation.TabIndex = 30
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(19, 16)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(441, 17)
        Me.Label39.TabIndex = 29
        Me.Label39.Tag = "<Define the location where the logfiles of the delivery notes are stored>"
        Me.Label39.Text = "Define the location where the logfiles of the delivery notes are stored"
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Controls.Add(Me.delnote_Style_combo)
        Me.GroupBox10.Controls.Add(Me.Label40)
        Me.GroupBox10.Controls.Add(Me.delnote_ex_template_btn)
        Me.GroupBox10.Controls.Add(Me.Label41)
        Me.GroupBox10.Controls.Add(Me.delnote_Template_combo)
        Me.GroupBox10.Controls.Add(Me.Label42)
        Me.GroupBox10.Location = New System.Drawing.Point(16, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(624, 109)
        Me.GroupBox10.TabIndex = 31
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Tag = "<Lay-out>"
        Me.GroupBox10.Text = "Lay-out"
        '
        'delnote_Style_combo
        '
        Me.delnote_Style_combo.DisplayMember = "name"
        Me.delnote_Style_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.delnote_Style_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delnote_Style_combo.FormattingEnabled = True
        Me.delnote_Style_combo.Location = New System.Drawing.Point(121, 72)
        Me.delnote_Style_combo.Name = "delnote_Style_combo"
        Me.delnote_Style_combo.Size = New System.Drawing.Size(317, 24)
        Me.delnote_Style_combo.TabIndex = 10
        Me.delnote_Style_combo.ValueMember = "Name"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(19, 75)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(39, 17)
        Me.Label40.TabIndex = 30
        Me.Label40.Tag = "<Style>"
        Me.Label40.Text = "Style"
        '
        'delnote_ex_template_btn
        '
        Me.delnote_ex_template_btn.Image = CType(resources.GetObject("delnote_ex_template_btn.Image"), System.Drawing.Image)
        Me.delnote_ex_template_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.delnote_ex_template_btn.Location = New System.Drawing.Point(444, 43)
        Me.delnote_ex_template_btn.Name = "delnote_ex_template_btn"
        Me.delnote_ex_template_btn.Size = New System.Drawing.Size(116, 53)
        Me.delnote_ex_template_btn.TabIndex = 15
        Me.delnote_ex_template_btn.Tag = "<Example>"
        Me.delnote_ex_template_btn.Text = "Example"
        Me.delnote_ex_template_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.delnote_ex_template_btn.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(19, 16)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(392, 17)
        Me.Label41.TabIndex = 28
        Me.Label41.Tag = "<Define the looks of your delivery note by selecting a template>"
        Me.Label41.Text = "Define the looks of your delivery note by selecting a template"
        '
        'delnote_Template_combo
        '
        Me.delnote_Template_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.delnote_Template_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delnote_Template_combo.FormattingEnabled = True
        Me.delnote_Template_combo.Location = New System.Drawing.Point(121, 42)
        Me.delnote_Template_combo.Name = "delnote_Template_combo"
        Me.delnote_Template_combo.Size = New System.Drawing.Size(317, 24)
        Me.delnote_Template_combo.TabIndex = 5
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(19, 45)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(67, 17)
        Me.Label42.TabIndex = 26
        Me.Label42.Tag = "<Template>"
        Me.Label42.Text = "Template"
        '
        'tab_Creditnotes
        '
        Me.tab_Creditnotes.AllowDrop = True
        Me.tab_Creditnotes.Controls.Add(Me.GroupBox49)
        Me.tab_Creditnotes.Controls.Add(Me.GroupBox41)
        Me.tab_Creditnotes.Controls.Add(Me.GroupBox18)
        Me.tab_Creditnotes.Controls.Add(Me.GroupBox11)
        Me.tab_Creditnotes.Controls.Add(Me.GroupBox12)
        Me.tab_Creditnotes.Location = New System.Drawing.Point(4, 70)
        Me.tab_Creditnotes.Name = "tab_Creditnotes"
        Me.tab_Creditnotes.Size = New System.Drawing.Size(655, 624)
        Me.tab_Creditnotes.TabIndex = 8
        Me.tab_Creditnotes.Tag = "<Credit notes>"
        Me.tab_Creditnotes.Text = "Credit notes"
        Me.tab_Creditnotes.UseVisualStyleBackColor = True
        '
        'GroupBox49
        '
        Me.GroupBox49.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox49.Controls.Add(Me.creditnote_legalnotice)
        Me.GroupBox49.Controls.Add(Me.Label155)
        Me.GroupBox49.Location = New System.Drawing.Point(16, 415)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(624, 95)
        Me.GroupBox49.TabIndex = 36
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Tag = "<Legal Notice>"
        Me.GroupBox49.Text = "Legal Notice"
        '
        'creditnote_legalnotice
        '
        Me.creditnote_legalnotice.AllowDrop = True
        Me.creditnote_legalnotice.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.creditnote_legalnotice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.creditnote_legalnotice.Location = New System.Drawing.Point(22, 42)
        Me.creditnote_legalnotice.Multiline = True
        Me.creditnote_legalnotice.Name = "creditnote_legalnotice"
        Me.creditnote_legalnotice.Size = New System.Drawing.Size(593, 36)
        Me.creditnote_legalnotice.TabIndex = 51
        Me.creditnote_legalnotice.Tag = "<Enter your text here>"
        Me.creditnote_legalnotice.Text = "Enter your text here"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(19, 22)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(462, 17)
        Me.Label155.TabIndex = 0
        Me.Label155.Tag = "<Here you can insert a legal notice that has to appear on each creditnote>"
        Me.Label155.Text = "Here you can insert a legal notice that has to appear on each creditnote"
        '
        'GroupBox41
        '
        Me.GroupBox41.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox41.Controls.Add(Me.cb_creditnote_sequential_nrs)
        Me.GroupBox41.Controls.Add(Me.Label100)
        Me.GroupBox41.Enabled = False
        Me.GroupBox41.Location = New System.Drawing.Point(16, 516)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(624, 97)
        Me.GroupBox41.TabIndex = 35
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Tag = "<Creditnote numbering>"
        Me.GroupBox41.Text = "Creditnote numbering"
        '
        'cb_creditnote_sequential_nrs
        '
        Me.cb_creditnote_sequential_nrs.AutoSize = True
        Me.cb_creditnote_sequential_nrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_creditnote_sequential_nrs.Location = New System.Drawing.Point(26, 45)
        Me.cb_creditnote_sequential_nrs.Name = "cb_creditnote_sequential_nrs"
        Me.cb_creditnote_sequential_nrs.Size = New System.Drawing.Size(468, 21)
        Me.cb_creditnote_sequential_nrs.TabIndex = 52
        Me.cb_creditnote_sequential_nrs.Tag = "<Use sequential numbering (together with invoices instead of seperate)>"
        Me.cb_creditnote_sequential_nrs.Text = "Use sequential numbering (together with invoices instead of seperate)"
        Me.cb_creditnote_sequential_nrs.UseVisualStyleBackColor = True
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(19, 16)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(334, 17)
        Me.Label100.TabIndex = 30
        Me.Label100.Tag = "<Creditnote numbering is same as invoice numbering>"
        Me.Label100.Text = "Creditnote numbering is same as invoice numbering"
        '
        'GroupBox18
        '
        Me.GroupBox18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox18.Controls.Add(Me.creditnote_disclaimer)
        Me.GroupBox18.Controls.Add(Me.Label54)
        Me.GroupBox18.Location = New System.Drawing.Point(16, 223)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(624, 160)
        Me.GroupBox18.TabIndex = 34
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Tag = "<Disclaimer>"
        Me.GroupBox18.Text = "Disclaimer"
        '
        'creditnote_disclaimer
        '
        Me.creditnote_disclaimer.AllowDrop = True
        Me.creditnote_disclaimer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.creditnote_disclaimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.creditnote_disclaimer.Location = New System.Drawing.Point(22, 42)
        Me.creditnote_disclaimer.Multiline = True
        Me.creditnote_disclaimer.Name = "creditnote_disclaimer"
        Me.creditnote_disclaimer.Size = New System.Drawing.Size(593, 101)
        Me.creditnote_disclaimer.TabIndex = 50
        Me.creditnote_disclaimer.Tag = "<Enter your text here>"
        Me.creditnote_disclaimer.Text = "Enter your text here"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(19, 22)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(540, 17)
        Me.Label54.TabIndex = 0
        Me.Label54.Tag = "<This text will appear at the bottom of each credit note (max 5 rows if no duplex" & _
            " mode)>"
        Me.Label54.Text = "This text will appear at the bottom of each credit note (max 5 rows if no duplex m" & _
            "ode)"
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.Controls.Add(Me.cb_creditnote_txt)
        Me.GroupBox11.Controls.Add(Me.cb_creditnote_xml)
        Me.GroupBox11.Controls.Add(Me.cb_creditnote_pdf)
        Me.GroupBox11.Controls.Add(Me.browse_saveloc_creditnotes_btn)
        Me.GroupBox11.Controls.Add(Me.creditnote_loglocation)
        Me.GroupBox11.Controls.Add(Me.Label43)
        Me.GroupBox11.Location = New System.Drawing.Point(16, 121)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(624, 96)
        Me.GroupBox11.TabIndex = 32
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Tag = "<Log>"
        Me.GroupBox11.Text = "Log"
        '
        'cb_creditnote_txt
        '
        Me.cb_creditnote_txt.AutoSize = True
        Me.cb_creditnote_txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_creditnote_txt.Location = New System.Drawing.Point(251, 65)
        Me.cb_creditnote_txt.Name = "cb_creditnote_txt"
        Me.cb_creditnote_txt.Size = New System.Drawing.Size(86, 21)
        Me.cb_creditnote_txt.TabIndex = 40
        Me.cb_creditnote_txt.Tag = "<Text (.txt)>"
        Me.cb_creditnote_txt.Text = "Text (.txt)"
        Me.cb_creditnote_txt.UseVisualStyleBackColor = True
        '
        'cb_creditnote_xml
        '
        Me.cb_creditnote_xml.AutoSize = True
        Me.cb_creditnote_xml.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_creditnote_xml.Location = New System.Drawing.Point(135, 65)
        Me.cb_creditnote_xml.Name = "cb_creditnote_xml"
        Me.cb_creditnote_xml.Size = New System.Drawing.Size(95, 21)
        Me.cb_creditnote_xml.TabIndex = 35
        Me.cb_creditnote_xml.Tag = "<Data (.xml)>"
        Me.cb_creditnote_xml.Text = "Data (.xml)"
        Me.cb_creditnote_xml.UseVisualStyleBackColor = True
        '
        'cb_creditnote_pdf
        '
        Me.cb_creditnote_pdf.AutoSize = True
        Me.cb_creditnote_pdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_creditnote_pdf.Location = New System.Drawing.Point(26, 65)
        Me.cb_creditnote_pdf.Name = "cb_creditnote_pdf"
        Me.cb_creditnote_pdf.Size = New System.Drawing.Size(86, 21)
        Me.cb_creditnote_pdf.TabIndex = 30
        Me.cb_creditnote_pdf.Tag = "<Pdf (.pdf)>"
        Me.cb_creditnote_pdf.Text = "Pdf (.pdf)"
        Me.cb_creditnote_pdf.UseVisualStyleBackColor = True
        '
        'browse_saveloc_creditnotes_btn
        '
        Me.browse_saveloc_creditnotes_btn.Image = CType(resources.GetObject("browse_saveloc_creditnotes_btn.Image"), System.Drawing.Image)
        Me.browse_saveloc_creditnotes_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.browse_saveloc_creditnotes_btn.Location = New System.Drawing.Point(447, 33)
        Me.browse_saveloc_creditnotes_btn.Name = "browse_saveloc_creditnotes_btn"
        Me.browse_saveloc_creditnotes_btn.Size = New System.Drawing.Size(116, 29)
        Me.browse_saveloc_creditnotes_btn.TabIndex = 25
        Me.browse_saveloc_creditnotes_btn.Tag = "<Browse>"
        Me.browse_saveloc_creditnotes_btn.Text = "Browse"
        Me.browse_saveloc_creditnotes_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.browse_saveloc_creditnotes_btn.UseVisualStyleBackColor = True
        '
        'creditnote_loglocation
        '
        Me.creditnote_loglocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.creditnote_loglocation.Location = New System.Drawing.Point(22, 36)
        Me.creditnote_loglocation.MaxLength = 50
        Me.creditnote_loglocation.Name = "creditnote_loglocation"
        Me.creditnote_loglocation.Size = New System.Drawing.Size(416, 23)
        Me.creditnote_loglocation.TabIndex = 30
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(19, 16)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(427, 17)
        Me.Label43.TabIndex = 29
        Me.Label43.Tag = "<Define the location where the logfiles of the credit notes are stored>"
        Me.Label43.Text = "Define the location where the logfiles of the credit notes are stored"
        '
        'GroupBox12
        '
        Me.GroupBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox12.Controls.Add(Me.creditnote_Style_combo)
        Me.GroupBox12.Controls.Add(Me.Label44)
        Me.GroupBox12.Controls.Add(Me.creditnote_ex_template_btn)
        Me.GroupBox12.Controls.Add(Me.Label45)
        Me.GroupBox12.Controls.Add(Me.creditnote_Template_combo)
        Me.GroupBox12.Controls.Add(Me.Label46)
        Me.GroupBox12.Location = New System.Drawing.Point(16, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(624, 109)
        Me.GroupBox12.TabIndex = 31
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Tag = "<Lay-out>"
        Me.GroupBox12.Text = "Lay-out"
        '
        'creditnote_Style_combo
        '
        Me.creditnote_Style_combo.DisplayMember = "name"
        Me.creditnote_Style_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.creditnote_Style_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.creditnote_Style_combo.FormattingEnabled = True
        Me.creditnote_Style_combo.Location = New System.Drawing.Point(121, 72)
        Me.creditnote_Style_combo.Name = "creditnote_Style_combo"
        Me.creditnote_Style_combo.Size = New System.Drawing.Size(317, 24)
        Me.creditnote_Style_combo.TabIndex = 10
        Me.creditnote_Style_combo.ValueMember = "Name"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(19, 75)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(39, 17)
        Me.Label44.TabIndex = 30
        Me.Label44.Tag = "<Style>"
        Me.Label44.Text = "Style"
        '
        'creditnote_ex_template_btn
        '
        Me.creditnote_ex_template_btn.Image = CType(resources.GetObject("creditnote_ex_template_btn.Image"), System.Drawing.Image)
        Me.creditnote_ex_template_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.creditnote_ex_template_btn.Location = New System.Drawing.Point(444, 43)
        Me.creditnote_ex_template_btn.Name = "creditnote_ex_template_btn"
        Me.creditnote_ex_template_btn.Size = New System.Drawing.Size(116, 53)
        Me.creditnote_ex_template_btn.TabIndex = 15
        Me.creditnote_ex_template_btn.Tag = "<Example>"
        Me.creditnote_ex_template_btn.Text = "Example"
        Me.creditnote_ex_template_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.creditnote_ex_template_btn.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(19, 16)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(378, 17)
        Me.Label45.TabIndex = 28
        Me.Label45.Tag = "<Define the looks of your credit note by selecting a template>"
        Me.Label45.Text = "Define the looks of your credit note by selecting a template"
        '
        'creditnote_Template_combo
        '
        Me.creditnote_Template_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.creditnote_Template_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.creditnote_Template_combo.FormattingEnabled = True
        Me.creditnote_Template_combo.Location = New System.Drawing.Point(121, 42)
        Me.creditnote_Template_combo.Name = "creditnote_Template_combo"
        Me.creditnote_Template_combo.Size = New System.Drawing.Size(317, 24)
        Me.creditnote_Template_combo.TabIndex = 5
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(19, 45)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(67, 17)
        Me.Label46.TabIndex = 26
        Me.Label46.Tag = "<Template>"
        Me.Label46.Text = "Template"
        '
        'tab_Workfiches
        '
        Me.tab_Workfiches.AllowDrop = True
        Me.tab_Workfiches.Controls.Add(Me.GroupBox19)
        Me.tab_Workfiches.Controls.Add(Me.GroupBox13)
        Me.tab_Workfiches.Controls.Add(Me.GroupBox14)
        Me.tab_Workfiches.Location = New System.Drawing.Point(4, 70)
        Me.tab_Workfiches.Name = "tab_Workfiches"
        Me.tab_Workfiches.Size = New System.Drawing.Size(655, 624)
        Me.tab_Workfiches.TabIndex = 9
        Me.tab_Workfiches.Tag = "<Workfiches>"
        Me.tab_Workfiches.Text = "Workfiches"
        Me.tab_Workfiches.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox19.Controls.Add(Me.workfiche_disclaimer)
        Me.GroupBox19.Controls.Add(Me.Label55)
        Me.GroupBox19.Location = New System.Drawing.Point(16, 223)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(624, 429)
        Me.GroupBox19.TabIndex = 34
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Tag = "<Disclaimer>"
        Me.GroupBox19.Text = "Disclaimer"
        '
        'workfiche_disclaimer
        '
        Me.workfiche_disclaimer.AllowDrop = True
        Me.workfiche_disclaimer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.workfiche_disclaimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.workfiche_disclaimer.Location = New System.Drawing.Point(22, 42)
        Me.workfiche_disclaimer.Multiline = True
        Me.workfiche_disclaimer.Name = "workfiche_disclaimer"
    End Sub

End Class
