<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_Reminder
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
        Me.InvoiceRemindersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.InvoiceRemindersTableAdapter
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.InvoiceNr_tb = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Customer_tb = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.InvoiceDate_tb = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ExpirationDate_tb = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ToPay_tb = New System.Windows.Forms.TextBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.myDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mySurcharge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ReminderDate_dtp = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.Surcharge_nud = New System.Windows.Forms.NumericUpDown
        Me.Save_btn = New System.Windows.Forms.Button
        Me.Cancel_btn = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Surcharge_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InvoiceRemindersTableAdapter
        '
        Me.InvoiceRemindersTableAdapter.ClearBeforeFill = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.InvoiceNr_tb)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Customer_tb)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.InvoiceDate_tb)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ExpirationDate_tb)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ToPay_tb)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 162)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Invoice>"
        Me.GroupBox1.Text = "Invoice"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<Invoice nr>"
        Me.Label1.Text = "Invoice nr"
        '
        'InvoiceNr_tb
        '
        Me.InvoiceNr_tb.Location = New System.Drawing.Point(130, 21)
        Me.InvoiceNr_tb.Name = "InvoiceNr_tb"
        Me.InvoiceNr_tb.ReadOnly = True
        Me.InvoiceNr_tb.Size = New System.Drawing.Size(220, 20)
        Me.InvoiceNr_tb.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Tag = "<Customer>"
        Me.Label2.Text = "Customer"
        '
        'Customer_tb
        '
        Me.Customer_tb.Location = New System.Drawing.Point(130, 48)
        Me.Customer_tb.Name = "Customer_tb"
        Me.Customer_tb.ReadOnly = True
        Me.Customer_tb.Size = New System.Drawing.Size(220, 20)
        Me.Customer_tb.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Tag = "<Date>"
        Me.Label3.Text = "Date"
        '
        'InvoiceDate_tb
        '
        Me.InvoiceDate_tb.Location = New System.Drawing.Point(130, 75)
        Me.InvoiceDate_tb.Name = "InvoiceDate_tb"
        Me.InvoiceDate_tb.ReadOnly = True
        Me.InvoiceDate_tb.Size = New System.Drawing.Size(220, 20)
        Me.InvoiceDate_tb.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Tag = "<Expiration date>"
        Me.Label4.Text = "Expiration date"
        '
        'ExpirationDate_tb
        '
        Me.ExpirationDate_tb.Location = New System.Drawing.Point(130, 102)
        Me.ExpirationDate_tb.Name = "ExpirationDate_tb"
        Me.ExpirationDate_tb.ReadOnly = True
        Me.ExpirationDate_tb.Size = New System.Drawing.Size(220, 20)
        Me.ExpirationDate_tb.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Tag = "<To pay>"
        Me.Label5.Text = "To pay"
        '
        'ToPay_tb
        '
        Me.ToPay_tb.Location = New System.Drawing.Point(130, 129)
        Me.ToPay_tb.Name = "ToPay_tb"
        Me.ToPay_tb.ReadOnly = True
        Me.ToPay_tb.Size = New System.Drawing.Size(220, 20)
        Me.ToPay_tb.TabIndex = 9
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.myDate, Me.mySurcharge})
        Me.DataGridView1.Location = New System.Drawing.Point(384, 18)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(250, 156)
        Me.DataGridView1.TabIndex = 1
        '
        'myDate
        '
        Me.myDate.DataPropertyName = "myDate"
        Me.myDate.HeaderText = "Reminder"
        Me.myDate.Name = "myDate"
        Me.myDate.ReadOnly = True
        '
        'mySurcharge
        '
        Me.mySurcharge.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.mySurcharge.DataPropertyName = "mySurcharge"
        Me.mySurcharge.HeaderText = "Surcharge"
        Me.mySurcharge.Name = "mySurcharge"
        Me.mySurcharge.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.ReminderDate_dtp)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Surcharge_nud)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 182)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(360, 82)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<New reminder>"
        Me.GroupBox2.Text = "New reminder"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Tag = "<Date>"
        Me.Label6.Text = "Date"
        '
        'ReminderDate_dtp
        '
        Me.ReminderDate_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.ReminderDate_dtp.Location = New System.Drawing.Point(130, 21)
        Me.ReminderDate_dtp.Name = "ReminderDate_dtp"
        Me.ReminderDate_dtp.Size = New System.Drawing.Size(220, 20)
        Me.ReminderDate_dtp.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Tag = "<Surcharge>"
        Me.Label7.Text = "Surcharge"
        '
        'Surcharge_nud
        '
        Me.Surcharge_nud.DecimalPlaces = 2
        Me.Surcharge_nud.Location = New System.Drawing.Point(130, 49)
        Me.Surcharge_nud.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.Surcharge_nud.Name = "Surcharge_nud"
        Me.Surcharge_nud.Size = New System.Drawing.Size(220, 20)
        Me.Surcharge_nud.TabIndex = 3
        '
        'Save_btn
        '
        Me.Save_btn.Location = New System.Drawing.Point(384, 232)
        Me.Save_btn.Name = "Save_btn"
        Me.Save_btn.Size = New System.Drawing.Size(150, 32)
        Me.Save_btn.TabIndex = 3
        Me.Save_btn.Tag = "<Create reminder>"
        Me.Save_btn.Text = "Create reminder"
        Me.Save_btn.UseVisualStyleBackColor = True
        '
        'Cancel_btn
        '
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Location = New System.Drawing.Point(540, 232)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(94, 32)
        Me.Cancel_btn.TabIndex = 4
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'f_Reminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_btn
        Me.ClientSize = New System.Drawing.Size(646, 276)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Save_btn)
        Me.Controls.Add(Me.Cancel_btn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "f_Reminder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<Reminder>"
        Me.Text = "Reminder"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Surcharge_nud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InvoiceRemindersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.InvoiceRemindersTableAdapter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents InvoiceNr_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Customer_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents InvoiceDate_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ExpirationDate_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToPay_tb As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents myDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mySurcharge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ReminderDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Surcharge_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Save_btn As System.Windows.Forms.Button
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
End Class
