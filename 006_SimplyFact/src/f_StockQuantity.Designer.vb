<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_StockQuantity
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
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog
        Me.Button1 = New System.Windows.Forms.Button
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.export_xls_btn = New System.Windows.Forms.Button
        Me.export_csv_btn = New System.Windows.Forms.Button
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "xls"
        Me.SaveFileDialog1.Filter = "Microsoft Excel Workbook (*.xls)|*.xls"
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
        Me.DataGridView1.Location = New System.Drawing.Point(13, 75)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(759, 402)
        Me.DataGridView1.TabIndex = 172
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.DefaultExt = "csv"
        Me.SaveFileDialog2.Filter = "Comma Seperated Values (*.csv)|*.csv"
        '
        'Button1
        '
        Me.Button1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(464, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(308, 46)
        Me.Button1.TabIndex = 171
        Me.Button1.Tag = "<Check>"
        Me.Button1.Text = "Check"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(148, 12)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(296, 20)
        Me.DateTimePicker1.TabIndex = 170
        '
        'export_xls_btn
        '
        Me.export_xls_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.export_xls_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.export_xls_btn.Image = Global.SimplyFact.My.Resources.Resources._0173
        Me.export_xls_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.export_xls_btn.Location = New System.Drawing.Point(553, 521)
        Me.export_xls_btn.Name = "export_xls_btn"
        Me.export_xls_btn.Size = New System.Drawing.Size(219, 31)
        Me.export_xls_btn.TabIndex = 176
        Me.export_xls_btn.Tag = "<Export to xls>"
        Me.export_xls_btn.Text = "Export to xls"
        Me.export_xls_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.export_xls_btn.UseVisualStyleBackColor = True
        '
        'export_csv_btn
        '
        Me.export_csv_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.export_csv_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.export_csv_btn.Image = Global.SimplyFact.My.Resources.Resources._0166
        Me.export_csv_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.export_csv_btn.Location = New System.Drawing.Point(328, 521)
        Me.export_csv_btn.Name = "export_csv_btn"
        Me.export_csv_btn.Size = New System.Drawing.Size(219, 31)
        Me.export_csv_btn.TabIndex = 177
        Me.export_csv_btn.Tag = "<Export to csv>"
        Me.export_csv_btn.Text = "Export to csv"
        Me.export_csv_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.export_csv_btn.UseVisualStyleBackColor = True
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Location = New System.Drawing.Point(148, 38)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(296, 20)
        Me.DateTimePicker2.TabIndex = 178
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 179
        Me.Label2.Tag = "<Start date>"
        Me.Label2.Text = "Start date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 180
        Me.Label3.Tag = "<End date>"
        Me.Label3.Text = "End date"
        '
        'f_StockQuantity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.export_xls_btn)
        Me.Controls.Add(Me.export_csv_btn)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Name = "f_StockQuantity"
        Me.Tag = "<Stock quantity in time>"
        Me.Text = "f_StockQuantity"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents export_xls_btn As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents export_csv_btn As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
