' Loads the stored application settings from My.Settings into the controls of the settings form,
' so the form opens showing the saved values. The single method works through the groups in a
' fixed order, and each tab or section has its own Try block. An exception stops only the rest of
' its group: it is passed to Main.err.appendError with a translated message and shown to the user,
' and the next group still loads. Some steps also change shared state: they write corrected values
' back into My.Settings and raise the form field m_isValidCountry. Two preview routines run once
' their source values are in place, and the Euroform group swallows its errors without any report.
Partial Public Class f_Settings
    Inherits System.Windows.Forms.Form

#Region "General Function"
    'SET VALUES:
    Private Sub setMyCurrentSettings()
        'TAB  GENERAL:
        Try
            'My Company:
            in_CompanyName.Text = My.Settings.myCompanyName
            ' Text boxes take the stored strings directly, in the same order as the settings are
            ' listed, so an exception part way leaves the later fields of this group empty or
            ' unchanged.
            in_VAT.Text = My.Settings.myVat
            in_LocationId.Text = My.Settings.myLocationId
            in_street.Text = My.Settings.myStreet
            in_Zipcode.Text = My.Settings.myZip
            in_City.Text = My.Settings.myCity
            ' Country, and the bank further down, are matched through SelectedValue, so the stored
            ' setting must equal the value member of one of the combo's items, not its displayed
            ' text.
            combolist_Country.SelectedValue = My.Settings.myCountry
            ' The method only ever raises this flag and never sets it back to False.
            If combolist_Country.SelectedValue IsNot Nothing Then m_isValidCountry = True 'Used for Check Auto-Close of Form when form is opened, and Country was saved as Nothing.

            'Conections:
            in_AccountNr.Text = My.Settings.myAccount
            ' IBAN, bank and contact details follow the same direct pattern as the company fields
            ' above.
            in_Iban.Text = My.Settings.myIban
            combolist_bank.SelectedValue = My.Settings.myBank
            in_Email.Text = My.Settings.myEmail
            in_Phone.Text = My.Settings.myPhone
            in_Fax.Text = My.Settings.myFax
            in_Website.Text = My.Settings.myWebsite
            in_RPR.Text = My.Settings.myRPR
            in_Mobile.Text = My.Settings.myMobile
        Catch ex As Exception
            ' The error is logged before the modal message box opens, and both use the same
            ' translated key; any exception here means the remaining company and connection fields
            ' are skipped.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading general settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading general settings>"))
        End Try

        'Tab Defaults
        Try
            'Defaults:
            in_default_Language.SelectedValue = My.Settings.language
            ' Language, currency and default e-mail contact type are bound by value, like the
            ' country.
            in_default_Currency.SelectedValue = My.Settings.defaultCurrency
            default_emailContact_cb.SelectedValue = My.Settings.myDefaultEmailType
            'Number Format:
            rb_fixedchars.Checked = My.Settings.myNumUseFixCount
            ' Clamps the fixed digit count to at least 4 in My.Settings itself before showing it,
            ' e.g. a stored 2 becomes 4 both on screen and in memory. A NumericUpDown throws
            ' ArgumentOutOfRangeException for a value outside its Minimum..Maximum, which would
            ' end the whole Defaults group.
            If My.Settings.myNumFixCount < 4 Then My.Settings.myNumFixCount = 4
            nud_fixedchars.Value = My.Settings.myNumFixCount
            ' Fixed-count, custom-prefix and date-prefix come from three independent booleans.
            ' When they are radio buttons sharing a container, checking one unchecks the others,
            ' so if several settings are True, the one assigned last wins.
            rb_customprefix.Checked = My.Settings.myNumUseCustomPrefix
            nud_customprefix.Value = My.Settings.myNumCustomPrefix
            rb_dateprefix.Checked = My.Settings.myNumUseDatePrefix
            cb_use_years.Checked = My.Settings.myNumDateUseYears
            ' The year type is matched by value, while the three date-part checkboxes are set
            ' independently of it.
            combo_year_type.SelectedValue = My.Settings.myNumYearType
            cb_use_months.Checked = My.Settings.myNumDateUseMonths
            cb_use_days.Checked = My.Settings.myNumDateUseDays
            ' Same clamp pattern: a stored start number of 0 or less becomes 1 in My.Settings
            ' before it reaches nud_startInvoiceNr.
            If My.Settings.myNumBookYear < 1 Then My.Settings.myNumBookYear = 1
            nud_startInvoiceNr.Value = My.Settings.myNumBookYear
            default_paymenttype_cb.SelectedValue = My.Settings.defaultPaymentType

            'Number Format:
            Dec_Quantities_nud.Value = My.Settings.default_dec_quantities
            Dec_Price_nud.Value = My.Settings.default_dec_price

            'Updates:
            AutoCheck4Updates_cb.Checked = My.Settings.checkForUpdatesOnStartup
            ' NumericUpDown.Value is Decimal, so the interval setting is converted explicitly with
            ' CDec.
            UpdateInterval_nud.Value = CDec(My.Settings.UpdateMinInterval)
            defaultVat_nud.Value = My.Settings.defaultVat

        Catch ex As Exception
            ' A failure anywhere from language to default VAT ends up here and leaves the later
            ' Defaults controls at their previous values.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading default settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading default settings>"))
        End Try

        'TAB Docs:
        Try
            'Invoice:
            in_Template_combo.SelectedItem = My.Settings.myInvoiceTemplate
            ' Templates are chosen through SelectedItem, so the stored value has to equal a list
            ' item itself. The style combos use SelectedValue and are matched against the value
            ' member.
            out_Template_combo.SelectedItem = My.Settings.myOutInvoiceTemplate
            out_rem_Template_combo.SelectedItem = My.Settings.myRemOutInvoiceTemplate
            in_Style_combo.SelectedValue = My.Settings.InvoicesStylesFont
            Inv_UseCustDefaults_new_cb.Checked = My.Settings.myInv_New_UseCustDefaults
            Inv_UseCustDefaults_change_cb.Checked = My.Settings.myInv_Change_UseCustDefaults
            cb_autocreate_bookyear.Checked = My.Settings.myAutoCreateBookyear
            ' The log location and the three save-format flags (pdf, data, text) are independent,
            ' so any combination of formats can be loaded.
            in_loglocationInvoices.Text = My.Settings.myInvoiceLogLocation
            cb_invoice_pdf.Checked = My.Settings.myInvoiceSaveAsPdf
            cb_invoice_Xml.Checked = My.Settings.myInvoiceSaveAsData
            cb_invoice_Text.Checked = My.Settings.myInvoiceSaveAsTxt
            in_Disclaimer.Text = My.Settings.myInvoiceDisclaimer
            cb_mention_rpr.Checked = My.Settings.myInvoiceMentionRpr


        Catch ex As Exception
            ' Invoice loading stops at the first failing control, so the disclaimer and RPR
            ' mention may be left unset.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading invoice settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading invoice settings>"))
        End Try

        'Offerts
        Try
            'Offert
            offert_Template_combo.SelectedItem = My.Settings.myOffertTemplate
            ' Offers repeat the invoice layout: template by item, style by value, then log
            ' location, three output-format flags and disclaimer text.
            offert_Style_combo.SelectedValue = My.Settings.myStyleFontOffert
            offert_loglocation.Text = My.Settings.myOffertLogLocation
            cb_offert_pdf.Checked = My.Settings.myOffertSaveAsPdf
            cb_offert_xml.Checked = My.Settings.myOffertSaveAsData
            cb_offert_txt.Checked = My.Settings.myOffertSaveAsText
            offert_disclaimer.Text = My.Settings.myOffertDisclaimer

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading offert settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading offert settings>"))
        End Try

        'Orders:
        Try
            'Order
            order_Template_combo.SelectedItem = My.Settings.myOrderTemplate
            ' Orders add two separate signature flags and a signature text after the common
            ' document fields.
            order_Style_combo.SelectedValue = My.Settings.myStyleFontOrder
            order_loglocation.Text = My.Settings.myOrderLogLocation
            cb_order_pdf.Checked = My.Settings.myOrderSaveAsPdf
            cb_order_xml.Checked = My.Settings.myOrderSaveAsData
            cb_order_txt.Checked = My.Settings.myOrderSaveAsText
            order_disclaimer.Text = My.Settings.myOrderDisclaimer
            ' Showing the signature box and showing its text are loaded as two independent flags,
            ' separate from the text itself.
            order_display_signaturebox_cb.Checked = My.Settings.order_use_signature
            order_display_signaturetext_cb.Checked = My.Settings.order_show_signaturetext
            order_signature_text.Text = My.Settings.order_signature_text

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading order settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading order settings>"))
        End Try

        'Delivery Notes:
        Try
            'Delivery Note
            delnote_Template_combo.SelectedItem = My.Settings.myDelNoteTemplate
            ' Delivery notes follow the shared document pattern with no extra fields.
            delnote_Style_combo.SelectedValue = My.Settings.myStyleFontDelNote
            delnote_loglocation.Text = My.Settings.myDelNotesLogLocation
            cb_delnote_pdf.Checked = My.Settings.myDelNoteSaveAsPdf
            cb_delnote_xml.Checked = My.Settings.myDelNoteSaveAsData
            cb_delnote_txt.Checked = My.Settings.myDelNoteSaveAsText
            delnotes_disclaimer.Text = My.Settings.myDelNoteDisclaimer

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading delivery note settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading delivery note settings>"))
        End Try

        'Credit Note:
        Try
            'Credit Note:
            creditnote_Template_combo.SelectedItem = My.Settings.myCreditNoteTemplate
            ' Credit notes also load a sequential-numbering flag and a legal notice after the
            ' shared document fields.
            creditnote_Style_combo.SelectedValue = My.Settings.myStyleFontCreditNote
            creditnote_loglocation.Text = My.Settings.myCreditNotesLogLocation
            cb_creditnote_pdf.Checked = My.Settings.myCreditNoteSaveAsPdf
            cb_creditnote_xml.Checked = My.Settings.myCreditNoteSaveAsData
            cb_creditnote_txt.Checked = My.Settings.myCreditNoteSaveAsText
            creditnote_disclaimer.Text = My.Settings.myCreditNoteDisclaimer
            ' Whether credit note numbers follow invoice numbers is a plain checkbox flag here.
            cb_creditnote_sequential_nrs.Checked = My.Settings.MyCreditnotesFollowInvoices
            creditnote_legalnotice.Text = My.Settings.myCreditnote_Legalnotice

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading creditnote settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading creditnote settings>"))
        End Try

        'Workfiches:
        Try
            'Work Fiche:
            workfiche_Template_combo.SelectedItem = My.Settings.myWorkficheTemplate
            ' Work fiches use the same seven-field document pattern as offers and delivery notes.
            workfiche_Style_combo.SelectedValue = My.Settings.myStyleFontWorkfiche
            workfiche_loglocation.Text = My.Settings.myWorkfichesLogLocation
            cb_workfiche_pdf.Checked = My.Settings.myWorkficheSaveAsPdf
            cb_workfiche_xml.Checked = My.Settings.myWorkficheSaveAsData
            cb_workfiche_txt.Checked = My.Settings.myWorkficheSaveAsText
            workfiche_disclaimer.Text = My.Settings.myWorkficheDisclaimer

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading workfiche settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading workfiche settings>"))
        End Try

        'Email:
        'SET VALUES
        Try
            ' A single boolean drives both checkboxes with opposite values, so after loading one
            ' engine option is checked and the other is not.
            cb_usebuiltinengine.Checked = My.Settings.myEmailUseBuiltinEmail
            cb_usedefaultemail.Checked = Not My.Settings.myEmailUseBuiltinEmail
            in_smtpout.Text = My.Settings.myEmailSmtpOut
            in_emailfrom.Text = My.Settings.myEmailFrom
            in_sendersname.Text = My.Settings.myEmailSendersName
            in_replyemail.Text = My.Settings.myEmailReplyTo
            in_organisation.Text = My.Settings.myEmailOrganisation
            in_loglocationEmails.Text = My.Settings.myEmailLogLocation
            cb_email_pdf.Checked = My.Settings.myEmailSaveAsPdf
            cb_email_xml.Checked = My.Settings.myEmailSaveAsData
            cb_email_txt.Checked = My.Settings.myEmailSaveAsTxt
            cb_log_send_invoices.Checked = My.Settings.MyEmail_LogSendInvoices
            ' Priority is stored as -1, 0 or 1 for low, normal and high. Any other number, e.g. 2,
            ' falls to Case Else and shows Normal, so no error is raised for it.
            Select Case My.Settings.myEmailPref_Priority
                Case -1
                    RadLow.Checked = True
                Case 0
                    RadNormal.Checked = True
                Case 1
                    RadHigh.Checked = True
                Case Else
                    RadNormal.Checked = True
            End Select
            ' Each of these four booleans sets only one button of its pair. True checks it, and
            ' radio behaviour clears its partner in the same container. False only unchecks this
            ' button, so the partner keeps whatever state it already had.
            RadSendBulk.Checked = My.Settings.myEmailPref_Method
            RadStyleHtml.Checked = My.Settings.myEmailPref_Style
            RadReadRYes.Checked = My.Settings.myEmailPref_Receipt
            RadOwnCopyYes.Checked = My.Settings.myEmailPref_Owncopy
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading email settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading email settings>"))
        End Try

        'Smtp
        Try
            ' The SMTP values load in this order, so a failure on port or timeout leaves the SSL
            ' and timeout controls unchanged.
            cb_auth_required.Checked = My.Settings.MySMTP_require_auth
            tb_smtp_username.Text = My.Settings.MySMTP_cred_user
            ' The SMTP password goes into the text box as stored, with no decryption step, unlike
            ' the Icecat password further down.
            tb_smtp_password.Text = My.Settings.MySMTP_cred_password
            cb_use_spa.Checked = My.Settings.MySMTP_req_spa
            ' The auth type is chosen by item, so the stored string has to equal an entry of
            ' combo_auth_type.
            combo_auth_type.SelectedItem = My.Settings.MySMTP_auth_type
            ' Port and timeout must fit their NumericUpDown ranges; a port above the control's
            ' Maximum throws and skips SSL and timeout.
            nud_smtp_port.Value = My.Settings.MySMTP_port
            cb_ssl.Checked = My.Settings.MySMTP_ssl
            nud_smtp_timeout.Value = My.Settings.mySMTP_timeout
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading smtp settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading smtp settings>"))
        End Try

        'Email Templates
        Try
            'Email Templates:
            If My.Settings.MyEmailTemplate_InInv IsNot Nothing Then cb_emailtemp_ininv.SelectedValue = My.Settings.MyEmailTemplate_InInv
            ' Each template combo is set only when its setting isn't Nothing, so an unset template
            ' keeps the combo's current selection instead of clearing it.
            If My.Settings.MyEmailTemplate_OutInv IsNot Nothing Then cb_emailtemp_outinv.SelectedValue = My.Settings.MyEmailTemplate_OutInv
            If My.Settings.MyEmailTemplate_Offert IsNot Nothing Then cb_emailtemp_offert.SelectedValue = My.Settings.MyEmailTemplate_Offert
            If My.Settings.MyEmailTemplate_Order IsNot Nothing Then cb_emailtemp_order.SelectedValue = My.Settings.MyEmailTemplate_Order
            If My.Settings.MyEmailTemplate_Delnote IsNot Nothing Then cb_emailtemp_delnote.SelectedValue = My.Settings.MyEmailTemplate_Delnote
            If My.Settings.MyEmailTemplate_Workfiche IsNot Nothing Then cb_emailtemp_workfiche.SelectedValue = My.Settings.MyEmailTemplate_Workfiche
            If My.Settings.MyEmailTemplate_Creditnote IsNot Nothing Then cb_emailtemp_creditnote.SelectedValue = My.Settings.MyEmailTemplate_Creditnote
            If My.Settings.MyEmailTemplate_Out_Reminder IsNot Nothing Then cb_emailtemp_invreminder.SelectedValue = My.Settings.MyEmailTemplate_Out_Reminder
            ' The signature checkbox is set unconditionally, but the signature template is guarded
            ' like the other templates.
            useSignature_cb.Checked = My.Settings.MyEmailUseSignature
            If My.Settings.MyEmailTemplate_Signature IsNot Nothing Then cb_signaturetemplate.SelectedValue = My.Settings.MyEmailTemplate_Signature

            'Email Logo:
            mail_signaturelogo_location.Text = My.Settings.MyEmailSignatureLogoLocation
            loadLogoPreview()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading template settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading template settings>"))
        End Try

        'TAB Extra
        Try
            ' Free text, tax-free text and the automatic duty check are plain copies.
            in_Freetext.Text = My.Settings.myFreeText
            extra_taxfree_tb.Text = My.Settings.taxFreeText
            SetAutoDuty_cb.Checked = My.Settings.customerAutoDutyCheck

            UseFixedProfit_cb.Checked = My.Settings.myUseFixedProfit
            ' The fixed profit percentage is subject to its NumericUpDown range, like the other
            ' numeric fields.
            FixedProfitPercent_nud.Value = My.Settings.myFixedProfit

            ' The start-up checks for subscriptions and book years are independent flags.
            CheckSubscriptions_cb.Checked = My.Settings.checkSubscriptionsOnStartup
            CheckBookyears_cb.Checked = My.Settings.checkBookyearsOnStartup

            'Searchsettings:
            FilterDirectly_cb.Checked = My.Settings.Search_FilterDirect
        Catch ex As Exception
            ' This covers everything from free text to the search filter flag.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading extra settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading extra settings>"))
        End Try

        'Euroform Settings
        Try
            ' The catch below is empty, unlike in the other groups. An exception here is neither
            ' logged nor shown, and the remaining Euroform controls keep their previous values.
            BackSideDisclaimer_cb.Checked = My.Settings.disclaimerBackside

            Default_UseEuroForm_cb.Checked = My.Settings.defaultUseEuroForm
            Default_UseNewEuroForm_cb.Checked = My.Settings.defaultUseNewEuroForm
            ' Vertical offset and the left and right margins are NumericUpDown values, so
            ' out-of-range settings throw into the silent catch.
            EuroFormVerticalOffset_nud.Value = My.Settings.myEuroFormVerticalOffset
            EuroFormLeftMargin_nud.Value = My.Settings.myEuroFormLeftMargin
            EuroFormRightMargin_nud.Value = My.Settings.myEuroFormRightMargin

            Default_UseInvoiceAsRemark_cb.Checked = My.Settings.myEuroFormSetIdAsRemark
        Catch ex As Exception
            'Same Fields in multiple tabs
        End Try

        'Extra Company Bankaccounts:
        Try
            ' Extra accounts 2 to 5 load column by column: all active flags, then numbers, IBANs
            ' and banks. An exception part way therefore leaves the later columns unset for every
            ' account, not just one.
            active_bankacc2_cb.Checked = My.Settings.myBankAcc_2_active
            active_bankacc3_cb.Checked = My.Settings.myBankAcc_3_active
            active_bankacc4_cb.Checked = My.Settings.myBankAcc_4_active
            active_bankacc5_cb.Checked = My.Settings.myBankAcc_5_active
            bankacc_nr2_tb.Text = My.Settings.myBankAcc_2_account
            bankacc_nr3_tb.Text = My.Settings.myBankAcc_3_account
            bankacc_nr4_tb.Text = My.Settings.myBankAcc_4_account
            bankacc_nr5_tb.Text = My.Settings.myBankAcc_5_account
            bankacc_iban2_tb.Text = My.Settings.myBankAcc_2_iban
            bankacc_iban3_tb.Text = My.Settings.myBankAcc_3_iban
            bankacc_iban4_tb.Text = My.Settings.myBankAcc_4_iban
            bankacc_iban5_tb.Text = My.Settings.myBankAcc_5_iban
            ' The banks of the extra accounts are matched by value, like the main company bank.
            bankacc_bank2_combo.SelectedValue = My.Settings.myBankAcc_2_bank
            bankacc_bank3_combo.SelectedValue = My.Settings.myBankAcc_3_bank
            bankacc_bank4_combo.SelectedValue = My.Settings.myBankAcc_4_bank
            bankacc_bank5_combo.SelectedValue = My.Settings.myBankAcc_5_bank
        Catch ex As Exception
            ' One failure here stops the loading of all remaining extra account fields.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading extra bankaccounts>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading extra bankaccounts>"))
        End Try

        'Product Settings:
        Try
            'Icecat settings:
            cb_useIceCat.Checked = My.Settings.IC_useIcecat
            ' Icecat settings: the language, user name and file locations are copied as text.
            tb_icecatlanguage.Text = My.Settings.IC_language
            ' rb_openicecat is checked when IC_version is False; when it is True, this button is
            ' only unchecked.
            rb_openicecat.Checked = Not My.Settings.IC_version
            tb_icecatuser.Text = My.Settings.IC_username
            ' The stored Icecat password goes through cEncrypt.DecryptText before it is shown, so
            ' the value saved must be one DecryptText can read. An exception there ends this group
            ' before the image and sheet locations load.
            tb_icecatpassword.Text = cEncrypt.DecryptText(My.Settings.IC_password)
            ProductImagesLocation.Text = My.Settings.IC_productImageLocation
            tb_icacatprodsheet_location.Text = My.Settings.IC_prodsheetlocation
            cb_icecat_saveimages.Checked = My.Settings.IC_saveimages
            cb_useicecatdescription.Checked = My.Settings.IC_usedescription
            ' The stored preference is used as a raw list index. -1 is reset to the first entry.
            ' An index past the last item, or below -1, makes SelectedIndex throw and skips the
            ' disclaimer settings, and on an empty list the fallback to 0 throws too.
            combo_ic_proddescription.SelectedIndex = My.Settings.IC_descriptionpreference
            If combo_ic_proddescription.SelectedIndex <= -1 Then combo_ic_proddescription.SelectedIndex = 0

            'Disclaimer Settings
            cb_showDisclaimer.Checked = My.Settings.IC_showProductDisclaimer
            ' The product disclaimer text and its show flag load last in the product group.
            tb_productDisclaimer.Text = My.Settings.IC_ProductDisclaimer
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading product settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading product settings>"))
        End Try


        'Sms Settings:
        Try
            cb_useSms.Checked = My.Settings.mySMS_useMobileProvider
            ' The provider is set through the combo's Text rather than by value, so it is matched
            ' by its displayed name.
            cb_smsProvider.Text = My.Settings.mySMS_provider
            tb_sms_username.Text = My.Settings.mySMS_username
            tb_sms_password.Text = My.Settings.mySMS_password
            tb_sms_api_id.Text = My.Settings.mySMS_API_ID
            tb_sms_sender_id.Text = My.Settings.mySMS_Sender_ID
            ' The default SMS contact type is matched by value against cb_sms_contacttypes.
            cb_sms_contacttypes.SelectedValue = My.Settings.mySMS_Default_Contact_Type
            tb_sms_invreminder.Text = My.Settings.mySMS_Text_Invoicereminder

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading SMS settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading SMS settings>"))
        End Try

        'Accountant Settings:
        Try
            ' The accountant name, address, merge flag and mail texts are direct copies.
            accountant_name.Text = My.Settings.accountant_name
            accountant_mail.Text = My.Settings.accountant_email
            accountant_merge_pdfs.Checked = My.Settings.accountant_merge_pdf
            accountant_mail_title.Text = My.Settings.accountant_email_title
            accountant_mailbody.Text = My.Settings.accountant_email_body
            accountant_barcode.Text = My.Settings.accountant_barcode
            ' Barcode width and height are placed into text boxes as text. loadBarcodePreview
            ' follows in the same Try, so a preview exception is reported as an accountant
            ' settings error.
            barcode_width_to_use.Text = My.Settings.accountant_barcode_width
            barcode_height_to_use.Text = My.Settings.accountant_barcode_height
            'Load Barcode Preview
            loadBarcodePreview()
        Catch ex As Exception
            ' This is the last group; whatever happens in it, the method returns normally once
            ' this catch is done.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading Accountant settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading Accountant settings>"))
        End Try
    End Sub

#End Region


End Class
