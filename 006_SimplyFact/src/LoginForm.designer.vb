<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm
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

    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OK_btn As System.Windows.Forms.Button
    Friend WithEvents Help_btn As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoginForm))
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox
        Me.PasswordTextBox = New System.Windows.Forms.TextBox
        Me.OK_btn = New System.Windows.Forms.Button
        Me.Help_btn = New System.Windows.Forms.Button
        Me.PasswordLabel = New System.Windows.Forms.Label
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.ProtectionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProtectionTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.protectionTableAdapter
        Me.status_lbl = New System.Windows.Forms.Label
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProtectionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = CType(resources.GetObject("LogoPictureBox.Image"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(216, 158)
        Me.LogoPictureBox.TabIndex = 0
        Me.LogoPictureBox.TabStop = False
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordTextBox.Location = New System.Drawing.Point(222, 60)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextBox.Size = New System.Drawing.Size(299, 32)
        Me.PasswordTextBox.TabIndex = 3
        '
        'OK_btn
        '
        Me.OK_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_btn.Location = New System.Drawing.Point(417, 119)
        Me.OK_btn.Name = "OK_btn"
        Me.OK_btn.Size = New System.Drawing.Size(100, 30)
        Me.OK_btn.TabIndex = 4
        Me.OK_btn.Tag = "<&OK>"
        Me.OK_btn.Text = "&OK"
        '
        'Help_btn
        '
        Me.Help_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Help_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Help_btn.Location = New System.Drawing.Point(222, 119)
        Me.Help_btn.Name = "Help_btn"
        Me.Help_btn.Size = New System.Drawing.Size(100, 30)
        Me.Help_btn.TabIndex = 5
        Me.Help_btn.Tag = "<&Help>"
        Me.Help_btn.Text = "&Help"
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordLabel.Location = New System.Drawing.Point(218, 0)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(303, 57)
        Me.PasswordLabel.TabIndex = 2
        Me.PasswordLabel.Tag = "<This program is protected by a password, please enter it here>"
        Me.PasswordLabel.Text = "This program is protected by a password, please enter it here"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ProtectionBindingSource
        '
        Me.ProtectionBindingSource.DataMember = "protection"
        Me.ProtectionBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'ProtectionTableAdapter
        '
        Me.ProtectionTableAdapter.ClearBeforeFill = True
        '
        'status_lbl
        '
        Me.status_lbl.AutoSize = True
        Me.status_lbl.ForeColor = System.Drawing.Color.Red
        Me.status_lbl.Location = New System.Drawing.Point(273, 95)
        Me.status_lbl.Name = "status_lbl"
        Me.status_lbl.Size = New System.Drawing.Size(86, 13)
        Me.status_lbl.TabIndex = 6
        Me.status_lbl.Tag = "<Invalid password>"
        Me.status_lbl.Text = "Invalid password"
        Me.status_lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LoginForm
        '
        Me.AcceptButton = Me.OK_btn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumTurquoise
        Me.CancelButton = Me.Help_btn
        Me.ClientSize = New System.Drawing.Size(525, 154)
        Me.Controls.Add(Me.status_lbl)
        Me.Controls.Add(Me.Help_btn)
        Me.Controls.Add(Me.OK_btn)
        Me.Controls.Add(Me.PasswordTextBox)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoginForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "<Enter password>"
        Me.Text = "Enter password"
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProtectionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents ProtectionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProtectionTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.protectionTableAdapter
    Friend WithEvents status_lbl As System.Windows.Forms.Label

End Class
