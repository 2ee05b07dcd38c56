<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_AutoBackupSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_AutoBackupSettings))
        Me.Label1 = New System.Windows.Forms.Label
        Me.MaxSaveItems_nud = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.MaxDailySaveItems_nud = New System.Windows.Forms.NumericUpDown
        Me.Save_btn = New System.Windows.Forms.Button
        Me.Cancel_btn = New System.Windows.Forms.Button
        Me.SelectTarget_btn = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.AutoSaveMinutes_nud = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.SelectXmlTarget_btn = New System.Windows.Forms.Button
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog
        Me.BU_xml_LocationTextBox = New System.Windows.Forms.TextBox
        Me.AutoSaveMinutes_cb = New System.Windows.Forms.CheckBox
        Me.BULocationTextBox = New System.Windows.Forms.TextBox
        Me.Backup_OnExit_cb = New System.Windows.Forms.CheckBox
        Me.Backup_OnStartup_cb = New System.Windows.Forms.CheckBox
        CType(Me.MaxSaveItems_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxDailySaveItems_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoSaveMinutes_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(294, 16)
        Me.Label1.TabIndex = 18
        Me.Label1.Tag = "<Here you can define the auto backup settings>"
        Me.Label1.Text = "Here you can define the auto backup settings"
        '
        'MaxSaveItems_nud
        '
        Me.MaxSaveItems_nud.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaxSaveItems_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxSaveItems_nud.Location = New System.Drawing.Point(725, 176)
        Me.MaxSaveItems_nud.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.MaxSaveItems_nud.Name = "MaxSaveItems_nud"
        Me.MaxSaveItems_nud.Size = New System.Drawing.Size(39, 23)
        Me.MaxSaveItems_nud.TabIndex = 25
        Me.MaxSaveItems_nud.Tag = "<ignore>"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(525, 178)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 17)
        Me.Label2.TabIndex = 22
        Me.Label2.Tag = "<Max total backups>"
        Me.Label2.Text = "Max total backups"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(525, 207)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 17)
        Me.Label3.TabIndex = 24
        Me.Label3.Tag = "<Max daily backups>"
        Me.Label3.Text = "Max daily backups"
        '
        'MaxDailySaveItems_nud
        '
        Me.MaxDailySaveItems_nud.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaxDailySaveItems_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxDailySaveItems_nud.Location = New System.Drawing.Point(725, 205)
        Me.MaxDailySaveItems_nud.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.MaxDailySaveItems_nud.Name = "MaxDailySaveItems_nud"
        Me.MaxDailySaveItems_nud.Size = New System.Drawing.Size(39, 23)
        Me.MaxDailySaveItems_nud.TabIndex = 30
        Me.MaxDailySaveItems_nud.Tag = "<ignore>"
        '
        'Save_btn
        '
        Me.Save_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_btn.Image = My.Resources.Resources.OKShield
        Me.Save_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_btn.Location = New System.Drawing.Point(644, 286)
        Me.Save_btn.Name = "Save_btn"
        Me.Save_btn.Size = New System.Drawing.Size(120, 31)
        Me.Save_btn.TabIndex = 45
        Me.Save_btn.Tag = "<Save>"
        Me.Save_btn.Text = "Save"
        Me.Save_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Save_btn.UseVisualStyleBackColor = True
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_btn.Image = My.Resources.Resources.ErrorCircle
        Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_btn.Location = New System.Drawing.Point(15, 286)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(120, 31)
        Me.Cancel_btn.TabIndex = 50
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'SelectTarget_btn
        '
        Me.SelectTarget_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectTarget_btn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectTarget_btn.Location = New System.Drawing.Point(654, 77)
        Me.SelectTarget_btn.Name = "SelectTarget_btn"
        Me.SelectTarget_btn.Size = New System.Drawing.Size(110, 23)
        Me.SelectTarget_btn.TabIndex = 10
        Me.SelectTarget_btn.Tag = "<Select>"
        Me.SelectTarget_btn.Text = "Select"
        Me.SelectTarget_btn.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label4.Location = New System.Drawing.Point(17, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(248, 17)
        Me.Label4.TabIndex = 45
        Me.Label4.Tag = "<Select a target location for the backup>"
        Me.Label4.Text = "Select a target location for the backup"
        '
        'AutoSaveMinutes_nud
        '
        Me.AutoSaveMinutes_nud.Enabled = False
        Me.AutoSaveMinutes_nud.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoSaveMinutes_nud.Location = New System.Drawing.Point(215, 244)
        Me.AutoSaveMinutes_nud.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.AutoSaveMinutes_nud.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.AutoSaveMinutes_nud.Name = "AutoSaveMinutes_nud"
        Me.AutoSaveMinutes_nud.Size = New System.Drawing.Size(50, 23)
        Me.AutoSaveMinutes_nud.TabIndex = 40
        Me.AutoSaveMinutes_nud.Tag = "<ignore>"
        Me.AutoSaveMinutes_nud.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label5.Location = New System.Drawing.Point(282, 245)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 17)
        Me.Label5.TabIndex = 48
        Me.Label5.Tag = "<minutes>"
        Me.Label5.Text = "minutes"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label6.Location = New System.Drawing.Point(17, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(516, 17)
        Me.Label6.TabIndex = 51
        Me.Label6.Tag = "<This folder may only be used for the database backups !!! (files are auto-delete" & _
            "d)>"
        Me.Label6.Text = "This folder may only be used for the database backups !!! (files are auto-deleted" & _
            ")"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label7.Location = New System.Drawing.Point(17, 102)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(491, 17)
        Me.Label7.TabIndex = 54
        Me.Label7.Tag = "<This folder should be used for all other settings (xml files, always overwritten" & _
            ")>"
        Me.Label7.Text = "This folder should be used for all other settings (xml files, always overwritten)"
        '
        'SelectXmlTarget_btn
        '
        Me.SelectXmlTarget_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectXmlTarget_btn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectXmlTarget_btn.Location = New System.Drawing.Point(654, 122)
        Me.SelectXmlTarget_btn.Name = "SelectXmlTarget_btn"
        Me.SelectXmlTarget_btn.Size = New System.Drawing.Size(110, 23)
        Me.SelectXmlTarget_btn.TabIndex = 53
        Me.SelectXmlTarget_btn.Tag = "<Select>"
        Me.SelectXmlTarget_btn.Text = "Select"
        Me.SelectXmlTarget_btn.UseVisualStyleBackColor = True
        '
        'BU_xml_LocationTextBox
        '
        Me.BU_xml_LocationTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BU_xml_LocationTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BU_xml_LocationTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "AutoSaveXmlBackupLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BU_xml_LocationTextBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BU_xml_LocationTextBox.Location = New System.Drawing.Point(15, 122)
        Me.BU_xml_LocationTextBox.Name = "BU_xml_LocationTextBox"
        Me.BU_xml_LocationTextBox.ReadOnly = True
        Me.BU_xml_LocationTextBox.Size = New System.Drawing.Size(633, 22)
        Me.BU_xml_LocationTextBox.TabIndex = 52
        Me.BU_xml_LocationTextBox.Text = My.MySettings.Default.AutoSaveXmlBackupLocation
        '
        'AutoSaveMinutes_cb
        '
        Me.AutoSaveMinutes_cb.AutoSize = True
        Me.AutoSaveMinutes_cb.Checked = My.MySettings.Default.doAutoSave
        Me.AutoSaveMinutes_cb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoSaveMinutes_cb.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "doAutoSave", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.AutoSaveMinutes_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoSaveMinutes_cb.Location = New System.Drawing.Point(20, 245)
        Me.AutoSaveMinutes_cb.Name = "AutoSaveMinutes_cb"
        Me.AutoSaveMinutes_cb.Size = New System.Drawing.Size(125, 21)
        Me.AutoSaveMinutes_cb.TabIndex = 35
        Me.AutoSaveMinutes_cb.Tag = "<Autosave every>"
        Me.AutoSaveMinutes_cb.Text = "Autosave every"
        Me.AutoSaveMinutes_cb.UseVisualStyleBackColor = True
        '
        'BULocationTextBox
        '
        Me.BULocationTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BULocationTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BULocationTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "AutoSaveBackupLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BULocationTextBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BULocationTextBox.Location = New System.Drawing.Point(15, 77)
        Me.BULocationTextBox.Name = "BULocationTextBox"
        Me.BULocationTextBox.ReadOnly = True
        Me.BULocationTextBox.Size = New System.Drawing.Size(633, 22)
        Me.BULocationTextBox.TabIndex = 5
        Me.BULocationTextBox.Text = My.MySettings.Default.AutoSaveBackupLocation
        '
        'Backup_OnExit_cb
        '
        Me.Backup_OnExit_cb.AutoSize = True
        Me.Backup_OnExit_cb.Checked = My.MySettings.Default.BackupOnExit
        Me.Backup_OnExit_cb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Backup_OnExit_cb.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "BackupOnExit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Backup_OnExit_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Backup_OnExit_cb.Location = New System.Drawing.Point(20, 203)
        Me.Backup_OnExit_cb.Name = "Backup_OnExit_cb"
        Me.Backup_OnExit_cb.Size = New System.Drawing.Size(119, 21)
        Me.Backup_OnExit_cb.TabIndex = 20
        Me.Backup_OnExit_cb.Tag = "<Backup on exit>"
        Me.Backup_OnExit_cb.Text = "Backup on exit"
        Me.Backup_OnExit_cb.UseVisualStyleBackColor = True
        '
        'Backup_OnStartup_cb
        '
        Me.Backup_OnStartup_cb.AutoSize = True
        Me.Backup_OnStartup_cb.Checked = My.MySettings.Default.BackupOnStartup
        Me.Backup_OnStartup_cb.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "BackupOnStartup", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Backup_OnStartup_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Backup_OnStartup_cb.Location = New System.Drawing.Point(20, 176)
        Me.Backup_OnStartup_cb.Name = "Backup_OnStartup_cb"
        Me.Backup_OnStartup_cb.Size = New System.Drawing.Size(142, 21)
        Me.Backup_OnStartup_cb.TabIndex = 15
        Me.Backup_OnStartup_cb.Tag = "<Backup on startup>"
        Me.Backup_OnStartup_cb.Text = "Backup on startup"
        Me.Backup_OnStartup_cb.UseVisualStyleBackColor = True
        '
        'f_AutoBackupSettings
        '
        Me.AcceptButton = Me.Save_btn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_btn
        Me.ClientSize = New System.Drawing.Size(776, 329)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.SelectXmlTarget_btn)
        Me.Controls.Add(Me.BU_xml_LocationTextBox)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.AutoSaveMinutes_nud)
        Me.Controls.Add(Me.AutoSaveMinutes_cb)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.SelectTarget_btn)
        Me.Controls.Add(Me.BULocationTextBox)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Controls.Add(Me.Save_btn)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MaxDailySaveItems_nud)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MaxSaveItems_nud)
        Me.Controls.Add(Me.Backup_OnExit_cb)
        Me.Controls.Add(Me.Backup_OnStartup_cb)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "f_AutoBackupSettings"
        Me.ShowInTaskbar = False
        Me.Tag = "<Auto Backup Settings>"
        Me.Text = "Auto Backup Settings"
        CType(Me.MaxSaveItems_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxDailySaveItems_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoSaveMinutes_nud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Backup_OnStartup_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Backup_OnExit_cb As System.Windows.Forms.CheckBox
    Friend WithEvents MaxSaveItems_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MaxDailySaveItems_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Save_btn As System.Windows.Forms.Button
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents SelectTarget_btn As System.Windows.Forms.Button
    Friend WithEvents BULocationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents AutoSaveMinutes_cb As System.Windows.Forms.CheckBox
    Friend WithEvents AutoSaveMinutes_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SelectXmlTarget_btn As System.Windows.Forms.Button
    Friend WithEvents BU_xml_LocationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog2 As System.Windows.Forms.FolderBrowserDialog
End Class
