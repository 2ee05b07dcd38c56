<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_AutoBackupRestore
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_AutoBackupRestore))
        Me.Label1 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.SelectTarget_btn = New System.Windows.Forms.Button
        Me.BULocationTextBox = New System.Windows.Forms.TextBox
        Me.Cancel_btn = New System.Windows.Forms.Button
        Me.Restore_btn = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Db_gb = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.SelectSettingsTarget_btn = New System.Windows.Forms.Button
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.SettingsLocation_textbox = New System.Windows.Forms.TextBox
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RestoreXmls_cb = New System.Windows.Forms.CheckBox
        Me.ChangeXml_loc_button = New System.Windows.Forms.Button
        Me.XmlSettingsLocation_textbox = New System.Windows.Forms.TextBox
        Me.FolderBrowserDialog3 = New System.Windows.Forms.FolderBrowserDialog
        Me.Label3 = New System.Windows.Forms.Label
        Me.Db_gb.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(369, 16)
        Me.Label1.TabIndex = 19
        Me.Label1.Tag = "<Here you can restore an automatically generated backup>"
        Me.Label1.Text = "Here you can restore an automatically generated backup"
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.Location = New System.Drawing.Point(3, 50)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(587, 95)
        Me.ListBox1.TabIndex = 20
        '
        'SelectTarget_btn
        '
        Me.SelectTarget_btn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectTarget_btn.Location = New System.Drawing.Point(435, 19)
        Me.SelectTarget_btn.Name = "SelectTarget_btn"
        Me.SelectTarget_btn.Size = New System.Drawing.Size(155, 25)
        Me.SelectTarget_btn.TabIndex = 22
        Me.SelectTarget_btn.Tag = "<Change folder>"
        Me.SelectTarget_btn.Text = "Change folder"
        Me.SelectTarget_btn.UseVisualStyleBackColor = True
        '
        'BULocationTextBox
        '
        Me.BULocationTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BULocationTextBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BULocationTextBox.Location = New System.Drawing.Point(4, 21)
        Me.BULocationTextBox.Name = "BULocationTextBox"
        Me.BULocationTextBox.Size = New System.Drawing.Size(425, 22)
        Me.BULocationTextBox.TabIndex = 21
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_btn.Image = My.Resources.Resources.ErrorCircle
        Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_btn.Location = New System.Drawing.Point(16, 458)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(120, 31)
        Me.Cancel_btn.TabIndex = 52
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'Restore_btn
        '
        Me.Restore_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Restore_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Restore_btn.Image = My.Resources.Resources.OKShield
        Me.Restore_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Restore_btn.Location = New System.Drawing.Point(487, 458)
        Me.Restore_btn.Name = "Restore_btn"
        Me.Restore_btn.Size = New System.Drawing.Size(120, 31)
        Me.Restore_btn.TabIndex = 51
        Me.Restore_btn.Tag = "<Restore>"
        Me.Restore_btn.Text = "Restore"
        Me.Restore_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Restore_btn.UseVisualStyleBackColor = True
        '
        'Db_gb
        '
        Me.Db_gb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Db_gb.Controls.Add(Me.SelectTarget_btn)
        Me.Db_gb.Controls.Add(Me.ListBox1)
        Me.Db_gb.Controls.Add(Me.BULocationTextBox)
        Me.Db_gb.Location = New System.Drawing.Point(12, 29)
        Me.Db_gb.Name = "Db_gb"
        Me.Db_gb.Size = New System.Drawing.Size(596, 160)
        Me.Db_gb.TabIndex = 53
        Me.Db_gb.TabStop = False
        Me.Db_gb.Tag = "<Database>"
        Me.Db_gb.Text = "Database"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.SelectSettingsTarget_btn)
        Me.GroupBox1.Controls.Add(Me.ListBox2)
        Me.GroupBox1.Controls.Add(Me.SettingsLocation_textbox)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 195)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(596, 181)
        Me.GroupBox1.TabIndex = 54
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Personal settings>"
        Me.GroupBox1.Text = "Personal settings"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(222, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(166, 16)
        Me.Label2.TabIndex = 23
        Me.Label2.Tag = "<Requires program restart>"
        Me.Label2.Text = "Requires program restart"
        '
        'SelectSettingsTarget_btn
        '
        Me.SelectSettingsTarget_btn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectSettingsTarget_btn.Location = New System.Drawing.Point(435, 45)
        Me.SelectSettingsTarget_btn.Name = "SelectSettingsTarget_btn"
        Me.SelectSettingsTarget_btn.Size = New System.Drawing.Size(155, 25)
        Me.SelectSettingsTarget_btn.TabIndex = 22
        Me.SelectSettingsTarget_btn.Tag = "<Change folder>"
        Me.SelectSettingsTarget_btn.Text = "Change folder"
        Me.SelectSettingsTarget_btn.UseVisualStyleBackColor = True
        '
        'ListBox2
        '
        Me.ListBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.HorizontalScrollbar = True
        Me.ListBox2.Location = New System.Drawing.Point(3, 76)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(587, 95)
        Me.ListBox2.TabIndex = 20
        '
        'SettingsLocation_textbox
        '
        Me.SettingsLocation_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SettingsLocation_textbox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsLocation_textbox.Location = New System.Drawing.Point(4, 47)
        Me.SettingsLocation_textbox.Name = "SettingsLocation_textbox"
        Me.SettingsLocation_textbox.Size = New System.Drawing.Size(425, 22)
        Me.SettingsLocation_textbox.TabIndex = 21
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.RestoreXmls_cb)
        Me.GroupBox2.Controls.Add(Me.ChangeXml_loc_button)
        Me.GroupBox2.Controls.Add(Me.XmlSettingsLocation_textbox)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 383)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(596, 69)
        Me.GroupBox2.TabIndex = 55
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<XML files (views, preferences) and logfiles>"
        Me.GroupBox2.Text = "XML files (views, preferences) and logfiles"
        '
        'RestoreXmls_cb
        '
        Me.RestoreXmls_cb.AutoSize = True
        Me.RestoreXmls_cb.Location = New System.Drawing.Point(22, 18)
        Me.RestoreXmls_cb.Name = "RestoreXmls_cb"
        Me.RestoreXmls_cb.Size = New System.Drawing.Size(176, 17)
        Me.RestoreXmls_cb.TabIndex = 25
        Me.RestoreXmls_cb.Tag = "<Restore xml settings and logfiles>"
        Me.RestoreXmls_cb.Text = "Restore xml settings and logfiles"
        Me.RestoreXmls_cb.UseVisualStyleBackColor = True
        '
        'ChangeXml_loc_button
        '
        Me.ChangeXml_loc_button.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeXml_loc_button.Location = New System.Drawing.Point(437, 39)
        Me.ChangeXml_loc_button.Name = "ChangeXml_loc_button"
        Me.ChangeXml_loc_button.Size = New System.Drawing.Size(155, 25)
        Me.ChangeXml_loc_button.TabIndex = 24
        Me.ChangeXml_loc_button.Tag = "<Change folder>"
        Me.ChangeXml_loc_button.Text = "Change folder"
        Me.ChangeXml_loc_button.UseVisualStyleBackColor = True
        '
        'XmlSettingsLocation_textbox
        '
        Me.XmlSettingsLocation_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XmlSettingsLocation_textbox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XmlSettingsLocation_textbox.Location = New System.Drawing.Point(6, 41)
        Me.XmlSettingsLocation_textbox.Name = "XmlSettingsLocation_textbox"
        Me.XmlSettingsLocation_textbox.Size = New System.Drawing.Size(425, 22)
        Me.XmlSettingsLocation_textbox.TabIndex = 23
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(211, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(381, 16)
        Me.Label3.TabIndex = 26
        Me.Label3.Tag = "<Folder with complete backup, default = ""CompleteBackup"">"
        Me.Label3.Text = "Folder with complete backup, default = ""CompleteBackup"""
        '
        'f_AutoBackupRestore
        '
        Me.AcceptButton = Me.Restore_btn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_btn
        Me.ClientSize = New System.Drawing.Size(620, 501)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Db_gb)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Controls.Add(Me.Restore_btn)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_AutoBackupRestore"
        Me.ShowInTaskbar = False
        Me.Tag = "<Restore an Auto Backup>"
        Me.Text = "Restore an Auto Backup"
        Me.Db_gb.ResumeLayout(False)
        Me.Db_gb.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents SelectTarget_btn As System.Windows.Forms.Button
    Friend WithEvents BULocationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents Restore_btn As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Db_gb As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SelectSettingsTarget_btn As System.Windows.Forms.Button
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents FolderBrowserDialog2 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents SettingsLocation_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ChangeXml_loc_button As System.Windows.Forms.Button
    Friend WithEvents XmlSettingsLocation_textbox As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog3 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents RestoreXmls_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
