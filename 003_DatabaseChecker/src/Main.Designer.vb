<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overschrijft de Dispose-methode om de componentlijst op te schonen.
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

    'Vereist voor de Windows Form-ontwerper
    Private components As System.ComponentModel.IContainer

    'OPMERKING: De volgende procedure is vereist voor de Windows Form-ontwerper
    'Kan worden gewijzigd met de Windows Form-ontwerper.  
    'Wijzig deze niet met de code-editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TestConnection_btn = New System.Windows.Forms.Button
        Me.CheckIllegalReferences = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TestConnection_btn
        '
        Me.TestConnection_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestConnection_btn.Location = New System.Drawing.Point(31, 28)
        Me.TestConnection_btn.Name = "TestConnection_btn"
        Me.TestConnection_btn.Size = New System.Drawing.Size(450, 25)
        Me.TestConnection_btn.TabIndex = 0
        Me.TestConnection_btn.Text = "Test connection to database"
        Me.TestConnection_btn.UseVisualStyleBackColor = True
        '
        'CheckIllegalReferences
        '
        Me.CheckIllegalReferences.Enabled = False
        Me.CheckIllegalReferences.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckIllegalReferences.Location = New System.Drawing.Point(31, 59)
        Me.CheckIllegalReferences.Name = "CheckIllegalReferences"
        Me.CheckIllegalReferences.Size = New System.Drawing.Size(450, 25)
        Me.CheckIllegalReferences.TabIndex = 1
        Me.CheckIllegalReferences.Text = "Check for illegal references"
        Me.CheckIllegalReferences.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 389)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(520, 22)
        Me.StatusStrip1.TabIndex = 168
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        Me.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ToolStripProgressBar1.Tag = "<ignore>"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel1.Tag = "<Status...>"
        Me.ToolStripStatusLabel1.Text = "Status..."
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 411)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.CheckIllegalReferences)
        Me.Controls.Add(Me.TestConnection_btn)
        Me.Name = "Main"
        Me.Text = "Check database"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TestConnection_btn As System.Windows.Forms.Button
    Friend WithEvents CheckIllegalReferences As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
End Class
