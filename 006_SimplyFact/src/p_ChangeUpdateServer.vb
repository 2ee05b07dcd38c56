' Shows and changes the update download address, kept as the DownloadUrl value in a per-user
' registry key. Loading reads the stored value into the current-server box. OK writes the
' new-server box back to the same key, while Cancel or an empty entry closes without writing. The
' constructor must fetch the shared language files before LoadCaptions runs, because captions and
' error texts are translated through them.
Imports Microsoft.Win32

Public Class p_ChangeUpdateServer
    Private mMessages As languageFile
    Private mLang As languageFile

    Sub New()

        ' Both fields are set before InitializeComponent, so mLang is ready for LoadCaptions at
        ' the end.
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' Dit deel op aanroep vereist voor de Windows Form Designer.
        InitializeComponent()

        ' Voeg initialisatie-instructies toe na de aanroep van InitializeComponent()
        mLang.LoadCaptions(Me)
    End Sub


    Private Sub p_ChangeUpdateServer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim regKey As RegistryKey
        Dim currentDownloadCodeBase As String

        Try

            ' fill current server:
            regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)
            ' When the value is absent, GetValue returns the empty default. When the key itself is
            ' missing, OpenSubKey returns Nothing and this call throws, which lands in the Catch
            ' and leaves the box empty.
            currentDownloadCodeBase = CStr(regKey.GetValue("DownloadUrl", ""))
            regKey.Close()

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while checking update location registry value>"))
            currentDownloadCodeBase = ""
        End Try

        Me.CurrentServer_tb.Text = currentDownloadCodeBase

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim regKey As RegistryKey
        Dim newServerUrl As String = NewServer_tb.Text

        ' An empty box leaves the stored address as it is.
        If newServerUrl.Length = 0 Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
            Return
        End If

        ' The stored address always ends in "/".
        If Not newServerUrl.EndsWith("/") Then newServerUrl += "/"

        Try
            regKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Bumper.be\SimplyFact")
            regKey.SetValue("DownloadUrl", newServerUrl)
            regKey.Close()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while setting the update location registration key>"))
            MessageBox.Show(mMessages.translateEntry("<Error while setting the update location registration key>"), mMessages.translateEntry("<Error>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
