<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_StockHistory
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
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TotalTB = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.export_csv_btn = New System.Windows.Forms.Button()
        Me.export_xls_btn = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(13, 13)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(296, 20)
        Me.DateTimePicker1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(329, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(182, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Tag = "<Check>"
        Me.Button1.Text = "Check"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(13, 54)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(759, 426)
        Me.DataGridView1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 524)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Tag = "<Total amount:>"
        Me.Label1.Text = "Total amount:"
        '
        'TotalTB
        '
        Me.TotalTB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalTB.Location = New System.Drawing.Point(101, 521)
        Me.TotalTB.Name = "TotalTB"
        Me.TotalTB.ReadOnly = True
        Me.TotalTB.Size = New System.Drawing.Size(113, 20)
        Me.TotalTB.TabIndex = 4
        Me.TotalTB.Tag = "<ignore>"
        Me.TotalTB.Text = "0"
        Me.TotalTB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(260, 492)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(512, 24)
        Me.Label2.TabIndex = 5
        Me.Label2.Tag = "<MANUAL AND NON-STOCK ITEMS ARE NOT INCLUDED !>"
        Me.Label2.Text = "MANUAL AND NON-STOCK ITEMS ARE NOT INCLUDED !"
        '
        'export_csv_btn
        '
        Me.export_csv_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.export_csv_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.export_csv_btn.Image = Global.SimplyFact.My.Resources.Resources._0166
        Me.export_csv_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.export_csv_btn.Location = New System.Drawing.Point(328, 524)
        Me.export_csv_btn.Name = "export_csv_btn"
        Me.export_csv_btn.Size = New System.Drawing.Size(219, 31)
        Me.export_csv_btn.TabIndex = 169
        Me.export_csv_btn.Tag = "<Export to csv>"
        Me.export_csv_btn.Text = "Export to csv"
        Me.export_csv_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.export_csv_btn.UseVisualStyleBackColor = True
        '
        'export_xls_btn
        '
        Me.export_xls_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.export_xls_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.export_xls_btn.Image = Global.SimplyFact.My.Resources.Resources._0173
        Me.export_xls_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.export_xls_btn.Location = New System.Drawing.Point(553, 524)
        Me.export_xls_btn.Name = "export_xls_btn"
        Me.export_xls_btn.Size = New System.Drawing.Size(219, 31)
        Me.export_xls_btn.TabIndex = 168
        Me.export_xls_btn.Tag = "<Export to xls>"
        Me.export_xls_btn.Text = "Export to xls"
        Me.export_xls_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.export_xls_btn.UseVisualStyleBackColor = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "xls"
        Me.SaveFileDialog1.Filter = "Microsoft Excel Workbook (*.xls)|*.xls"
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.DefaultExt = "csv"
        Me.SaveFileDialog2.Filter = "Comma Seperated Values (*.csv)|*.csv"
        '
        'f_StockHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.export_csv_btn)
        Me.Controls.Add(Me.export_xls_btn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TotalTB)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Name = "f_StockHistory"
        Me.Tag = "<View in stock on date>"
        Me.Text = "f_StockHistory"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TotalTB As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents export_csv_btn As System.Windows.Forms.Button
    Friend WithEvents export_xls_btn As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
End Class
