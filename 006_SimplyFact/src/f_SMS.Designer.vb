<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_SMS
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
        Me.GroupBox_sms = New System.Windows.Forms.GroupBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.tb_sms_api_id = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.tb_sms_sender_id = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.tb_sms_username = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.tb_sms_password = New System.Windows.Forms.TextBox()
        Me.cb_useSms = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_recipient = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.tb_sms_invreminder_max_left = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.tb_sms_text = New System.Windows.Forms.TextBox()
        Me.Send_Btn = New System.Windows.Forms.Button()
        Me.GroupBox_sms.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_sms
        '
        Me.GroupBox_sms.Controls.Add(Me.Label116)
        Me.GroupBox_sms.Controls.Add(Me.tb_sms_api_id)
        Me.GroupBox_sms.Controls.Add(Me.Label118)
        Me.GroupBox_sms.Controls.Add(Me.tb_sms_sender_id)
        Me.GroupBox_sms.Controls.Add(Me.Label114)
        Me.GroupBox_sms.Controls.Add(Me.tb_sms_username)
        Me.GroupBox_sms.Controls.Add(Me.Label115)
        Me.GroupBox_sms.Controls.Add(Me.tb_sms_password)
        Me.GroupBox_sms.Enabled = False
        Me.GroupBox_sms.Location = New System.Drawing.Point(12, 33)
        Me.GroupBox_sms.Name = "GroupBox_sms"
        Me.GroupBox_sms.Size = New System.Drawing.Size(522, 145)
        Me.GroupBox_sms.TabIndex = 69
        Me.GroupBox_sms.TabStop = False
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(18, 79)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(50, 17)
        Me.Label116.TabIndex = 73
        Me.Label116.Tag = "<API_ID>"
        Me.Label116.Text = "API_ID"
        '
        'tb_sms_api_id
        '
        Me.tb_sms_api_id.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_sms_api_id.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_sms_api_id.Location = New System.Drawing.Point(156, 76)
        Me.tb_sms_api_id.MaxLength = 50
        Me.tb_sms_api_id.Name = "tb_sms_api_id"
        Me.tb_sms_api_id.Size = New System.Drawing.Size(252, 23)
        Me.tb_sms_api_id.TabIndex = 71
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(18, 108)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(71, 17)
        Me.Label118.TabIndex = 74
        Me.Label118.Tag = "<Sender ID>"
        Me.Label118.Text = "Sender ID"
        '
        'tb_sms_sender_id
        '
        Me.tb_sms_sender_id.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_sms_sender_id.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_sms_sender_id.Location = New System.Drawing.Point(156, 105)
        Me.tb_sms_sender_id.MaxLength = 50
        Me.tb_sms_sender_id.Name = "tb_sms_sender_id"
        Me.tb_sms_sender_id.Size = New System.Drawing.Size(252, 23)
        Me.tb_sms_sender_id.TabIndex = 72
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(18, 22)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(73, 17)
        Me.Label114.TabIndex = 69
        Me.Label114.Tag = "<Username>"
        Me.Label114.Text = "Username"
        '
        'tb_sms_username
        '
        Me.tb_sms_username.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_sms_username.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_sms_username.Location = New System.Drawing.Point(156, 19)
        Me.tb_sms_username.MaxLength = 50
        Me.tb_sms_username.Name = "tb_sms_username"
        Me.tb_sms_username.Size = New System.Drawing.Size(252, 23)
        Me.tb_sms_username.TabIndex = 67
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(18, 51)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(69, 17)
        Me.Label115.TabIndex = 70
        Me.Label115.Tag = "<Password>"
        Me.Label115.Text = "Password"
        '
        'tb_sms_password
        '
        Me.tb_sms_password.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_sms_password.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_sms_password.Location = New System.Drawing.Point(156, 48)
        Me.tb_sms_password.MaxLength = 50
        Me.tb_sms_password.Name = "tb_sms_password"
        Me.tb_sms_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_sms_password.Size = New System.Drawing.Size(252, 23)
        Me.tb_sms_password.TabIndex = 68
        Me.tb_sms_password.UseSystemPasswordChar = True
        '
        'cb_useSms
        '
        Me.cb_useSms.AutoSize = True
        Me.cb_useSms.Checked = True
        Me.cb_useSms.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_useSms.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_useSms.Location = New System.Drawing.Point(12, 12)
        Me.cb_useSms.Name = "cb_useSms"
        Me.cb_useSms.Size = New System.Drawing.Size(177, 21)
        Me.cb_useSms.TabIndex = 68
        Me.cb_useSms.Tag = "<Use application settings>"
        Me.cb_useSms.Text = "Use application settings"
        Me.cb_useSms.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 187)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 17)
        Me.Label1.TabIndex = 76
        Me.Label1.Tag = "<Recipient>"
        Me.Label1.Text = "Recipient"
        '
        'tb_recipient
        '
        Me.tb_recipient.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_recipient.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_recipient.Location = New System.Drawing.Point(168, 184)
        Me.tb_recipient.MaxLength = 50
        Me.tb_recipient.Name = "tb_recipient"
        Me.tb_recipient.Size = New System.Drawing.Size(252, 23)
        Me.tb_recipient.TabIndex = 75
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(222, 252)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(27, 17)
        Me.Label122.TabIndex = 80
        Me.Label122.Tag = "<left>"
        Me.Label122.Text = "left"
        '
        'tb_sms_invreminder_max_left
        '
        Me.tb_sms_invreminder_max_left.Location = New System.Drawing.Point(183, 251)
        Me.tb_sms_invreminder_max_left.Name = "tb_sms_invreminder_max_left"
        Me.tb_sms_invreminder_max_left.ReadOnly = True
        Me.tb_sms_invreminder_max_left.Size = New System.Drawing.Size(33, 20)
        Me.tb_sms_invreminder_max_left.TabIndex = 79
        Me.tb_sms_invreminder_max_left.Tag = "<ignore>"
        Me.tb_sms_invreminder_max_left.Text = "160"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(30, 251)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(136, 17)
        Me.Label121.TabIndex = 78
        Me.Label121.Tag = "<160 characters MAX>"
        Me.Label121.Text = "160 characters MAX"
        '
        'tb_sms_text
        '
        Me.tb_sms_text.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_sms_text.Location = New System.Drawing.Point(12, 280)
        Me.tb_sms_text.MaxLength = 160
        Me.tb_sms_text.Multiline = True
        Me.tb_sms_text.Name = "tb_sms_text"
        Me.tb_sms_text.Size = New System.Drawing.Size(522, 131)
        Me.tb_sms_text.TabIndex = 77
        '
        'Send_Btn
        '
        Me.Send_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Send_Btn.BackColor = System.Drawing.Color.LightGreen
        Me.Send_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Send_Btn.Image = Global.SimplyFact.My.Resources.Resources.connectivity_headline_s
        Me.Send_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Send_Btn.Location = New System.Drawing.Point(404, 423)
        Me.Send_Btn.Name = "Send_Btn"
        Me.Send_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Send_Btn.TabIndex = 81
        Me.Send_Btn.Tag = "<Send>"
        Me.Send_Btn.Text = "Send"
        Me.Send_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Send_Btn.UseVisualStyleBackColor = False
        '
        'f_SMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(546, 466)
        Me.Controls.Add(Me.Send_Btn)
        Me.Controls.Add(Me.Label122)
        Me.Controls.Add(Me.tb_sms_invreminder_max_left)
        Me.Controls.Add(Me.Label121)
        Me.Controls.Add(Me.tb_sms_text)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tb_recipient)
        Me.Controls.Add(Me.GroupBox_sms)
        Me.Controls.Add(Me.cb_useSms)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "f_SMS"
        Me.Tag = "<Send SMS>"
        Me.Text = "Send SMS"
        Me.GroupBox_sms.ResumeLayout(False)
        Me.GroupBox_sms.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox_sms As System.Windows.Forms.GroupBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents tb_sms_api_id As System.Windows.Forms.TextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents tb_sms_sender_id As System.Windows.Forms.TextBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents tb_sms_username As System.Windows.Forms.TextBox
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents tb_sms_password As System.Windows.Forms.TextBox
    Friend WithEvents cb_useSms As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_recipient As System.Windows.Forms.TextBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents tb_sms_invreminder_max_left As System.Windows.Forms.TextBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents tb_sms_text As System.Windows.Forms.TextBox
    Friend WithEvents Send_Btn As System.Windows.Forms.Button
End Class
