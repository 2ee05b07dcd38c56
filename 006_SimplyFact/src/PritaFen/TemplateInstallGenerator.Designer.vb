Imports SimplyFact
Namespace Global.PritaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TemplateInstallGenerator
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
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Continue_btn = New System.Windows.Forms.Button()
        Me.Cancel_btn = New System.Windows.Forms.Button()
        Me.BrowseTargetDir_btn = New System.Windows.Forms.Button()
        Me.TargetDir_tb = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.BrowseFolder_btn = New System.Windows.Forms.Button()
        Me.Folder_tb = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Type_combo = New System.Windows.Forms.ComboBox()
        Me.lbl_sector = New System.Windows.Forms.Label()
        Me.Remarks_tb = New System.Windows.Forms.TextBox()
        Me.lbl_Remarks = New System.Windows.Forms.Label()
        Me.IsReminder_cb = New System.Windows.Forms.CheckBox()
        Me.Name_tb = New System.Windows.Forms.TextBox()
        Me.lbl_Name = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Continue_btn
        '
        Me.Continue_btn.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Continue_btn.Image = My.Resources.Resources.Stuff_1
        Me.Continue_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Continue_btn.Location = New System.Drawing.Point(464, 311)
        Me.Continue_btn.Name = "Continue_btn"
        Me.Continue_btn.Size = New System.Drawing.Size(130, 42)
        Me.Continue_btn.TabIndex = 162
        Me.Continue_btn.Tag = "<Continue>"
        Me.Continue_btn.Text = "Continue"
        Me.Continue_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Continue_btn.UseVisualStyleBackColor = True
        '
        'Cancel_btn
        '
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Location = New System.Drawing.Point(19, 330)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(90, 23)
        Me.Cancel_btn.TabIndex = 161
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'BrowseTargetDir_btn
        '
        Me.BrowseTargetDir_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowseTargetDir_btn.Image = My.Resources.Resources.FolderYellow
        Me.BrowseTargetDir_btn.Location = New System.Drawing.Point(564, 264)
        Me.BrowseTargetDir_btn.Name = "BrowseTargetDir_btn"
        Me.BrowseTargetDir_btn.Size = New System.Drawing.Size(30, 30)
        Me.BrowseTargetDir_btn.TabIndex = 160
        Me.BrowseTargetDir_btn.Tag = "<ignore>"
        Me.BrowseTargetDir_btn.UseVisualStyleBackColor = True
        '
        'TargetDir_tb
        '
        Me.TargetDir_tb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TargetDir_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TargetDir_tb.Location = New System.Drawing.Point(159, 268)
        Me.TargetDir_tb.MaxLength = 50
        Me.TargetDir_tb.Name = "TargetDir_tb"
        Me.TargetDir_tb.Size = New System.Drawing.Size(399, 23)
        Me.TargetDir_tb.TabIndex = 159
        Me.TargetDir_tb.Tag = "<ignore>"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 271)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 17)
        Me.Label2.TabIndex = 158
        Me.Label2.Tag = "<Target file>"
        Me.Label2.Text = "Target file"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.BrowseFolder_btn)
        Me.GroupBox5.Controls.Add(Me.Folder_tb)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 206)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(590, 52)
        Me.GroupBox5.TabIndex = 157
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Tag = "<Template files>"
        Me.GroupBox5.Text = "Template files"
        '
        'BrowseFolder_btn
        '
        Me.BrowseFolder_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowseFolder_btn.Image = My.Resources.Resources.FolderYellow
        Me.BrowseFolder_btn.Location = New System.Drawing.Point(554, 12)
        Me.BrowseFolder_btn.Name = "BrowseFolder_btn"
        Me.BrowseFolder_btn.Size = New System.Drawing.Size(30, 30)
        Me.BrowseFolder_btn.TabIndex = 144
        Me.BrowseFolder_btn.Tag = "<ignore>"
        Me.BrowseFolder_btn.UseVisualStyleBackColor = True
        '
        'Folder_tb
        '
        Me.Folder_tb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Folder_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Folder_tb.Location = New System.Drawing.Point(149, 16)
        Me.Folder_tb.MaxLength = 50
        Me.Folder_tb.Name = "Folder_tb"
        Me.Folder_tb.Size = New System.Drawing.Size(399, 23)
        Me.Folder_tb.TabIndex = 143
        Me.Folder_tb.Tag = "<ignore>"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 17)
        Me.Label1.TabIndex = 142
        Me.Label1.Tag = "<Folder>"
        Me.Label1.Text = "Folder"
        '
        'Type_combo
        '
        Me.Type_combo.DisplayMember = "name"
        Me.Type_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Type_combo.FormattingEnabled = True
        Me.Type_combo.Items.AddRange(New Object() {"incoming", "outgoing", "offert", "order", "deliverynote", "creditnote", "workfiche"})
        Me.Type_combo.Location = New System.Drawing.Point(159, 152)
        Me.Type_combo.Name = "Type_combo"
        Me.Type_combo.Size = New System.Drawing.Size(441, 21)
        Me.Type_combo.TabIndex = 156
        Me.Type_combo.Tag = "<ignore>"
        Me.Type_combo.ValueMember = "id"
        '
        'lbl_sector
        '
        Me.lbl_sector.AutoSize = True
        Me.lbl_sector.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sector.Location = New System.Drawing.Point(13, 152)
        Me.lbl_sector.Name = "lbl_sector"
        Me.lbl_sector.Size = New System.Drawing.Size(40, 17)
        Me.lbl_sector.TabIndex = 155
        Me.lbl_sector.Tag = "<Type>"
        Me.lbl_sector.Text = "Type"
        '
        'Remarks_tb
        '
        Me.Remarks_tb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Remarks_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Remarks_tb.Location = New System.Drawing.Point(159, 47)
        Me.Remarks_tb.Multiline = True
        Me.Remarks_tb.Name = "Remarks_tb"
        Me.Remarks_tb.Size = New System.Drawing.Size(441, 99)
        Me.Remarks_tb.TabIndex = 154
        Me.Remarks_tb.Tag = "<ignore>"
        '
        'lbl_Remarks
        '
        Me.lbl_Remarks.AutoSize = True
        Me.lbl_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Remarks.Location = New System.Drawing.Point(13, 47)
        Me.lbl_Remarks.Name = "lbl_Remarks"
        Me.lbl_Remarks.Size = New System.Drawing.Size(64, 17)
        Me.lbl_Remarks.TabIndex = 153
        Me.lbl_Remarks.Tag = "<Remarks>"
        Me.lbl_Remarks.Text = "Remarks"
        '
        'IsReminder_cb
        '
        Me.IsReminder_cb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.IsReminder_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsReminder_cb.Location = New System.Drawing.Point(159, 179)
        Me.IsReminder_cb.Name = "IsReminder_cb"
        Me.IsReminder_cb.Size = New System.Drawing.Size(157, 21)
        Me.IsReminder_cb.TabIndex = 152
        Me.IsReminder_cb.Tag = "<Is reminder>"
        Me.IsReminder_cb.Text = "Is reminder"
        Me.IsReminder_cb.UseVisualStyleBackColor = True
        '
        'Name_tb
        '
        Me.Name_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name_tb.Location = New System.Drawing.Point(159, 18)
        Me.Name_tb.MaxLength = 50
        Me.Name_tb.Name = "Name_tb"
        Me.Name_tb.Size = New System.Drawing.Size(295, 23)
        Me.Name_tb.TabIndex = 151
        Me.Name_tb.Tag = "<ignore>"
        '
        'lbl_Name
        '
        Me.lbl_Name.AutoSize = True
        Me.lbl_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Name.Location = New System.Drawing.Point(13, 21)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(49, 17)
        Me.lbl_Name.TabIndex = 150
        Me.lbl_Name.Tag = "<Name>"
        Me.lbl_Name.Text = "Name"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "xml"
        Me.SaveFileDialog1.Filter = "XML Files|*.xml"
        '
        'TemplateInstallGenerator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(611, 371)
        Me.Controls.Add(Me.Continue_btn)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Controls.Add(Me.BrowseTargetDir_btn)
        Me.Controls.Add(Me.TargetDir_tb)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Type_combo)
        Me.Controls.Add(Me.lbl_sector)
        Me.Controls.Add(Me.Remarks_tb)
        Me.Controls.Add(Me.lbl_Remarks)
        Me.Controls.Add(Me.IsReminder_cb)
        Me.Controls.Add(Me.Name_tb)
        Me.Controls.Add(Me.lbl_Name)
        Me.Name = "TemplateInstallGenerator"
        Me.Text = "TemplateInstallGenerator"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Continue_btn As System.Windows.Forms.Button
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents BrowseTargetDir_btn As System.Windows.Forms.Button
    Friend WithEvents TargetDir_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents BrowseFolder_btn As System.Windows.Forms.Button
    Friend WithEvents Folder_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Type_combo As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_sector As System.Windows.Forms.Label
    Friend WithEvents Remarks_tb As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Remarks As System.Windows.Forms.Label
    Friend WithEvents IsReminder_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Name_tb As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
End Namespace
