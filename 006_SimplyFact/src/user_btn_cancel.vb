' Button that doubles its width and height on mouse enter and halves them on leave; doubled sizes
' are even, so 40 by 25 returns exactly to 40 by 25.
Imports System.Windows.Forms


Public Class user_btn_cancel
    Inherits Button

    Private Sub XB_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Me.Size = New Size(Me.Width * 2, Me.Height * 2)

    End Sub
    Private Sub XB_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        Me.Size = New Size(Me.Width / 2, Me.Height / 2)

    End Sub

End Class
