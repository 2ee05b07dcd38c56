''' <summary>
''' Lets the user view and change the date of the last subscription check, kept in My.Settings. Load
''' raises any stored date earlier than 1 January 1970 to that floor, shows it and remembers it. OK
''' saves the picked date without its time only when it differs from the remembered one. Cancel
''' keeps everything except that floor.
''' </summary>
Public Class p_LastCheckDate
    Private m_myOrigDate As Date

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If m_myOrigDate <> LastCheckDate_dtp.Value.Date Then
            My.Settings.lastSubscriptionCheck = LastCheckDate_dtp.Value.Date
        End If


        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub p_LastCheckDate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.lastSubscriptionCheck <= New Date(1970, 1, 1) Then My.Settings.lastSubscriptionCheck = New Date(1970, 1, 1)
        LastCheckDate_dtp.Value = My.Settings.lastSubscriptionCheck
        m_myOrigDate = My.Settings.lastSubscriptionCheck
    End Sub
End Class
