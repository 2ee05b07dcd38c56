Imports Microsoft.Win32
''' <summary>
''' Writes a chosen start date and a matching check hash into the current user's registry key, then
''' reports the stored date.
''' </summary>
Public Class f_Admin_Startdatefix

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The picker's time is dropped and 11:59:59 is appended; CDate parses the text in the
        ' current culture.
        Dim datetoset = CDate(Format(start_dtp.Value, "d/MM/yyyy") & " 11:59:59")
        Dim startdatemd5 = cEncrypt.GenerateRegisterMD5Hash(datetoset.ToString)
        Try

            Dim key As RegistryKey
            key = Registry.CurrentUser.CreateSubKey("SOFTWARE\Bumper.be\SimplyFact")
            key.SetValue("startdate", datetoset.ToString)
            ' The stored check hashes the date's hash again, so it differs from startdatemd5.
            key.SetValue("startdatecheck", cEncrypt.GenerateRegisterMD5Hash(startdatemd5))
            key.Close()
        Catch ex As Exception
            MessageBox.Show("Error writing new values to registry")
        End Try
        ' Shown even when the registry write failed.
        MessageBox.Show("Startdate has been patched: " & datetoset.ToString & " has become " & startdatemd5)
    End Sub
End Class
