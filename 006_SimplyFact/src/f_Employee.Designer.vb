<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_Employee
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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_Firstname = New System.Windows.Forms.Label
        Me.in_Firstname = New System.Windows.Forms.TextBox
        Me.lbl_Lastname = New System.Windows.Forms.Label
        Me.in_Lastname = New System.Windows.Forms.TextBox
        Me.lbl_EmployeeNr = New System.Windows.Forms.Label
        Me.in_EmployeeNr = New System.Windows.Forms.TextBox
        Me.Save_Btn = New System.Windows.Forms.Button
        Me.Change_Button = New System.Windows.Forms.Button
        Me.Cancel_Btn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<Employee>"
        Me.Label1.Text = "Employee"
        '
        'lbl_Firstname
        '
        Me.lbl_Firstname.AutoSize = True
        Me.lbl_Firstname.Location = New System.Drawing.Point(12, 50)
        Me.lbl_Firstname.Name = "lbl_Firstname"
        Me.lbl_Firstname.Size = New System.Drawing.Size(100, 17)
        Me.lbl_Firstname.TabIndex = 1
        Me.lbl_Firstname.Tag = "<Firstname>"
        Me.lbl_Firstname.Text = "Firstname"
        '
        'in_Firstname
        '
        Me.in_Firstname.MaxLength = 50
        Me.in_Firstname.Location = New System.Drawing.Point(130, 47)
        Me.in_Firstname.Name = "in_Firstname"
        Me.in_Firstname.Size = New System.Drawing.Size(250, 20)
        Me.in_Firstname.TabIndex = 2
        Me.in_Firstname.Tag = "<ignore>"
        '
        'lbl_Lastname
        '
        Me.lbl_Lastname.AutoSize = True
        Me.lbl_Lastname.Location = New System.Drawing.Point(12, 80)
        Me.lbl_Lastname.Name = "lbl_Lastname"
        Me.lbl_Lastname.Size = New System.Drawing.Size(100, 17)
        Me.lbl_Lastname.TabIndex = 3
        Me.lbl_Lastname.Tag = "<Lastname>"
        Me.lbl_Lastname.Text = "Lastname"
        '
        'in_Lastname
        '
        Me.in_Lastname.MaxLength = 50
        Me.in_Lastname.Location = New System.Drawing.Point(130, 77)
        Me.in_Lastname.Name = "in_Lastname"
        Me.in_Lastname.Size = New System.Drawing.Size(250, 20)
        Me.in_Lastname.TabIndex = 4
        Me.in_Lastname.Tag = "<ignore>"
        '
        'lbl_EmployeeNr
        '
        Me.lbl_EmployeeNr.AutoSize = True
        Me.lbl_EmployeeNr.Location = New System.Drawing.Point(12, 110)
        Me.lbl_EmployeeNr.Name = "lbl_EmployeeNr"
        Me.lbl_EmployeeNr.Size = New System.Drawing.Size(100, 17)
        Me.lbl_EmployeeNr.TabIndex = 5
        Me.lbl_EmployeeNr.Tag = "<Employee number>"
        Me.lbl_EmployeeNr.Text = "Employee number"
        '
        'in_EmployeeNr
        '
        Me.in_EmployeeNr.MaxLength = 50
        Me.in_EmployeeNr.Location = New System.Drawing.Point(130, 107)
        Me.in_EmployeeNr.Name = "in_EmployeeNr"
        Me.in_EmployeeNr.Size = New System.Drawing.Size(250, 20)
        Me.in_EmployeeNr.TabIndex = 6
        Me.in_EmployeeNr.Tag = "<ignore>"
        '
        'Save_Btn
        '
        Me.Save_Btn.Location = New System.Drawing.Point(12, 145)
        Me.Save_Btn.Name = "Save_Btn"
        Me.Save_Btn.Size = New System.Drawing.Size(120, 28)
        Me.Save_Btn.TabIndex = 7
        Me.Save_Btn.Tag = "<Save>"
        Me.Save_Btn.Text = "Save"
        Me.Save_Btn.UseVisualStyleBackColor = True
        '
        'Change_Button
        '
        Me.Change_Button.Visible = False
        Me.Change_Button.Location = New System.Drawing.Point(12, 145)
        Me.Change_Button.Name = "Change_Button"
        Me.Change_Button.Size = New System.Drawing.Size(120, 28)
        Me.Change_Button.TabIndex = 8
        Me.Change_Button.Tag = "<Change>"
        Me.Change_Button.Text = "Change"
        Me.Change_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Btn
        '
        Me.Cancel_Btn.Location = New System.Drawing.Point(260, 145)
        Me.Cancel_Btn.Name = "Cancel_Btn"
        Me.Cancel_Btn.Size = New System.Drawing.Size(120, 28)
        Me.Cancel_Btn.TabIndex = 9
        Me.Cancel_Btn.Tag = "<Cancel>"
        Me.Cancel_Btn.Text = "Cancel"
        Me.Cancel_Btn.UseVisualStyleBackColor = True
        '
        'f_Employee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 190)
        Me.Name = "f_Employee"
        Me.Tag = "<Employee>"
        Me.Text = "Employee"
        Me.Controls.Add(Me.Cancel_Btn)
        Me.Controls.Add(Me.Change_Button)
        Me.Controls.Add(Me.Save_Btn)
        Me.Controls.Add(Me.in_EmployeeNr)
        Me.Controls.Add(Me.lbl_EmployeeNr)
        Me.Controls.Add(Me.in_Lastname)
        Me.Controls.Add(Me.lbl_Lastname)
        Me.Controls.Add(Me.in_Firstname)
        Me.Controls.Add(Me.lbl_Firstname)
        Me.Controls.Add(Me.Label1)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Firstname As System.Windows.Forms.Label
    Friend WithEvents in_Firstname As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Lastname As System.Windows.Forms.Label
    Friend WithEvents in_Lastname As System.Windows.Forms.TextBox
    Friend WithEvents lbl_EmployeeNr As System.Windows.Forms.Label
    Friend WithEvents in_EmployeeNr As System.Windows.Forms.TextBox
    Friend WithEvents Save_Btn As System.Windows.Forms.Button
    Friend WithEvents Change_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Btn As System.Windows.Forms.Button
End Class
