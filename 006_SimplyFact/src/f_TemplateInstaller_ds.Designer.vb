<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f_TemplateInstaller_ds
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_TemplateInstaller_ds))
        Me.ProgressLabel = New System.Windows.Forms.Label
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SelectTarget_btn = New System.Windows.Forms.Button
        Me.BULocationTextBox = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Name_tb = New System.Windows.Forms.TextBox
        Me.Type_tb = New System.Windows.Forms.TextBox
        Me.Remarks_tb = New System.Windows.Forms.TextBox
        Me.User_btn_cancel1 = New SimplyFact.user_btn_cancel
        Me.User_btn11 = New SimplyFact.user_btn1
        Me.SuspendLayout()
        '
        'ProgressLabel
        '
        Me.ProgressLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.ProgressLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressLabel.ForeColor = System.Drawing.Color.Red
        Me.ProgressLabel.Location = New System.Drawing.Point(92, 309)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.Size = New System.Drawing.Size(428, 88)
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
        Me.StatusLabel.Location = New System.Drawing.Point(242, 44)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(132, 17)
        Me.StatusLabel.TabIndex = 28
        Me.StatusLabel.Tag = "<Install a template>"
        Me.StatusLabel.Text = "Install a template"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(63, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 17)
        Me.Label1.TabIndex = 37
        Me.Label1.Tag = "<Select an install package>"
        Me.Label1.Text = "Select an install package"
        '
        'SelectTarget_btn
        '
        Me.SelectTarget_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectTarget_btn.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.SelectTarget_btn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SelectTarget_btn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectTarget_btn.Location = New System.Drawing.Point(453, 93)
        Me.SelectTarget_btn.Name = "SelectTarget_btn"
        Me.SelectTarget_btn.Size = New System.Drawing.Size(110, 23)
        Me.SelectTarget_btn.TabIndex = 39
        Me.SelectTarget_btn.Tag = "<Browse>"
        Me.SelectTarget_btn.Text = "Browse"
        Me.SelectTarget_btn.UseVisualStyleBackColor = False
        '
        'BULocationTextBox
        '
        Me.BULocationTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BULocationTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BULocationTextBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BULocationTextBox.Location = New System.Drawing.Point(50, 94)
        Me.BULocationTextBox.Name = "BULocationTextBox"
        Me.BULocationTextBox.ReadOnly = True
        Me.BULocationTextBox.Size = New System.Drawing.Size(397, 22)
        Me.BULocationTextBox.TabIndex = 38
        Me.BULocationTextBox.Tag = "<ignore>"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "SimplyFact Template Packages|*.stp"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(51, 139)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(269, 167)
        Me.TextBox1.TabIndex = 40
        Me.TextBox1.Tag = "<ignore>"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label2.Location = New System.Drawing.Point(63, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 17)
        Me.Label2.TabIndex = 41
        Me.Label2.Tag = "<Template info>"
        Me.Label2.Text = "Template info"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label3.Location = New System.Drawing.Point(329, 139)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 17)
        Me.Label3.TabIndex = 42
        Me.Label3.Tag = "<Name>"
        Me.Label3.Text = "Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label4.Location = New System.Drawing.Point(329, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 17)
        Me.Label4.TabIndex = 43
        Me.Label4.Tag = "<Type>"
        Me.Label4.Text = "Type"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label5.Location = New System.Drawing.Point(329, 191)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 17)
        Me.Label5.TabIndex = 44
        Me.Label5.Tag = "<Remarks>"
        Me.Label5.Text = "Remarks"
        '
        'Name_tb
        '
        Me.Name_tb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Name_tb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Name_tb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name_tb.Location = New System.Drawing.Point(380, 139)
        Me.Name_tb.Name = "Name_tb"
        Me.Name_tb.ReadOnly = True
        Me.Name_tb.Size = New System.Drawing.Size(183, 22)
        Me.Name_tb.TabIndex = 45
        Me.Name_tb.Tag = "<ignore>"
        '
        'Type_tb
        '
        Me.Type_tb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Type_tb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Type_tb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Type_tb.Location = New System.Drawing.Point(380, 166)
        Me.Type_tb.Name = "Type_tb"
        Me.Type_tb.ReadOnly = True
        Me.Type_tb.Size = New System.Drawing.Size(183, 22)
        Me.Type_tb.TabIndex = 46
        Me.Type_tb.Tag = "<ignore>"
        '
        'Remarks_tb
        '
        Me.Remarks_tb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Remarks_tb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Remarks_tb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Remarks_tb.Location = New System.Drawing.Point(326, 211)
        Me.Remarks_tb.Multiline = True
        Me.Remarks_tb.Name = "Remarks_tb"
        Me.Remarks_tb.ReadOnly = True
        Me.Remarks_tb.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Remarks_tb.Size = New System.Drawing.Size(237, 95)
        Me.Remarks_tb.TabIndex = 47
        Me.Remarks_tb.Tag = "<ignore>"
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
        'f_TemplateInstaller_ds
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.logo_register_3
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(615, 464)
        Me.Controls.Add(Me.Remarks_tb)
        Me.Controls.Add(Me.Type_tb)
        Me.Controls.Add(Me.Name_tb)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.SelectTarget_btn)
        Me.Controls.Add(Me.BULocationTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProgressLabel)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.User_btn_cancel1)
        Me.Controls.Add(Me.User_btn11)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f_TemplateInstaller_ds"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<Install a template plugin>"
        Me.Text = "Install a template plugin"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents User_btn11 As SimplyFact.user_btn1
    Friend WithEvents User_btn_cancel1 As SimplyFact.user_btn_cancel
    Friend WithEvents ProgressLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SelectTarget_btn As System.Windows.Forms.Button
    Friend WithEvents BULocationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Name_tb As System.Windows.Forms.TextBox
    Friend WithEvents Type_tb As System.Windows.Forms.TextBox
    Friend WithEvents Remarks_tb As System.Windows.Forms.TextBox

End Class
