' Gathers what a document template needs for one business document: the document itself, loaded by
' its id through the SimplyFactClassLibrary classes, and the company's own details read from the
' application's settings. The constructor picks the loader from the typeOfDoc value, loads that
' document, then loads logo.bmp from the assembly's folder. Next it reads the company, bank and
' currency settings and loads the linked bank, currency and country objects. The read-only
' properties expose these fields, some reaching straight into the loaded document or its customer.
' returnHashTable flattens the same data under string keys shared by all document types.
Imports System.Drawing
Imports System.Windows.Forms
Imports SimplyFactClassLibrary
Namespace Global.SimplyTemplateInterface

''' <summary>
''' Instances do not change after construction: every field is set in New or in the helpers it
''' calls, and no member writes to a field afterwards.
''' </summary>
Public Class FactObject

    '###########types###################################
    Public Enum typeOfDoc
        ''' <summary>
        ''' invoice (0) is the incoming invoice loaded as cIn_Invoice, and outinvoice (1) is the
        ''' outgoing one.
        ''' </summary>
        outinvoice = 1
        ''' <summary>
        ''' Every member has an explicit value, so the listing order does not matter; creditNote is
        ''' 5 and stockItem is 6 even though they are listed the other way round.
        ''' </summary>
        invoice = 0
        offert = 2
        order = 3
        internalNote = 4
        stockItem = 6
        creditNote = 5
    End Enum

    '###########Member variables##############
    'doctype.
    Private m_typeOfDoc As typeOfDoc
    ''' <summary>
    ''' Assigned from the constructor argument before that argument is validated, so it keeps even a
    ''' rejected value.
    ''' </summary>
    Private m_DocId As Long
    '-----company related----
    Private m_factLogo As Image
    Private m_compName As String            'company name
    Private m_adressStreet As String        'company adress, street
    Private m_adressCity As String          'company adress, city
    Private m_adressZip As String           'company adress, zip
    Private m_adressCountry As cCountry     'company adress, country
    Private m_telNr As String               'company contact, tell nr
    Private m_faxNr As String               'company contact, fax, nr
    Private m_vatNr As String               'vat nr
    ''' <summary>
    ''' Built from the myBank setting parsed as a Long id and loaded at the end of getSettings;
    ''' bankBankName and bankBankBic read through this object.
    ''' </summary>
    Private m_bankBank As cBank             'bank information, (first bank info not linked to any invoice)
    Private m_bankIban As String            'bank iban
    Private m_bankAccount As String         'bank account
    '-----webinfo---------
    Private m_webAdress As String           'website
    Private m_emailAdress As String         'email
    '------additional information------------
    Private m_currency As cCurrency         'Currency
    '------docs linked to this + own settings ------
    Private m_outInvoice As cOut_Invoice    'associate invoice
    ''' <summary>
    ''' Of m_outInvoice and these four fields, the constructor fills at most one, the one matching
    ''' m_typeOfDoc; the others stay Nothing.
    ''' </summary>
    Private m_inInvoice As cIn_Invoice      'associate invoice
    Private m_offert As cOffert             'associate offert
    Private m_order As cOrder               'associate order
    Private m_creditnote As cCreditnote     'associate creditnote
    Private m_disclaimer As String          'disclaimer
    '------properties not used but should be extended as they are in the own settings---------
    Private m_printDuplex As Boolean
    ''' <summary>
    ''' Banks 2 to 5 are filled by getSettings from the myBankAcc_N_* settings, but returnHashTable
    ''' exports only the first bank.
    ''' </summary>
    Private m_bankActive2 As Boolean        'bank information, (second bank info not linked to any invoice)
    Private m_bankBank2 As cBank
    Private m_bankIban2 As String
    Private m_bankAccount2 As String

    Private m_bankActive3 As Boolean        'bank information, (third bank info not linked to any invoice)
    Private m_bankBank3 As cBank
    Private m_bankIban3 As String
    Private m_bankAccount3 As String

    Private m_bankActive4 As Boolean        'bank information, (fourth bank info not linked to any invoice)
    Private m_bankBank4 As cBank
    Private m_bankIban4 As String
    Private m_bankAccount4 As String

    Private m_bankActive5 As Boolean        'bank information, (fifth bank info not linked to any invoice)
    Private m_bankBank5 As cBank
    Private m_bankIban5 As String
    Private m_bankAccount5 As String


    '###########Properties###################################
    Public ReadOnly Property myTypeOfDoc() As typeOfDoc
        Get
            ' The type is stored only after the id check in New passes, so an early exit there
            ' leaves this at 0, which is invoice.
            Return Me.m_typeOfDoc
        End Get
    End Property
    ''' <summary>
    ''' Because m_DocId is assigned before the id check, a rejected id such as -3 is still returned
    ''' here.
    ''' </summary>
    Public ReadOnly Property myDocId() As Long
        Get
            Return Me.m_DocId
        End Get
    End Property

    '-----company related----
    Public ReadOnly Property factLogo() As Image
        Get
            Return Me.m_factLogo
        End Get
    End Property
    Public ReadOnly Property compName() As String
        Get
            Return Me.m_compName
        End Get
    End Property
    Public ReadOnly Property adressStreet() As String
        Get
            Return Me.m_adressStreet
        End Get
    End Property
    Public ReadOnly Property adressCity() As String
        Get
            Return Me.m_adressCity
        End Get
    End Property
    Public ReadOnly Property adressZip() As String
        Get
            Return Me.m_adressZip
        End Get
    End Property
    Public ReadOnly Property adressCountry() As cCountry
        Get
            Return Me.m_adressCountry
        End Get
    End Property
    Public ReadOnly Property telNr() As String
        Get
            Return Me.m_telNr
        End Get
    End Property
    Public ReadOnly Property faxNr() As String
        Get
            Return Me.m_faxNr
        End Get
    End Property
    Public ReadOnly Property VatNr() As String
        Get
            Return Me.m_vatNr
        End Get
    End Property
    Public ReadOnly Property bankBank() As cBank
        Get
            Return Me.m_bankBank
        End Get
    End Property
    Public ReadOnly Property bankIban() As String
        Get
            Return Me.m_bankIban
        End Get
    End Property
    Public ReadOnly Property bankAccount() As String
        Get
            Return Me.m_bankAccount
        End Get
    End Property

    '-----webinfo---------
    Public ReadOnly Property webAdress() As String
        Get
            Return Me.m_webAdress
        End Get
    End Property
    Public ReadOnly Property emailAdress() As String
        Get
            Return Me.m_emailAdress
        End Get
    End Property
    '------additional information------------
    Public ReadOnly Property currency() As cCurrency
        Get
            Return Me.m_currency
        End Get
    End Property

    '------docs linked to this + own settings ------
    Public ReadOnly Property out_Invoice() As cOut_Invoice
        Get
            Return Me.m_outInvoice
        End Get
    End Property
    Public ReadOnly Property in_Invoice() As cIn_Invoice
        Get
            Return Me.m_inInvoice
        End Get
    End Property
    Public ReadOnly Property offert() As cOffert
        Get
            Return Me.m_offert
        End Get
    End Property
    Public ReadOnly Property order() As cOrder
        Get
            Return Me.m_order
        End Get
    End Property
    Public ReadOnly Property creditnote() As cCreditnote
        Get
            Return Me.m_creditnote
        End Get
    End Property
    Public ReadOnly Property disclaimer() As String
        Get
            Return Me.m_disclaimer
        End Get
    End Property
    ''' <summary>
    ''' Filled from the disclaimerBackside setting, converted implicitly to Boolean from the value
    ''' that setting lookup returns.
    ''' </summary>
    Public ReadOnly Property printDuplex() As Boolean
        Get
            Return Me.m_printDuplex
        End Get
    End Property

    '------properties not used but should be extended as they are in the own settings---------
    Public ReadOnly Property bankActive2() As Boolean
        Get
            Return Me.m_bankActive2
        End Get
    End Property
    Public ReadOnly Property bankBank2() As cBank
        Get
            Return Me.m_bankBank2
        End Get
    End Property
    Public ReadOnly Property bankIban2() As String
        Get
            Return Me.m_bankIban2
        End Get
    End Property
    Public ReadOnly Property bankAccount2() As String
        Get
            Return Me.m_bankAccount2
        End Get
    End Property


    Public ReadOnly Property bankActive3() As Boolean
        Get
            Return Me.m_bankActive3
        End Get
    End Property
    Public ReadOnly Property bankBank3() As cBank
        Get
            Return Me.m_bankBank3
        End Get
    End Property
    Public ReadOnly Property bankIban3() As String
        Get
            Return Me.m_bankIban3
        End Get
    End Property
    Public ReadOnly Property bankAccount3() As String
        Get
            Return Me.m_bankAccount3
        End Get
    End Property

    Public ReadOnly Property bankActive4() As Boolean
        Get
            Return Me.m_bankActive4
        End Get
    End Property
    Public ReadOnly Property bankBank4() As cBank
        Get
            Return Me.m_bankBank4
        End Get
    End Property
    Public ReadOnly Property bankIban4() As String
        Get
            Return Me.m_bankIban4
        End Get
    End Property
    Public ReadOnly Property bankAccount4() As String
        Get
            Return Me.m_bankAccount4
        End Get
    End Property

    Public ReadOnly Property bankActive5() As Boolean
        Get
            Return Me.m_bankActive5
        End Get
    End Property
    Public ReadOnly Property bankBank5() As cBank
        Get
            Return Me.m_bankBank5
        End Get
    End Property
    Public ReadOnly Property bankIban5() As String
        Get
            Return Me.m_bankIban5
        End Get
    End Property
    Public ReadOnly Property bankAccount5() As String
        Get
            Return Me.m_bankAccount5
        End Get
    End Property

    'bank; other way of addressing
    Public ReadOnly Property bankBankName() As String
        Get
            ' These name and bic shortcuts dereference the cBank objects that getSettings creates,
            ' so they need a completed constructor; after an early exit the bank fields are
            ' Nothing.
            Return Me.m_bankBank.name
        End Get
    End Property
    Public ReadOnly Property bankBankBic() As String
        Get
            Return Me.m_bankBank.bic
        End Get
    End Property

    Public ReadOnly Property bankBankName2() As String
        Get
            Return Me.m_bankBank2.name
        End Get
    End Property
    Public ReadOnly Property bankBankBic2() As String
        Get
            Return Me.m_bankBank2.bic
        End Get
    End Property

    Public ReadOnly Property bankBankName3() As String
        Get
            Return Me.m_bankBank3.name
        End Get
    End Property
    Public ReadOnly Property bankBankBic3() As String
        Get
            Return Me.m_bankBank3.bic
        End Get
    End Property

    Public ReadOnly Property bankBankName4() As String
        Get
            Return Me.m_bankBank4.name
        End Get
    End Property
    Public ReadOnly Property bankBankBic4() As String
        Get
            Return Me.m_bankBank4.bic
        End Get
    End Property

    Public ReadOnly Property bankBankName5() As String
        Get
            Return Me.m_bankBank5.name
        End Get
    End Property
    Public ReadOnly Property bankBankBic5() As String
        Get
            Return Me.m_bankBank5.bic
        End Get
    End Property

    Public ReadOnly Property currencyName() As String
        Get
            ' m_currency comes from the defaultCurrency setting id and is loaded in getSettings;
            ' name and symbol are read from that loaded object.
            Return Me.m_currency.name
        End Get
    End Property

    Public ReadOnly Property currencySymbol() As String
        Get
            Return Me.m_currency.symbol
        End Get
    End Property

    'outInvoice
    Public ReadOnly Property outinv_id() As Long
        Get
            ' Every outinv_* property reads m_outInvoice, which is set only when the document type
            ' is outinvoice; for any other type these properties throw a NullReferenceException.
            Return m_outInvoice.id
        End Get
    End Property
    Public ReadOnly Property outinv_invoice_nr() As Long
        Get
            Return m_outInvoice.invoice_nr
        End Get
    End Property
    Public ReadOnly Property outinv_invoice_date() As Date
        Get
            Return m_outInvoice.invoice_date
        End Get
    End Property
    Public ReadOnly Property outinv_payed() As Boolean
        Get
            Return m_outInvoice.payed
        End Get
    End Property
    Public ReadOnly Property outinv_paydate() As Date
        Get
            Return m_outInvoice.paydate
        End Get
    End Property
    Public ReadOnly Property outinv_paytypeid() As Long
        Get
            Return m_outInvoice.paytype
        End Get
    End Property
    Public ReadOnly Property outinv_paytypename() As String
        Get
            ' Unlike outinv_paytypeid, which returns the stored id, this goes one level further
            ' into the paymenttype object for its display name.
            Return m_outInvoice.paymenttype.Name
        End Get
    End Property

    Public ReadOnly Property outinv_exp_date() As Date
        Get
            Return m_outInvoice.exp_date
        End Get
    End Property
    Public ReadOnly Property outinv_percent_discount() As Decimal
        Get
            Return m_outInvoice.percent_discount
        End Get
    End Property
    Public ReadOnly Property outinv_amount_discount() As Double
        Get
            Return m_outInvoice.amount_discount
        End Get
    End Property
    Public ReadOnly Property outinv_taxFree() As Boolean
        Get
            Return m_outInvoice.taxFree
        End Get
    End Property
    Public ReadOnly Property outinv_useRemark() As Boolean
        Get
            Return m_outInvoice.useRemark
        End Get
    End Property
    Public ReadOnly Property outinv_remark() As String
        Get
            Return m_outInvoice.remark
        End Get
    End Property

    Public ReadOnly Property outinv_InvoiceTotalNet() As Double 'Total net (without vat)
        Get
            Return m_outInvoice.InvoiceTotalNet
        End Get
    End Property
    Public ReadOnly Property outinv_InvoiceTotalVat() As Double 'Total vat 
        Get
            Return m_outInvoice.InvoiceTotalVat
        End Get
    End Property
    Public ReadOnly Property outinv_InvoiceTotalAll() As Double 'All (net + vat)
        Get
            Return m_outInvoice.InvoiceTotalAll
        End Get
    End Property
    Public ReadOnly Property outinv_InvoiceTotalNetWithDiscount() As Double 'Total net (without vat) - discount
        Get
            Return m_outInvoice.InvoiceTotalNetWithDiscount
        End Get
    End Property
    Public ReadOnly Property outinv_InvoiceVatAmount() As Double 'Total vat amount
        Get
            Return m_outInvoice.InvoiceVatAmount
        End Get
    End Property
    Public ReadOnly Property outinv_InvoiceAverageVat() As Double 'Average vat percentage (could differ within items)
        Get
            Return m_outInvoice.InvoiceAverageVat
        End Get
    End Property
    Public ReadOnly Property outinv_InvoiceReminderTotal() As Double 'Total nr of reminder fees involved
        Get
            Return m_outInvoice.InvoiceReminderTotal
        End Get
    End Property

    'customer
    Public ReadOnly Property outinv_cust_id() As Long
        Get
            ' The customer properties go through completeCustomer on the outgoing invoice, so they
            ' carry the same outinvoice-only rule as the other outinv_* members.
            Return m_outInvoice.completeCustomer.id
        End Get
    End Property
    Public ReadOnly Property outinv_cust_code() As String
        Get
            Return m_outInvoice.completeCustomer.code
        End Get
    End Property
    Public ReadOnly Property outinv_cust_name() As String
        Get
            Return m_outInvoice.completeCustomer.name
        End Get
    End Property
    Public ReadOnly Property outinv_cust_companyContact() As String
        Get
            Return m_outInvoice.completeCustomer.companyContact
        End Get
    End Property
    Public ReadOnly Property outinv_cust_vat() As String
        Get
            Return m_outInvoice.completeCustomer.vat
        End Get
    End Property
    Public ReadOnly Property outinv_cust_adressStreet() As String
        Get
            Return m_outInvoice.completeCustomer.adressStreet
        End Get
    End Property
    Public ReadOnly Property outinv_cust_adressZip() As String
        Get
            Return m_outInvoice.completeCustomer.adressZip
        End Get
    End Property
    Public ReadOnly Property outinv_cust_adressCity() As String
        Get
            Return m_outInvoice.completeCustomer.adressCity
        End Get
    End Property
    Public ReadOnly Property outinv_cust_adressCountry() As cCountry
        Get
            Return m_outInvoice.completeCustomer.adressCountry
        End Get
    End Property
    Public ReadOnly Property outinv_cust_adressCountryName() As String
        Get
            ' Returns the country's name rather than the cCountry object, so templates can use it
            ' as text; the delivery address has the same pair below.
            Return m_outInvoice.completeCustomer.adressCountry.name
        End Get
    End Property

    Public ReadOnly Property outinv_cust_del_adressStreet() As String
        Get
            Return m_outInvoice.completeCustomer.del_adressStreet
        End Get
    End Property
    Public ReadOnly Property outinv_cust_del_adressZip() As String
        Get
            Return m_outInvoice.completeCustomer.del_adressZip
        End Get
    End Property
    Public ReadOnly Property outinv_cust_del_adressCity() As String
        Get
            Return m_outInvoice.completeCustomer.del_adressCity
        End Get
    End Property
    Public ReadOnly Property outinv_cust_del_adressCountry() As cCountry
        Get
            Return m_outInvoice.completeCustomer.del_adressCountry
        End Get
    End Property
    Public ReadOnly Property outinv_cust_del_adressCountryName() As String
        Get
            Return m_outInvoice.completeCustomer.del_adressCountry.name
        End Get
    End Property
    ''' <summary>
    ''' docid arrives as Decimal and is converted implicitly to Long for m_DocId and for the
    ''' loaders; VB rounds that conversion to the nearest even integer, so 2.5 becomes 2 and 3.5
    ''' becomes 4.
    ''' </summary>
    Public Sub New(ByVal docid As Decimal, ByVal docType As typeOfDoc)
        Dim factlogopath As String
        m_DocId = docid
        'invoice Number, check if not empty/zero
        If docid <= 0 Then MessageBox.Show("Invalid or no invoice number declared") : Exit Sub
        ' On an id of zero or less the message is shown and New returns before this point. That
        ' leaves m_typeOfDoc at invoice and the document fields, logo and settings all unset.
        m_typeOfDoc = docType
        ' Only one loader runs, so only the field for this type is filled; returnHashTable later
        ' reads from the same field chosen by the same value.
        Select Case m_typeOfDoc
            Case typeOfDoc.invoice
                CreateAndFillInInvoice(docid)
            Case typeOfDoc.outinvoice
                CreateAndFillOutInvoice(docid)

            Case typeOfDoc.offert
                CreateAndFillOffert(docid)
            Case typeOfDoc.order
                CreateAndFillInOrder(docid)
            ' internalNote and stockItem load no document but still continue to the logo and
            ' settings steps below, so their objects carry company data only.
            Case typeOfDoc.internalNote

            Case typeOfDoc.stockItem

            Case typeOfDoc.creditNote
                CreateAndFillInCreditNote(docid)

            ' A value outside the enum, for example CType(7, typeOfDoc), exits here before the
            ' logo and settings are loaded.
            Case Else
                MessageBox.Show("Invalid or no type declared") : Exit Sub
        End Select
        'if no lenght
        factlogopath = IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        ' A directory string of two characters or fewer is replaced by the process working
        ' directory, which is then where logo.bmp is looked for.
        If factlogopath.Length <= 2 Then
            factlogopath = System.Environment.CurrentDirectory
        End If
        ' Image.FromFile throws if logo.bmp is missing or unreadable, and the exception leaves the
        ' constructor, so no object is created. The file also stays locked while the Image is
        ' alive.
        m_factLogo = Image.FromFile(IO.Path.Combine(factlogopath, "logo.bmp"))

        ' Settings are read last; returnHashTable and the bank and currency properties need them,
        ' and they also need the document loaded above.
        getTotals()
        getSettings()
    End Sub

    ''' <summary>
    ''' All five loaders share one pattern: build the library object from the id, call
    ''' loadPropertiesById on it, and keep it in the field that matches the document type.
    ''' </summary>
    Private Sub CreateAndFillOutInvoice(ByVal whichInvoiceId As Long)

        m_outInvoice = New cOut_Invoice(whichInvoiceId)
        m_outInvoice.loadPropertiesById()
    End Sub
    Private Sub CreateAndFillInInvoice(ByVal whichInvoiceId As Long)

        m_inInvoice = New cIn_Invoice(whichInvoiceId)
        m_inInvoice.loadPropertiesById()

    End Sub
    Private Sub CreateAndFillOffert(ByVal whichOffertId As Long)

        m_offert = New cOffert(whichOffertId)
        m_offert.loadPropertiesById()
    End Sub

    Private Sub CreateAndFillInOrder(ByVal whichOrderId As Long)
        m_order = New cOrder(whichOrderId)
        m_order.loadPropertiesById()
    End Sub

    Private Sub CreateAndFillInCreditNote(ByVal whichCreditNoteId As Long)
        m_creditnote = New cCreditnote(whichCreditNoteId)
        m_creditnote.loadPropertiesById()
    End Sub
    Private Sub getTotals()
        Dim nettototal As Double = 0
        Dim vattotal As Double = 0
    End Sub

    ''' <summary>
    ''' Returns the value of a setting as Object, from the SimplyFact program's compiled settings
    ''' when it knows the name, otherwise from the userSettings section of the running executable's
    ''' config file. The second path returns the raw text, so a Boolean setting comes back as "True"
    ''' and relies on the caller's implicit conversion. A name found in neither place yields
    ''' String.Empty. Any exception gives the same result, including a missing section, where
    ''' GetSection returns Nothing and the loop then fails.
    ''' </summary>
    Public Function GetSettingValueFromAppConfigForDLL(ByVal appName As String, ByVal settingName As String) As Object
        ' just a really basic proof-of-concept function
        Try
            ' Compiled into the program, this reads the program's own settings, values the user
            ' saved included; a name it does not know falls through to the config file below.
            If appName = "SimplyFact" AndAlso Global.SimplyFact.My.Settings.Properties(settingName) IsNot Nothing Then Return Global.SimplyFact.My.Settings(settingName)
            ' ConfigurationManager reads the config file of the running executable, not of this
            ' library.
            Dim sectionPath As String = "userSettings/" & appName & ".My.MySettings"
            ' The section path joins appName with ".My.MySettings"; for appName "SimplyFact" it is
            ' "userSettings/SimplyFact.My.MySettings".
            Dim clientSection As System.Configuration.ClientSettingsSection = System.Configuration.ConfigurationManager.GetSection(sectionPath)
            For Each element As System.Configuration.SettingElement In clientSection.Settings
                ' ValueXml.InnerText is the text inside the setting's value element, read without
                ' any type conversion.
                Dim value As String = element.Value.ValueXml.InnerText
                Dim key As String = element.Name
                ' The match ignores case and needs only a prefix, and the first matching element
                ' in config order wins; "myzip" matches a key named "myZip".
                If key.ToLower.StartsWith(settingName.ToLower) Then
                    Return value
                End If
            Next
            ' setting not found
            Return String.Empty
        Catch ex As Exception
            ' Swallowing every error here means getSettings never sees a failure directly; a
            ' missing setting reaches it as an empty string.
            Return String.Empty
        End Try
    End Function


    ''' <summary>
    ''' Fills every settings field through GetSettingValueFromAppConfigForDLL, converting implicitly
    ''' to each field's type. Bank and currency settings are parsed as Long ids with CLng, while the
    ''' country is passed to cCountry as a string. The related objects are first built from their
    ''' ids and then loaded together at the end.
    ''' </summary>
    Private Sub getSettings()
        'if there is a link to the current settings, load the knowlegde in the class; then we know what is linked to the compiled BS
        m_compName = GetSettingValueFromAppConfigForDLL("SimplyFact", "myCompanyName")
        m_adressStreet = GetSettingValueFromAppConfigForDLL("SimplyFact", "myStreet")
        m_adressCity = GetSettingValueFromAppConfigForDLL("SimplyFact", "myCity")
        m_adressZip = GetSettingValueFromAppConfigForDLL("SimplyFact", "myZip")
        ' cCountry is built from the setting's text, whereas cBank and cCurrency below take a
        ' numeric id from CLng.
        m_adressCountry = New cCountry(CStr(GetSettingValueFromAppConfigForDLL("SimplyFact", "myCountry")))
        m_telNr = GetSettingValueFromAppConfigForDLL("SimplyFact", "myPhone")
        m_faxNr = GetSettingValueFromAppConfigForDLL("SimplyFact", "myFax")
        m_vatNr = GetSettingValueFromAppConfigForDLL("SimplyFact", "myVat")
        m_bankBank = New cBank(CLng(GetSettingValueFromAppConfigForDLL("SimplyFact", "myBank")))
        m_bankIban = GetSettingValueFromAppConfigForDLL("SimplyFact", "myIban")
        m_bankAccount = GetSettingValueFromAppConfigForDLL("SimplyFact", "myAccount")
        m_webAdress = GetSettingValueFromAppConfigForDLL("SimplyFact", "myWebsite")
        m_emailAdress = GetSettingValueFromAppConfigForDLL("SimplyFact", "myEmail")
        m_currency = New cCurrency(CLng(GetSettingValueFromAppConfigForDLL("SimplyFact", "defaultCurrency")))
        m_disclaimer = GetSettingValueFromAppConfigForDLL("SimplyFact", "myInvoiceDisclaimer")
        ' The duplex flag is taken from the disclaimerBackside setting name, not from a setting
        ' named after duplex.
        m_printDuplex = GetSettingValueFromAppConfigForDLL("SimplyFact", "disclaimerBackside")
        'bank2
        m_bankActive2 = GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_2_active")
        ' Each of banks 2 to 5 reads four settings named myBankAcc_N_active, _bank, _iban and
        ' _account, with N the bank's number.
        m_bankBank2 = New cBank(CLng(GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_2_bank")))
        m_bankIban2 = GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_2_iban")
        m_bankAccount2 = GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_2_account")
        'bank3
        m_bankActive3 = GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_3_active")
        m_bankBank3 = New cBank(CLng(GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_3_bank")))
        m_bankIban3 = GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_3_iban")
        m_bankAccount3 = GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_3_account")
        'bank4
        m_bankActive4 = GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_4_active")
        m_bankBank4 = New cBank(CLng(GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_4_bank")))
        m_bankIban4 = GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_4_iban")
        m_bankAccount4 = GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_4_account")
        'bank5
        m_bankActive5 = GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_5_active")
        m_bankBank5 = New cBank(CLng(GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_5_bank")))
        m_bankIban5 = GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_5_iban")
        m_bankAccount5 = GetSettingValueFromAppConfigForDLL("SimplyFact", "myBankAcc_5_account")

        ' Loading happens only after all ids are set, so each object has its id before
        ' loadPropertiesById runs; returnHashTable reads name, bic, symbol and code from these
        ' loaded objects.
        m_currency.loadPropertiesById()
        m_bankBank.loadPropertiesById()
        m_bankBank2.loadPropertiesById()
        m_bankBank3.loadPropertiesById()
        m_bankBank4.loadPropertiesById()
        m_bankBank5.loadPropertiesById()

        m_adressCountry.loadPropertiesById()

    End Sub

    ''' <summary>
    ''' Builds a flat key/value map for templates. The company keys prefixed "my" are always
    ''' present, and the document keys follow under shared names such as docId, docDate and
    ''' docTotal, so one template can use the same placeholders for different document types. Money
    ''' amounts become two-decimal strings in the current culture, while discount percentages and
    ''' flags stay as raw values. It needs a completed constructor, since it dereferences the
    ''' settings objects and the document field chosen by m_typeOfDoc.
    ''' </summary>
    Public Function returnHashTable() As Hashtable
        Dim myReturnHashTable As New Hashtable

        ' Hashtable.Add throws ArgumentException on a duplicate key, so every key added in one
        ' call must be unique across the company, customer and document groups.
        With myReturnHashTable
            'our info
            'static settings
            .Add("myCompanyName", Me.m_compName)
            .Add("myStreet", m_adressStreet)
            .Add("myCity", m_adressCity)
            .Add("myZip", m_adressZip)
            .Add("myCountryName", m_adressCountry.name)
            .Add("myCountryCode", m_adressCountry.code)
            .Add("myTel", m_telNr)
            .Add("myFax", m_faxNr)
            .Add("myBankName", m_bankBank.name)
            .Add("myBankBic", m_bankBank.bic)
            .Add("myBankIban", m_bankIban)
            .Add("myBankAccount", m_bankAccount)
            .Add("myWebsite", m_webAdress)
            .Add("myEmail", m_emailAdress)
            .Add("myDisclaimer", m_disclaimer)
            .Add("myCurrencyName", m_currency.name)
            .Add("myCurrencySymbol", m_currency.symbol)

            Select Case Me.m_typeOfDoc
                ' The incoming invoice adds no customer keys, and its dates are stored as Date
                ' values, unlike the short-date strings used for outinvoice.
                Case typeOfDoc.invoice 'inInvoice
                    .Add("docId", m_inInvoice.id)
                    .Add("docNr", m_inInvoice.invoice_nr)
                    .Add("docDate", m_inInvoice.invoice_date)
                    .Add("docExpDate", m_inInvoice.exp_date)
                    .Add("docTotal", returnToCurrencyDbl(m_inInvoice.InvoiceTotalAll, 2))
                    .Add("docVat", returnToCurrencyDbl(m_inInvoice.InvoiceTotalVat, 2))
                    .Add("docNet", returnToCurrencyDbl(m_inInvoice.InvoiceTotalNet, 2))
                    .Add("docDiscount", returnToCurrencyDbl(m_inInvoice.amount_discount, 2))
                    .Add("docDiscountPercent", m_inInvoice.percent_discount)
                    .Add("remark", m_inInvoice.remark)
                    .Add("payed", m_inInvoice.payed)
                    .Add("paydate", m_inInvoice.paydate)

                Case typeOfDoc.outinvoice
                    ' The With block already holds a reference to the table, and addCustomerData
                    ' fills and returns that same instance, so the document keys below land in the
                    ' same table as the customer keys.
                    myReturnHashTable = addCustomerData(m_outInvoice.completeCustomer, myReturnHashTable)
                    .Add("docId", m_outInvoice.id)
                    .Add("docNr", m_outInvoice.invoice_nr)
                    ' Dates here are turned into short-date strings in the current culture, so for
                    ' this type templates get text rather than Date values.
                    .Add("docDate", m_outInvoice.invoice_date.ToShortDateString)
                    .Add("docExpDate", m_outInvoice.exp_date.ToShortDateString)
                    .Add("docTotal", returnToCurrencyDbl(m_outInvoice.InvoiceTotalAll, 2))
                    .Add("docVat", returnToCurrencyDbl(m_outInvoice.InvoiceTotalVat, 2))
                    .Add("docNet", returnToCurrencyDbl(m_outInvoice.InvoiceTotalNet, 2))
                    .Add("docDiscount", returnToCurrencyDbl(m_outInvoice.amount_discount, 2))
                    .Add("docDiscountPercent", m_outInvoice.percent_discount)
                    .Add("remark", m_outInvoice.remark)
                    .Add("payed", m_outInvoice.payed)
                    .Add("paydate", m_outInvoice.paydate.ToShortDateString)
                    .Add("docReminderTotal", returnToCurrencyDbl(m_outInvoice.InvoiceReminderTotal, 2))
                    .Add("docToPay", returnToCurrencyDbl(m_outInvoice.InvoiceTotalToPay, 2))
                    ' The two amounts are added before formatting, so rounding happens once; a
                    ' reminder total of 7.5 and an amount to pay of 120 give "127.50" under en-US.
                    .Add("docToPayWithReminder", returnToCurrencyDbl((m_outInvoice.InvoiceReminderTotal + m_outInvoice.InvoiceTotalToPay), 2))

                Case typeOfDoc.offert
                    myReturnHashTable = addCustomerData(m_offert.completeCustomer, myReturnHashTable)
                    .Add("docId", m_offert.id)
                    .Add("docDate", m_offert.offert_date)
                    .Add("docExpDate", m_offert.exp_date)
                    .Add("docTotal", returnToCurrencyDbl(m_offert.offertTotalAll, 2))
                    .Add("docVat", returnToCurrencyDbl(m_offert.offertTotalVat, 2))
                    .Add("docNet", returnToCurrencyDbl(m_offert.offertTotalNet, 2))
                    .Add("docDiscount", returnToCurrencyDbl(m_offert.amount_discount, 2))
                    .Add("docDiscountPercent", m_offert.percent_discount)
                    .Add("remark", m_offert.remark)

                ' Orders add prepayment and delivery keys that the other types lack; templates for
                ' other types will not find prepaid, isprepaid or delivered.
                Case typeOfDoc.order
                    myReturnHashTable = addCustomerData(m_order.completeCustomer, myReturnHashTable)
                    .Add("docId", m_order.id)
                    .Add("docDate", m_order.order_date)
                    .Add("docExpDate", m_order.exp_date)
                    .Add("docTotal", returnToCurrencyDbl(m_order.orderTotalAll, 2))
                    .Add("docVat", returnToCurrencyDbl(m_order.orderTotalVat, 2))
                    .Add("docNet", returnToCurrencyDbl(m_order.orderTotalNet, 2))
                    .Add("docDiscount", returnToCurrencyDbl(m_order.amount_discount, 2))
                    .Add("docDiscountPercent", m_order.percent_discount)
                    .Add("remark", m_order.remark)
                    .Add("prepaid", returnToCurrencyDbl(m_order.prepaidAmount, 2))
                    .Add("isprepaid", m_order.isPayed)
                    .Add("payeddate", m_order.prepaid_payed_date)
                    .Add("prepaidmethod", m_order.prepaid_paymentType)
                    .Add("delivered", m_order.isDelivered)

                ' internalNote and stockItem add nothing here, so their table holds only the
                ' company keys.
                Case typeOfDoc.internalNote

                ' Credit notes add no docExpDate and no discount keys; their totals come from
                ' TotalAll, TotalVat and TotalNet.
                Case typeOfDoc.creditNote
                    myReturnHashTable = addCustomerData(m_creditnote.completeCustomer, myReturnHashTable)
                    .Add("docId", m_creditnote.id)
                    .Add("docDate", m_creditnote.creditnote_date)
                    .Add("docTotal", returnToCurrencyDbl(m_creditnote.TotalAll, 2))
                    .Add("docVat", returnToCurrencyDbl(m_creditnote.TotalVat, 2))
                    .Add("docNet", returnToCurrencyDbl(m_creditnote.TotalNet, 2))
                    .Add("remark", m_creditnote.remark)
                    .Add("docNr", m_creditnote.creditnote_nr)

                Case typeOfDoc.stockItem

            End Select
        End With

        Return myReturnHashTable

    End Function
    ''' <summary>
    ''' Adds twelve keys prefixed "cust" to the given table in place and returns the same instance.
    ''' Countries are stored by name, so the customer's adressCountry and del_adressCountry must
    ''' both be set, or the name lookup throws.
    ''' </summary>
    Private Function addCustomerData(ByVal whichCustomer As cCustomer, ByVal OrigHashTable As Hashtable) As Hashtable

        With OrigHashTable
            .Add("custId", whichCustomer.id)
            .Add("custName", whichCustomer.name)
            .Add("custVat", whichCustomer.vat)
            .Add("custContactPerson", whichCustomer.companyContact)
            .Add("custCity", whichCustomer.adressCity)
            .Add("custStreet", whichCustomer.adressStreet)
            .Add("custZip", whichCustomer.adressZip)
            .Add("custCountry", whichCustomer.adressCountry.name)
            .Add("custDelCity", whichCustomer.del_adressCity)
            .Add("custDelStreet", whichCustomer.del_adressStreet)
            .Add("custDelZip", whichCustomer.del_adressZip)
            .Add("custDelCountry", whichCustomer.del_adressCountry.name)
        End With
        Return OrigHashTable
    End Function
    ''' <summary>
    ''' Despite its name, delimiter is the number of decimal places in the "F" format; every caller
    ''' in this class passes 2, and the amount comes back as text.
    ''' </summary>
    Private Function returnToCurrencyDbl(ByVal inputValue As Double, _
                                         ByVal delimiter As Integer) As String

        ' "F" with the given precision uses the culture's decimal separator and no group separator. For
        ' example, 1234.5 gives "1234.50" under en-US and "1234,50" under de-DE.
        Dim d As String = inputValue.ToString("F" & delimiter.ToString(), System.Globalization.CultureInfo.CurrentCulture)

        Return d

    End Function

End Class
End Namespace
