<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class p_PrintOrder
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DocTypeLabel = New System.Windows.Forms.Label()
        Me.PrintColumns_cb = New System.Windows.Forms.ComboBox()
        Me.SortOrder_cb = New System.Windows.Forms.ComboBox()
        Me.AddOrderButton = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.UpButton = New System.Windows.Forms.Button()
        Me.DownButton = New System.Windows.Forms.Button()
        Me.RemoveButton = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Tag = "<Change the printorder for>"
        Me.Label1.Text = "Change the printorder for"
        '
        'DocTypeLabel
        '
        Me.DocTypeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DocTypeLabel.AutoSize = True
        Me.DocTypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DocTypeLabel.Location = New System.Drawing.Point(319, 13)
        Me.DocTypeLabel.Name = "DocTypeLabel"
        Me.DocTypeLabel.Size = New System.Drawing.Size(89, 13)
        Me.DocTypeLabel.TabIndex = 2
        Me.DocTypeLabel.Tag = "<ignore>"
        Me.DocTypeLabel.Text = "DocTypeLabel"
        '
        'PrintColumns_cb
        '
        Me.PrintColumns_cb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintColumns_cb.FormattingEnabled = True
        Me.PrintColumns_cb.Location = New System.Drawing.Point(13, 47)
        Me.PrintColumns_cb.Name = "PrintColumns_cb"
        Me.PrintColumns_cb.Size = New System.Drawing.Size(248, 21)
        Me.PrintColumns_cb.TabIndex = 3
        Me.PrintColumns_cb.Tag = "<ignore>"
        '
        'SortOrder_cb
        '
        Me.SortOrder_cb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SortOrder_cb.FormattingEnabled = True
        Me.SortOrder_cb.Location = New System.Drawing.Point(267, 47)
        Me.SortOrder_cb.Name = "SortOrder_cb"
        Me.SortOrder_cb.Size = New System.Drawing.Size(138, 21)
        Me.SortOrder_cb.TabIndex = 4
        Me.SortOrder_cb.Tag = "<ignore>"
        '
        'AddOrderButton
        '
        Me.AddOrderButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddOrderButton.Location = New System.Drawing.Point(411, 45)
        Me.AddOrderButton.Name = "AddOrderButton"
        Me.AddOrderButton.Size = New System.Drawing.Size(85, 23)
        Me.AddOrderButton.TabIndex = 5
        Me.AddOrderButton.Tag = "<Add>"
        Me.AddOrderButton.Text = "Add"
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(15, 87)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(481, 56)
        Me.ListBox1.TabIndex = 6
        Me.ListBox1.Tag = "<ignore>"
        '
        'UpButton
        '
        Me.UpButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.UpButton.Location = New System.Drawing.Point(103, 193)
        Me.UpButton.Name = "UpButton"
        Me.UpButton.Size = New System.Drawing.Size(80, 23)
        Me.UpButton.TabIndex = 9
        Me.UpButton.Tag = "<Up>"
        Me.UpButton.Text = "Up"
        '
        'DownButton
        '
        Me.DownButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DownButton.Location = New System.Drawing.Point(191, 193)
        Me.DownButton.Name = "DownButton"
        Me.DownButton.Size = New System.Drawing.Size(81, 23)
        Me.DownButton.TabIndex = 8
        Me.DownButton.Tag = "<Down>"
        Me.DownButton.Text = "Down"
        '
        'RemoveButton
        '
        Me.RemoveButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RemoveButton.Location = New System.Drawing.Point(17, 193)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(80, 23)
        Me.RemoveButton.TabIndex = 7
        Me.RemoveButton.Tag = "<Remove>"
        Me.RemoveButton.Text = "Remove"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(356, 203)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 10
        Me.OK_Button.Tag = "<OK>"
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(429, 203)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 11
        Me.Cancel_Button.Tag = "<Cancel>"
        Me.Cancel_Button.Text = "Cancel"
        '
        'p_PrintOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(508, 237)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.UpButton)
        Me.Controls.Add(Me.DownButton)
        Me.Controls.Add(Me.RemoveButton)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.AddOrderButton)
        Me.Controls.Add(Me.SortOrder_cb)
        Me.Controls.Add(Me.PrintColumns_cb)
        Me.Controls.Add(Me.DocTypeLabel)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "p_PrintOrder"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "<Print order>"
        Me.Text = "Print order"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DocTypeLabel As System.Windows.Forms.Label
    Friend WithEvents PrintColumns_cb As System.Windows.Forms.ComboBox
    Friend WithEvents SortOrder_cb As System.Windows.Forms.ComboBox
    Friend WithEvents AddOrderButton As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents UpButton As System.Windows.Forms.Button
    Friend WithEvents DownButton As System.Windows.Forms.Button
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
