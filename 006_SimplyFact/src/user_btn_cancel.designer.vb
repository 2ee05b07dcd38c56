<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class user_btn_cancel
    Inherits System.Windows.Forms.Button

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ' REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    ' Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    ' Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'user_btn_cancel
        '
        Me.BackgroundImage = My.Resources.Resources.custom_btn_close
        Me.Name = "user_btn_cancel"
        Me.Size = New System.Drawing.Size(18, 18)
        Me.ResumeLayout(False)
    End Sub
End Class
