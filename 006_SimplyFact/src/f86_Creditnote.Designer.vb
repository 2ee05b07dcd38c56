<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f86_Creditnote
    Inherits f_Creditnote

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'f86_Creditnote
        '
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(780, 560)
        Me.Name = "f86_Creditnote"
        Me.ResumeLayout(False)

    End Sub
End Class
