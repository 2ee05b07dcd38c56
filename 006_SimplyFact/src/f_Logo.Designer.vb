<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_Logo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Logo))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SelectLogo_Button = New System.Windows.Forms.Button()
        Me.LogoBox = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.LogoBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Tag = "<Change your logo>"
        Me.Label1.Text = "Change your logo"
        '
        'SelectLogo_Button
        '
        Me.SelectLogo_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SelectLogo_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectLogo_Button.Image = Global.SimplyFact.My.Resources.Resources.APP11V
        Me.SelectLogo_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SelectLogo_Button.Location = New System.Drawing.Point(15, 40)
        Me.SelectLogo_Button.Name = "SelectLogo_Button"
        Me.SelectLogo_Button.Size = New System.Drawing.Size(300, 31)
        Me.SelectLogo_Button.TabIndex = 36
        Me.SelectLogo_Button.Tag = "<Select your logo>"
        Me.SelectLogo_Button.Text = "Select your logo"
        Me.SelectLogo_Button.UseVisualStyleBackColor = True
        '
        'LogoBox
        '
        Me.LogoBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LogoBox.Location = New System.Drawing.Point(15, 78)
        Me.LogoBox.Name = "LogoBox"
        Me.LogoBox.Size = New System.Drawing.Size(300, 300)
        Me.LogoBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LogoBox.TabIndex = 37
        Me.LogoBox.TabStop = False
        Me.LogoBox.Tag = "<ignore>"
        '
        'f_Logo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(333, 383)
        Me.Controls.Add(Me.LogoBox)
        Me.Controls.Add(Me.SelectLogo_Button)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_Logo"
        Me.ShowInTaskbar = False
        Me.Tag = "<Logo>"
        Me.Text = "Logo"
        CType(Me.LogoBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SelectLogo_Button As System.Windows.Forms.Button
    Friend WithEvents LogoBox As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

End Class
