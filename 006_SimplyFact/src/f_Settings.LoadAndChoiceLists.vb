' Fills the settings form when it loads. First the database lookup tables are loaded into the
' typed dataset. Then a series of loaders bind the language, year type, currency, font, document
' template and mail template combo boxes. Only after that are the stored settings applied and the
' signature source set. Each loader builds its own list field and makes it a combo's DataSource,
' with DisplayMember naming the property shown and ValueMember the property returned as
' SelectedValue. Save is disabled when no currency or no country exists, and a helper toggles the
' invoice numbering controls to match the chosen radio button.
Imports System.Security.Cryptography
Imports System.IO
Imports SimplyFact.CreditApp
Imports ZensaTo

Partial Public Class f_Settings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VB Collection of cTranslateLanguage items, one per language folder, bound to
    ''' in_default_Language; a new Collection replaces it on every call to loadAvailableLanguages.
    ''' </summary>
    Private m_returnLangCollection As Collection
    ''' <summary>
    ''' cCurrency objects built from the Currencies table rows, bound to in_default_Currency with id
    ''' as the selected value.
    ''' </summary>
    Private m_returnCurrencyCollection As Collection

    ''' <summary>
    ''' The Short and Long year display choices for combo_year_type; the list is created only when
    ''' it is still Nothing.
    ''' </summary>
    Private m_yearTypes As List(Of cYearType)

    ''' <summary>
    ''' The font family list that all six style combos use as their DataSource.
    ''' </summary>
    Private m_availableInvoicesFonts As List(Of FontFamily)

    ''' <summary>
    ''' Template name lists, one per document type, each bound to its own template combo by
    ''' loadAvailableTemplates.
    ''' </summary>
    Private m_availableOutInvoicesTemplates As List(Of String)
    Private m_availableInInvoicesTemplates As List(Of String)
    Private m_availableRemOutInvoicesTemplates As List(Of String)
    Private m_availableOffertsTemplates As List(Of String)
    Private m_availableOrdersTemplates As List(Of String)
    Private m_availableDelNotesTemplates As List(Of String)
    Private m_availableCreditNotesTemplates As List(Of String)
    Private m_availableWorkfichesTemplates As List(Of String)

    ''' <summary>
    ''' Eight lists with identical contents, one per email template combo. Separate list instances
    ''' give each combo its own position in the list, so choosing a template in one combo does not
    ''' move the selection in the others.
    ''' </summary>
    Private mMyListOfMailTemplates As List(Of cFolderFile)
    Private mMyListOfMailTemplates2 As List(Of cFolderFile)
    Private mMyListOfMailTemplates3 As List(Of cFolderFile)
    Private mMyListOfMailTemplates4 As List(Of cFolderFile)
    Private mMyListOfMailTemplates5 As List(Of cFolderFile)
    Private mMyListOfMailTemplates6 As List(Of cFolderFile)
    Private mMyListOfMailTemplates7 As List(Of cFolderFile)
    Private mMyListOfMailTemplates8 As List(Of cFolderFile)



    ''' <summary>
    ''' Signature files from the current language's signatures folder, bound to
    ''' cb_signaturetemplate.
    ''' </summary>
    Private mMyListOfSignatureTemplates As List(Of cFolderFile)


    ''' <summary>
    ''' Load order matters here: the lookup tables are filled first, the combos are bound next, and
    ''' the stored settings are applied last, after every combo has its data source.
    ''' </summary>
    Private Sub f_Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'load the databases to fill the combo boxes
        Me.PaymentTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.PaymentTypes)
        Me.ContactTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.ContactTypes)
        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        Me.BanksTableAdapter.Fill(Me.SimplyfactDBDataSet.Banks)
        Me.CountriesTableAdapter.Fill(Me.SimplyfactDBDataSet.Countries)


        'initialize link label
        link_icecat_tou.Links.Remove(link_icecat_tou.Links.Item(0))
        ' Replaces the label's first link with one covering the whole text (start 0, length equal
        ' to the text length), whose LinkData carries the target address.
        link_icecat_tou.Links.Add(0, link_icecat_tou.Text.Length, "http://www.icecat.biz/en/menu/disclaimer/index.htm")

        link_icecat_site.Links.Remove(link_icecat_site.Links.Item(0))
        link_icecat_site.Links.Add(0, link_icecat_site.Text.Length, "http://www.icecat.biz")


        ' Each loader is wrapped in a delegate and run through Me.Invoke. Called from the Load
        ' event on the UI thread, Invoke runs each one synchronously and in the order written
        ' below.
        Dim loadLangs As New loadAvailableLanguagesInvoke(AddressOf loadAvailableLanguages)
        Dim loadTypes As New loadAvailableYearTypesInvoke(AddressOf loadAvailableYearTypes)
        Dim loadCurrs As New loadAvailableCurrenciesInvoke(AddressOf loadAvailableCurrencies)
        Dim loadFonts As New loadAvailableFontsInvoke(AddressOf loadAvailableFonts)
        Dim loadTemplates As New loadAvailableTemplatesInvoke(AddressOf loadAvailableTemplates)
        Dim loadMailTs As New loadMailTemplatesInvoke(AddressOf loadMailTemplates)

        ' All six loaders share one Try. The first one that throws, for example because a
        ' languages or mailtemplates folder is missing, stops the rest. The error is only logged,
        ' so the later combos stay unbound.
        Try
            Me.Invoke(loadLangs)
            Me.Invoke(loadTypes)
            Me.Invoke(loadCurrs)
            Me.Invoke(loadFonts)
            Me.Invoke(loadTemplates)
            Me.Invoke(loadMailTs)
        Catch ex As Exception
            Main.err.appendError(ex, "basics missing")
        End Try

        ' With no currency rows, no default currency can be chosen, so saving is blocked.
        If CurrenciesBindingSource.Count = 0 Then

            MessageBox.Show(mMessages.translateEntry("<Please first define a default currency>"), mMessages.translateEntry("<No default currency found>"), MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.Save_Btn.Enabled = False

        End If

        ' An empty Countries table also disables Save. Both checks can fire, showing two messages
        ' in a row.
        If CountriesBindingSource.Count = 0 Then

            MessageBox.Show(mMessages.translateEntry("<Please first define a country>"), mMessages.translateEntry("<No default currency found>"), MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.Save_Btn.Enabled = False

        End If

        ' Stored settings are applied only after the combos are bound. A failure here is logged
        ' and also shown to the user, and loading then continues with the signature setup.
        Dim setSettings As New setMyCurrentSettingsInvoke(AddressOf setMyCurrentSettings)
        Try
            Me.Invoke(setSettings)

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading current settings>"))
        End Try

        'set signature source object
        setSignatureSource_background()
    End Sub



    ''' <summary>
    ''' Adds one cTranslateLanguage per subfolder of the languages folder, named after the folder.
    ''' mMyInstallDir is joined to "languages" without a separator, so it must end with one for the
    ''' path to point inside the install folder.
    ''' </summary>
    Private Sub loadAvailableLanguages()

        m_returnLangCollection = New Collection

        Dim theLangFileLocation As String = mMyInstallDir & "languages"

        For Each foundFolder As String In My.Computer.FileSystem.GetDirectories(theLangFileLocation)
            Dim langString As String = My.Computer.FileSystem.GetDirectoryInfo(foundFolder).Name
            m_returnLangCollection.Add(New cTranslateLanguage(langString))
        Next
        in_default_Language.DataSource = m_returnLangCollection
        in_default_Language.DisplayMember = "name"
        in_default_Language.ValueMember = "name"
    End Sub
    ''' <summary>
    ''' Refills the dataset's Currencies table, then reads a separate table through GetData and
    ''' turns each row into a cCurrency(id, name, symbol, value). A DBNull in any of these columns
    ''' fails its CLng, CStr or CDbl conversion and throws, which the caller's Try catches. The
    ''' combo shows displayName and returns id.
    ''' </summary>
    Private Sub loadAvailableCurrencies()

        m_returnCurrencyCollection = New Collection
        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)

        Dim theCurrencyTable As New DataTable
        theCurrencyTable = Me.CurrenciesTableAdapter.GetData()

        For Each currencyRow As DataRow In theCurrencyTable.Rows

            m_returnCurrencyCollection.Add(New cCurrency(CLng(currencyRow.Item("id")), _
                                                  CStr(currencyRow.Item("name")), _
                                                  CStr(currencyRow.Item("symbol")), _
                                                  CDbl(currencyRow.Item("value"))))


        Next

        in_default_Currency.DataSource = m_returnCurrencyCollection
        in_default_Currency.DisplayMember = "displayName"
        in_default_Currency.ValueMember = "id"
    End Sub
    ''' <summary>
    ''' Adds two choices: a translated Short with value 1 and a translated Long with value 2. The
    ''' SelectedValue of combo_year_type is that number.
    ''' </summary>
    Private Sub loadAvailableYearTypes()
        If m_yearTypes Is Nothing Then
            m_yearTypes = New List(Of cYearType)
        End If

        m_yearTypes.Add(New cYearType(mMessages.translateEntry("<Short>"), 1))
        m_yearTypes.Add(New cYearType(mMessages.translateEntry("<Long>"), 2))

        combo_year_type.DataSource = m_yearTypes
        combo_year_type.DisplayMember = "Description"
        combo_year_type.ValueMember = "YearType"
    End Sub
    ''' <summary>
    ''' Gets the font list from a css_general instance and binds that same list to all six style
    ''' combos.
    ''' </summary>
    Sub loadAvailableFonts()

        m_availableInvoicesFonts = New List(Of System.Drawing.FontFamily)

        Dim myCSS As New css_general
        m_availableInvoicesFonts = myCSS.availableFonts

        in_Style_combo.DataSource = m_availableInvoicesFonts
        in_Style_combo.DisplayMember = "Name"
        in_Style_combo.ValueMember = "Name"

        order_Style_combo.DataSource = m_availableInvoicesFonts
        ' Controls bound to the same list through the same BindingContext share one current
        ' position. Only in_Style_combo keeps the form's context, so each of the five combos after
        ' it gets its own BindingContext and keeps an independent selection.
        order_Style_combo.BindingContext = New System.Windows.Forms.BindingContext
        order_Style_combo.DisplayMember = "Name"
        order_Style_combo.ValueMember = "Name"

        offert_Style_combo.DataSource = m_availableInvoicesFonts
        offert_Style_combo.BindingContext = New System.Windows.Forms.BindingContext
        offert_Style_combo.DisplayMember = "Name"
        offert_Style_combo.ValueMember = "Name"

        delnote_Style_combo.DataSource = m_availableInvoicesFonts
        delnote_Style_combo.BindingContext = New System.Windows.Forms.BindingContext
        delnote_Style_combo.DisplayMember = "Name"
        delnote_Style_combo.ValueMember = "Name"

        creditnote_Style_combo.DataSource = m_availableInvoicesFonts
        creditnote_Style_combo.BindingContext = New System.Windows.Forms.BindingContext
        creditnote_Style_combo.DisplayMember = "Name"
        creditnote_Style_combo.ValueMember = "Name"

        workfiche_Style_combo.DataSource = m_availableInvoicesFonts
        workfiche_Style_combo.BindingContext = New System.Windows.Forms.BindingContext
        workfiche_Style_combo.DisplayMember = "Name"
        workfiche_Style_combo.ValueMember = "Name"

    End Sub
    ''' <summary>
    ''' Builds one template name list per document type from a template_Default instance, then binds
    ''' each list to its template combo.
    ''' </summary>
    Sub loadAvailableTemplates()

        m_availableOutInvoicesTemplates = New List(Of String)
        m_availableRemOutInvoicesTemplates = New List(Of String)
        m_availableInInvoicesTemplates = New List(Of String)
        m_availableOffertsTemplates = New List(Of String)
        m_availableOrdersTemplates = New List(Of String)
        m_availableDelNotesTemplates = New List(Of String)
        m_availableCreditNotesTemplates = New List(Of String)
        m_availableWorkfichesTemplates = New List(Of String)


        'grab range of templates
        Dim range As New template_Default
        m_availableOutInvoicesTemplates = returnInstalledTemplates(typeOfDoc.outgoing, False)
        ' beside the installed plug-ins, the program's own invoice layouts, which cToPDF lays out
        ' when no plug-in has that name (for reminders too)
        m_availableOutInvoicesTemplates.AddRange(range.returnInvoicesTemplates)
        ' Incoming invoices list only the built-in invoice layouts, with no installed templates
        ' added.
        m_availableInInvoicesTemplates = range.returnInvoicesTemplates
        ' Reminders use the same installed-template lookup with the flag set to True, followed by
        ' the built-in invoice layouts.
        m_availableRemOutInvoicesTemplates = returnInstalledTemplates(typeOfDoc.outgoing, True)
        m_availableRemOutInvoicesTemplates.AddRange(range.returnInvoicesTemplates)
        m_availableOffertsTemplates = range.returnOffertTemplates
        m_availableOrdersTemplates = range.returnOrderTemplates
        m_availableDelNotesTemplates = range.returnDelNotesTemplates
        m_availableCreditNotesTemplates = range.returnCreditNotesTemplates
        m_availableWorkfichesTemplates = range.returnWorkfichesTemplates

        ' A combo bound to a List(Of String) shows each string and returns that string as
        ' SelectedValue, so no DisplayMember or ValueMember is set here.
        in_Template_combo.DataSource = m_availableInInvoicesTemplates
        out_Template_combo.DataSource = m_availableOutInvoicesTemplates
        out_rem_Template_combo.DataSource = m_availableRemOutInvoicesTemplates
        offert_Template_combo.DataSource = m_availableOffertsTemplates
        order_Template_combo.DataSource = m_availableOrdersTemplates
        delnote_Template_combo.DataSource = m_availableDelNotesTemplates
        creditnote_Template_combo.DataSource = m_availableCreditNotesTemplates
        workfiche_Template_combo.DataSource = m_availableWorkfichesTemplates

    End Sub

#Region "Options tab"

    ''' <summary>
    ''' Reads three folders under the language stored in My.Settings.language: html and plain mail
    ''' templates, and signatures. Directory.GetFiles throws when a folder is missing, which stops
    ''' this method before any combo is bound.
    ''' </summary>
    Private Sub loadMailTemplates()

        Dim MyHTMLPath As String = ""
        Dim MyPlainPath As String = ""

        Dim MySignaturePath As String = ""

        MyHTMLPath = mMyInstallDir & "languages\" & My.Settings.language & "\mailtemplates\html\"
        MyPlainPath = mMyInstallDir & "languages\" & My.Settings.language & "\mailtemplates\plain\"

        MySignaturePath = mMyInstallDir & "languages\" & My.Settings.language & "\mailtemplates\signatures\"

        mMyListOfMailTemplates = New List(Of cFolderFile)
        mMyListOfMailTemplates2 = New List(Of cFolderFile)
        mMyListOfMailTemplates3 = New List(Of cFolderFile)
        mMyListOfMailTemplates4 = New List(Of cFolderFile)
        mMyListOfMailTemplates5 = New List(Of cFolderFile)
        mMyListOfMailTemplates6 = New List(Of cFolderFile)
        mMyListOfMailTemplates7 = New List(Of cFolderFile)
        mMyListOfMailTemplates8 = New List(Of cFolderFile)

        mMyListOfSignatureTemplates = New List(Of cFolderFile)

        Dim htmlTemplateList() As String = Directory.GetFiles(MyHTMLPath)
        Dim plainTemplateList() As String = Directory.GetFiles(MyPlainPath)

        Dim SignatureTemplateList() As String = Directory.GetFiles(MySignaturePath)

        ' HTML files are added before plain files, so each email combo lists all HTML templates
        ' first, and each list receives its own cFolderFile objects. GetFiles returns paths that
        ' begin with MyHTMLPath, so Substring strips the folder. For a file html\invoice.htm under
        ' that path, the name kept is invoice.htm, while filePath keeps the full path.
        For Htmlfoundfile As Integer = 0 To htmlTemplateList.GetUpperBound(0)
            Dim currHTMLFilename As String = htmlTemplateList(Htmlfoundfile).Substring(MyHTMLPath.Length)
            mMyListOfMailTemplates.Add(New cFolderFile(currHTMLFilename, htmlTemplateList(Htmlfoundfile)))
            mMyListOfMailTemplates2.Add(New cFolderFile(currHTMLFilename, htmlTemplateList(Htmlfoundfile)))
            mMyListOfMailTemplates3.Add(New cFolderFile(currHTMLFilename, htmlTemplateList(Htmlfoundfile)))
            mMyListOfMailTemplates4.Add(New cFolderFile(currHTMLFilename, htmlTemplateList(Htmlfoundfile)))
            mMyListOfMailTemplates5.Add(New cFolderFile(currHTMLFilename, htmlTemplateList(Htmlfoundfile)))
            mMyListOfMailTemplates6.Add(New cFolderFile(currHTMLFilename, htmlTemplateList(Htmlfoundfile)))
            mMyListOfMailTemplates7.Add(New cFolderFile(currHTMLFilename, htmlTemplateList(Htmlfoundfile)))
            mMyListOfMailTemplates8.Add(New cFolderFile(currHTMLFilename, htmlTemplateList(Htmlfoundfile)))
        Next

        ' Plain templates go into the same eight lists after the HTML ones. A file name present in
        ' both folders therefore appears twice, and only filePath tells the two entries apart.
        For Plainfoundfile As Integer = 0 To plainTemplateList.GetUpperBound(0)
            Dim currPlainFilename As String = plainTemplateList(Plainfoundfile).Substring(MyPlainPath.Length)
            mMyListOfMailTemplates.Add(New cFolderFile(currPlainFilename, plainTemplateList(Plainfoundfile)))
            mMyListOfMailTemplates2.Add(New cFolderFile(currPlainFilename, plainTemplateList(Plainfoundfile)))
            mMyListOfMailTemplates3.Add(New cFolderFile(currPlainFilename, plainTemplateList(Plainfoundfile)))
            mMyListOfMailTemplates4.Add(New cFolderFile(currPlainFilename, plainTemplateList(Plainfoundfile)))
            mMyListOfMailTemplates5.Add(New cFolderFile(currPlainFilename, plainTemplateList(Plainfoundfile)))
            mMyListOfMailTemplates6.Add(New cFolderFile(currPlainFilename, plainTemplateList(Plainfoundfile)))
            mMyListOfMailTemplates7.Add(New cFolderFile(currPlainFilename, plainTemplateList(Plainfoundfile)))
            mMyListOfMailTemplates8.Add(New cFolderFile(currPlainFilename, plainTemplateList(Plainfoundfile)))
        Next

        ' Signature files go only into their own list, using the same prefix stripping as the mail
        ' templates.
        For Signaturefoundfile As Integer = 0 To SignatureTemplateList.GetUpperBound(0)
            Dim currSignFilename As String = SignatureTemplateList(Signaturefoundfile).Substring(MySignaturePath.Length)
            mMyListOfSignatureTemplates.Add(New cFolderFile(currSignFilename, SignatureTemplateList(Signaturefoundfile)))
        Next

        ' Every combo below shows fileName and returns the full filePath as SelectedValue.
        cb_emailtemp_ininv.DataSource = mMyListOfMailTemplates
        cb_emailtemp_ininv.DisplayMember = "fileName"
        cb_emailtemp_ininv.ValueMember = "filePath"

        cb_emailtemp_outinv.DataSource = mMyListOfMailTemplates2
        cb_emailtemp_outinv.DisplayMember = "fileName"
        cb_emailtemp_outinv.ValueMember = "filePath"

        cb_emailtemp_offert.DataSource = mMyListOfMailTemplates3
        cb_emailtemp_offert.DisplayMember = "fileName"
        cb_emailtemp_offert.ValueMember = "filePath"

        cb_emailtemp_order.DataSource = mMyListOfMailTemplates4
        cb_emailtemp_order.DisplayMember = "fileName"
        cb_emailtemp_order.ValueMember = "filePath"

        cb_emailtemp_delnote.DataSource = mMyListOfMailTemplates5
        cb_emailtemp_delnote.DisplayMember = "fileName"
        cb_emailtemp_delnote.ValueMember = "filePath"

        cb_emailtemp_workfiche.DataSource = mMyListOfMailTemplates6
        cb_emailtemp_workfiche.DisplayMember = "fileName"
        cb_emailtemp_workfiche.ValueMember = "filePath"

        cb_emailtemp_creditnote.DataSource = mMyListOfMailTemplates7
        cb_emailtemp_creditnote.DisplayMember = "fileName"
        cb_emailtemp_creditnote.ValueMember = "filePath"

        cb_emailtemp_invreminder.DataSource = mMyListOfMailTemplates8
        cb_emailtemp_invreminder.DisplayMember = "fileName"
        cb_emailtemp_invreminder.ValueMember = "filePath"

        cb_signaturetemplate.DataSource = mMyListOfSignatureTemplates
        cb_signaturetemplate.DisplayMember = "fileName"
        cb_signaturetemplate.ValueMember = "filePath"


    End Sub

    ''' <summary>
    ''' Enables each numbering input only while its radio button is checked: the fixed-characters
    ''' count, the custom prefix, and the year, month and day checkboxes for the date prefix.
    ''' combo_year_type is only ever disabled here, when the years checkbox is disabled; this method
    ''' does not enable it again.
    ''' </summary>
    Private Sub checkRegionInvoiceNumbering()
        nud_fixedchars.Enabled = rb_fixedchars.Checked
        nud_customprefix.Enabled = rb_customprefix.Checked
        cb_use_years.Enabled = rb_dateprefix.Checked
        cb_use_months.Enabled = rb_dateprefix.Checked
        cb_use_days.Enabled = rb_dateprefix.Checked
        If Not cb_use_years.Enabled Then
            combo_year_type.Enabled = False
        End If
    End Sub
#End Region

End Class
