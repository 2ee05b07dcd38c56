' Button that grows by 4% when the mouse enters and divides back when it leaves; sizes round to
' whole pixels, for example 100 to 104 and back to 100.
Imports System.Windows.Forms

Public Class user_btn1
    Inherits Button

    Private Sub XB_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Me.Size = New Size(Me.Width * 1.04, Me.Height * 1.04)

    End Sub
    Private Sub XB_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        Me.Size = New Size(Me.Width / 1.04, Me.Height / 1.04)

    End Sub

End Class
