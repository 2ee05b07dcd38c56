''' <summary>
''' Admin form whose load handler runs no code.
''' </summary>
Public Class f_Admin

    Private Sub f_Admin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
