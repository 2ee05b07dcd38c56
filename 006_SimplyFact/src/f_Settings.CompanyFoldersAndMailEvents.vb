' Handles the events of the settings form's company, folder and mail sections. Checkboxes enable
' their dependent controls, browse buttons fill folder and file boxes, and TextChanged handlers
' keep a validity flag and background colour current for each company field. Save_Btn_Click reads
' those flags through checkAllEntries before calling saveMyCurrentSettings, then closes the form
' or offers a restart when m_needsRestart is True afterwards. Folder boxes are checked on
' Validating, with an offer to create a missing folder, while template and logo boxes open or
' preview the chosen files. FolderBrowserDialog1 serves all six document folder buttons and
' FolderBrowserDialog2 the e-mail log folder.
Imports System.IO
Imports System.ComponentModel
Imports System.Net.Mail
Imports System.Windows.Forms

Partial Public Class f_Settings
    Inherits System.Windows.Forms.Form

#Region "Event procedures"


    Private Sub UseFixedProfit_cb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UseFixedProfit_cb.CheckedChanged
        ' The percent box can only be edited while a fixed profit is in use; the checkbox state is
        ' copied directly, so the two always match after each toggle.
        FixedProfitPercent_nud.Enabled = UseFixedProfit_cb.Checked
    End Sub

    Private Sub cb_autocreate_bookyear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_autocreate_bookyear.CheckedChanged

    End Sub

    Private Sub order_display_signaturebox_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles order_display_signaturebox_cb.CheckedChanged
        ' Unchecking the signature box disables the text checkbox but leaves its Checked value as
        ' it was, so order_signature_text keeps whatever enabled state that inner checkbox last
        ' gave it.
        order_display_signaturetext_cb.Enabled = order_display_signaturebox_cb.Checked
    End Sub

    Private Sub order_display_signaturetext_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles order_display_signaturetext_cb.CheckedChanged
        order_signature_text.Enabled = order_display_signaturetext_cb.Checked
    End Sub

    Private Sub active_bankacc2_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles active_bankacc2_cb.CheckedChanged
        ' Accounts 2 to 5 each follow the same pattern: the activation checkbox enables that
        ' account's number box, IBAN box and bank combo together, so an inactive account cannot be
        ' half edited.
        Me.bankacc_nr2_tb.Enabled = Me.active_bankacc2_cb.Checked
        Me.bankacc_iban2_tb.Enabled = Me.active_bankacc2_cb.Checked
        Me.bankacc_bank2_combo.Enabled = Me.active_bankacc2_cb.Checked
    End Sub

    Private Sub active_bankacc3_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles active_bankacc3_cb.CheckedChanged
        Me.bankacc_nr3_tb.Enabled = Me.active_bankacc3_cb.Checked
        Me.bankacc_iban3_tb.Enabled = Me.active_bankacc3_cb.Checked
        Me.bankacc_bank3_combo.Enabled = Me.active_bankacc3_cb.Checked
    End Sub

    Private Sub active_bankacc4_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles active_bankacc4_cb.CheckedChanged
        Me.bankacc_nr4_tb.Enabled = Me.active_bankacc4_cb.Checked

        Me.bankacc_iban4_tb.Enabled = Me.active_bankacc4_cb.Checked

        Me.bankacc_bank4_combo.Enabled = Me.active_bankacc4_cb.Checked
    End Sub

    Private Sub active_bankacc5_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles active_bankacc5_cb.CheckedChanged
        Me.bankacc_nr5_tb.Enabled = Me.active_bankacc5_cb.Checked
        Me.bankacc_iban5_tb.Enabled = Me.active_bankacc5_cb.Checked
        Me.bankacc_bank5_combo.Enabled = Me.active_bankacc5_cb.Checked
    End Sub

    Private Sub BrowseSaveLocationInvoices_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseSaveLocationInvoices_button.Click
        ' The working directory is saved before the dialog and restored after it, so any change
        ' made while browsing does not affect relative paths used later by the application.
        Dim currentfolder As String = Environment.CurrentDirectory
        Select Case FolderBrowserDialog1.ShowDialog()
            Case System.Windows.Forms.DialogResult.OK
                ' Only an OK result writes the chosen path; Cancel leaves the previous text in
                ' place, and any other result shows the translated error message.
                in_loglocationInvoices.Text = FolderBrowserDialog1.SelectedPath
            Case System.Windows.Forms.DialogResult.Cancel
                FolderBrowserDialog1.Dispose()
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Error during folder selection>"), mMessages.translateEntry("<Error during folder selection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
        FolderBrowserDialog1.Dispose()
        Environment.CurrentDirectory = currentfolder
    End Sub

    Private Sub browse_saveloc_orders_btn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles browse_saveloc_orders_btn.Click
        Dim currentfolder As String = Environment.CurrentDirectory
        ' Same browse pattern as the invoice folder, writing into order_loglocation and reusing
        ' FolderBrowserDialog1.
        Select Case FolderBrowserDialog1.ShowDialog()
            Case System.Windows.Forms.DialogResult.OK
                order_loglocation.Text = FolderBrowserDialog1.SelectedPath
            Case System.Windows.Forms.DialogResult.Cancel
                FolderBrowserDialog1.Dispose()
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Error during folder selection>"), mMessages.translateEntry("<Error during folder selection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
        FolderBrowserDialog1.Dispose()
        Environment.CurrentDirectory = currentfolder
    End Sub

    Private Sub browse_saveloc_offerts_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browse_saveloc_offerts_btn.Click
        Dim currentfolder As String = Environment.CurrentDirectory
        ' Same browse pattern, writing the selected folder into offert_loglocation.
        Select Case FolderBrowserDialog1.ShowDialog()
            Case System.Windows.Forms.DialogResult.OK
                offert_loglocation.Text = FolderBrowserDialog1.SelectedPath
            Case System.Windows.Forms.DialogResult.Cancel
                FolderBrowserDialog1.Dispose()
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Error during folder selection>"), mMessages.translateEntry("<Error during folder selection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
        FolderBrowserDialog1.Dispose()
        Environment.CurrentDirectory = currentfolder
    End Sub

    Private Sub browse_saveloc_delnotes_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browse_saveloc_delnotes_btn.Click
        Dim currentfolder As String = Environment.CurrentDirectory
        ' Same browse pattern, writing the selected folder into delnote_loglocation.
        Select Case FolderBrowserDialog1.ShowDialog()
            Case System.Windows.Forms.DialogResult.OK
                delnote_loglocation.Text = FolderBrowserDialog1.SelectedPath
            Case System.Windows.Forms.DialogResult.Cancel
                FolderBrowserDialog1.Dispose()
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Error during folder selection>"), mMessages.translateEntry("<Error during folder selection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
        FolderBrowserDialog1.Dispose()
        Environment.CurrentDirectory = currentfolder
    End Sub

    Private Sub browse_saveloc_creditnotes_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browse_saveloc_creditnotes_btn.Click
        Dim currentfolder As String = Environment.CurrentDirectory
        ' Same browse pattern, writing the selected folder into creditnote_loglocation.
        Select Case FolderBrowserDialog1.ShowDialog()
            Case System.Windows.Forms.DialogResult.OK
                creditnote_loglocation.Text = FolderBrowserDialog1.SelectedPath
            Case System.Windows.Forms.DialogResult.Cancel
                FolderBrowserDialog1.Dispose()
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Error during folder selection>"), mMessages.translateEntry("<Error during folder selection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
        FolderBrowserDialog1.Dispose()
        Environment.CurrentDirectory = currentfolder
    End Sub

    Private Sub browse_saveloc_workfiches_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browse_saveloc_workfiches_btn.Click
        Dim currentfolder As String = Environment.CurrentDirectory
        ' Same browse pattern, writing the selected folder into workfiche_loglocation.
        Select Case FolderBrowserDialog1.ShowDialog()
            Case System.Windows.Forms.DialogResult.OK
                workfiche_loglocation.Text = FolderBrowserDialog1.SelectedPath
            Case System.Windows.Forms.DialogResult.Cancel
                FolderBrowserDialog1.Dispose()
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Error during folder selection>"), mMessages.translateEntry("<Error during folder selection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
        FolderBrowserDialog1.Dispose()
        Environment.CurrentDirectory = currentfolder
    End Sub

    Private Sub BrowseSaveLocationEmails_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseSaveLocationEmails_button.Click
        Dim currentfolder As String = Environment.CurrentDirectory
        ' The e-mail log folder uses its own FolderBrowserDialog2; the current directory is
        ' restored afterwards in the same way.
        Select Case FolderBrowserDialog2.ShowDialog()
            Case System.Windows.Forms.DialogResult.OK
                in_loglocationEmails.Text = FolderBrowserDialog2.SelectedPath
            Case System.Windows.Forms.DialogResult.Cancel
                FolderBrowserDialog2.Dispose()
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Error during folder selection>"), mMessages.translateEntry("<Error during folder selection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
        FolderBrowserDialog2.Dispose()
        Environment.CurrentDirectory = currentfolder
    End Sub

    Private Sub Example_template_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Example_template_button.Click
        ' InExample_cb chooses which side to preview: checked shows the incoming template selected
        ' in in_Template_combo, unchecked the outgoing template from out_Template_combo.
        If InExample_cb.Checked Then
            Dim inv_DataForm As New p_TemplateDemo(typeOfDoc.incoming, in_Template_combo.SelectedItem)
            ' The preview is modal, so the form is disposed only after the user closes it.
            inv_DataForm.ShowDialog()
            inv_DataForm.Dispose()
        Else
            Dim out_DataForm As New p_TemplateDemo(typeOfDoc.outgoing, out_Template_combo.SelectedItem)
            out_DataForm.ShowDialog()
            out_DataForm.Dispose()
        End If
    End Sub

    Private Sub Save_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Btn.Click

        ' The flag is cleared before validating and saving, so the restart question below reflects
        ' only this save and not an earlier attempt.
        m_needsRestart = False
        ' Validation stops the save at the first invalid field; the form stays open and focus
        ' moves to that field.
        If Not checkAllEntries() Then
            Exit Sub
        End If
        Try
            saveMyCurrentSettings()
            MessageBox.Show(mMessages.translateEntry("<Settings saved>"), mMessages.translateEntry("<Settings saved>"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Errors are both logged through Main.err and shown with the exception text; the early
            ' exit keeps the form open.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while saving settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving settings>") & ex.Message)
            Exit Sub
        End Try
        ' A failed save returns before this check, so the form stays open with its edits.
        ' Answering No to the restart leaves the form open.
        If m_needsRestart Then
            ' 7 and 6 are the numeric values of DialogResult.No and DialogResult.Yes, so only a
            ' Yes answer restarts the application.
            Dim dr As Integer = 7
            dr = MessageBox.Show(mMessages.translateEntry("<Some changes require a restart of the application, restart now?>"), mMessages.translateEntry("<Restart required>"), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dr = 6 Then
                Application.Restart()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        ' Closing here does not save anything; edits not yet passed through Save_Btn_Click are
        ' discarded with the form.
        Me.Close()
    End Sub

    Private Sub order_ex_template_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles order_ex_template_btn.Click
        ' Order, offer and credit note previews each pass their document type and the item
        ' selected in that type's template combo to p_TemplateDemo.
        Dim demoform As New p_TemplateDemo(typeOfDoc.order, order_Template_combo.SelectedItem)
        demoform.ShowDialog()
        demoform.Dispose()
    End Sub

    Private Sub offert_ex_template_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles offert_ex_template_btn.Click
        Dim demoform As New p_TemplateDemo(typeOfDoc.offert, offert_Template_combo.SelectedItem)
        demoform.ShowDialog()
        demoform.Dispose()
    End Sub

    Private Sub creditnote_ex_template_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creditnote_ex_template_btn.Click
        Dim demoform As New p_TemplateDemo(typeOfDoc.creditnote, creditnote_Template_combo.SelectedItem)
        demoform.ShowDialog()
        demoform.Dispose()
    End Sub

    Private Function checkAllEntries() As Boolean
        ' The checks run in a fixed order, and only the first failing field is reported and
        ' focused, so a form with several bad fields needs one save attempt per field. The
        ' m_isValid flags are kept current by the TextChanged and SelectedIndexChanged handlers
        ' below; this function only reads them.
        If Not m_isValidCompname Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"), mMessages.translateEntry("<Invalid name>"))
            in_CompanyName.Focus()
            Return False
        End If
        If Not m_isValidVat Then
            MessageBox.Show(mMessages.translateEntry("<Invalid VAT>"), mMessages.translateEntry("<Invalid VAT>"))
            in_VAT.Focus()
            Return False
        End If
        If Not m_isValidLocationId Then
            MessageBox.Show(mMessages.translateEntry("<Invalid location id>"), mMessages.translateEntry("<Invalid location id>"))
            in_LocationId.Focus()
            Return False
        End If
        If Not m_isValidStreet Then
            MessageBox.Show(mMessages.translateEntry("<Invalid street>"), mMessages.translateEntry("<Invalid street>"))
            in_street.Focus()
            Return False
        End If
        If Not m_isValidZip Then
            MessageBox.Show(mMessages.translateEntry("<Invalid zip>"), mMessages.translateEntry("<Invalid zip>"))
            in_Zipcode.Focus()
            Return False
        End If
        If Not m_isValidCity Then
            MessageBox.Show(mMessages.translateEntry("<Invalid city>"), mMessages.translateEntry("<Invalid city>"))
            in_City.Focus()
            Return False
        End If
        If Not m_isValidCountry Then
            MessageBox.Show(mMessages.translateEntry("<No country selected>"), mMessages.translateEntry("<No country selected>"))
            combolist_Country.Focus()
            Return False
        End If
        ' The Icecat language code has no flag of its own and is checked here at save time by
        ' checkValidIClanguageCode.
        If Not checkValidIClanguageCode(tb_icecatlanguage.Text) Then
            MessageBox.Show(mMessages.translateEntry("<Invalid / unsupported language entered as Icecat language (products tab)>"), mMessages.translateEntry("<Invalid language code>"))
            tb_icecatlanguage.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub in_CompanyName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_CompanyName.TextChanged

        ' Only spaces are trimmed; the name needs at least three characters left, so "AB" is
        ' rejected and "ABC" accepted.
        Dim strTrimmed As String = in_CompanyName.Text.Trim(" "c)
        If strTrimmed.Length > 2 Then
            m_isValidCompname = True
        Else
            m_isValidCompname = False
        End If
        ' The background colour mirrors the flag on every keystroke, giving feedback before Save
        ' is pressed.
        setBackGroundColor(in_CompanyName, m_isValidCompname)



    End Sub

    Private Sub in_VAT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_VAT.TextChanged
        Dim strTrimmed As String = in_VAT.Text.Trim(" "c)
        ' The VAT number needs at least nine characters after trimming spaces, so an 8 character
        ' entry is still invalid.
        If strTrimmed.Length > 8 Then
            m_isValidVat = True
        Else
            m_isValidVat = False
        End If
        setBackGroundColor(in_VAT, m_isValidVat)

    End Sub

    Private Sub in_LocationId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_LocationId.TextChanged
        Dim strTrimmed As String = in_LocationId.Text.Trim(" "c)
        ' The location id needs at least six characters after trimming spaces.
        If strTrimmed.Length > 5 Then
            m_isValidLocationId = True
        Else
            m_isValidLocationId = False
        End If
        setBackGroundColor(in_LocationId, m_isValidLocationId)

    End Sub

    Private Sub in_street_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_street.TextChanged
        Dim strTrimmed As String = in_street.Text.Trim(" "c)
        ' Street, zip code and city each need at least three characters after trimming spaces, so
        ' a two-digit zip code such as "12" is rejected.
        If strTrimmed.Length > 2 Then
            m_isValidStreet = True
        Else
            m_isValidStreet = False
        End If
        setBackGroundColor(in_street, m_isValidStreet)

    End Sub

    Private Sub in_Zipcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_Zipcode.TextChanged
        Dim strTrimmed As String = in_Zipcode.Text.Trim(" "c)
        If strTrimmed.Length > 2 Then
            m_isValidZip = True
        Else
            m_isValidZip = False
        End If
        setBackGroundColor(in_Zipcode, m_isValidZip)
    End Sub

    Private Sub in_City_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_City.TextChanged
        Dim strTrimmed As String = in_City.Text.Trim(" "c)
        If strTrimmed.Length > 2 Then
            m_isValidCity = True
        Else
            m_isValidCity = False
        End If
        setBackGroundColor(in_City, m_isValidCity)

    End Sub

    Private Sub combolist_Country_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combolist_Country.SelectedIndexChanged
        ' SelectedIndex is -1 when no country is chosen; any selected entry counts as valid.
        If combolist_Country.SelectedIndex > -1 Then
            m_isValidCountry = True
        Else
            m_isValidCountry = False
        End If
    End Sub

    Private Function checkIfFolderExists(ByVal whichFolder) As Boolean
        ' Directory.Exists returns False for an empty or malformed path as well, so such text also
        ' leads to the creation prompt.
        If Directory.Exists(whichFolder) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function promptForFolderCreation(ByVal whichFolder) As Boolean
        ' The path itself is not shown in the question; answering No returns False without
        ' touching the file system.
        Dim myres = MessageBox.Show(mMessages.translateEntry("<Folder not found, create it now?>"), mMessages.translateEntry("<Folder not found>"), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If myres = Windows.Forms.DialogResult.Yes Then
            Try
                ' CreateDirectory also creates any missing parent folders; a failure such as an
                ' invalid path or denied access is logged and reported, and the function returns
                ' False.
                Directory.CreateDirectory(whichFolder)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while creating folder>"))
                MessageBox.Show(mMessages.translateEntry("<Error while creating folder>"), mMessages.translateEntry("<Error while creating folder>"))
                Return False
            End Try
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub in_loglocationInvoices_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles in_loglocationInvoices.Validating
        ' When the folder is missing and the user declines or creation fails, the box is emptied;
        ' e.Cancel is never set, so focus is always allowed to leave the box.
        If Not checkIfFolderExists(in_loglocationInvoices.Text) Then
            If Not promptForFolderCreation(in_loglocationInvoices.Text) Then
                in_loglocationInvoices.Text = ""
            End If
        End If
    End Sub

    Private Sub order_loglocation_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles order_loglocation.Validating
        ' Same folder check as the invoice location, applied to the order folder.
        If Not checkIfFolderExists(order_loglocation.Text) Then
            If Not promptForFolderCreation(order_loglocation.Text) Then
                order_loglocation.Text = ""
            End If
        End If
    End Sub

    Private Sub offert_loglocation_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles offert_loglocation.Validating
        ' Same folder check, applied to the offer folder.
        If Not checkIfFolderExists(offert_loglocation.Text) Then
            If Not promptForFolderCreation(offert_loglocation.Text) Then
                offert_loglocation.Text = ""
            End If
        End If
    End Sub

    Private Sub delnote_loglocation_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles delnote_loglocation.Validating
        ' Same folder check, applied to the delivery note folder.
        If Not checkIfFolderExists(delnote_loglocation.Text) Then
            If Not promptForFolderCreation(delnote_loglocation.Text) Then
                delnote_loglocation.Text = ""
            End If
        End If
    End Sub

    Private Sub creditnote_loglocation_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles creditnote_loglocation.Validating
        ' Same folder check, applied to the credit note folder.
        If Not checkIfFolderExists(creditnote_loglocation.Text) Then
            If Not promptForFolderCreation(creditnote_loglocation.Text) Then
                creditnote_loglocation.Text = ""
            End If
        End If
    End Sub

    Private Sub workfiche_loglocation_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles workfiche_loglocation.Validating
        ' Same folder check, applied to the work fiche folder.
        If Not checkIfFolderExists(workfiche_loglocation.Text) Then
            If Not promptForFolderCreation(workfiche_loglocation.Text) Then
                workfiche_loglocation.Text = ""
            End If
        End If
    End Sub

    Private Sub in_loglocationEmails_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles in_loglocationEmails.Validating
        ' A missing e-mail log folder also unchecks cb_log_send_invoices, even when the user
        ' chooses to create the folder here, so logging has to be re-enabled afterwards.
        If Not checkIfFolderExists(in_loglocationEmails.Text) Then
            If Not promptForFolderCreation(in_loglocationEmails.Text) Then
                in_loglocationEmails.Text = ""
            End If
            cb_log_send_invoices.Checked = False
        End If
    End Sub

    Private Sub TestSettings_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestSettings_button.Click

        ' The mailer is built from the values currently typed in the form, so the test checks
        ' unsaved settings; nud values are passed straight from the numeric controls.
        Dim myMailclass As New cMailer(in_smtpout.Text, in_emailfrom.Text, in_sendersname.Text, in_replyemail.Text, in_organisation.Text, cb_auth_required.Checked, tb_smtp_username.Text, tb_smtp_password.Text, _
                                      cb_use_spa.Checked, combo_auth_type.SelectedItem, nud_smtp_port.Value, cb_ssl.Checked, nud_smtp_timeout.Value)
        ' controlSettings decides success; on failure getError supplies the detail text that is
        ' appended below the translated message.
        If myMailclass.controlSettings Then
            MessageBox.Show(mMessages.translateEntry("<Test succesfull>"))
        Else
            Dim myError As String = myMailclass.getError
            MessageBox.Show(mMessages.translateEntry("<Test failed, please check your settings>") & ControlChars.NewLine & ControlChars.NewLine & "Details: " & myError)
        End If
        myMailclass = Nothing
    End Sub

    Private Sub Browse_MailLogo_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse_MailLogo_btn.Click
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' Setting the text also fires mail_signaturelogo_location_TextChanged, which colours
            ' the box and loads the preview when the file qualifies.
            mail_signaturelogo_location.Text = OpenFileDialog1.FileName

        End If
        ' This call runs on Cancel too, so the preview is refreshed from whatever path the box
        ' already holds.
        loadLogoPreview()

    End Sub

    Private Sub loadLogoPreview()
        Dim selectedLogoString As String = mail_signaturelogo_location.Text
        ' An empty path clears the picture and resets the size labels to 0; other paths go through
        ' the existence and extension checks.
        If selectedLogoString.Length <= 0 Then
            MailLogo_pb.ImageLocation = ""
            Image_width.Text = 0
            Image_height.Text = 0
        Else
            ResizedPreview_lbl.Visible = False
            Dim selectedLogo As New System.IO.FileInfo(selectedLogoString)
            If selectedLogo.Exists Then
                ' The extension is upper-cased before comparing, so ".png" and ".PNG" both pass;
                ' only these four extensions are accepted, so ".jpeg" is not previewed.
                If selectedLogo.Extension.ToUpper = ".JPG" OrElse selectedLogo.Extension.ToUpper = ".BMP" OrElse selectedLogo.Extension.ToUpper = ".GIF" OrElse selectedLogo.Extension.ToUpper = ".PNG" Then
                    MailLogo_pb.ImageLocation = selectedLogoString
                    ' Load reads the file synchronously, so Image is available on the next line.
                    MailLogo_pb.Load()
                    If Not MailLogo_pb.Image Is Nothing Then
                        ' An image wider or taller than the picture box is zoomed to fit and
                        ' marked as resized: a 400 by 100 image in a 200 by 150 box exceeds the
                        ' width, so Zoom is chosen and the label shown.
                        If MailLogo_pb.Image.Size.Width > MailLogo_pb.Width OrElse MailLogo_pb.Image.Size.Height > MailLogo_pb.Height Then
                            MailLogo_pb.SizeMode = PictureBoxSizeMode.Zoom
                            ResizedPreview_lbl.Visible = True

                        Else
                            MailLogo_pb.SizeMode = PictureBoxSizeMode.CenterImage
                            ResizedPreview_lbl.Visible = False
                        End If
                    Else
                        MailLogo_pb.SizeMode = PictureBoxSizeMode.Zoom
                    End If
                    ' If Image is Nothing, reading its size throws; the empty Catch then leaves
                    ' the previous width and height labels unchanged.
                    Try
                        Image_width.Text = MailLogo_pb.Image.Size.Width
                        Image_height.Text = MailLogo_pb.Image.Size.Height
                    Catch ex As Exception

                    End Try
                End If
            End If
        End If
    End Sub

    Private Sub loadBarcodePreview()
        ' Works like loadLogoPreview for the accountant barcode image, using its own picture box,
        ' size labels and resized label.
        Dim selectedLogoString As String = accountant_barcode.Text
        If selectedLogoString.Length <= 0 Then
            pb_accountant_barcode.ImageLocation = ""
            barcode_width.Text = 0
            barcode_height.Text = 0
        Else
            barcode_resized_preview_lbl.Visible = False
            Dim selectedLogo As New System.IO.FileInfo(selectedLogoString)
            If selectedLogo.Exists Then
                If selectedLogo.Extension.ToUpper = ".JPG" OrElse selectedLogo.Extension.ToUpper = ".BMP" OrElse selectedLogo.Extension.ToUpper = ".GIF" OrElse selectedLogo.Extension.ToUpper = ".PNG" Then
                    pb_accountant_barcode.ImageLocation = selectedLogoString
                    pb_accountant_barcode.Load()
                    If Not pb_accountant_barcode.Image Is Nothing Then
                        ' Zoom is chosen when either dimension of the barcode exceeds the picture
                        ' box, otherwise the image is centred at its own size.
                        If pb_accountant_barcode.Image.Size.Width > pb_accountant_barcode.Width OrElse pb_accountant_barcode.Image.Size.Height > pb_accountant_barcode.Height Then
                            pb_accountant_barcode.SizeMode = PictureBoxSizeMode.Zoom
                            barcode_resized_preview_lbl.Visible = True

                        Else
                            pb_accountant_barcode.SizeMode = PictureBoxSizeMode.CenterImage
                            barcode_resized_preview_lbl.Visible = False
                        End If
                    Else
                        pb_accountant_barcode.SizeMode = PictureBoxSizeMode.Zoom
                    End If
                    Try
                        barcode_width.Text = pb_accountant_barcode.Image.Size.Width
                        barcode_height.Text = pb_accountant_barcode.Image.Size.Height
                    Catch ex As Exception

                    End Try
                End If
            End If
        End If
    End Sub


    Private Sub mail_signaturelogo_location_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mail_signaturelogo_location.TextChanged
        setSignatureSource_background()
    End Sub

    Private Sub setSignatureSource_background()
        ' Green means an existing file with an accepted extension and triggers the preview; every
        ' other case turns the box red and clears the picture, so the colour and the preview
        ' always agree.
        If System.IO.File.Exists(mail_signaturelogo_location.Text) Then
            ' Unlike loadLogoPreview, this checks the ending of the whole path text, but both
            ' accept the same four extensions regardless of case.
            If mail_signaturelogo_location.Text.ToUpper.EndsWith(".JPG") _
                OrElse mail_signaturelogo_location.Text.ToUpper.EndsWith(".BMP") _
                OrElse mail_signaturelogo_location.Text.ToUpper.EndsWith(".GIF") _
                OrElse mail_signaturelogo_location.Text.ToUpper.EndsWith(".PNG") Then
                mail_signaturelogo_location.BackColor = Drawing.Color.LightGreen
                loadLogoPreview()

            Else
                mail_signaturelogo_location.BackColor = Drawing.Color.Red
                MailLogo_pb.ImageLocation = ""
                ResizedPreview_lbl.Visible = False
            End If
        Else
            mail_signaturelogo_location.BackColor = Drawing.Color.Red
            MailLogo_pb.ImageLocation = ""
            ResizedPreview_lbl.Visible = False
        End If

    End Sub

    Private Sub loadFilePath(ByVal whichPath As String)
        ' An empty selection or a path that no longer exists returns silently, with no message to
        ' the user.
        If whichPath Is Nothing OrElse whichPath.Length <= 0 Then
            Exit Sub
        End If
        If Not System.IO.File.Exists(whichPath) Then
            Exit Sub
        End If

        ' With UseShellExecute the file is opened by the program the system associates with its
        ' extension, not by this application.
        Dim myPsInfo As New System.Diagnostics.ProcessStartInfo
        With myPsInfo
            .FileName = whichPath
            .UseShellExecute = True
        End With

        Try
            System.Diagnostics.Process.Start(myPsInfo)
        Catch ex As Exception
            ' A failure to start, for example when no program is associated with the file type, is
            ' logged and shown rather than thrown.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to preview. Possibly template has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to edit. Possibly template has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
        End Try

    End Sub

    Private Sub ex_emailtemp_ininvoice_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ex_emailtemp_ininvoice_btn.Click
        ' Each template button passes its combo's SelectedValue, which is taken as the full
        ' template path; a combo with no selection passes Nothing, which loadFilePath ignores.
        loadFilePath(cb_emailtemp_ininv.SelectedValue)
    End Sub

    Private Sub ex_emailtemp_outinvoice_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ex_emailtemp_outinvoice_btn.Click
        loadFilePath(cb_emailtemp_outinv.SelectedValue)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens the invoice reminder e-mail template selected in cb_emailtemp_invreminder.
        loadFilePath(cb_emailtemp_invreminder.SelectedValue)
    End Sub

    Private Sub ex_emailtemp_offert_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ex_emailtemp_offert_btn.Click
        loadFilePath(cb_emailtemp_offert.SelectedValue)

    End Sub

    Private Sub ex_emailtemp_order_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ex_emailtemp_order_btn.Click
        loadFilePath(cb_emailtemp_order.SelectedValue)
    End Sub

    Private Sub ex_emailtemp_delnote_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ex_emailtemp_delnote_btn.Click
        loadFilePath(cb_emailtemp_delnote.SelectedValue)

    End Sub

    Private Sub ex_emailtemp_workfiche_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ex_emailtemp_workfiche_btn.Click
        loadFilePath(cb_emailtemp_workfiche.SelectedValue)
    End Sub

    Private Sub ex_emailtemp_creditnote_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ex_emailtemp_creditnote_btn.Click
        loadFilePath(cb_emailtemp_creditnote.SelectedValue)

    End Sub

    Private Sub ex_signature_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ex_signature_btn.Click
        ' Opens the selected signature template the same way as the e-mail templates.
        loadFilePath(cb_signaturetemplate.SelectedValue)

    End Sub



    Private Sub cb_auth_required_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_auth_required.CheckedChanged
        ' The whole SMTP credentials group is editable only when authentication is required.
        gb_smtp.Enabled = cb_auth_required.Checked
    End Sub

    Private Sub cb_use_spa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_use_spa.CheckedChanged
        ' The authentication type can only be chosen while cb_use_spa is checked.
        combo_auth_type.Enabled = cb_use_spa.Checked
    End Sub
    Private Sub cb_log_send_invoices_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_log_send_invoices.CheckedChanged
        If cb_log_send_invoices.Checked Then
            ' The checkbox refuses to stay checked until the e-mail log folder exists, which keeps
            ' logging from pointing at a missing folder.
            If Not Directory.Exists(in_loglocationEmails.Text) Then
                MessageBox.Show(mMessages.translateEntry("<Please select a valid log location first>"))
                cb_log_send_invoices.Checked = False
            End If
        End If
    End Sub
#End Region


    Private Sub link_icecat_tou_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_icecat_tou.LinkClicked
        ' The process is started with the clicked link's LinkData text, so that data decides which
        ' page or program opens.
        Dim myProcCall As New ProcessStartInfo(e.Link.LinkData.ToString)
        System.Diagnostics.Process.Start(myProcCall)
    End Sub
End Class
