<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.lbl_Speed = New System.Windows.Forms.Label
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_FileSize = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbl_avgSpeed = New System.Windows.Forms.Label
        Me.bg_unzipper = New System.ComponentModel.BackgroundWorker
        Me.lbl_statustext = New System.Windows.Forms.Label
        Me.bg_copynewfiles = New System.ComponentModel.BackgroundWorker
        Me.SuspendLayout()
        '
        'lbl_Speed
        '
        Me.lbl_Speed.AutoSize = True
        Me.lbl_Speed.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Speed.Location = New System.Drawing.Point(118, 202)
        Me.lbl_Speed.Name = "lbl_Speed"
        Me.lbl_Speed.Size = New System.Drawing.Size(13, 13)
        Me.lbl_Speed.TabIndex = 1
        Me.lbl_Speed.Text = "0"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(32, 131)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(217, 23)
        Me.ProgressBar1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(73, 202)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Speed:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(70, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Filesize:"
        '
        'lbl_FileSize
        '
        Me.lbl_FileSize.AutoSize = True
        Me.lbl_FileSize.BackColor = System.Drawing.Color.Transparent
        Me.lbl_FileSize.Location = New System.Drawing.Point(118, 185)
        Me.lbl_FileSize.Name = "lbl_FileSize"
        Me.lbl_FileSize.Size = New System.Drawing.Size(13, 13)
        Me.lbl_FileSize.TabIndex = 4
        Me.lbl_FileSize.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(174, 202)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Mbps"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(176, 185)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "kB"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(174, 220)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Mbps"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(32, 220)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Average speed:"
        '
        'lbl_avgSpeed
        '
        Me.lbl_avgSpeed.AutoSize = True
        Me.lbl_avgSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lbl_avgSpeed.Location = New System.Drawing.Point(118, 220)
        Me.lbl_avgSpeed.Name = "lbl_avgSpeed"
        Me.lbl_avgSpeed.Size = New System.Drawing.Size(13, 13)
        Me.lbl_avgSpeed.TabIndex = 8
        Me.lbl_avgSpeed.Text = "0"
        '
        'bg_unzipper
        '
        Me.bg_unzipper.WorkerReportsProgress = True
        Me.bg_unzipper.WorkerSupportsCancellation = True
        '
        'lbl_statustext
        '
        Me.lbl_statustext.BackColor = System.Drawing.Color.Transparent
        Me.lbl_statustext.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_statustext.ForeColor = System.Drawing.Color.White
        Me.lbl_statustext.Location = New System.Drawing.Point(12, 24)
        Me.lbl_statustext.Name = "lbl_statustext"
        Me.lbl_statustext.Size = New System.Drawing.Size(260, 62)
        Me.lbl_statustext.TabIndex = 11
        Me.lbl_statustext.Text = "Status"
        Me.lbl_statustext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bg_copynewfiles
        '
        Me.bg_copynewfiles.WorkerReportsProgress = True
        Me.bg_copynewfiles.WorkerSupportsCancellation = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.mainbtn_bg_6_rev
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.lbl_statustext)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl_avgSpeed)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_FileSize)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lbl_Speed)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Form1"
        Me.Text = "SimplyFact Updater"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Speed As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_FileSize As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_avgSpeed As System.Windows.Forms.Label
    Friend WithEvents bg_unzipper As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_statustext As System.Windows.Forms.Label
    Friend WithEvents bg_copynewfiles As System.ComponentModel.BackgroundWorker

End Class
