Partial Class f_Settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'REMARK: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tab_General = New System.Windows.Forms.TabPage
        Me.in_Mobile = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.in_RPR = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.address_groupbox = New System.Windows.Forms.GroupBox
        Me.combolist_Country = New System.Windows.Forms.ComboBox
        Me.CountriesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.lbl_country = New System.Windows.Forms.Label
        Me.in_City = New System.Windows.Forms.TextBox
        Me.lbl_city = New System.Windows.Forms.Label
        Me.in_Zipcode = New System.Windows.Forms.TextBox
        Me.lbl_zipcode = New System.Windows.Forms.Label
        Me.in_street = New System.Windows.Forms.TextBox
        Me.lbl_street = New System.Windows.Forms.Label
        Me.in_Website = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.in_Fax = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.in_Phone = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.in_Email = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.combolist_bank = New System.Windows.Forms.ComboBox
        Me.BanksBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lbl_bank = New System.Windows.Forms.Label
        Me.in_Iban = New System.Windows.Forms.TextBox
        Me.in_AccountNr = New System.Windows.Forms.TextBox
        Me.lbl_iban = New System.Windows.Forms.Label
        Me.lbl_accountnr = New System.Windows.Forms.Label
        Me.in_LocationId = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.in_VAT = New System.Windows.Forms.TextBox
        Me.lbl_VAT = New System.Windows.Forms.Label
        Me.in_CompanyName = New System.Windows.Forms.TextBox
        Me.lbl_Name = New System.Windows.Forms.Label
        Me.tab_Defaults = New System.Windows.Forms.TabPage
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.UpdateInterval_nud = New System.Windows.Forms.NumericUpDown
        Me.Label69 = New System.Windows.Forms.Label
        Me.AutoCheck4Updates_cb = New System.Windows.Forms.CheckBox
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.Dec_Price_nud = New System.Windows.Forms.NumericUpDown
        Me.Dec_Quantities_nud = New System.Windows.Forms.NumericUpDown
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.InvoiceNumbering_groupbox = New System.Windows.Forms.GroupBox
        Me.rb_useDefaultNumbering = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.nud_startInvoiceNr = New System.Windows.Forms.NumericUpDown
        Me.cb_use_days = New System.Windows.Forms.CheckBox
        Me.cb_use_months = New System.Windows.Forms.CheckBox
        Me.combo_year_type = New System.Windows.Forms.ComboBox
        Me.cb_use_years = New System.Windows.Forms.CheckBox
        Me.nud_customprefix = New System.Windows.Forms.NumericUpDown
        Me.rb_dateprefix = New System.Windows.Forms.RadioButton
        Me.rb_customprefix = New System.Windows.Forms.RadioButton
        Me.nud_fixedchars = New System.Windows.Forms.NumericUpDown
        Me.rb_fixedchars = New System.Windows.Forms.RadioButton
        Me.Defaults_groupbox = New System.Windows.Forms.GroupBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.defaultVat_nud = New System.Windows.Forms.NumericUpDown
        Me.Label98 = New System.Windows.Forms.Label
        Me.default_paymenttype_cb = New System.Windows.Forms.ComboBox
        Me.PaymentTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label65 = New System.Windows.Forms.Label
        Me.default_emailContact_cb = New System.Windows.Forms.ComboBox
        Me.ContactTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label22 = New System.Windows.Forms.Label
        Me.in_default_Language = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.in_default_Currency = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tab_Invoices = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cb_invoice_Text = New System.Windows.Forms.CheckBox
        Me.cb_invoice_Xml = New System.Windows.Forms.CheckBox
        Me.cb_invoice_pdf = New System.Windows.Forms.CheckBox
        Me.BrowseSaveLocationInvoices_button = New System.Windows.Forms.Button
        Me.in_loglocationInvoices = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.invoice_general_groupbox = New System.Windows.Forms.GroupBox
        Me.cb_mention_rpr = New System.Windows.Forms.CheckBox
        Me.Inv_UseCustDefaults_change_cb = New System.Windows.Forms.CheckBox
        Me.Inv_UseCustDefaults_new_cb = New System.Windows.Forms.CheckBox
        Me.cb_autocreate_bookyear = New System.Windows.Forms.CheckBox
        Me.layout_groupbox = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label74 = New System.Windows.Forms.Label
        Me.out_rem_Template_combo = New System.Windows.Forms.ComboBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.out_Template_combo = New System.Windows.Forms.ComboBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.InExample_cb = New System.Windows.Forms.CheckBox
        Me.in_Style_combo = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Example_template_button = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.in_Template_combo = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Disclaimer_groupbox = New System.Windows.Forms.GroupBox
        Me.in_Disclaimer = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.tab_Orders = New System.Windows.Forms.TabPage
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.order_display_signaturetext_cb = New System.Windows.Forms.CheckBox
        Me.order_display_signaturebox_cb = New System.Windows.Forms.CheckBox
        Me.order_signature_text = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.order_disclaimer = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.cb_order_txt = New System.Windows.Forms.CheckBox
        Me.cb_order_xml = New System.Windows.Forms.CheckBox
        Me.cb_order_pdf = New System.Windows.Forms.CheckBox
        Me.browse_saveloc_orders_btn = New System.Windows.Forms.Button
        Me.order_loglocation = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.order_Style_combo = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.order_ex_template_btn = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.order_Template_combo = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.tab_Offerts = New System.Windows.Forms.TabPage
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.offert_disclaimer = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.cb_offert_txt = New System.Windows.Forms.CheckBox
        Me.cb_offert_xml = New System.Windows.Forms.CheckBox
        Me.cb_offert_pdf = New System.Windows.Forms.CheckBox
        Me.browse_saveloc_offerts_btn = New System.Windows.Forms.Button
        Me.offert_loglocation = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.offert_Style_combo = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.offert_ex_template_btn = New System.Windows.Forms.Button
        Me.Label37 = New System.Windows.Forms.Label
        Me.offert_Template_combo = New System.Windows.Forms.ComboBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.tab_Delnotes = New System.Windows.Forms.TabPage
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.delnotes_disclaimer = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.cb_delnote_txt = New System.Windows.Forms.CheckBox
        Me.cb_delnote_xml = New System.Windows.Forms.CheckBox
        Me.cb_delnote_pdf = New System.Windows.Forms.CheckBox
        Me.browse_saveloc_delnotes_btn = New System.Windows.Forms.Button
        Me.delnote_loglocation = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.delnote_Style_combo = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.delnote_ex_template_btn = New System.Windows.Forms.Button
        Me.Label41 = New System.Windows.Forms.Label
        Me.delnote_Template_combo = New System.Windows.Forms.ComboBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.tab_Creditnotes = New System.Windows.Forms.TabPage
        Me.GroupBox49 = New System.Windows.Forms.GroupBox
        Me.creditnote_legalnotice = New System.Windows.Forms.TextBox
        Me.Label155 = New System.Windows.Forms.Label
        Me.GroupBox41 = New System.Windows.Forms.GroupBox
        Me.cb_creditnote_sequential_nrs = New System.Windows.Forms.CheckBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.creditnote_disclaimer = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.cb_creditnote_txt = New System.Windows.Forms.CheckBox
        Me.cb_creditnote_xml = New System.Windows.Forms.CheckBox
        Me.cb_creditnote_pdf = New System.Windows.Forms.CheckBox
        Me.browse_saveloc_creditnotes_btn = New System.Windows.Forms.Button
        Me.creditnote_loglocation = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.creditnote_Style_combo = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.creditnote_ex_template_btn = New System.Windows.Forms.Button
        Me.Label45 = New System.Windows.Forms.Label
        Me.creditnote_Template_combo = New System.Windows.Forms.ComboBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.tab_Workfiches = New System.Windows.Forms.TabPage
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.workfiche_disclaimer = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.cb_workfiche_txt = New System.Windows.Forms.CheckBox
        Me.cb_workfiche_xml = New System.Windows.Forms.CheckBox
        Me.cb_workfiche_pdf = New System.Windows.Forms.CheckBox
        Me.browse_saveloc_workfiches_btn = New System.Windows.Forms.Button
        Me.workfiche_loglocation = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.workfiche_Style_combo = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.workfiche_ex_template_btn = New System.Windows.Forms.Button
        Me.Label49 = New System.Windows.Forms.Label
        Me.workfiche_Template_combo = New System.Windows.Forms.ComboBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.tab_Email = New System.Windows.Forms.TabPage
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.HelpOwnCopy = New System.Windows.Forms.Button
        Me.RadOwnCopyYes = New System.Windows.Forms.RadioButton
        Me.RadOwnCopyNo = New System.Windows.Forms.RadioButton
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.HelpZendwijze = New System.Windows.Forms.Button
        Me.RadSendBulk = New System.Windows.Forms.RadioButton
        Me.RadSendUnique = New System.Windows.Forms.RadioButton
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.RadReadRYes = New System.Windows.Forms.RadioButton
        Me.RadReadRNo = New System.Windows.Forms.RadioButton
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me.RadStylePlain = New System.Windows.Forms.RadioButton
        Me.RadStyleHtml = New System.Windows.Forms.RadioButton
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.RadHigh = New System.Windows.Forms.RadioButton
        Me.RadLow = New System.Windows.Forms.RadioButton
        Me.RadNormal = New System.Windows.Forms.RadioButton
        Me.TestSettings_button = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cb_log_send_invoices = New System.Windows.Forms.CheckBox
        Me.cb_email_txt = New System.Windows.Forms.CheckBox
        Me.cb_email_xml = New System.Windows.Forms.CheckBox
        Me.cb_email_pdf = New System.Windows.Forms.CheckBox
        Me.BrowseSaveLocationEmails_button = New System.Windows.Forms.Button
        Me.in_loglocationEmails = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cb_usebuiltinengine = New System.Windows.Forms.RadioButton
        Me.cb_usedefaultemail = New System.Windows.Forms.RadioButton
        Me.Email_groupbox = New System.Windows.Forms.GroupBox
        Me.in_organisation = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.in_replyemail = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.in_sendersname = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.in_emailfrom = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.in_smtpout = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.tab_Smtp = New System.Windows.Forms.TabPage
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.nud_smtp_timeout = New System.Windows.Forms.NumericUpDown
        Me.Label105 = New System.Windows.Forms.Label
        Me.gb_smtp = New System.Windows.Forms.GroupBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.tb_smtp_username = New System.Windows.Forms.TextBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.tb_smtp_password = New System.Windows.Forms.TextBox
        Me.combo_auth_type = New System.Windows.Forms.ComboBox
        Me.cb_use_spa = New System.Windows.Forms.CheckBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.cb_ssl = New System.Windows.Forms.CheckBox
        Me.nud_smtp_port = New System.Windows.Forms.NumericUpDown
        Me.Label104 = New System.Windows.Forms.Label
        Me.cb_auth_required = New System.Windows.Forms.CheckBox
        Me.tab_Templates = New System.Windows.Forms.TabPage
        Me.GroupBox40 = New System.Windows.Forms.GroupBox
        Me.ResizedPreview_lbl = New System.Windows.Forms.Label
        Me.useSignature_cb = New System.Windows.Forms.CheckBox
        Me.ex_signature_btn = New System.Windows.Forms.Button
        Me.cb_signaturetemplate = New System.Windows.Forms.ComboBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Image_height = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.Image_width = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.MailLogo_pb = New System.Windows.Forms.PictureBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.Browse_MailLogo_btn = New System.Windows.Forms.Button
        Me.mail_signaturelogo_location = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.cb_emailtemp_invreminder = New System.Windows.Forms.ComboBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.ex_emailtemp_delnote_btn = New System.Windows.Forms.Button
        Me.cb_emailtemp_delnote = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.ex_emailtemp_creditnote_btn = New System.Windows.Forms.Button
        Me.cb_emailtemp_creditnote = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.ex_emailtemp_workfiche_btn = New System.Windows.Forms.Button
        Me.cb_emailtemp_workfiche = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.ex_emailtemp_order_btn = New System.Windows.Forms.Button
        Me.cb_emailtemp_order = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.ex_emailtemp_offert_btn = New System.Windows.Forms.Button
        Me.cb_emailtemp_offert = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.ex_emailtemp_outinvoice_btn = New System.Windows.Forms.Button
        Me.cb_emailtemp_outinv = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.ex_emailtemp_ininvoice_btn = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.cb_emailtemp_ininv = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.tab_Extra = New System.Windows.Forms.TabPage
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.FilterDirectly_cb = New System.Windows.Forms.CheckBox
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.CheckBookyears_cb = New System.Windows.Forms.CheckBox
        Me.CheckSubscriptions_cb = New System.Windows.Forms.CheckBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.UseFixedProfit_cb = New System.Windows.Forms.CheckBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.FixedProfitPercent_nud = New System.Windows.Forms.NumericUpDown
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.SetAutoDuty_cb = New System.Windows.Forms.CheckBox
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.in_Freetext = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.extra_taxfree_tb = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.tab_Print = New System.Windows.Forms.TabPage
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.Default_UseInvoiceAsRemark_cb = New System.Windows.Forms.CheckBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.EuroFormRightMargin_nud = New System.Windows.Forms.NumericUpDown
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.EuroFormLeftMargin_nud = New System.Windows.Forms.NumericUpDown
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.EuroFormVerticalOffset_nud = New System.Windows.Forms.NumericUpDown
        Me.Default_UseNewEuroForm_cb = New System.Windows.Forms.CheckBox
        Me.Default_UseEuroForm_cb = New System.Windows.Forms.CheckBox
        Me.BackSideDisclaimer_cb = New System.Windows.Forms.CheckBox
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.print_useDuplexMode_cb = New System.Windows.Forms.CheckBox
        Me.print_bwMode_cb = New System.Windows.Forms.CheckBox
        Me.tab_bankaccounts = New System.Windows.Forms.TabPage
        Me.GroupBox39 = New System.Windows.Forms.GroupBox
        Me.active_bankacc5_cb = New System.Windows.Forms.CheckBox
        Me.bankacc_bank5_combo = New System.Windows.Forms.ComboBox
        Me.BanksBindingSource4 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label84 = New System.Windows.Forms.Label
        Me.bankacc_iban5_tb = New System.Windows.Forms.TextBox
        Me.bankacc_nr5_tb = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.GroupBox38 = New System.Windows.Forms.GroupBox
        Me.active_bankacc4_cb = New System.Windows.Forms.CheckBox
        Me.bankacc_bank4_combo = New System.Windows.Forms.ComboBox
        Me.BanksBindingSource3 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label81 = New System.Windows.Forms.Label
        Me.bankacc_iban4_tb = New System.Windows.Forms.TextBox
        Me.bankacc_nr4_tb = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.active_bankacc3_cb = New System.Windows.Forms.CheckBox
        Me.bankacc_bank3_combo = New System.Windows.Forms.ComboBox
        Me.BanksBindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label78 = New System.Windows.Forms.Label
        Me.bankacc_iban3_tb = New System.Windows.Forms.TextBox
        Me.bankacc_nr3_tb = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me.active_bankacc2_cb = New System.Windows.Forms.CheckBox
        Me.bankacc_bank2_combo = New System.Windows.Forms.ComboBox
        Me.BanksBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label73 = New System.Windows.Forms.Label
        Me.bankacc_iban2_tb = New System.Windows.Forms.TextBox
        Me.bankacc_nr2_tb = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox44 = New System.Windows.Forms.GroupBox
        Me.btn_prodImageLocations = New System.Windows.Forms.Button
        Me.ProductImagesLocation = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.GroupBox42 = New System.Windows.Forms.GroupBox
        Me.cb_IC_useIntLang = New System.Windows.Forms.CheckBox
        Me.GroupBox45 = New System.Windows.Forms.GroupBox
        Me.cb_showDisclaimer = New System.Windows.Forms.CheckBox
        Me.tb_productDisclaimer = New System.Windows.Forms.TextBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.combo_ic_proddescription = New System.Windows.Forms.ComboBox
        Me.cb_useicecatdescription = New System.Windows.Forms.CheckBox
        Me.cb_icecat_saveimages = New System.Windows.Forms.CheckBox
        Me.btn_icecatprodsheetlocation = New System.Windows.Forms.Button
        Me.tb_icacatprodsheet_location = New System.Windows.Forms.TextBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.tb_icecatlanguage = New System.Windows.Forms.TextBox
        Me.link_icecat_tou = New System.Windows.Forms.LinkLabel
        Me.link_icecat_site = New System.Windows.Forms.LinkLabel
        Me.Label107 = New System.Windows.Forms.Label
        Me.GroupBox43 = New System.Windows.Forms.GroupBox
        Me.tb_icecatuser = New System.Windows.Forms.TextBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.tb_icecatpassword = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.rb_fullicecat = New System.Windows.Forms.RadioButton
        Me.rb_openicecat = New System.Windows.Forms.RadioButton
        Me.cb_useIceCat = New System.Windows.Forms.CheckBox
        Me.tab_Sms = New System.Windows.Forms.TabPage
        Me.btn_SMS_Balance = New System.Windows.Forms.Button
        Me.Label120 = New System.Windows.Forms.Label
        Me.SMS_Text_Tabcontrol = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox46 = New System.Windows.Forms.GroupBox
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.tb_sms_invreminder_max_left = New System.Windows.Forms.TextBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.tb_sms_invreminder = New System.Windows.Forms.TextBox
        Me.GroupBox_sms = New System.Windows.Forms.GroupBox
        Me.cb_sms_contacttypes = New System.Windows.Forms.ComboBox
        Me.ContactTypesBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.tb_sms_api_id = New System.Windows.Forms.TextBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.tb_sms_sender_id = New System.Windows.Forms.TextBox
        Me.Label114 = New System.Windows.Forms.Label
        Me.tb_sms_username = New System.Windows.Forms.TextBox
        Me.Label115 = New System.Windows.Forms.Label
        Me.tb_sms_password = New System.Windows.Forms.TextBox
        Me.cb_smsProvider = New System.Windows.Forms.ComboBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.cb_useSms = New System.Windows.Forms.CheckBox
        Me.tab_Accountant = New System.Windows.Forms.TabPage
        Me.GroupBox48 = New System.Windows.Forms.GroupBox
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.barcode_height_to_use = New System.Windows.Forms.TextBox
        Me.Label150 = New System.Windows.Forms.Label
        Me.barcode_width_to_use = New System.Windows.Forms.TextBox
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.barcode_resized_preview_lbl = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.barcode_height = New System.Windows.Forms.TextBox
        Me.Label145 = New System.Windows.Forms.Label
        Me.barcode_width = New System.Windows.Forms.TextBox
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.pb_accountant_barcode = New System.Windows.Forms.PictureBox
        Me.accountant_barcode_browse = New System.Windows.Forms.Button
        Me.accountant_barcode = New System.Windows.Forms.TextBox
        Me.Label148 = New System.Windows.Forms.Label
        Me.GroupBox47 = New System.Windows.Forms.GroupBox
        Me.Label140 = New System.Windows.Forms.Label
        Me.accountant_mailbody = New System.Windows.Forms.TextBox
        Me.Label139 = New System.Windows.Forms.Label
        Me.accountant_mail_title = New System.Windows.Forms.TextBox
        Me.accountant_name = New System.Windows.Forms.TextBox
        Me.Label141 = New System.Windows.Forms.Label
        Me.accountant_merge_pdfs = New System.Windows.Forms.CheckBox
        Me.accountant_mail = New System.Windows.Forms.TextBox
        Me.Label138 = New System.Windows.Forms.Label
        Me.Save_Btn = New System.Windows.Forms.Button
        Me.BanksTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.BanksTableAdapter
        Me.CountriesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CountriesTableAdapter
        Me.CurrenciesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog
        Me.Cancel_btn = New System.Windows.Forms.Button
        Me.ContactTypesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ContactTypesTableAdapter
        Me.PaymentTypesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.tab_General.SuspendLayout()
        Me.address_groupbox.SuspendLayout()
        CType(Me.CountriesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.BanksBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_Defaults.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        CType(Me.UpdateInterval_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox27.SuspendLayout()
        CType(Me.Dec_Price_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dec_Quantities_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InvoiceNumbering_groupbox.SuspendLayout()
        CType(Me.nud_startInvoiceNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_customprefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_fixedchars, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Defaults_groupbox.SuspendLayout()
        CType(Me.defaultVat_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_Invoices.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.invoice_general_groupbox.SuspendLayout()
        Me.layout_groupbox.SuspendLayout()
        Me.Disclaimer_groupbox.SuspendLayout()
        Me.tab_Orders.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tab_Offerts.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.tab_Delnotes.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.tab_Creditnotes.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.tab_Workfiches.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.tab_Email.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Email_groupbox.SuspendLayout()
        Me.tab_Smtp.SuspendLayout()
        CType(Me.nud_smtp_timeout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_smtp.SuspendLayout()
        CType(Me.nud_smtp_port, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_Templates.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        CType(Me.MailLogo_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.tab_Extra.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        CType(Me.FixedProfitPercent_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.tab_Print.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        CType(Me.EuroFormRightMargin_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EuroFormLeftMargin_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EuroFormVerticalOffset_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox25.SuspendLayout()
        Me.tab_bankaccounts.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        CType(Me.BanksBindingSource4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox38.SuspendLayout()
        CType(Me.BanksBindingSource3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox37.SuspendLayout()
        CType(Me.BanksBindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox36.SuspendLayout()
        CType(Me.BanksBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.tab_Sms.SuspendLayout()
        Me.SMS_Text_Tabcontrol.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox_sms.SuspendLayout()
        CType(Me.ContactTypesBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_Accountant.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        CType(Me.pb_accountant_barcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox47.SuspendLayout()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.AllowDrop = True
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tab_General)
        Me.TabControl1.Controls.Add(Me.tab_Defaults)
        Me.TabControl1.Controls.Add(Me.tab_Invoices)
        Me.TabControl1.Controls.Add(Me.tab_Orders)
        Me.TabControl1.Controls.Add(Me.tab_Offerts)
        Me.TabControl1.Controls.Add(Me.tab_Delnotes)
        Me.TabControl1.Controls.Add(Me.tab_Creditnotes)
        Me.TabControl1.Controls.Add(Me.tab_Workfiches)
        Me.TabControl1.Controls.Add(Me.tab_Email)
        Me.TabControl1.Controls.Add(Me.tab_Smtp)
        Me.TabControl1.Controls.Add(Me.tab_Templates)
        Me.TabControl1.Controls.Add(Me.tab_Extra)
        Me.TabControl1.Controls.Add(Me.tab_Print)
        Me.TabControl1.Controls.Add(Me.tab_bankaccounts)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.tab_Sms)
        Me.TabControl1.Controls.Add(Me.tab_Accountant)
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(13, 12)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(16, 5)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = True
        Me.TabControl1.Size = New System.Drawing.Size(663, 698)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Tag = "<Tab>"
        '
        'tab_General
        '
        Me.tab_General.AllowDrop = True
        Me.tab_General.Controls.Add(Me.in_Mobile)
        Me.tab_General.Controls.Add(Me.Label88)
        Me.tab_General.Controls.Add(Me.in_RPR)
        Me.tab_General.Controls.Add(Me.Label87)
        Me.tab_General.Controls.Add(Me.address_groupbox)
        Me.tab_General.Controls.Add(Me.in_Website)
        Me.tab_General.Controls.Add(Me.Label6)
        Me.tab_General.Controls.Add(Me.in_Fax)
        Me.tab_General.Controls.Add(Me.Label5)
        Me.tab_General.Controls.Add(Me.in_Phone)
        Me.tab_General.Controls.Add(Me.Label4)
        Me.tab_General.Controls.Add(Me.in_Email)
        Me.tab_General.Controls.Add(Me.Label2)
        Me.tab_General.Controls.Add(Me.GroupBox2)
        Me.tab_General.Controls.Add(Me.in_LocationId)
        Me.tab_General.Controls.Add(Me.Label3)
        Me.tab_General.Controls.Add(Me.in_VAT)
        Me.tab_General.Controls.Add(Me.lbl_VAT)
        Me.tab_General.Controls.Add(Me.in_CompanyName)
        Me.tab_General.Controls.Add(Me.lbl_Name)
        Me.tab_General.Location = New System.Drawing.Point(4, 70)
        Me.tab_General.Name = "tab_General"
        Me.tab_General.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_General.Size = New System.Drawing.Size(655, 624)
        Me.tab_General.TabIndex = 0
        Me.tab_General.Tag = "<General>"
        Me.tab_General.Text = "General"
        Me.tab_General.UseVisualStyleBackColor = True
        '
        'in_Mobile
        '
        Me.in_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Mobile.Location = New System.Drawing.Point(156, 396)
        Me.in_Mobile.MaxLength = 50
        Me.in_Mobile.Name = "in_Mobile"
        Me.in_Mobile.Size = New System.Drawing.Size(235, 23)
        Me.in_Mobile.TabIndex = 74
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(10, 399)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(49, 17)
        Me.Label88.TabIndex = 73
        Me.Label88.Tag = "<Mobile>"
        Me.Label88.Text = "Mobile"
        '
        'in_RPR
        '
        Me.in_RPR.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_RPR.Location = New System.Drawing.Point(157, 93)
        Me.in_RPR.MaxLength = 50
        Me.in_RPR.Name = "in_RPR"
        Me.in_RPR.Size = New System.Drawing.Size(423, 23)
        Me.in_RPR.TabIndex = 71
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(11, 96)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(37, 17)
        Me.Label87.TabIndex = 72
        Me.Label87.Tag = "<RPR>"
        Me.Label87.Text = "RPR"
        '
        'address_groupbox
        '
        Me.address_groupbox.Controls.Add(Me.combolist_Country)
        Me.address_groupbox.Controls.Add(Me.lbl_country)
        Me.address_groupbox.Controls.Add(Me.in_City)
        Me.address_groupbox.Controls.Add(Me.lbl_city)
        Me.address_groupbox.Controls.Add(Me.in_Zipcode)
        Me.address_groupbox.Controls.Add(Me.lbl_zipcode)
        Me.address_groupbox.Controls.Add(Me.in_street)
        Me.address_groupbox.Controls.Add(Me.lbl_street)
        Me.address_groupbox.Location = New System.Drawing.Point(13, 125)
        Me.address_groupbox.Name = "address_groupbox"
        Me.address_groupbox.Size = New System.Drawing.Size(567, 118)
        Me.address_groupbox.TabIndex = 47
        Me.address_groupbox.TabStop = False
        Me.address_groupbox.Tag = "<Address>"
        Me.address_groupbox.Text = "Address"
        '
        'combolist_Country
        '
        Me.combolist_Country.DataSource = Me.CountriesBindingSource
        Me.combolist_Country.DisplayMember = "name"
        Me.combolist_Country.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combolist_Country.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combolist_Country.FormattingEnabled = True
        Me.combolist_Country.Location = New System.Drawing.Point(144, 77)
        Me.combolist_Country.Name = "combolist_Country"
        Me.combolist_Country.Size = New System.Drawing.Size(404, 24)
        Me.combolist_Country.TabIndex = 35
        Me.combolist_Country.ValueMember = "code"
        '
        'CountriesBindingSource
        '
        Me.CountriesBindingSource.DataMember = "Countries"
        Me.CountriesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lbl_country
        '
        Me.lbl_country.AutoSize = True
        Me.lbl_country.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_country.Location = New System.Drawing.Point(10, 80)
        Me.lbl_country.Name = "lbl_country"
        Me.lbl_country.Size = New System.Drawing.Size(64, 17)
        Me.lbl_country.TabIndex = 30
        Me.lbl_country.Tag = "<Country>"
        Me.lbl_country.Text = "Country"
        '
        'in_City
        '
        Me.in_City.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_City.Location = New System.Drawing.Point(310, 48)
        Me.in_City.MaxLength = 50
        Me.in_City.Name = "in_City"
        Me.in_City.Size = New System.Drawing.Size(238, 23)
        Me.in_City.TabIndex = 30
        '
        'lbl_city
        '
        Me.lbl_city.AutoSize = True
        Me.lbl_city.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_city.Location = New System.Drawing.Point(264, 51)
        Me.lbl_city.Name = "lbl_city"
        Me.lbl_city.Size = New System.Drawing.Size(35, 17)
        Me.lbl_city.TabIndex = 28
        Me.lbl_city.Tag = "<City>"
        Me.lbl_city.Text = "City"
        '
        'in_Zipcode
        '
        Me.in_Zipcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Zipcode.Location = New System.Drawing.Point(144, 48)
        Me.in_Zipcode.MaxLength = 10
        Me.in_Zipcode.Name = "in_Zipcode"
        Me.in_Zipcode.Size = New System.Drawing.Size(78, 23)
        Me.in_Zipcode.TabIndex = 25
        '
        'lbl_zipcode
        '
        Me.lbl_zipcode.AutoSize = True
        Me.lbl_zipcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_zipcode.Location = New System.Drawing.Point(10, 51)
        Me.lbl_zipcode.Name = "lbl_zipcode"
        Me.lbl_zipcode.Size = New System.Drawing.Size(66, 17)
        Me.lbl_zipcode.TabIndex = 26
        Me.lbl_zipcode.Tag = "<Zipcode>"
        Me.lbl_zipcode.Text = "Zipcode"
        '
        'in_street
        '
        Me.in_street.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_street.Location = New System.Drawing.Point(144, 19)
        Me.in_street.MaxLength = 50
        Me.in_street.Name = "in_street"
        Me.in_street.Size = New System.Drawing.Size(404, 23)
        Me.in_street.TabIndex = 20
        '
        'lbl_street
        '
        Me.lbl_street.AutoSize = True
        Me.lbl_street.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_street.Location = New System.Drawing.Point(10, 22)
        Me.lbl_street.Name = "lbl_street"
        Me.lbl_street.Size = New System.Drawing.Size(52, 17)
        Me.lbl_street.TabIndex = 24
        Me.lbl_street.Tag = "<Street>"
        Me.lbl_street.Text = "Street"
        '
        'in_Website
        '
        Me.in_Website.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Website.Location = New System.Drawing.Point(157, 454)
        Me.in_Website.MaxLength = 50
        Me.in_Website.Name = "in_Website"
        Me.in_Website.Size = New System.Drawing.Size(424, 23)
        Me.in_Website.TabIndex = 70
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 457)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 17)
        Me.Label6.TabIndex = 43
        Me.Label6.Tag = "<Website>"
        Me.Label6.Text = "Website"
        '
        'in_Fax
        '
        Me.in_Fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Fax.Location = New System.Drawing.Point(157, 425)
        Me.in_Fax.MaxLength = 50
        Me.in_Fax.Name = "in_Fax"
        Me.in_Fax.Size = New System.Drawing.Size(235, 23)
        Me.in_Fax.TabIndex = 65
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 428)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 17)
        Me.Label5.TabIndex = 41
        Me.Label5.Tag = "<Fax>"
        Me.Label5.Text = "Fax"
        '
        'in_Phone
        '
        Me.in_Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Phone.Location = New System.Drawing.Point(157, 367)
        Me.in_Phone.MaxLength = 50
        Me.in_Phone.Name = "in_Phone"
        Me.in_Phone.Size = New System.Drawing.Size(235, 23)
        Me.in_Phone.TabIndex = 60
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 370)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 17)
        Me.Label4.TabIndex = 39
        Me.Label4.Tag = "<Phone>"
        Me.Label4.Text = "Phone"
        '
        'in_Email
        '
        Me.in_Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Email.Location = New System.Drawing.Point(157, 338)
        Me.in_Email.MaxLength = 50
        Me.in_Email.Name = "in_Email"
        Me.in_Email.Size = New System.Drawing.Size(424, 23)
        Me.in_Email.TabIndex = 55
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 341)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 17)
        Me.Label2.TabIndex = 37
        Me.Label2.Tag = "<Email>"
        Me.Label2.Text = "Email"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.combolist_bank)
        Me.GroupBox2.Controls.Add(Me.lbl_bank)
        Me.GroupBox2.Controls.Add(Me.in_Iban)
        Me.GroupBox2.Controls.Add(Me.in_AccountNr)
        Me.GroupBox2.Controls.Add(Me.lbl_iban)
        Me.GroupBox2.Controls.Add(Me.lbl_accountnr)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(13, 249)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(567, 83)
        Me.GroupBox2.TabIndex = 34
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Bank account>"
        Me.GroupBox2.Text = "Bank account"
        '
        'combolist_bank
        '
        Me.combolist_bank.DataSource = Me.BanksBindingSource
        Me.combolist_bank.DisplayMember = "name"
        Me.combolist_bank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combolist_bank.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combolist_bank.FormattingEnabled = True
        Me.combolist_bank.Location = New System.Drawing.Point(114, 48)
        Me.combolist_bank.Name = "combolist_bank"
        Me.combolist_bank.Size = New System.Drawing.Size(434, 24)
        Me.combolist_bank.TabIndex = 50
        Me.combolist_bank.ValueMember = "id"
        '
        'BanksBindingSource
        '
        Me.BanksBindingSource.DataMember = "Banks"
        Me.BanksBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'lbl_bank
        '
        Me.lbl_bank.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bank.Location = New System.Drawing.Point(10, 49)
        Me.lbl_bank.Name = "lbl_bank"
        Me.lbl_bank.Size = New System.Drawing.Size(98, 23)
        Me.lbl_bank.TabIndex = 22
        Me.lbl_bank.Tag = "<Bank>"
        Me.lbl_bank.Text = "Bank"
        Me.lbl_bank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'in_Iban
        '
        Me.in_Iban.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Iban.Location = New System.Drawing.Point(412, 19)
        Me.in_Iban.MaxLength = 20
        Me.in_Iban.Name = "in_Iban"
        Me.in_Iban.Size = New System.Drawing.Size(136, 23)
        Me.in_Iban.TabIndex = 45
        '
        'in_AccountNr
        '
        Me.in_AccountNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_AccountNr.Location = New System.Drawing.Point(114, 19)
        Me.in_AccountNr.MaxLength = 20
        Me.in_AccountNr.Name = "in_AccountNr"
        Me.in_AccountNr.Size = New System.Drawing.Size(136, 23)
        Me.in_AccountNr.TabIndex = 40
        '
        'lbl_iban
        '
        Me.lbl_iban.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_iban.Location = New System.Drawing.Point(308, 19)
        Me.lbl_iban.Name = "lbl_iban"
        Me.lbl_iban.Size = New System.Drawing.Size(100, 23)
        Me.lbl_iban.TabIndex = 17
        Me.lbl_iban.Tag = "<IBAN>"
        Me.lbl_iban.Text = "IBAN"
        Me.lbl_iban.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_accountnr
        '
        Me.lbl_accountnr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_accountnr.Location = New System.Drawing.Point(10, 19)
        Me.lbl_accountnr.Name = "lbl_accountnr"
        Me.lbl_accountnr.Size = New System.Drawing.Size(100, 23)
        Me.lbl_accountnr.TabIndex = 16
        Me.lbl_accountnr.Tag = "<Account nr>"
        Me.lbl_accountnr.Text = "Account nr"
        Me.lbl_accountnr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'in_LocationId
        '
        Me.in_LocationId.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_LocationId.Location = New System.Drawing.Point(156, 64)
        Me.in_LocationId.MaxLength = 50
        Me.in_LocationId.Name = "in_LocationId"
        Me.in_LocationId.Size = New System.Drawing.Size(179, 23)
        Me.in_LocationId.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 17)
        Me.Label3.TabIndex = 26
        Me.Label3.Tag = "<Location id>"
        Me.Label3.Text = "Location id"
        '
        'in_VAT
        '
        Me.in_VAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_VAT.Location = New System.Drawing.Point(156, 35)
        Me.in_VAT.MaxLength = 50
        Me.in_VAT.Name = "in_VAT"
        Me.in_VAT.Size = New System.Drawing.Size(179, 23)
        Me.in_VAT.TabIndex = 10
        '
        'lbl_VAT
        '
        Me.lbl_VAT.AutoSize = True
        Me.lbl_VAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_VAT.Location = New System.Drawing.Point(10, 38)
        Me.lbl_VAT.Name = "lbl_VAT"
        Me.lbl_VAT.Size = New System.Drawing.Size(38, 17)
        Me.lbl_VAT.TabIndex = 12
        Me.lbl_VAT.Tag = "<VAT>"
        Me.lbl_VAT.Text = "VAT"
        '
        'in_CompanyName
        '
        Me.in_CompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_CompanyName.Location = New System.Drawing.Point(156, 6)
        Me.in_CompanyName.MaxLength = 50
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

End Class
