' Copies the state of every settings control into My.Settings and persists it, and keeps related
' controls consistent while the user edits them. saveMyCurrentSettings reads the controls section
' by section: company, numbering, each document type, email, signatures, extras, bank accounts,
' IceCat, SMS and accountant. When the chosen language differs from the stored one, it writes the
' language to the registry and flags a restart. It then refreshes the registry language and saves.
' Helper methods read the install directory from the registry, list the template DLLs found under
' it, and ask whether the default printer can duplex. The checkbox handlers tie the year, month
' and day parts of the date prefix together, so a finer part can never be on without the coarser
' ones.
Imports System.IO
Imports SimplyFact.xmlCreator
Imports TemplateEngine
Imports SimplyTemplateInterface
Imports SimplyFact.databaseController
Imports Microsoft.Office.Interop
Imports SimplyFact.SendMails

Partial Public Class f_Settings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control is read once and assigned to its setting. Nothing is persisted until the Save
    ''' call at the end, so an exception in any conversion along the way leaves the stored settings
    ''' unchanged.
    ''' </summary>
    Private Sub saveMyCurrentSettings()
        'take all objects and save them to user settings
        My.Settings.myCompanyName = Me.in_CompanyName.Text
        My.Settings.myVat = Me.in_VAT.Text
        My.Settings.myLocationId = Me.in_LocationId.Text
        My.Settings.myStreet = Me.in_street.Text
        My.Settings.myZip = Me.in_Zipcode.Text
        My.Settings.myCity = Me.in_City.Text
        My.Settings.myCountry = CStr(Me.combolist_Country.SelectedValue)
        My.Settings.myAccount = Me.in_AccountNr.Text
        My.Settings.myIban = Me.in_Iban.Text
        ' CLng turns a Nothing SelectedValue into 0, so a bank combo with no selection stores bank
        ' 0 rather than failing.
        My.Settings.myBank = CLng(Me.combolist_bank.SelectedValue)
        My.Settings.myEmail = Me.in_Email.Text
        My.Settings.myPhone = in_Phone.Text
        My.Settings.myFax = in_Fax.Text
        My.Settings.myWebsite = Me.in_Website.Text
        My.Settings.myRPR = Me.in_RPR.Text
        My.Settings.myMobile = Me.in_Mobile.Text
        ' The comparison has to run before My.Settings.language is overwritten below, or a
        ' language change would never be detected. A failed registry write is ignored, but the
        ' restart flag is still set because it sits outside the Try.
        If Not My.Settings.language = in_default_Language.SelectedValue Then
            Try
                WriteLanguageRegistry()
            Catch ex4 As Exception
                'stop writing
            End Try
            Me.m_needsRestart = True
        End If
        My.Settings.language = Me.in_default_Language.SelectedValue
        My.Settings.myDefaultEmailType = CLng(default_emailContact_cb.SelectedValue)
        My.Settings.defaultCurrency = CLng(Me.in_default_Currency.SelectedValue)

        'numbering
        My.Settings.myNumUseFixCount = Me.rb_fixedchars.Checked
        ' Convert.ToInt64 on the Decimal value of a NumericUpDown rounds to the nearest integer,
        ' with ties going to even, so 2.5 would store 2.
        My.Settings.myNumFixCount = Convert.ToInt64(Me.nud_fixedchars.Value)
        My.Settings.myNumUseCustomPrefix = Me.rb_customprefix.Checked
        My.Settings.myNumCustomPrefix = Convert.ToInt64(Me.nud_customprefix.Value)
        ' Each numbering mode is stored as its own Boolean taken from its radio button, not as a
        ' single mode value.
        My.Settings.myNumUseDatePrefix = Me.rb_dateprefix.Checked

        'date prefix
        My.Settings.myNumDateUseYears = Me.cb_use_years.Checked
        ' The year type is stored as the Long value of the combo's selected item. An empty
        ' selection stores 0.
        My.Settings.myNumYearType = CLng(combo_year_type.SelectedValue)
        My.Settings.myNumDateUseMonths = Me.cb_use_months.Checked
        My.Settings.myNumDateUseDays = Me.cb_use_days.Checked

        ' The starting value from nud_startInvoiceNr is what goes into myNumBookYear.
        My.Settings.myNumBookYear = Convert.ToInt64(Me.nud_startInvoiceNr.Value)
        My.Settings.defaultPaymentType = CLng(Me.default_paymenttype_cb.SelectedValue)
        My.Settings.default_dec_quantities = Me.Dec_Quantities_nud.Value
        My.Settings.default_dec_price = Me.Dec_Price_nud.Value

        My.Settings.checkForUpdatesOnStartup = Me.AutoCheck4Updates_cb.Checked
        My.Settings.UpdateMinInterval = Me.UpdateInterval_nud.Value
        My.Settings.defaultVat = Me.defaultVat_nud.Value

        My.Settings.myInvoiceTemplate = CStr(Me.in_Template_combo.SelectedItem)
        My.Settings.myOutInvoiceTemplate = Me.out_Template_combo.SelectedItem
        My.Settings.myRemOutInvoiceTemplate = Me.out_rem_Template_combo.SelectedItem
        My.Settings.InvoicesStylesFont = CStr(Me.in_Style_combo.SelectedValue)
        My.Settings.myInv_New_UseCustDefaults = Me.Inv_UseCustDefaults_new_cb.Checked
        My.Settings.myInv_Change_UseCustDefaults = Me.Inv_UseCustDefaults_change_cb.Checked
        My.Settings.myAutoCreateBookyear = Me.cb_autocreate_bookyear.Checked
        My.Settings.myInvoiceLogLocation = Me.in_loglocationInvoices.Text
        My.Settings.myInvoiceSaveAsPdf = Me.cb_invoice_pdf.Checked
        My.Settings.myInvoiceSaveAsData = Me.cb_invoice_Xml.Checked
        My.Settings.myInvoiceSaveAsTxt = Me.cb_invoice_Text.Checked
        My.Settings.myInvoiceDisclaimer = Me.in_Disclaimer.Text
        My.Settings.myInvoiceMentionRpr = Me.cb_mention_rpr.Checked

        'offerts
        My.Settings.myOffertTemplate = Me.offert_Template_combo.SelectedItem
        My.Settings.myStyleFontOffert = CStr(Me.offert_Style_combo.SelectedValue)
        My.Settings.myOffertLogLocation = Me.offert_loglocation.Text
        My.Settings.myOffertSaveAsPdf = Me.cb_offert_pdf.Checked
        My.Settings.myOffertSaveAsData = Me.cb_offert_xml.Checked
        My.Settings.myOffertSaveAsText = Me.cb_offert_txt.Checked
        My.Settings.myOffertDisclaimer = Me.offert_disclaimer.Text

        'orders
        My.Settings.myOrderTemplate = Me.order_Template_combo.SelectedItem
        My.Settings.myStyleFontOrder = CStr(Me.order_Style_combo.SelectedValue)
        My.Settings.myOrderLogLocation = Me.order_loglocation.Text
        My.Settings.myOrderSaveAsPdf = Me.cb_order_pdf.Checked
        My.Settings.myOrderSaveAsData = Me.cb_order_xml.Checked
        My.Settings.myOrderSaveAsText = Me.cb_order_txt.Checked
        My.Settings.myOrderDisclaimer = Me.order_disclaimer.Text
        My.Settings.order_use_signature = Me.order_display_signaturebox_cb.Checked
        My.Settings.order_show_signaturetext = order_display_signaturetext_cb.Checked
        My.Settings.order_signature_text = Me.order_signature_text.Text

        'deliverynotes
        My.Settings.myDelNoteTemplate = Me.delnote_Template_combo.SelectedItem
        My.Settings.myStyleFontDelNote = CStr(Me.delnote_Style_combo.SelectedValue)
        My.Settings.myDelNotesLogLocation = Me.delnote_loglocation.Text
        My.Settings.myDelNoteSaveAsPdf = Me.cb_delnote_pdf.Checked
        My.Settings.myDelNoteSaveAsData = Me.cb_delnote_xml.Checked
        My.Settings.myDelNoteSaveAsText = Me.cb_delnote_txt.Checked
        My.Settings.myDelNoteDisclaimer = Me.delnotes_disclaimer.Text

        'creditnotes
        My.Settings.myCreditNoteTemplate = Me.creditnote_Template_combo.SelectedItem
        My.Settings.myStyleFontCreditNote = CStr(Me.creditnote_Style_combo.SelectedValue)
        My.Settings.myCreditNotesLogLocation = Me.creditnote_loglocation.Text
        My.Settings.myCreditNoteSaveAsPdf = Me.cb_creditnote_pdf.Checked
        My.Settings.myCreditNoteSaveAsData = Me.cb_creditnote_xml.Checked
        My.Settings.myCreditNoteSaveAsText = Me.cb_creditnote_txt.Checked
        My.Settings.myCreditNoteDisclaimer = Me.creditnote_disclaimer.Text
        My.Settings.MyCreditnotesFollowInvoices = Me.cb_creditnote_sequential_nrs.Checked
        My.Settings.myCreditnote_Legalnotice = Me.creditnote_legalnotice.Text

        'workfiche
        My.Settings.myWorkficheTemplate = Me.workfiche_Template_combo.SelectedItem
        My.Settings.myStyleFontWorkfiche = CStr(Me.workfiche_Style_combo.SelectedValue)
        My.Settings.myWorkfichesLogLocation = Me.workfiche_loglocation.Text
        My.Settings.myWorkficheSaveAsPdf = Me.cb_workfiche_pdf.Checked
        My.Settings.myWorkficheSaveAsData = Me.cb_workfiche_xml.Checked
        My.Settings.myWorkficheSaveAsText = Me.cb_workfiche_txt.Checked
        My.Settings.myWorkficheDisclaimer = Me.workfiche_disclaimer.Text

        'email
        My.Settings.myEmailUseBuiltinEmail = Me.cb_usebuiltinengine.Checked
        My.Settings.myEmailSmtpOut = Me.in_smtpout.Text
        My.Settings.myEmailFrom = Me.in_emailfrom.Text
        My.Settings.myEmailSendersName = Me.in_sendersname.Text
        My.Settings.myEmailReplyTo = Me.in_replyemail.Text
        My.Settings.myEmailOrganisation = Me.in_organisation.Text
        My.Settings.myEmailLogLocation = Me.in_loglocationEmails.Text
        My.Settings.myEmailSaveAsPdf = Me.cb_email_pdf.Checked
        My.Settings.myEmailSaveAsData = Me.cb_email_xml.Checked
        My.Settings.myEmailSaveAsTxt = Me.cb_email_txt.Checked
        My.Settings.MyEmail_LogSendInvoices = Me.cb_log_send_invoices.Checked
        ' Maps the priority radio buttons to -1 for low, 1 for high and 0 for anything else, so a
        ' form where neither low nor high is checked saves 0.
        If Me.RadLow.Checked Then
            My.Settings.myEmailPref_Priority = -1
        ElseIf Me.RadHigh.Checked Then
            My.Settings.myEmailPref_Priority = 1
        Else
            My.Settings.myEmailPref_Priority = 0
        End If
        ' Each of these Booleans records whether one option of a radio pair is checked. The other
        ' option of the pair is implied by False.
        My.Settings.myEmailPref_Method = Me.RadSendBulk.Checked
        My.Settings.myEmailPref_Style = Me.RadStyleHtml.Checked
        My.Settings.myEmailPref_Receipt = Me.RadReadRYes.Checked
        My.Settings.myEmailPref_Owncopy = Me.RadOwnCopyYes.Checked
        My.Settings.MySMTP_require_auth = Me.cb_auth_required.Checked
        My.Settings.MySMTP_cred_user = Me.tb_smtp_username.Text
        My.Settings.MySMTP_cred_password = Me.tb_smtp_password.Text
        My.Settings.MySMTP_req_spa = Me.cb_use_spa.Checked
        My.Settings.MySMTP_auth_type = CStr(Me.combo_auth_type.SelectedItem)
        My.Settings.MySMTP_port = Me.nud_smtp_port.Value
        My.Settings.MySMTP_ssl = Me.cb_ssl.Checked
        My.Settings.mySMTP_timeout = Me.nud_smtp_timeout.Value

        'signatures
        My.Settings.MyEmailTemplate_InInv = CStr(Me.cb_emailtemp_ininv.SelectedValue)
        My.Settings.MyEmailTemplate_OutInv = CStr(Me.cb_emailtemp_outinv.SelectedValue)
        My.Settings.MyEmailTemplate_Offert = CStr(Me.cb_emailtemp_offert.SelectedValue)
        My.Settings.MyEmailTemplate_Order = CStr(Me.cb_emailtemp_order.SelectedValue)
        My.Settings.MyEmailTemplate_Delnote = CStr(Me.cb_emailtemp_delnote.SelectedValue)
        My.Settings.MyEmailTemplate_Workfiche = CStr(Me.cb_emailtemp_workfiche.SelectedValue)
        My.Settings.MyEmailTemplate_Creditnote = CStr(Me.cb_emailtemp_creditnote.SelectedValue)
        My.Settings.MyEmailTemplate_Out_Reminder = CStr(Me.cb_emailtemp_invreminder.SelectedValue)
        My.Settings.MyEmailUseSignature = Me.useSignature_cb.Checked
        My.Settings.MyEmailTemplate_Signature = CStr(Me.cb_signaturetemplate.SelectedValue)
        My.Settings.MyEmailSignatureLogoLocation = Me.mail_signaturelogo_location.Text

        'extras
        My.Settings.myFreeText = Me.in_Freetext.Text
        My.Settings.taxFreeText = Me.extra_taxfree_tb.Text
        My.Settings.customerAutoDutyCheck = Me.SetAutoDuty_cb.Checked
        My.Settings.myUseFixedProfit = Me.UseFixedProfit_cb.Checked
        My.Settings.myFixedProfit = Me.FixedProfitPercent_nud.Value
        My.Settings.checkSubscriptionsOnStartup = Me.CheckSubscriptions_cb.Checked
        My.Settings.checkBookyearsOnStartup = Me.CheckBookyears_cb.Checked
        My.Settings.Search_FilterDirect = Me.FilterDirectly_cb.Checked
        My.Settings.disclaimerBackside = Me.BackSideDisclaimer_cb.Checked
        My.Settings.defaultUseEuroForm = Me.Default_UseEuroForm_cb.Checked
        My.Settings.defaultUseNewEuroForm = Me.Default_UseNewEuroForm_cb.Checked
        My.Settings.myEuroFormVerticalOffset = Me.EuroFormVerticalOffset_nud.Value
        My.Settings.myEuroFormLeftMargin = Me.EuroFormLeftMargin_nud.Value
        My.Settings.myEuroFormRightMargin = Me.EuroFormRightMargin_nud.Value
        My.Settings.myEuroFormSetIdAsRemark = Me.Default_UseInvoiceAsRemark_cb.Checked

        'bankaccounts
        My.Settings.myBankAcc_2_active = Me.active_bankacc2_cb.Checked
        My.Settings.myBankAcc_3_active = Me.active_bankacc3_cb.Checked
        My.Settings.myBankAcc_4_active = Me.active_bankacc4_cb.Checked
        My.Settings.myBankAcc_5_active = Me.active_bankacc5_cb.Checked
        My.Settings.myBankAcc_2_account = Me.bankacc_nr2_tb.Text
        My.Settings.myBankAcc_3_account = Me.bankacc_nr3_tb.Text
        My.Settings.myBankAcc_4_account = Me.bankacc_nr4_tb.Text
        My.Settings.myBankAcc_5_account = Me.bankacc_nr5_tb.Text
        My.Settings.myBankAcc_2_iban = Me.bankacc_iban2_tb.Text
        My.Settings.myBankAcc_3_iban = Me.bankacc_iban3_tb.Text
        My.Settings.myBankAcc_4_iban = Me.bankacc_iban4_tb.Text
        My.Settings.myBankAcc_5_iban = Me.bankacc_iban5_tb.Text
        My.Settings.myBankAcc_2_bank = CLng(Me.bankacc_bank2_combo.SelectedValue)
        My.Settings.myBankAcc_3_bank = CLng(Me.bankacc_bank3_combo.SelectedValue)
        My.Settings.myBankAcc_4_bank = CLng(Me.bankacc_bank4_combo.SelectedValue)
        My.Settings.myBankAcc_5_bank = CLng(Me.bankacc_bank5_combo.SelectedValue)

        'IceCat
        My.Settings.IC_useIcecat = Me.cb_useIceCat.Checked
        My.Settings.IC_language = Me.tb_icecatlanguage.Text
        My.Settings.IC_version = Me.rb_fullicecat.Checked
        My.Settings.IC_username = Me.tb_icecatuser.Text
        ' The IceCat password is not stored as typed. What is stored is the ExitPass value of a
        ' cEncrypt built from the text.
        My.Settings.IC_password = New cEncrypt(Me.tb_icecatpassword.Text).ExitPass
        My.Settings.IC_productImageLocation = Me.ProductImagesLocation.Text
        My.Settings.IC_prodsheetlocation = Me.tb_icacatprodsheet_location.Text
        My.Settings.IC_saveimages = Me.cb_icecat_saveimages.Checked
        My.Settings.IC_usedescription = Me.cb_useicecatdescription.Checked
        ' An index of -1 means no description preference is selected. Forcing index 0 also changes
        ' the combo on screen, and it guarantees that the stored preference is never negative.
        If Me.combo_ic_proddescription.SelectedIndex <= -1 Then
            Me.combo_ic_proddescription.SelectedIndex = 0
        End If
        My.Settings.IC_descriptionpreference = Me.combo_ic_proddescription.SelectedIndex
        My.Settings.IC_showProductDisclaimer = Me.cb_showDisclaimer.Checked
        My.Settings.IC_ProductDisclaimer = Me.tb_productDisclaimer.Text

        'sms
        My.Settings.mySMS_useMobileProvider = Me.cb_useSms.Checked
        ' The provider is taken from the combo's Text rather than from a selected value, so
        ' whatever text the combo shows is stored.
        My.Settings.mySMS_provider = Me.cb_smsProvider.Text
        My.Settings.mySMS_username = Me.tb_sms_username.Text
        My.Settings.mySMS_password = Me.tb_sms_password.Text
        My.Settings.mySMS_API_ID = Me.tb_sms_api_id.Text
        My.Settings.mySMS_Sender_ID = Me.tb_sms_sender_id.Text
        My.Settings.mySMS_Default_Contact_Type = Me.cb_sms_contacttypes.SelectedValue
        My.Settings.mySMS_Text_Invoicereminder = Me.tb_sms_invreminder.Text

        'accountant
        My.Settings.accountant_name = Me.accountant_name.Text
        My.Settings.accountant_email = Me.accountant_mail.Text
        My.Settings.accountant_merge_pdf = Me.accountant_merge_pdfs.Checked
        My.Settings.accountant_email_title = Me.accountant_mail_title.Text
        My.Settings.accountant_email_body = Me.accountant_mailbody.Text
        My.Settings.accountant_barcode = Me.accountant_barcode.Text
        My.Settings.accountant_barcode_width = Me.barcode_width_to_use.Text
        My.Settings.accountant_barcode_height = Me.barcode_height_to_use.Text

        'make sure new invoices are generated with chosen language
        Try
            ' This runs after the language setting has been assigned, so the registry language it
            ' sets reflects the new choice. A failure is ignored so that the settings are still
            ' saved.
            Main.setRegLanguage()
        Catch exLanguage As Exception
            'do nothing
        End Try

        With My.Settings
            .Save()
            My.Settings.Save()
            ' Reload reads the persisted values back, so the in-memory settings match what was
            ' just written.
            .Reload()
        End With

    End Sub

    ''' <summary>
    ''' Only TextBox controls are recolored: True gives LightGreen and False gives OrangeRed. Any
    ''' other control type passed in keeps its current colour.
    ''' </summary>
    Private Sub setBackGroundColor(ByVal whichField As System.Windows.Forms.Control, ByVal whichValue As Boolean)
        'whichValue = True => correct style: green
        'whichValue = False => incorrect style: red
        Dim GOOD As Boolean = True
        Const BAD As Boolean = False
        If TypeOf whichField Is System.Windows.Forms.TextBox Then
            Select Case whichValue
                Case BAD
                    whichField.BackColor = Color.OrangeRed
                Case GOOD
                    whichField.BackColor = Color.LightGreen
            End Select
        End If
    End Sub

    Private Function CanPrinterDuplex() As Boolean
        ' A PrinterSettings created with no arguments describes the default printer, so only that
        ' printer's duplex ability is reported.
        Dim ps As New System.Drawing.Printing.PrinterSettings()
        Return ps.CanDuplex
    End Function

    ''' <summary>
    ''' Registry path used by WriteLanguageRegistry under both LocalMachine and CurrentUser.
    ''' getInstallDir repeats the same path as a literal.
    ''' </summary>
    Private Const sRegKey As String = "SOFTWARE\Bumper.be\SimplyFact"

    ''' <summary>
    ''' Opens the key for writing under LocalMachine first. If that returns Nothing because the key
    ''' is missing, it tries the same path under CurrentUser. When neither key exists, a critical
    ''' message is shown and no language is written.
    ''' </summary>
    Private Sub WriteLanguageRegistry()
        Dim regKey As Microsoft.Win32.RegistryKey

        regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(sRegKey, True)
        If regKey Is Nothing Then
            regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(sRegKey, True)
        End If

        If Not regKey Is Nothing Then
            ' Writes the selected language value under the name Language. Closing the key
            ' afterwards releases the registry handle.
            regKey.SetValue("Language", Me.in_default_Language.SelectedValue)
            regKey.Close()
        Else
            MsgBox("Registry is not set for: HKEY_LOCAL_MACHINE\SOFTWARE\Bumper.be\SimplyFact.", MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' Builds the template folder from the install directory and the enum member's name, adding a
    ''' rem_ prefix for reminders. For a member named Invoice with isReminder True, the folder is
    ''' templates\rem_Invoice\. Directory.GetFiles throws if that folder does not exist. The names
    ''' are returned in the order GetFiles yields them.
    ''' </summary>
    Private Function returnInstalledTemplates(ByVal whichType As typeOfDoc, ByVal isReminder As Boolean) As List(Of String)
        Dim allInstalledTemplates As New List(Of String)

        If isReminder Then

            For Each foundFile As String In System.IO.Directory.GetFiles(Me.mMyInstallDir & "templates\rem_" & whichType.ToString & "\")
                ' EndsWith here is case-sensitive, so only files ending in lowercase .dll count as
                ' templates.
                If foundFile.EndsWith(".dll") Then
                    'xtract the info
                    Dim shortenedName As String = foundFile
                    ' Removing the last four characters strips the ".dll" extension, which the
                    ' match above guarantees is there.
                    shortenedName = shortenedName.Remove(foundFile.Length - 4, 4)
                    ' Only the bare template name is left: "C:\App\templates\rem_Invoice\Basic"
                    ' becomes "Basic" (Mono puts a separator of its own between the folder asked
                    ' for and the file, so no fixed length is cut off).
                    allInstalledTemplates.Add(System.IO.Path.GetFileName(shortenedName))
                End If
            Next

        Else

            For Each foundFile As String In System.IO.Directory.GetFiles(Me.mMyInstallDir & "templates\" & whichType.ToString & "\")
                If foundFile.EndsWith(".dll") Then
                    'xtract the info
                    Dim shortenedName As String = foundFile
                    shortenedName = shortenedName.Remove(foundFile.Length - 4, 4)
                    ' The same for normal templates: "C:\App\templates\Invoice\Basic" leaves "Basic".
                    allInstalledTemplates.Add(System.IO.Path.GetFileName(shortenedName))
                End If
            Next

        End If

        Return allInstalledTemplates

    End Function

    ''' <summary>
    ''' Returns the InstallPath value stored under CurrentUser, falling back to
    ''' Application.StartupPath when the key exists but has no such value.
    ''' </summary>
    Private Function getInstallDir() As String
        Dim myInstallDir As String = "" 'start with the return-home directory

        'to support different language users simultaneously on the same computer
        'get the proper installation directory for the current user from the HKEY_CURRENT_USER
        'ctime: 16/02/09
        Try
            ' When the key is missing, regKey is Nothing and the GetValue call throws. The Catch
            ' below then returns an empty string.
            Dim regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)
            myInstallDir = regKey.GetValue("InstallPath", Application.StartupPath)
        Catch exReg As Exception
            Return ""
        End Try
        'check for backslash, must end with directoryindicator
        If Not myInstallDir.EndsWith("\") Then
            ' returnInstalledTemplates appends "templates\" directly, so the trailing backslash is
            ' required.
            myInstallDir += "\"
        End If

        ' A non-empty result always ends in a backslash, for example C:\App becomes C:\App\. The
        ' empty string from the Catch is returned before this step.
        Return myInstallDir

    End Function

    Private Sub rb_startFromZero_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        checkRegionInvoiceNumbering()
    End Sub

    ''' <summary>
    ''' All three numbering radio buttons rerun the same numbering check. CheckedChanged fires both
    ''' for the button being checked and for the one being unchecked, so a single switch triggers
    ''' the check twice.
    ''' </summary>
    Private Sub rb_fixedchars_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_fixedchars.CheckedChanged
        checkRegionInvoiceNumbering()
    End Sub

    Private Sub rb_customprefix_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_customprefix.CheckedChanged
        checkRegionInvoiceNumbering()
    End Sub

    Private Sub rb_dateprefix_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_dateprefix.CheckedChanged
        checkRegionInvoiceNumbering()
    End Sub

    ''' <summary>
    ''' The year type only matters while years are used, so the combo follows this checkbox.
    ''' Unchecking years also unchecks months, whose handler in turn unchecks days, so turning off
    ''' years clears the whole date prefix.
    ''' </summary>
    Private Sub cb_use_years_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_use_years.CheckedChanged
        combo_year_type.Enabled = cb_use_years.Checked

        If Not cb_use_years.Checked Then
            cb_use_months.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The SMTP settings group can only be edited while the built-in mail engine is selected.
    ''' </summary>
    Private Sub cb_usebuiltinengine_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_usebuiltinengine.CheckedChanged
        Me.Email_groupbox.Enabled = cb_usebuiltinengine.Checked
    End Sub

    ''' <summary>
    ''' Months need years, so checking months forces years on. Unchecking months clears days, which
    ''' keeps the chain years ⇒ months ⇒ days intact in both directions.
    ''' </summary>
    Private Sub cb_use_months_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_use_months.CheckedChanged

        If cb_use_months.Checked Then
            cb_use_years.Checked = True
        Else
            cb_use_days.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Checking days forces months on, and through the months handler years as well. Checking only
    ''' days therefore ends with all three boxes checked.
    ''' </summary>
    Private Sub cb_use_days_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_use_days.CheckedChanged
        If cb_use_days.Checked Then
            cb_use_months.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The duplex check runs only when the box becomes checked. Yes keeps it checked, while No or
    ''' Cancel unchecks it. Unchecking raises this event again, but the first test then skips
    ''' everything, so the dialog is not shown twice.
    ''' </summary>
    Private Sub BackSideDisclaimer_cb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackSideDisclaimer_cb.CheckedChanged
        If Me.BackSideDisclaimer_cb.Checked Then
            If Not CanPrinterDuplex() Then
                ' Both the prompt and the caption go through mMessages.translateEntry, so they
                ' appear in the user's language.
                If MessageBox.Show(mMessages.translateEntry("<Your default printer doesn't support duplex printing, continue anyway?>"), mMessages.translateEntry("<Duplex printing>"), MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then
                    Me.BackSideDisclaimer_cb.Checked = True
                Else
                    Me.BackSideDisclaimer_cb.Checked = False
                End If
            End If
        End If
    End Sub

    Private Sub in_Disclaimer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles in_Disclaimer.TextChanged
        If Not Me.BackSideDisclaimer_cb.Checked Then
            'on a print we can hold a max of what?
            If in_Disclaimer.Height > 5 Then
                '1 line
            End If
        End If
    End Sub

End Class
