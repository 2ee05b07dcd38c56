' Event handlers for the settings form's Icecat, SMS and accountant-barcode controls. Both folder
' buttons share FolderBrowserDialog1: they copy the chosen path into a text box and restore the
' process working directory afterwards. Checkbox handlers switch dependent inputs on or off. The
' Icecat language box is checked against a fixed code list when focus leaves it, with
' ErrorProvider1 marking a bad code. The SMS handlers keep a remaining-character count for the
' reminder text and show an account balance after a successful login.
#Region "Imports statements"
Imports System.Data.SqlClient
Imports System.Management
Imports SimplyFact.connections
Imports System.io
Imports SimplyFact.FunctionsClass
Imports SimplyTemplateInterface
Imports CarlosAg.ExcelXmlWriter
Imports System.Environment
Imports Microsoft.Office.Interop.Outlook
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
#End Region

Partial Public Class f_Settings
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Parameterless delegate signatures, one for each loader or settings routine named.
    ''' </summary>
    Public Delegate Sub loadAvailableLanguagesInvoke()
    Public Delegate Sub loadAvailableCurrenciesInvoke()
    Public Delegate Sub loadAvailableFontsInvoke()
    Public Delegate Sub loadAvailableYearTypesInvoke()
    Public Delegate Sub loadMailTemplatesInvoke()
    Public Delegate Sub loadAvailableTemplatesInvoke()
    Public Delegate Sub setMyCurrentSettingsInvoke()

#Region "Declarations"

    ''' <summary>
    ''' Hands whatever the clicked link's LinkData holds to the shell, which opens it with the
    ''' default handler; ToString throws if LinkData is Nothing.
    ''' </summary>
    Private Sub link_icecat_site_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_icecat_site.LinkClicked
        'Get a ProcessStartInfo class.
        Dim startInfo As New System.Diagnostics.ProcessStartInfo(e.Link.LinkData.ToString())
        System.Diagnostics.Process.Start(startInfo)
    End Sub

    Private Sub btn_prodImageLocations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_prodImageLocations.Click
        Dim myFBresult As DialogResult
        Dim oldpath As String

        ' The working directory is saved before the dialog opens and written back at the end, so
        ' relative paths used elsewhere resolve as they did before the dialog.
        oldpath = System.Environment.CurrentDirectory

        ' OK copies the selected path into the box; Cancel leaves the box unchanged; any other
        ' result shows the translated folder-selection error.
        myFBresult = FolderBrowserDialog1.ShowDialog()
        If myFBresult = Windows.Forms.DialogResult.OK Then
            ProductImagesLocation.Text = FolderBrowserDialog1.SelectedPath
        ElseIf myFBresult = Windows.Forms.DialogResult.Cancel Then

            FolderBrowserDialog1.Dispose()
        Else
            MessageBox.Show(mMessages.translateEntry("<Error during folder selection>"), mMessages.translateEntry("<Error during folder selection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


        ' Reached on every result, so the dialog is disposed after each click, and twice after
        ' Cancel.
        FolderBrowserDialog1.Dispose()

        System.Environment.CurrentDirectory = oldpath

    End Sub

    ''' <summary>
    ''' Same flow as the product image button, but the chosen folder goes into the Icecat product
    ''' sheet location box.
    ''' </summary>
    Private Sub btn_icecatprodsheetlocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_icecatprodsheetlocation.Click
        Dim myFBresult As DialogResult
        Dim oldpath As String

        oldpath = System.Environment.CurrentDirectory

        myFBresult = FolderBrowserDialog1.ShowDialog()
        If myFBresult = Windows.Forms.DialogResult.OK Then
            tb_icacatprodsheet_location.Text = FolderBrowserDialog1.SelectedPath
        ElseIf myFBresult = Windows.Forms.DialogResult.Cancel Then

            FolderBrowserDialog1.Dispose()
        Else
            MessageBox.Show(mMessages.translateEntry("<Error during folder selection>"), mMessages.translateEntry("<Error during folder selection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


        FolderBrowserDialog1.Dispose()

        System.Environment.CurrentDirectory = oldpath

    End Sub

    Private Sub cb_useicecatdescription_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_useicecatdescription.CheckedChanged
        combo_ic_proddescription.Enabled = cb_useicecatdescription.Checked
    End Sub

    Private Sub cb_showDisclaimer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_showDisclaimer.CheckedChanged
        tb_productDisclaimer.Enabled = cb_showDisclaimer.Checked
    End Sub

    Private Sub cb_IC_useIntLang_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_IC_useIntLang.CheckedChanged
        ' INT is three letters, so the limit is widened to 3 and the box is locked. Unchecking
        ' puts back the default NL and the two-letter limit, and lets the user type again.
        If cb_IC_useIntLang.Checked Then
            tb_icecatlanguage.MaxLength = 3
            tb_icecatlanguage.Text = "INT"
            tb_icecatlanguage.Enabled = False
        Else
            tb_icecatlanguage.Text = "NL"
            tb_icecatlanguage.MaxLength = 2
            tb_icecatlanguage.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to Leave, so the code is checked once when focus
    ''' leaves the box rather than on each keystroke.
    ''' </summary>
    Private Sub tb_icecatlanguage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_icecatlanguage.Leave
        checkValidIClanguageCode(tb_icecatlanguage.Text)
    End Sub

    ''' <summary>
    ''' The input is upper-cased before the lookup, so the match ignores case: "nl" passes and "xx"
    ''' fails. The Leave handler ignores the Boolean result.
    ''' </summary>
    Private Function checkValidIClanguageCode(ByVal whichLang As String) As Boolean
        Dim validlangs() As String = {"INT", _
                             "EN", _
                             "US", _
                             "NL", _
                             "FR", _
                             "DE", _
                             "IT", _
                             "ES", _
                             "DK", _
                             "RU", _
                             "PT", _
                             "ZH", _
                             "SE", _
                             "PL", _
                             "CZ", _
                             "HU", _
                             "FI", _
                             "NO", _
                             "TR", _
                             "BG", _
                             "KA", _
                             "RO", _
                             "SR", _
                             "JA", _
                             "UK", _
                             "CA", _
                             "HR"}

        If Array.IndexOf(validlangs, whichLang.ToUpper) = -1 Then
            ' Focus is pulled back into the box, so the user stays there with the error icon
            ' showing until the code is corrected.
            tb_icecatlanguage.Focus()
            ErrorProvider1.SetError(tb_icecatlanguage, mMessages.translateEntry("<Invalid language code>"))
            Return False
        Else
            ' Clear removes every error on ErrorProvider1, not only the one on this box.
            ErrorProvider1.Clear()
            Return True
        End If
    End Function

    ''' <summary>
    ''' The SMS settings group and the SMS text tabs are enabled or disabled together, following the
    ''' checkbox.
    ''' </summary>
    Private Sub cb_useSms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_useSms.CheckedChanged
        GroupBox_sms.Enabled = cb_useSms.Checked
        SMS_Text_Tabcontrol.Enabled = cb_useSms.Checked
    End Sub

    Private Sub tb_sms_invreminder_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_sms_invreminder.TextChanged
        ' Counts down from a 160-character budget: 35 typed characters show 125. Nothing here caps
        ' the length, so the count goes negative past 160.
        tb_sms_invreminder_max_left.Text = (160 - tb_sms_invreminder.TextLength).ToString
    End Sub

    Private Sub btn_SMS_Balance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SMS_Balance.Click
        Dim sms As New cSMS
        ' The balance is shown only when login returns True; a failed login shows nothing from
        ' this handler.
        If sms.login Then
            MessageBox.Show(sms.showBalance)
        End If
    End Sub

    Private Sub accountant_barcode_browse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles accountant_barcode_browse.Click
        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.accountant_barcode.Text = Me.OpenFileDialog1.FileName
        End If

        ' Runs even when the dialog is cancelled, so the preview is rebuilt from whatever path the
        ' box already holds.
        Me.loadBarcodePreview()
    End Sub
#End Region
End Class
