<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_Registration_ds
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Registration_ds))
        Me.User_btn_cancel1 = New SimplyFact.user_btn_cancel()
        Me.User_btn11 = New SimplyFact.user_btn1()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.emailTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.adres2TextBox = New System.Windows.Forms.TextBox()
        Me.adres1TextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.companyTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nameTextBox = New System.Windows.Forms.TextBox()
        Me.naamLabel = New System.Windows.Forms.Label()
        Me.ProgressLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'User_btn_cancel1
        '
        Me.User_btn_cancel1.BackgroundImage = CType(resources.GetObject("User_btn_cancel1.BackgroundImage"), System.Drawing.Image)
        Me.User_btn_cancel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.User_btn_cancel1.FlatAppearance.BorderSize = 0
        Me.User_btn_cancel1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.User_btn_cancel1.Location = New System.Drawing.Point(576, 12)
        Me.User_btn_cancel1.Name = "User_btn_cancel1"
        Me.User_btn_cancel1.Size = New System.Drawing.Size(18, 18)
        Me.User_btn_cancel1.TabIndex = 1
        Me.User_btn_cancel1.Tag = "<ignore>"
        Me.User_btn_cancel1.UseVisualStyleBackColor = True
        '
        'User_btn11
        '
        Me.User_btn11.BackgroundImage = CType(resources.GetObject("User_btn11.BackgroundImage"), System.Drawing.Image)
        Me.User_btn11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.User_btn11.FlatAppearance.BorderSize = 0
        Me.User_btn11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.User_btn11.Location = New System.Drawing.Point(536, 394)
        Me.User_btn11.Name = "User_btn11"
        Me.User_btn11.Size = New System.Drawing.Size(67, 58)
        Me.User_btn11.TabIndex = 0
        Me.User_btn11.Tag = "<ignore>"
        Me.User_btn11.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.Label6.Location = New System.Drawing.Point(479, 201)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 24)
        Me.Label6.TabIndex = 38
        Me.Label6.Tag = "<ignore>"
        Me.Label6.Text = "*"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.Label5.Location = New System.Drawing.Point(479, 174)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 24)
        Me.Label5.TabIndex = 37
        Me.Label5.Tag = "<ignore>"
        Me.Label5.Text = "*"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.Label4.Location = New System.Drawing.Point(479, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 24)
        Me.Label4.TabIndex = 36
        Me.Label4.Tag = "<ignore>"
        Me.Label4.Text = "*"
        '
        'emailTextBox
        '
        Me.emailTextBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailTextBox.Location = New System.Drawing.Point(230, 201)
        Me.emailTextBox.MaxLength = 255
        Me.emailTextBox.Name = "emailTextBox"
        Me.emailTextBox.Size = New System.Drawing.Size(243, 22)
        Me.emailTextBox.TabIndex = 31
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label3.Location = New System.Drawing.Point(120, 204)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 17)
        Me.Label3.TabIndex = 35
        Me.Label3.Tag = "<Email>"
        Me.Label3.Text = "Email"
        '
        'adres2TextBox
        '
        Me.adres2TextBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adres2TextBox.Location = New System.Drawing.Point(230, 256)
        Me.adres2TextBox.MaxLength = 255
        Me.adres2TextBox.Name = "adres2TextBox"
        Me.adres2TextBox.Size = New System.Drawing.Size(243, 22)
        Me.adres2TextBox.TabIndex = 39
        '
        'adres1TextBox
        '
        Me.adres1TextBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adres1TextBox.Location = New System.Drawing.Point(230, 228)
        Me.adres1TextBox.MaxLength = 255
        Me.adres1TextBox.Name = "adres1TextBox"
        Me.adres1TextBox.Size = New System.Drawing.Size(243, 22)
        Me.adres1TextBox.TabIndex = 34
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label2.Location = New System.Drawing.Point(120, 231)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 17)
        Me.Label2.TabIndex = 33
        Me.Label2.Tag = "<Adress>"
        Me.Label2.Text = "Adress"
        '
        'companyTextBox
        '
        Me.companyTextBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.companyTextBox.Location = New System.Drawing.Point(230, 174)
        Me.companyTextBox.MaxLength = 255
        Me.companyTextBox.Name = "companyTextBox"
        Me.companyTextBox.Size = New System.Drawing.Size(243, 22)
        Me.companyTextBox.TabIndex = 27
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(120, 177)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 17)
        Me.Label1.TabIndex = 32
        Me.Label1.Tag = "<Company>"
        Me.Label1.Text = "Company"
        '
        'nameTextBox
        '
        Me.nameTextBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nameTextBox.Location = New System.Drawing.Point(230, 146)
        Me.nameTextBox.MaxLength = 255
        Me.nameTextBox.Name = "nameTextBox"
        Me.nameTextBox.Size = New System.Drawing.Size(243, 22)
        Me.nameTextBox.TabIndex = 26
        '
        'naamLabel
        '
        Me.naamLabel.AutoSize = True
        Me.naamLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.naamLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.naamLabel.Location = New System.Drawing.Point(120, 149)
        Me.naamLabel.Name = "naamLabel"
        Me.naamLabel.Size = New System.Drawing.Size(45, 17)
        Me.naamLabel.TabIndex = 30
        Me.naamLabel.Tag = "<Name>"
        Me.naamLabel.Text = "Name"
        '
        'ProgressLabel
        '
        Me.ProgressLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.ProgressLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressLabel.ForeColor = System.Drawing.Color.Red
        Me.ProgressLabel.Location = New System.Drawing.Point(122, 302)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.Size = New System.Drawing.Size(388, 47)
        Me.ProgressLabel.TabIndex = 29
        Me.ProgressLabel.Tag = "<ignore>"
        Me.ProgressLabel.Text = "Status"
        Me.ProgressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.StatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.StatusLabel.Location = New System.Drawing.Point(182, 75)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(247, 17)
        Me.StatusLabel.TabIndex = 28
        Me.StatusLabel.Tag = "<Register your copy of SimplyFact>"
        Me.StatusLabel.Text = "Register your copy of SimplyFact"
        '
        'f_Registration_ds
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.SimplyFact.My.Resources.Resources.logo_register_3
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(615, 464)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.emailTextBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.adres2TextBox)
        Me.Controls.Add(Me.adres1TextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.companyTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nameTextBox)
        Me.Controls.Add(Me.naamLabel)
        Me.Controls.Add(Me.ProgressLabel)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.User_btn_cancel1)
        Me.Controls.Add(Me.User_btn11)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f_Registration_ds"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "f_Registration_ds"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents User_btn11 As SimplyFact.user_btn1
    Friend WithEvents User_btn_cancel1 As SimplyFact.user_btn_cancel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents emailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents adres2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents adres1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents companyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents naamLabel As System.Windows.Forms.Label
    Friend WithEvents ProgressLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
End Class
