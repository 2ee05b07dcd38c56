Imports System.Data.SqlClient
Imports System.Threading
Imports System.Windows.Forms
Imports System.IO.File
Imports System.Collections.Generic
Imports System.Drawing
Imports Microsoft.Office.Interop.Outlook

Partial Public Class f_Settings
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Settings))
        Me.workfiche_disclaimer.Size = New System.Drawing.Size(593, 345)
        Me.workfiche_disclaimer.TabIndex = 50
        Me.workfiche_disclaimer.Tag = "<Enter your text here>"
        Me.workfiche_disclaimer.Text = "Enter your text here"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(19, 22)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(532, 17)
        Me.Label55.TabIndex = 0
        Me.Label55.Tag = "<This text will appear at the bottom of each workfiche (max 5 rows if no duplex m" & _
            "ode)>"
        Me.Label55.Text = "This text will appear at the bottom of each workfiche (max 5 rows if no duplex mo" & _
            "de)"
        '
        'GroupBox13
        '
        Me.GroupBox13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox13.Controls.Add(Me.cb_workfiche_txt)
        Me.GroupBox13.Controls.Add(Me.cb_workfiche_xml)
        Me.GroupBox13.Controls.Add(Me.cb_workfiche_pdf)
        Me.GroupBox13.Controls.Add(Me.browse_saveloc_workfiches_btn)
        Me.GroupBox13.Controls.Add(Me.workfiche_loglocation)
        Me.GroupBox13.Controls.Add(Me.Label47)
        Me.GroupBox13.Location = New System.Drawing.Point(16, 121)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(624, 96)
        Me.GroupBox13.TabIndex = 32
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Tag = "<Log>"
        Me.GroupBox13.Text = "Log"
        '
        'cb_workfiche_txt
        '
        Me.cb_workfiche_txt.AutoSize = True
        Me.cb_workfiche_txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_workfiche_txt.Location = New System.Drawing.Point(251, 65)
        Me.cb_workfiche_txt.Name = "cb_workfiche_txt"
        Me.cb_workfiche_txt.Size = New System.Drawing.Size(86, 21)
        Me.cb_workfiche_txt.TabIndex = 40
        Me.cb_workfiche_txt.Tag = "<Text (.txt)>"
        Me.cb_workfiche_txt.Text = "Text (.txt)"
        Me.cb_workfiche_txt.UseVisualStyleBackColor = True
        '
        'cb_workfiche_xml
        '
        Me.cb_workfiche_xml.AutoSize = True
        Me.cb_workfiche_xml.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_workfiche_xml.Location = New System.Drawing.Point(135, 65)
        Me.cb_workfiche_xml.Name = "cb_workfiche_xml"
        Me.cb_workfiche_xml.Size = New System.Drawing.Size(95, 21)
        Me.cb_workfiche_xml.TabIndex = 35
        Me.cb_workfiche_xml.Tag = "<Data (.xml)>"
        Me.cb_workfiche_xml.Text = "Data (.xml)"
        Me.cb_workfiche_xml.UseVisualStyleBackColor = True
        '
        'cb_workfiche_pdf
        '
        Me.cb_workfiche_pdf.AutoSize = True
        Me.cb_workfiche_pdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_workfiche_pdf.Location = New System.Drawing.Point(26, 65)
        Me.cb_workfiche_pdf.Name = "cb_workfiche_pdf"
        Me.cb_workfiche_pdf.Size = New System.Drawing.Size(86, 21)
        Me.cb_workfiche_pdf.TabIndex = 30
        Me.cb_workfiche_pdf.Tag = "<Pdf (.pdf)>"
        Me.cb_workfiche_pdf.Text = "Pdf (.pdf)"
        Me.cb_workfiche_pdf.UseVisualStyleBackColor = True
        '
        'browse_saveloc_workfiches_btn
        '
        Me.browse_saveloc_workfiches_btn.Image = CType(resources.GetObject("browse_saveloc_workfiches_btn.Image"), System.Drawing.Image)
        Me.browse_saveloc_workfiches_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.browse_saveloc_workfiches_btn.Location = New System.Drawing.Point(447, 33)
        Me.browse_saveloc_workfiches_btn.Name = "browse_saveloc_workfiches_btn"
        Me.browse_saveloc_workfiches_btn.Size = New System.Drawing.Size(116, 29)
        Me.browse_saveloc_workfiches_btn.TabIndex = 25
        Me.browse_saveloc_workfiches_btn.Tag = "<Browse>"
        Me.browse_saveloc_workfiches_btn.Text = "Browse"
        Me.browse_saveloc_workfiches_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.browse_saveloc_workfiches_btn.UseVisualStyleBackColor = True
        '
        'workfiche_loglocation
        '
        Me.workfiche_loglocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.workfiche_loglocation.Location = New System.Drawing.Point(22, 36)
        Me.workfiche_loglocation.MaxLength = 50
        Me.workfiche_loglocation.Name = "workfiche_loglocation"
        Me.workfiche_loglocation.Size = New System.Drawing.Size(416, 23)
        Me.workfiche_loglocation.TabIndex = 30
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(19, 16)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(419, 17)
        Me.Label47.TabIndex = 29
        Me.Label47.Tag = "<Define the location where the logfiles of the workfiches are stored>"
        Me.Label47.Text = "Define the location where the logfiles of the workfiches are stored"
        '
        'GroupBox14
        '
        Me.GroupBox14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox14.Controls.Add(Me.workfiche_Style_combo)
        Me.GroupBox14.Controls.Add(Me.Label48)
        Me.GroupBox14.Controls.Add(Me.workfiche_ex_template_btn)
        Me.GroupBox14.Controls.Add(Me.Label49)
        Me.GroupBox14.Controls.Add(Me.workfiche_Template_combo)
        Me.GroupBox14.Controls.Add(Me.Label50)
        Me.GroupBox14.Location = New System.Drawing.Point(16, 6)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(624, 109)
        Me.GroupBox14.TabIndex = 31
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Tag = "<Lay-out>"
        Me.GroupBox14.Text = "Lay-out"
        '
        'workfiche_Style_combo
        '
        Me.workfiche_Style_combo.DisplayMember = "name"
        Me.workfiche_Style_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.workfiche_Style_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.workfiche_Style_combo.FormattingEnabled = True
        Me.workfiche_Style_combo.Location = New System.Drawing.Point(121, 72)
        Me.workfiche_Style_combo.Name = "workfiche_Style_combo"
        Me.workfiche_Style_combo.Size = New System.Drawing.Size(317, 24)
        Me.workfiche_Style_combo.TabIndex = 10
        Me.workfiche_Style_combo.ValueMember = "Name"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(19, 75)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(39, 17)
        Me.Label48.TabIndex = 30
        Me.Label48.Tag = "<Style>"
        Me.Label48.Text = "Style"
        '
        'workfiche_ex_template_btn
        '
        Me.workfiche_ex_template_btn.Image = CType(resources.GetObject("workfiche_ex_template_btn.Image"), System.Drawing.Image)
        Me.workfiche_ex_template_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.workfiche_ex_template_btn.Location = New System.Drawing.Point(444, 43)
        Me.workfiche_ex_template_btn.Name = "workfiche_ex_template_btn"
        Me.workfiche_ex_template_btn.Size = New System.Drawing.Size(116, 53)
        Me.workfiche_ex_template_btn.TabIndex = 15
        Me.workfiche_ex_template_btn.Tag = "<Example>"
        Me.workfiche_ex_template_btn.Text = "Example"
        Me.workfiche_ex_template_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.workfiche_ex_template_btn.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(19, 16)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(370, 17)
        Me.Label49.TabIndex = 28
        Me.Label49.Tag = "<Define the looks of your workfiche by selecting a template>"
        Me.Label49.Text = "Define the looks of your workfiche by selecting a template"
        '
        'workfiche_Template_combo
        '
        Me.workfiche_Template_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.workfiche_Template_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.workfiche_Template_combo.FormattingEnabled = True
        Me.workfiche_Template_combo.Location = New System.Drawing.Point(121, 42)
        Me.workfiche_Template_combo.Name = "workfiche_Template_combo"
        Me.workfiche_Template_combo.Size = New System.Drawing.Size(317, 24)
        Me.workfiche_Template_combo.TabIndex = 5
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(19, 45)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(67, 17)
        Me.Label50.TabIndex = 26
        Me.Label50.Tag = "<Template>"
        Me.Label50.Text = "Template"
        '
        'tab_Email
        '
        Me.tab_Email.AllowDrop = True
        Me.tab_Email.Controls.Add(Me.GroupBox30)
        Me.tab_Email.Controls.Add(Me.TestSettings_button)
        Me.tab_Email.Controls.Add(Me.GroupBox3)
        Me.tab_Email.Controls.Add(Me.cb_usebuiltinengine)
        Me.tab_Email.Controls.Add(Me.cb_usedefaultemail)
        Me.tab_Email.Controls.Add(Me.Email_groupbox)
        Me.tab_Email.Location = New System.Drawing.Point(4, 70)
        Me.tab_Email.Name = "tab_Email"
        Me.tab_Email.Size = New System.Drawing.Size(655, 624)
        Me.tab_Email.TabIndex = 3
        Me.tab_Email.Tag = "<Email>"
        Me.tab_Email.Text = "Email"
        Me.tab_Email.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox30.Controls.Add(Me.GroupBox35)
        Me.GroupBox30.Controls.Add(Me.GroupBox32)
        Me.GroupBox30.Controls.Add(Me.GroupBox33)
        Me.GroupBox30.Controls.Add(Me.GroupBox34)
        Me.GroupBox30.Controls.Add(Me.GroupBox31)
        Me.GroupBox30.Location = New System.Drawing.Point(13, 396)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(627, 203)
        Me.GroupBox30.TabIndex = 41
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Tag = "<Defaults>"
        Me.GroupBox30.Text = "Defaults"
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.HelpOwnCopy)
        Me.GroupBox35.Controls.Add(Me.RadOwnCopyYes)
        Me.GroupBox35.Controls.Add(Me.RadOwnCopyNo)
        Me.GroupBox35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox35.Location = New System.Drawing.Point(300, 106)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(275, 51)
        Me.GroupBox35.TabIndex = 31
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Tag = "<Own copy>"
        Me.GroupBox35.Text = "Own copy"
        '
        'HelpOwnCopy
        '
        Me.HelpOwnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpOwnCopy.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpOwnCopy.Location = New System.Drawing.Point(242, 18)
        Me.HelpOwnCopy.Name = "HelpOwnCopy"
        Me.HelpOwnCopy.Size = New System.Drawing.Size(27, 23)
        Me.HelpOwnCopy.TabIndex = 25
        Me.HelpOwnCopy.Tag = "<ignore>"
        Me.HelpOwnCopy.Text = "?"
        Me.HelpOwnCopy.UseVisualStyleBackColor = True
        '
        'RadOwnCopyYes
        '
        Me.RadOwnCopyYes.AutoSize = True
        Me.RadOwnCopyYes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadOwnCopyYes.Location = New System.Drawing.Point(18, 21)
        Me.RadOwnCopyYes.Name = "RadOwnCopyYes"
        Me.RadOwnCopyYes.Size = New System.Drawing.Size(48, 20)
        Me.RadOwnCopyYes.TabIndex = 22
        Me.RadOwnCopyYes.Tag = "<Yes>"
        Me.RadOwnCopyYes.Text = "Yes"
        Me.RadOwnCopyYes.UseVisualStyleBackColor = True
        '
        'RadOwnCopyNo
        '
        Me.RadOwnCopyNo.AutoSize = True
        Me.RadOwnCopyNo.Checked = True
        Me.RadOwnCopyNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadOwnCopyNo.Location = New System.Drawing.Point(89, 21)
        Me.RadOwnCopyNo.Name = "RadOwnCopyNo"
        Me.RadOwnCopyNo.Size = New System.Drawing.Size(42, 20)
        Me.RadOwnCopyNo.TabIndex = 23
        Me.RadOwnCopyNo.TabStop = True
        Me.RadOwnCopyNo.Tag = "<No>"
        Me.RadOwnCopyNo.Text = "No"
        Me.RadOwnCopyNo.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.HelpZendwijze)
        Me.GroupBox32.Controls.Add(Me.RadSendBulk)
        Me.GroupBox32.Controls.Add(Me.RadSendUnique)
        Me.GroupBox32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox32.Location = New System.Drawing.Point(9, 82)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(275, 49)
        Me.GroupBox32.TabIndex = 30
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Tag = "<Method>"
        Me.GroupBox32.Text = "Method"
        '
        'HelpZendwijze
        '
        Me.HelpZendwijze.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpZendwijze.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpZendwijze.Location = New System.Drawing.Point(242, 18)
        Me.HelpZendwijze.Name = "HelpZendwijze"
        Me.HelpZendwijze.Size = New System.Drawing.Size(27, 23)
        Me.HelpZendwijze.TabIndex = 24
        Me.HelpZendwijze.Tag = "<ignore>"
        Me.HelpZendwijze.Text = "?"
        Me.HelpZendwijze.UseVisualStyleBackColor = True
        '
        'RadSendBulk
        '
        Me.RadSendBulk.AutoSize = True
        Me.RadSendBulk.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadSendBulk.Location = New System.Drawing.Point(18, 21)
        Me.RadSendBulk.Name = "RadSendBulk"
        Me.RadSendBulk.Size = New System.Drawing.Size(52, 20)
        Me.RadSendBulk.TabIndex = 22
        Me.RadSendBulk.Tag = "<Bulk>"
        Me.RadSendBulk.Text = "Bulk"
        Me.RadSendBulk.UseVisualStyleBackColor = True
        '
        'RadSendUnique
        '
        Me.RadSendUnique.AutoSize = True
        Me.RadSendUnique.Checked = True
        Me.RadSendUnique.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadSendUnique.Location = New System.Drawing.Point(106, 21)
        Me.RadSendUnique.Name = "RadSendUnique"
        Me.RadSendUnique.Size = New System.Drawing.Size(93, 20)
        Me.RadSendUnique.TabIndex = 23
        Me.RadSendUnique.TabStop = True
        Me.RadSendUnique.Tag = "<One by one>"
        Me.RadSendUnique.Text = "One by one"
        Me.RadSendUnique.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.RadReadRYes)
        Me.GroupBox33.Controls.Add(Me.RadReadRNo)
        Me.GroupBox33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox33.Location = New System.Drawing.Point(437, 19)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(138, 81)
        Me.GroupBox33.TabIndex = 29
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Tag = "<Receipt>"
        Me.GroupBox33.Text = "Receipt"
        '
        'RadReadRYes
        '
        Me.RadReadRYes.AutoSize = True
        Me.RadReadRYes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadReadRYes.Location = New System.Drawing.Point(18, 21)
        Me.RadReadRYes.Name = "RadReadRYes"
        Me.RadReadRYes.Size = New System.Drawing.Size(48, 20)
        Me.RadReadRYes.TabIndex = 22
        Me.RadReadRYes.Tag = "<Yes>"
        Me.RadReadRYes.Text = "Yes"
        Me.RadReadRYes.UseVisualStyleBackColor = True
        '
        'RadReadRNo
        '
        Me.RadReadRNo.AutoSize = True
        Me.RadReadRNo.Checked = True
        Me.RadReadRNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadReadRNo.Location = New System.Drawing.Point(18, 47)
        Me.RadReadRNo.Name = "RadReadRNo"
        Me.RadReadRNo.Size = New System.Drawing.Size(42, 20)
        Me.RadReadRNo.TabIndex = 23
        Me.RadReadRNo.TabStop = True
        Me.RadReadRNo.Tag = "<No>"
        Me.RadReadRNo.Text = "No"
        Me.RadReadRNo.UseVisualStyleBackColor = True
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.RadStylePlain)
        Me.GroupBox34.Controls.Add(Me.RadStyleHtml)
        Me.GroupBox34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox34.Location = New System.Drawing.Point(300, 19)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(131, 81)
        Me.GroupBox34.TabIndex = 28
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Tag = "<Style>"
        Me.GroupBox34.Text = "Style"
        '
        'RadStylePlain
        '
        Me.RadStylePlain.AutoSize = True
        Me.RadStylePlain.Checked = True
        Me.RadStylePlain.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadStylePlain.Location = New System.Drawing.Point(18, 21)
        Me.RadStylePlain.Name = "RadStylePlain"
        Me.RadStylePlain.Size = New System.Drawing.Size(81, 20)
        Me.RadStylePlain.TabIndex = 22
        Me.RadStylePlain.TabStop = True
        Me.RadStylePlain.Tag = "<Plain text>"
        Me.RadStylePlain.Text = "Plain text"
        Me.RadStylePlain.UseVisualStyleBackColor = True
        '
        'RadStyleHtml
        '
        Me.RadStyleHtml.AutoSize = True
        Me.RadStyleHtml.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadStyleHtml.Location = New System.Drawing.Point(18, 47)
        Me.RadStyleHtml.Name = "RadStyleHtml"
        Me.RadStyleHtml.Size = New System.Drawing.Size(60, 20)
        Me.RadStyleHtml.TabIndex = 23
        Me.RadStyleHtml.Tag = "<HTML>"
        Me.RadStyleHtml.Text = "HTML"
        Me.RadStyleHtml.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.RadHigh)
        Me.GroupBox31.Controls.Add(Me.RadLow)
        Me.GroupBox31.Controls.Add(Me.RadNormal)
        Me.GroupBox31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox31.Location = New System.Drawing.Point(9, 19)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(275, 57)
        Me.GroupBox31.TabIndex = 25
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Tag = "<Priority>"
        Me.GroupBox31.Text = "Priority"
        '
        'RadHigh
        '
        Me.RadHigh.AutoSize = True
        Me.RadHigh.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadHigh.Location = New System.Drawing.Point(208, 21)
        Me.RadHigh.Name = "RadHigh"
        Me.RadHigh.Size = New System.Drawing.Size(52, 20)
        Me.RadHigh.TabIndex = 22
        Me.RadHigh.Tag = "<High>"
        Me.RadHigh.Text = "High"
        Me.RadHigh.UseVisualStyleBackColor = True
        '
        'RadLow
        '
        Me.RadLow.AutoSize = True
        Me.RadLow.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLow.Location = New System.Drawing.Point(6, 21)
        Me.RadLow.Name = "RadLow"
        Me.RadLow.Size = New System.Drawing.Size(49, 20)
        Me.RadLow.TabIndex = 20
        Me.RadLow.Tag = "<Low>"
        Me.RadLow.Text = "Low"
        Me.RadLow.UseVisualStyleBackColor = True
        '
        'RadNormal
        '
        Me.RadNormal.AutoSize = True
        Me.RadNormal.Checked = True
        Me.RadNormal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadNormal.Location = New System.Drawing.Point(92, 21)
        Me.RadNormal.Name = "RadNormal"
        Me.RadNormal.Size = New System.Drawing.Size(67, 20)
        Me.RadNormal.TabIndex = 21
        Me.RadNormal.TabStop = True
        Me.RadNormal.Tag = "<Normal>"
        Me.RadNormal.Text = "Normal"
        Me.RadNormal.UseVisualStyleBackColor = True
        '
        'TestSettings_button
        '
        Me.TestSettings_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TestSettings_button.Image = My.Resources.Resources.TechSupport
        Me.TestSettings_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TestSettings_button.Location = New System.Drawing.Point(524, 234)
        Me.TestSettings_button.Name = "TestSettings_button"
        Me.TestSettings_button.Size = New System.Drawing.Size(116, 29)
        Me.TestSettings_button.TabIndex = 40
        Me.TestSettings_button.Tag = "<Test settings>"
        Me.TestSettings_button.Text = "Test settings"
        Me.TestSettings_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TestSettings_button.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.cb_log_send_invoices)
        Me.GroupBox3.Controls.Add(Me.cb_email_txt)
        Me.GroupBox3.Controls.Add(Me.cb_email_xml)
        Me.GroupBox3.Controls.Add(Me.cb_email_pdf)
        Me.GroupBox3.Controls.Add(Me.BrowseSaveLocationEmails_button)
        Me.GroupBox3.Controls.Add(Me.in_loglocationEmails)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 293)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(627, 96)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "<Log>"
        Me.GroupBox3.Text = "Log"
        '
        'cb_log_send_invoices
        '
        Me.cb_log_send_invoices.AutoSize = True
        Me.cb_log_send_invoices.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_log_send_invoices.Location = New System.Drawing.Point(364, 65)
        Me.cb_log_send_invoices.Name = "cb_log_send_invoices"
        Me.cb_log_send_invoices.Size = New System.Drawing.Size(141, 21)
        Me.cb_log_send_invoices.TabIndex = 61
        Me.cb_log_send_invoices.Tag = "<Log send invoices>"
        Me.cb_log_send_invoices.Text = "Log send invoices"
        Me.cb_log_send_invoices.UseVisualStyleBackColor = True
        '
        'cb_email_txt
        '
        Me.cb_email_txt.AutoSize = True
        Me.cb_email_txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_email_txt.Location = New System.Drawing.Point(251, 65)
        Me.cb_email_txt.Name = "cb_email_txt"
        Me.cb_email_txt.Size = New System.Drawing.Size(86, 21)
        Me.cb_email_txt.TabIndex = 60
        Me.cb_email_txt.Tag = "<Text (.txt)>"
        Me.cb_email_txt.Text = "Text (.txt)"
        Me.cb_email_txt.UseVisualStyleBackColor = True
        '
        'cb_email_xml
        '
        Me.cb_email_xml.AutoSize = True
        Me.cb_email_xml.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_email_xml.Location = New System.Drawing.Point(129, 65)
        Me.cb_email_xml.Name = "cb_email_xml"
        Me.cb_email_xml.Size = New System.Drawing.Size(95, 21)
        Me.cb_email_xml.TabIndex = 55
        Me.cb_email_xml.Tag = "<Data (.xml)>"
        Me.cb_email_xml.Text = "Data (.xml)"
        Me.cb_email_xml.UseVisualStyleBackColor = True
        '
        'cb_email_pdf
        '
        Me.cb_email_pdf.AutoSize = True
        Me.cb_email_pdf.Enabled = False
        Me.cb_email_pdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_email_pdf.Location = New System.Drawing.Point(26, 65)
        Me.cb_email_pdf.Name = "cb_email_pdf"
        Me.cb_email_pdf.Size = New System.Drawing.Size(86, 21)
        Me.cb_email_pdf.TabIndex = 50
        Me.cb_email_pdf.Tag = "<Pdf (.pdf)>"
        Me.cb_email_pdf.Text = "Pdf (.pdf)"
        Me.cb_email_pdf.UseVisualStyleBackColor = True
        '
        'BrowseSaveLocationEmails_button
        '
        Me.BrowseSaveLocationEmails_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowseSaveLocationEmails_button.Image = CType(resources.GetObject("BrowseSaveLocationEmails_button.Image"), System.Drawing.Image)
        Me.BrowseSaveLocationEmails_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BrowseSaveLocationEmails_button.Location = New System.Drawing.Point(505, 33)
        Me.BrowseSaveLocationEmails_button.Name = "BrowseSaveLocationEmails_button"
        Me.BrowseSaveLocationEmails_button.Size = New System.Drawing.Size(116, 29)
        Me.BrowseSaveLocationEmails_button.TabIndex = 45
        Me.BrowseSaveLocationEmails_button.Tag = "<Browse>"
        Me.BrowseSaveLocationEmails_button.Text = "Browse"
        Me.BrowseSaveLocationEmails_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BrowseSaveLocationEmails_button.UseVisualStyleBackColor = True
        '
        'in_loglocationEmails
        '
        Me.in_loglocationEmails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.in_loglocationEmails.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_loglocationEmails.Location = New System.Drawing.Point(22, 36)
        Me.in_loglocationEmails.MaxLength = 50
        Me.in_loglocationEmails.Name = "in_loglocationEmails"
        Me.in_loglocationEmails.Size = New System.Drawing.Size(477, 23)
        Me.in_loglocationEmails.TabIndex = 30
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(19, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(393, 17)
        Me.Label20.TabIndex = 29
        Me.Label20.Tag = "<Define the location where the logfiles of the emails are stored>"
        Me.Label20.Text = "Define the location where the logfiles of the emails are stored"
        '
        'cb_usebuiltinengine
        '
        Me.cb_usebuiltinengine.AutoSize = True
        Me.cb_usebuiltinengine.Checked = True
        Me.cb_usebuiltinengine.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_usebuiltinengine.Location = New System.Drawing.Point(331, 16)
        Me.cb_usebuiltinengine.Name = "cb_usebuiltinengine"
        Me.cb_usebuiltinengine.Size = New System.Drawing.Size(144, 21)
        Me.cb_usebuiltinengine.TabIndex = 10
        Me.cb_usebuiltinengine.TabStop = True
        Me.cb_usebuiltinengine.Tag = "<Use built-in engine>"
        Me.cb_usebuiltinengine.Text = "Use built-in engine"
        Me.cb_usebuiltinengine.UseVisualStyleBackColor = True
        '
        'cb_usedefaultemail
        '
        Me.cb_usedefaultemail.AutoSize = True
        Me.cb_usedefaultemail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_usedefaultemail.Location = New System.Drawing.Point(31, 16)
        Me.cb_usedefaultemail.Name = "cb_usedefaultemail"
        Me.cb_usedefaultemail.Size = New System.Drawing.Size(188, 21)
        Me.cb_usedefaultemail.TabIndex = 5
        Me.cb_usedefaultemail.Tag = "<Use default emailprogram>"
        Me.cb_usedefaultemail.Text = "Use default emailprogram"
        Me.cb_usedefaultemail.UseVisualStyleBackColor = True
        '
        'Email_groupbox
        '
        Me.Email_groupbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Email_groupbox.Controls.Add(Me.in_organisation)
        Me.Email_groupbox.Controls.Add(Me.Label19)
        Me.Email_groupbox.Controls.Add(Me.in_replyemail)
        Me.Email_groupbox.Controls.Add(Me.Label18)
        Me.Email_groupbox.Controls.Add(Me.in_sendersname)
        Me.Email_groupbox.Controls.Add(Me.Label17)
        Me.Email_groupbox.Controls.Add(Me.in_emailfrom)
        Me.Email_groupbox.Controls.Add(Me.Label16)
        Me.Email_groupbox.Controls.Add(Me.in_smtpout)
        Me.Email_groupbox.Controls.Add(Me.Label15)
        Me.Email_groupbox.Location = New System.Drawing.Point(13, 56)
        Me.Email_groupbox.Name = "Email_groupbox"
        Me.Email_groupbox.Size = New System.Drawing.Size(627, 172)
        Me.Email_groupbox.TabIndex = 0
        Me.Email_groupbox.TabStop = False
        Me.Email_groupbox.Tag = "<Email settings>"
        Me.Email_groupbox.Text = "Email settings"
        '
        'in_organisation
        '
        Me.in_organisation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.in_organisation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_organisation.Location = New System.Drawing.Point(144, 135)
        Me.in_organisation.MaxLength = 50
        Me.in_organisation.Name = "in_organisation"
        Me.in_organisation.Size = New System.Drawing.Size(477, 23)
        Me.in_organisation.TabIndex = 35
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 138)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 17)
        Me.Label19.TabIndex = 47
        Me.Label19.Tag = "<Organisation>"
        Me.Label19.Text = "Organisation"
        '
        'in_replyemail
        '
        Me.in_replyemail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.in_replyemail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_replyemail.Location = New System.Drawing.Point(144, 106)
        Me.in_replyemail.MaxLength = 50
        Me.in_replyemail.Name = "in_replyemail"
        Me.in_replyemail.Size = New System.Drawing.Size(477, 23)
        Me.in_replyemail.TabIndex = 30
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 109)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(81, 17)
        Me.Label18.TabIndex = 45
        Me.Label18.Tag = "<Reply email>"
        Me.Label18.Text = "Reply email"
        '
        'in_sendersname
        '
        Me.in_sendersname.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.in_sendersname.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_sendersname.Location = New System.Drawing.Point(144, 77)
        Me.in_sendersname.MaxLength = 50
        Me.in_sendersname.Name = "in_sendersname"
        Me.in_sendersname.Size = New System.Drawing.Size(477, 23)
        Me.in_sendersname.TabIndex = 25
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(103, 17)
        Me.Label17.TabIndex = 43
        Me.Label17.Tag = "<Sender's name>"
        Me.Label17.Text = "Sender's name"
        '
        'in_emailfrom
        '
        Me.in_emailfrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.in_emailfrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_emailfrom.Location = New System.Drawing.Point(144, 48)
        Me.in_emailfrom.MaxLength = 50
        Me.in_emailfrom.Name = "in_emailfrom"
        Me.in_emailfrom.Size = New System.Drawing.Size(477, 23)
        Me.in_emailfrom.TabIndex = 20
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 51)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 17)
        Me.Label16.TabIndex = 41
        Me.Label16.Tag = "<Email from>"
        Me.Label16.Text = "Email from"
        '
        'in_smtpout
        '
        Me.in_smtpout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.in_smtpout.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_smtpout.Location = New System.Drawing.Point(144, 19)
        Me.in_smtpout.MaxLength = 50
        Me.in_smtpout.Name = "in_smtpout"
        Me.in_smtpout.Size = New System.Drawing.Size(477, 23)
        Me.in_smtpout.TabIndex = 15
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 17)
        Me.Label15.TabIndex = 39
        Me.Label15.Tag = "<SMTP Out>"
        Me.Label15.Text = "SMTP Out"
        '
        'tab_Smtp
        '
        Me.tab_Smtp.Controls.Add(Me.Label154)
        Me.tab_Smtp.Controls.Add(Me.Label153)
        Me.tab_Smtp.Controls.Add(Me.nud_smtp_timeout)
        Me.tab_Smtp.Controls.Add(Me.Label105)
        Me.tab_Smtp.Controls.Add(Me.gb_smtp)
        Me.tab_Smtp.Controls.Add(Me.cb_ssl)
        Me.tab_Smtp.Controls.Add(Me.nud_smtp_port)
        Me.tab_Smtp.Controls.Add(Me.Label104)
        Me.tab_Smtp.Controls.Add(Me.cb_auth_required)
        Me.tab_Smtp.Location = New System.Drawing.Point(4, 70)
        Me.tab_Smtp.Name = "tab_Smtp"
        Me.tab_Smtp.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_Smtp.Size = New System.Drawing.Size(655, 624)
        Me.tab_Smtp.TabIndex = 13
        Me.tab_Smtp.Tag = "<SMTP options>"
        Me.tab_Smtp.Text = "SMTP options"
        Me.tab_Smtp.UseVisualStyleBackColor = True
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(28, 322)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(511, 13)
        Me.Label154.TabIndex = 66
        Me.Label154.Tag = "<Note for gmail users: use SSL over port 587, SMTP authentication required, SMTP " & _
            "server = smtp.gmail.com>"
        Me.Label154.Text = "Note for gmail users: use SSL over port 587, SMTP authentication required, SMTP s" & _
            "erver = smtp.gmail.com"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(252, 273)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(169, 13)
        Me.Label153.TabIndex = 65
        Me.Label153.Tag = "<in milliseconds: ( 1000 = 1 second)>"
        Me.Label153.Text = "in milliseconds: ( 1000 = 1 second)"
        '
        'nud_smtp_timeout
        '
        Me.nud_smtp_timeout.Location = New System.Drawing.Point(164, 271)
        Me.nud_smtp_timeout.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.nud_smtp_timeout.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_smtp_timeout.Name = "nud_smtp_timeout"
        Me.nud_smtp_timeout.Size = New System.Drawing.Size(70, 20)
        Me.nud_smtp_timeout.TabIndex = 64
        Me.nud_smtp_timeout.Tag = "<ignore>"
        Me.nud_smtp_timeout.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(28, 271)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(96, 17)
        Me.Label105.TabIndex = 63
        Me.Label105.Tag = "<SMTP timeout>"
        Me.Label105.Text = "SMTP timeout"
        '
        'gb_smtp
        '
        Me.gb_smtp.Controls.Add(Me.Label102)
        Me.gb_smtp.Controls.Add(Me.tb_smtp_username)
        Me.gb_smtp.Controls.Add(Me.Label101)
        Me.gb_smtp.Controls.Add(Me.tb_smtp_password)
        Me.gb_smtp.Controls.Add(Me.combo_auth_type)
        Me.gb_smtp.Controls.Add(Me.cb_use_spa)
        Me.gb_smtp.Controls.Add(Me.Label103)
        Me.gb_smtp.Enabled = False
        Me.gb_smtp.Location = New System.Drawing.Point(79, 52)
        Me.gb_smtp.Name = "gb_smtp"
        Me.gb_smtp.Size = New System.Drawing.Size(444, 151)
        Me.gb_smtp.TabIndex = 62
        Me.gb_smtp.TabStop = False
        Me.gb_smtp.Tag = "<ignore>"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(18, 28)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(73, 17)
        Me.Label102.TabIndex = 54
        Me.Label102.Tag = "<Username>"
        Me.Label102.Text = "Username"
        '
        'tb_smtp_username
        '
        Me.tb_smtp_username.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_smtp_username.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_smtp_username.Location = New System.Drawing.Point(156, 25)
        Me.tb_smtp_username.MaxLength = 50
        Me.tb_smtp_username.Name = "tb_smtp_username"
        Me.tb_smtp_username.Size = New System.Drawing.Size(252, 23)
        Me.tb_smtp_username.TabIndex = 52
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(18, 57)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(69, 17)
        Me.Label101.TabIndex = 55
        Me.Label101.Tag = "<Password>"
        Me.Label101.Text = "Password"
        '
        'tb_smtp_password
        '
        Me.tb_smtp_password.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_smtp_password.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_smtp_password.Location = New System.Drawing.Point(156, 54)
        Me.tb_smtp_password.MaxLength = 50
        Me.tb_smtp_password.Name = "tb_smtp_password"
        Me.tb_smtp_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_smtp_password.Size = New System.Drawing.Size(252, 23)
        Me.tb_smtp_password.TabIndex = 53
        Me.tb_smtp_password.UseSystemPasswordChar = True
        '
        'combo_auth_type
        '
        Me.combo_auth_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_auth_type.Enabled = False
        Me.combo_auth_type.FormattingEnabled = True
        Me.combo_auth_type.Items.AddRange(New Object() {"Basic", "NTLM", "Digest", "Kerberos", "Negotiate"})
        Me.combo_auth_type.Location = New System.Drawing.Point(233, 107)
        Me.combo_auth_type.Name = "combo_auth_type"
        Me.combo_auth_type.Size = New System.Drawing.Size(175, 21)
        Me.combo_auth_type.TabIndex = 58
        '
        'cb_use_spa
        '
        Me.cb_use_spa.AutoSize = True
        Me.cb_use_spa.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_use_spa.Location = New System.Drawing.Point(21, 83)
        Me.cb_use_spa.Name = "cb_use_spa"
        Me.cb_use_spa.Size = New System.Drawing.Size(305, 21)
        Me.cb_use_spa.TabIndex = 56
        Me.cb_use_spa.Tag = "<Use SPA (secured password authentication)>"
        Me.cb_use_spa.Text = "Use SPA (secured password authentication)"
        Me.cb_use_spa.UseVisualStyleBackColor = True
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(70, 107)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(129, 17)
        Me.Label103.TabIndex = 57
        Me.Label103.Tag = "<Authentication type>"
        Me.Label103.Text = "Authentication type"
        '
        'cb_ssl
        '
        Me.cb_ssl.AutoSize = True
        Me.cb_ssl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_ssl.Location = New System.Drawing.Point(328, 242)
        Me.cb_ssl.Name = "cb_ssl"
        Me.cb_ssl.Size = New System.Drawing.Size(82, 21)
        Me.cb_ssl.TabIndex = 61
        Me.cb_ssl.Tag = "<Use SSL>"
        Me.cb_ssl.Text = "Use SSL"
        Me.cb_ssl.UseVisualStyleBackColor = True
        '
        'nud_smtp_port
        '
        Me.nud_smtp_port.Location = New System.Drawing.Point(164, 242)
        Me.nud_smtp_port.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.nud_smtp_port.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_smtp_port.Name = "nud_smtp_port"
        Me.nud_smtp_port.Size = New System.Drawing.Size(55, 20)
        Me.nud_smtp_port.TabIndex = 60
        Me.nud_smtp_port.Tag = "<ignore>"
        Me.nud_smtp_port.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(28, 242)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(107, 17)
        Me.Label104.TabIndex = 59
        Me.Label104.Tag = "<SMTP over port>"
        Me.Label104.Text = "SMTP over port"
        '
        'cb_auth_required
        '
        Me.cb_auth_required.AutoSize = True
        Me.cb_auth_required.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_auth_required.Location = New System.Drawing.Point(31, 24)
        Me.cb_auth_required.Name = "cb_auth_required"
        Me.cb_auth_required.Size = New System.Drawing.Size(315, 21)
        Me.cb_auth_required.TabIndex = 51
        Me.cb_auth_required.Tag = "<Outgoing mail (SMTP) requires authentication>"
        Me.cb_auth_required.Text = "Outgoing mail (SMTP) requires authentication"
        Me.cb_auth_required.UseVisualStyleBackColor = True
        '
        'tab_Templates
        '
        Me.tab_Templates.AllowDrop = True
        Me.tab_Templates.Controls.Add(Me.GroupBox40)
        Me.tab_Templates.Controls.Add(Me.GroupBox4)
        Me.tab_Templates.Location = New System.Drawing.Point(4, 70)
        Me.tab_Templates.Name = "tab_Templates"
        Me.tab_Templates.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_Templates.Size = New System.Drawing.Size(655, 624)
        Me.tab_Templates.TabIndex = 4
        Me.tab_Templates.Tag = "<Templates>"
        Me.tab_Templates.Text = "Templates"
        Me.tab_Templates.UseVisualStyleBackColor = True
        '
        'GroupBox40
        '
        Me.GroupBox40.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox40.Controls.Add(Me.ResizedPreview_lbl)
        Me.GroupBox40.Controls.Add(Me.useSignature_cb)
        Me.GroupBox40.Controls.Add(Me.ex_signature_btn)
        Me.GroupBox40.Controls.Add(Me.cb_signaturetemplate)
        Me.GroupBox40.Controls.Add(Me.Label97)
        Me.GroupBox40.Controls.Add(Me.Label96)
        Me.GroupBox40.Controls.Add(Me.Label95)
        Me.GroupBox40.Controls.Add(Me.Image_height)
        Me.GroupBox40.Controls.Add(Me.Label94)
        Me.GroupBox40.Controls.Add(Me.Image_width)
        Me.GroupBox40.Controls.Add(Me.Label93)
        Me.GroupBox40.Controls.Add(Me.Label92)
        Me.GroupBox40.Controls.Add(Me.MailLogo_pb)
        Me.GroupBox40.Controls.Add(Me.Label91)
        Me.GroupBox40.Controls.Add(Me.Browse_MailLogo_btn)
        Me.GroupBox40.Controls.Add(Me.mail_signaturelogo_location)
        Me.GroupBox40.Controls.Add(Me.Label90)
        Me.GroupBox40.Location = New System.Drawing.Point(16, 303)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(624, 303)
        Me.GroupBox40.TabIndex = 3
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Tag = "<Signature / logo>"
        Me.GroupBox40.Text = "Signature / logo"
        '
        'ResizedPreview_lbl
        '
        Me.ResizedPreview_lbl.AutoSize = True
        Me.ResizedPreview_lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResizedPreview_lbl.ForeColor = System.Drawing.Color.Red
        Me.ResizedPreview_lbl.Location = New System.Drawing.Point(506, 133)
        Me.ResizedPreview_lbl.Name = "ResizedPreview_lbl"
        Me.ResizedPreview_lbl.Size = New System.Drawing.Size(100, 13)
        Me.ResizedPreview_lbl.TabIndex = 62
        Me.ResizedPreview_lbl.Tag = "<Resized preview>"
        Me.ResizedPreview_lbl.Text = "Resized preview"
        Me.ResizedPreview_lbl.Visible = False
        '
        'useSignature_cb
        '
        Me.useSignature_cb.AutoSize = True
        Me.useSignature_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.useSignature_cb.Location = New System.Drawing.Point(22, 23)
        Me.useSignature_cb.Name = "useSignature_cb"
    End Sub

End Class
