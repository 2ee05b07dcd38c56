' Collects everything needed to print one business document: the document itself, the issuing
' company's details from application settings, up to five bank accounts, the currency and a logo
' bitmap. The constructor picks the document kind from typeOfDoc and builds and loads only the
' matching document object, so exactly one of the six document fields is filled. It then reads the
' logo from the program folder and copies the settings into fields. Read-only properties hand
' these values out, and the outinv_ ones flatten the outgoing invoice and its customer.
' returnHashTable packs company, customer and document values into one string-keyed Hashtable.
Imports CarlosAg.ExcelXmlWriter
Imports ZensaTo
Imports System.Globalization
Imports System.IO
Imports System.Security.Permissions
Imports System
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Public Class FactObject
    ''' <summary>
    ''' Chosen once in the constructor; returnHashTable switches on it to know which document field
    ''' holds data.
    ''' </summary>
    Private m_typeOfDoc As typeOfDoc
    ''' <summary>
    ''' Stored before any validation, so it keeps the converted id even when the constructor gives
    ''' up on it.
    ''' </summary>
    Private m_DocId As Int64
    ''' <summary>
    ''' Loaded from logo.bmp next to the executable; it stays Nothing if the constructor returns
    ''' early.
    ''' </summary>
    Private m_factLogo As Image
    Private m_compName As String
    Private m_adressStreet As String
    Private m_adressCity As String
    Private m_adressZip As String
    ''' <summary>
    ''' Built from the country id in settings and filled by loadPropertiesById at the end of
    ''' getSettings.
    ''' </summary>
    Private m_adressCountry As cCountry
    Private m_telNr As String
    Private m_faxNr As String
    Private m_vatNr As String
    ''' <summary>
    ''' Primary bank; unlike accounts 2 to 5 it has no active flag, so it is treated as always in
    ''' use.
    ''' </summary>
    Private m_bankBank As cBank
    Private m_bankIban As String
    Private m_bankAccount As String
    Private m_webAdress As String
    Private m_emailAdress As String
    Private m_currency As cCurrency
    ''' <summary>
    ''' Copied from the disclaimerBackside setting, so it marks whether the disclaimer goes on the
    ''' back of the sheet.
    ''' </summary>
    Private m_printDuplex As Boolean
    ''' <summary>
    ''' Active flags for accounts 2 to 5 are only stored here; the bank, IBAN and account are loaded
    ''' whether the flag is set or not, and consumers must check it.
    ''' </summary>
    Private m_bankActive2 As Boolean
    Private m_bankBank2 As cBank
    Private m_bankIban2 As String
    Private m_bankAccount2 As String
    Private m_bankActive3 As Boolean
    Private m_bankBank3 As cBank
    Private m_bankIban3 As String
    Private m_bankAccount3 As String
    Private m_bankActive4 As Boolean
    Private m_bankBank4 As cBank
    Private m_bankIban4 As String
    Private m_bankAccount4 As String
    Private m_bankActive5 As Boolean
    Private m_bankBank5 As cBank
    Private m_bankIban5 As String
    Private m_bankAccount5 As String
    ''' <summary>
    ''' Only the field matching m_typeOfDoc is assigned; the others stay Nothing for the life of the
    ''' object.
    ''' </summary>
    Private m_outInvoice As cOut_Invoice
    Private m_inInvoice As cIn_Invoice
    Private m_offert As cOffert
    Private m_order As cOrder
    Private m_creditnote As cCreditnote
    Private m_workfiche As cWorkfiche
    Private m_disclaimer As String

#Region "Properties"

    ReadOnly Property myTypeOfDoc() As typeOfDoc
        Get
            Return m_typeOfDoc
        End Get
    End Property

    ReadOnly Property myDocId() As Int64
        Get
            Return m_DocId
        End Get
    End Property

    ReadOnly Property factLogo() As Image
        Get
            Return m_factLogo
        End Get
    End Property

    ReadOnly Property compName() As String
        Get
            Return m_compName
        End Get
    End Property

    ReadOnly Property adressStreet() As String
        Get
            Return m_adressStreet
        End Get
    End Property

    ReadOnly Property adressCity() As String
        Get
            Return m_adressCity
        End Get
    End Property

    ReadOnly Property adressZip() As String
        Get
            Return m_adressZip
        End Get
    End Property

    ReadOnly Property adressCountry() As cCountry
        Get
            Return m_adressCountry
        End Get
    End Property

    ReadOnly Property telNr() As String
        Get
            Return m_telNr
        End Get
    End Property

    ReadOnly Property faxNr() As String
        Get
            Return m_faxNr
        End Get
    End Property

    ReadOnly Property VatNr() As String
        Get
            Return m_vatNr
        End Get
    End Property

    ''' <summary>
    ''' Returns the cBank object after getSettings has run loadPropertiesById on it, so name and bic
    ''' are already filled.
    ''' </summary>
    ReadOnly Property bankBank() As cBank
        Get
            Return m_bankBank
        End Get
    End Property

    ReadOnly Property bankIban() As String
        Get
            Return m_bankIban
        End Get
    End Property

    ReadOnly Property bankAccount() As String
        Get
            Return m_bankAccount
        End Get
    End Property

    ReadOnly Property webAdress() As String
        Get
            Return m_webAdress
        End Get
    End Property

    ReadOnly Property emailAdress() As String
        Get
            Return m_emailAdress
        End Get
    End Property

    ReadOnly Property currency() As cCurrency
        Get
            Return m_currency
        End Get
    End Property

    ''' <summary>
    ''' Nothing unless the document was built as outgoing.
    ''' </summary>
    ReadOnly Property out_Invoice() As cOut_Invoice
        Get
            Return m_outInvoice
        End Get
    End Property

    ReadOnly Property in_Invoice() As cIn_Invoice
        Get
            Return m_inInvoice
        End Get
    End Property

    ReadOnly Property offert() As cOffert
        Get
            Return m_offert
        End Get
    End Property

    ReadOnly Property order() As cOrder
        Get
            Return m_order
        End Get
    End Property

    ReadOnly Property creditnote() As cCreditnote
        Get
            Return m_creditnote
        End Get
    End Property

    ReadOnly Property workfiche() As cWorkfiche
        Get
            Return m_workfiche
        End Get
    End Property

    ReadOnly Property disclaimer() As String
        Get
            Return m_disclaimer
        End Get
    End Property


    ReadOnly Property printDuplex() As Boolean
        Get
            Return m_printDuplex
        End Get
    End Property
    ''' <summary>
    ''' Each bankActiveN flag pairs with bankBankN, bankIbanN and bankAccountN; all four come from
    ''' the same numbered setting group.
    ''' </summary>
    ReadOnly Property bankActive2() As Boolean
        Get
            Return m_bankActive2
        End Get
    End Property

    ReadOnly Property bankBank2() As cBank
        Get
            Return m_bankBank2
        End Get
    End Property

    ReadOnly Property bankIban2() As String
        Get
            Return m_bankIban2
        End Get
    End Property

    ReadOnly Property bankAccount2() As String
        Get
            Return m_bankAccount2
        End Get
    End Property

    ReadOnly Property bankActive3() As Boolean
        Get
            Return m_bankActive3
        End Get
    End Property

    ReadOnly Property bankBank3() As cBank
        Get
            Return m_bankBank3
        End Get
    End Property

    ReadOnly Property bankIban3() As String
        Get
            Return m_bankIban3
        End Get
    End Property

    ReadOnly Property bankAccount3() As String
        Get
            Return m_bankAccount3
        End Get
    End Property

    ReadOnly Property bankActive4() As Boolean
        Get
            Return m_bankActive4
        End Get
    End Property

    ReadOnly Property bankBank4() As cBank
        Get
            Return m_bankBank4
        End Get
    End Property

    ReadOnly Property bankIban4() As String
        Get
            Return m_bankIban4
        End Get
    End Property

    ReadOnly Property bankAccount4() As String
        Get
            Return m_bankAccount4
        End Get
    End Property


    ReadOnly Property bankActive5() As Boolean
        Get
            Return m_bankActive5
        End Get
    End Property

    ReadOnly Property bankBank5() As cBank
        Get
            Return m_bankBank5
        End Get
    End Property

    ReadOnly Property bankIban5() As String
        Get
            Return m_bankIban5
        End Get
    End Property

    ReadOnly Property bankAccount5() As String
        Get
            Return m_bankAccount5
        End Get
    End Property

    ''' <summary>
    ''' These name and BIC shortcuts dereference the bank object, so they throw
    ''' NullReferenceException when the constructor returned before getSettings.
    ''' </summary>
    ReadOnly Property bankBankName() As String
        Get
            Return m_bankBank.name
        End Get
    End Property

    ReadOnly Property bankBankBic() As String
        Get
            Return m_bankBank.bic
        End Get
    End Property

    ReadOnly Property bankBankName2() As String
        Get
            Return m_bankBank2.name
        End Get
    End Property

    ReadOnly Property bankBankBic2() As String
        Get
            Return m_bankBank2.bic
        End Get
    End Property

    ReadOnly Property bankBankName3() As String
        Get
            Return m_bankBank3.name
        End Get
    End Property

    ReadOnly Property bankBankBic3() As String
        Get
            Return m_bankBank3.bic
        End Get
    End Property

    ReadOnly Property bankBankName4() As String
        Get
            Return m_bankBank4.name
        End Get
    End Property

    ReadOnly Property bankBankBic4() As String
        Get
            Return m_bankBank4.bic
        End Get
    End Property

    ReadOnly Property bankBankName5() As String
        Get
            Return m_bankBank5.name
        End Get
    End Property

    ReadOnly Property bankBankBic5() As String
        Get
            Return m_bankBank5.bic
        End Get
    End Property

    ''' <summary>
    ''' Valid only after getSettings has created m_currency and loaded it by the defaultCurrency id.
    ''' </summary>
    ReadOnly Property currencyName() As String
        Get
            Return m_currency.name
        End Get
    End Property

    ReadOnly Property currencySymbol() As String
        Get
            Return m_currency.symbol
        End Get
    End Property

    'outInvoice mappings
    ReadOnly Property outinv_id() As Int64
        Get
            ' Every outinv_ property reads through m_outInvoice, so it throws
            ' NullReferenceException unless the document type was outgoing.
            Return m_outInvoice.id
        End Get
    End Property

    ReadOnly Property outinv_invoice_nr() As Int64
        Get
            Return m_outInvoice.invoice_nr
        End Get
    End Property

    ReadOnly Property outinv_invoice_date() As Date
        Get
            Return m_outInvoice.invoice_date
        End Get
    End Property

    ReadOnly Property outinv_payed() As Boolean
        Get
            Return m_outInvoice.payed
        End Get
    End Property

    ReadOnly Property outinv_paydate() As Date
        Get
            Return m_outInvoice.paydate
        End Get
    End Property

    ReadOnly Property outinv_paytypeid() As Int64
        Get
            Return m_outInvoice.paytype
        End Get
    End Property

    ReadOnly Property outinv_paytypename() As String
        Get
            ' Goes one level deeper, into the payment type object of the invoice, and needs that
            ' object to be set as well.
            Return m_outInvoice.paymenttype.Name
        End Get
    End Property

    ReadOnly Property outinv_exp_date() As Date
        Get
            Return m_outInvoice.exp_date
        End Get
    End Property

    ReadOnly Property outinv_percent_discount() As Decimal
        Get
            Return m_outInvoice.percent_discount
        End Get
    End Property

    ReadOnly Property outinv_amount_discount() As Double
        Get
            Return m_outInvoice.amount_discount
        End Get
    End Property

    ReadOnly Property outinv_taxFree() As Boolean
        Get
            Return m_outInvoice.taxFree
        End Get
    End Property

    ReadOnly Property outinv_useRemark() As Boolean
        Get
            Return m_outInvoice.useRemark
        End Get
    End Property

    ReadOnly Property outinv_remark() As String
        Get
            Return m_outInvoice.remark
        End Get
    End Property

    ReadOnly Property outinv_InvoiceTotalNet() As Double
        Get
            Return m_outInvoice.InvoiceTotalNet
        End Get
    End Property

    ReadOnly Property outinv_InvoiceTotalVat() As Double
        Get
            Return m_outInvoice.InvoiceTotalVat
        End Get
    End Property

    ReadOnly Property outinv_InvoiceTotalAll() As Double
        Get
            Return m_outInvoice.InvoiceTotalAll
        End Get
    End Property

    ReadOnly Property outinv_InvoiceTotalNetWithDiscount() As Double
        Get
            Return m_outInvoice.InvoiceTotalNetWithDiscount
        End Get
    End Property

    ReadOnly Property outinv_InvoiceVatAmount() As Double
        Get
            Return m_outInvoice.InvoiceVatAmount
        End Get
    End Property

    ReadOnly Property outinv_InvoiceAverageVat() As Double
        Get
            Return m_outInvoice.InvoiceAverageVat
        End Get
    End Property

    ReadOnly Property outinv_InvoiceReminderTotal() As Double
        Get
            Return m_outInvoice.InvoiceReminderTotal
        End Get
    End Property

    ReadOnly Property outinv_cust_id() As Int64
        Get
            ' Customer values come from the invoice's completeCustomer object, which must exist
            ' for any of these properties to work.
            Return m_outInvoice.completeCustomer.id
        End Get
    End Property

    ReadOnly Property outinv_cust_code() As String
        Get
            Return m_outInvoice.completeCustomer.code
        End Get
    End Property

    ReadOnly Property outinv_cust_name() As String
        Get
            Return m_outInvoice.completeCustomer.name
        End Get
    End Property

    ReadOnly Property outinv_cust_companyContact() As String
        Get
            Return m_outInvoice.completeCustomer.companyContact
        End Get
    End Property

    ReadOnly Property outinv_cust_vat() As String
        Get
            Return m_outInvoice.completeCustomer.vat
        End Get
    End Property

    ReadOnly Property outinv_cust_adressStreet() As String
        Get
            Return m_outInvoice.completeCustomer.adressStreet
        End Get
    End Property

    ReadOnly Property outinv_cust_adressZip() As String
        Get
            Return m_outInvoice.completeCustomer.adressZip
        End Get
    End Property

    ReadOnly Property outinv_cust_adressCity() As String
        Get
            Return m_outInvoice.completeCustomer.adressCity
        End Get
    End Property

    ReadOnly Property outinv_cust_adressCountry() As cCountry
        Get
            Return m_outInvoice.completeCustomer.adressCountry
        End Get
    End Property

    ReadOnly Property outinv_cust_adressCountryName() As String
        Get
            ' Two dereferences: both the customer and its country object must be set.
            Return m_outInvoice.completeCustomer.adressCountry.name
        End Get
    End Property
#End Region

#Region "CustomerProperties"

    ''' <summary>
    ''' Delivery address fields, kept apart from the invoicing address above.
    ''' </summary>
    ReadOnly Property outinv_cust_del_adressStreet() As String
        Get
            Return m_outInvoice.completeCustomer.del_adressStreet
        End Get
    End Property

    ReadOnly Property outinv_cust_del_adressZip() As String
        Get
            Return m_outInvoice.completeCustomer.del_adressZip
        End Get
    End Property

    ReadOnly Property outinv_cust_del_adressCity() As String
        Get
            Return m_outInvoice.completeCustomer.del_adressCity
        End Get
    End Property

    ReadOnly Property outinv_cust_del_adressCountry() As cCountry
        Get
            Return m_outInvoice.completeCustomer.del_adressCountry
        End Get
    End Property

    ''' <summary>
    ''' Needs the delivery country object on the customer; an unset delivery country throws here.
    ''' </summary>
    ReadOnly Property outinv_cust_del_adressCountryName() As String
        Get
            Return m_outInvoice.completeCustomer.del_adressCountry.name
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Builds the document by id and type, then loads the logo and the company settings, in that
    ''' order.
    ''' </summary>
    Public Sub New(ByVal docid As Decimal, ByVal docType As typeOfDoc)
        ' Visual Basic converts the Decimal to Int64 here and again when docid is passed to the
        ' loaders, rounding any fractional part.
        m_DocId = docid
        ' A zero or negative id ends construction after the message: no document, logo or settings
        ' are loaded, and the properties that dereference objects will throw.
        If docid <= 0 Then
            MessageBox.Show("Invalid or no invoice number declared")
            Exit Sub
        End If
        m_typeOfDoc = docType

        ' Each kind gets its own loader, which creates the matching document object and fills it
        ' from its id.
        Select Case m_typeOfDoc
            Case typeOfDoc.incoming
                CreateAndFillInInvoice(docid)
            Case typeOfDoc.outgoing
                CreateAndFillOutInvoice(docid)
            Case typeOfDoc.offert
                CreateAndFillOffert(docid)
            Case typeOfDoc.order
                CreateAndFillInOrder(docid)
            Case typeOfDoc.deliverynote
                ' A delivery note is printed from its order.
                CreateAndFillInOrder(docid)
            Case typeOfDoc.creditnote
                CreateAndFillInCreditNote(docid)
            Case typeOfDoc.workfiche
                CreateAndFillWorkfiche(docid)
            ' An unknown kind also returns before the logo and settings are read, leaving those
            ' fields empty.
            Case Else
                MessageBox.Show("Invalid or no type declared")
                Exit Sub
        End Select
        ' Logo lookup starts at the folder of the running assembly.
        Dim AppPath As String = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        ' A result of two characters or less, such as a bare drive like "C:", falls back to the
        ' process's current directory.
        If AppPath.Length <= 2 Then
            AppPath = System.Environment.CurrentDirectory
        End If

        ' Image.FromFile throws if logo.bmp is missing or unreadable, which aborts the whole
        ' construction; the file stays locked while the image is alive.
        m_factLogo = Image.FromFile(Path.Combine(AppPath, "logo.bmp"))

        getTotals()
        ' Settings are read last, so company data is never loaded for a rejected id or type.
        getSettings()
    End Sub

    ''' <summary>
    ''' Each CreateAndFill method follows one pattern: build the object with its id, then call
    ''' loadPropertiesById to fill it.
    ''' </summary>
    Private Sub CreateAndFillOutInvoice(ByVal whichInvoiceId As Int64)
        m_outInvoice = New cOut_Invoice(whichInvoiceId)
        m_outInvoice.loadPropertiesById()
    End Sub

    Private Sub CreateAndFillInInvoice(ByVal whichInvoiceId As Int64)
        m_inInvoice = New cIn_Invoice(whichInvoiceId)
        m_inInvoice.loadPropertiesById()
    End Sub

    Private Sub CreateAndFillOffert(ByVal whichOffertId As Int64)
        m_offert = New cOffert(whichOffertId)
        m_offert.loadPropertiesById()
    End Sub

    Private Sub CreateAndFillInOrder(ByVal whichOrderId As Int64)
        m_order = New cOrder(whichOrderId)
        m_order.loadPropertiesById()
    End Sub

    Private Sub CreateAndFillInCreditNote(ByVal whichCreditNoteId As Int64)
        m_creditnote = New cCreditnote(whichCreditNoteId)
        m_creditnote.loadPropertiesById()
    End Sub

    Private Sub CreateAndFillWorkfiche(ByVal whichWorkficheId As Int64)
        m_workfiche = New cWorkfiche(whichWorkficheId)
        m_workfiche.loadPropertiesById()
    End Sub

    Private Sub getTotals()
        Dim total As Double = 0
        Dim net As Double = 0
    End Sub

    ''' <summary>
    ''' Copies the company profile from My.Settings into fields so that properties and
    ''' returnHashTable share one snapshot taken at construction.
    ''' </summary>
    Private Sub getSettings()
        m_compName = My.Settings.myCompanyName
        m_adressStreet = My.Settings.myStreet
        m_adressCity = My.Settings.myCity
        m_adressZip = My.Settings.myZip
        ' Country, bank and currency are created from stored ids here and only filled by
        ' loadPropertiesById at the end of this method.
        m_adressCountry = New cCountry(My.Settings.myCountry)
        m_telNr = My.Settings.myPhone
        m_faxNr = My.Settings.myFax
        m_vatNr = My.Settings.myVat
        m_bankBank = New cBank(My.Settings.myBank)
        m_bankIban = My.Settings.myIban
        m_bankAccount = My.Settings.myAccount
        m_webAdress = My.Settings.myWebsite
        m_emailAdress = My.Settings.myEmail
        m_currency = New cCurrency(My.Settings.defaultCurrency)
        m_disclaimer = My.Settings.myInvoiceDisclaimer
        m_printDuplex = My.Settings.disclaimerBackside

        ' Extra accounts 2 to 5 repeat the same four settings with the account number in the
        ' setting name.
        m_bankActive2 = My.Settings.myBankAcc_2_active
        m_bankBank2 = New cBank(My.Settings.myBankAcc_2_bank)
        m_bankIban2 = My.Settings.myBankAcc_2_iban
        m_bankAccount2 = My.Settings.myBankAcc_2_account

        m_bankActive3 = My.Settings.myBankAcc_3_active
        m_bankBank3 = New cBank(My.Settings.myBankAcc_3_bank)
        m_bankIban3 = My.Settings.myBankAcc_3_iban
        m_bankAccount3 = My.Settings.myBankAcc_3_account

        m_bankActive4 = My.Settings.myBankAcc_4_active
        m_bankBank4 = New cBank(My.Settings.myBankAcc_4_bank)
        m_bankIban4 = My.Settings.myBankAcc_4_iban
        m_bankAccount4 = My.Settings.myBankAcc_4_account

        m_bankActive5 = My.Settings.myBankAcc_5_active
        m_bankBank5 = New cBank(My.Settings.myBankAcc_5_bank)
        m_bankIban5 = My.Settings.myBankAcc_5_iban
        m_bankAccount5 = My.Settings.myBankAcc_5_account

        ' Loads run after every object is created, including banks whose active flag is off.
        m_currency.loadPropertiesById()

        m_bankBank.loadPropertiesById()
        m_bankBank2.loadPropertiesById()
        m_bankBank3.loadPropertiesById()
        m_bankBank4.loadPropertiesById()
        m_bankBank5.loadPropertiesById()
        m_adressCountry.loadPropertiesById()

    End Sub

    ''' <summary>
    ''' Builds one table in three stages: company keys first, then customer keys for types that have
    ''' a customer, then the document's own keys chosen by m_typeOfDoc.
    ''' </summary>
    Public Function returnHashTable() As Hashtable
        Dim returnHash As New Hashtable
        returnHash.Add("myCompanyName", m_compName)
        returnHash.Add("myStreet", m_adressStreet)
        returnHash.Add("myCity", m_adressCity)
        returnHash.Add("myZip", m_adressZip)
        returnHash.Add("myCountryName", m_adressCountry.name)
        returnHash.Add("myCountryCode", m_adressCountry.code)
        returnHash.Add("myTel", m_telNr)
        returnHash.Add("myFax", m_faxNr)
        returnHash.Add("myBankName", m_bankBank.name)
        returnHash.Add("myBankBic", m_bankBank.bic)
        returnHash.Add("myBankIban", m_bankIban)
        returnHash.Add("myBankAccount", m_bankAccount)
        returnHash.Add("myWebsite", m_webAdress)
        returnHash.Add("myEmail", m_emailAdress)
        returnHash.Add("myDisclaimer", m_disclaimer)
        returnHash.Add("myCurrencyName", m_currency.name)
        returnHash.Add("myCurrencySymbol", m_currency.symbol)

        ' Hashtable.Add throws on a key that is already present, so a key added here must not
        ' clash with the company keys above or the customer keys from addCustomerData.
        Select Case Me.m_typeOfDoc
            Case typeOfDoc.incoming

                ' Incoming invoices add no customer block, and their dates and payed flag are
                ' stored as raw values rather than strings.
                returnHash.Add("docId", m_inInvoice.id)
                returnHash.Add("docNr", m_inInvoice.invoice_nr)
                returnHash.Add("docDate", m_inInvoice.invoice_date)
                returnHash.Add("docExpDate", m_inInvoice.exp_date)
                returnHash.Add("docTotal", returnToCurrencyDbl(m_inInvoice.InvoiceTotalAll, 2))
                returnHash.Add("docVat", returnToCurrencyDbl(m_inInvoice.InvoiceTotalVat, 2))
                returnHash.Add("docNet", returnToCurrencyDbl(m_inInvoice.InvoiceTotalNet, 2))
                returnHash.Add("docDiscount", returnToCurrencyDbl(m_inInvoice.amount_discount, 2))
                returnHash.Add("docDiscountPercent", m_inInvoice.percent_discount)
                returnHash.Add("remark", m_inInvoice.remark)
                returnHash.Add("payed", m_inInvoice.payed)
                returnHash.Add("paydate", m_inInvoice.paydate)

            Case typeOfDoc.outgoing
                ' addCustomerData adds to the same table and returns it, so the reassignment keeps
                ' returnHash pointing at the same object.
                returnHash = addCustomerData(m_outInvoice.completeCustomer, returnHash)
                returnHash.Add("docId", m_outInvoice.id)
                returnHash.Add("docNr", m_outInvoice.invoice_nr)
                ' Outgoing dates are turned into short-date strings in the current culture, while
                ' the offer and order cases store Date values, so consumers get different types
                ' under the same key.
                returnHash.Add("docDate", m_outInvoice.invoice_date.ToShortDateString)
                returnHash.Add("docExpDate", m_outInvoice.exp_date.ToShortDateString)
                returnHash.Add("docTotal", returnToCurrencyDbl(m_outInvoice.InvoiceTotalAll, 2))
                returnHash.Add("docVat", returnToCurrencyDbl(m_outInvoice.InvoiceTotalVat, 2))
                returnHash.Add("docNet", returnToCurrencyDbl(m_outInvoice.InvoiceTotalNet, 2))
                returnHash.Add("docNetTotal", returnToCurrencyDbl(m_outInvoice.InvoiceTotalNetWithDiscount, 2))
                returnHash.Add("docDiscount", returnToCurrencyDbl(m_outInvoice.amount_discount, 2))
                returnHash.Add("docDiscountPercent", m_outInvoice.percent_discount)
                returnHash.Add("remark", m_outInvoice.remark)
                returnHash.Add("payed", m_outInvoice.payed)
                returnHash.Add("paydate", m_outInvoice.paydate.ToShortDateString)
                returnHash.Add("docReminderTotal", returnToCurrencyDbl(m_outInvoice.InvoiceReminderTotal, 2))
                returnHash.Add("docToPay", returnToCurrencyDbl(m_outInvoice.InvoiceTotalToPay, 2))
                ' Reminder total and amount to pay are summed before formatting; for example 10
                ' and 121 give "131.00" under en-US.
                returnHash.Add("docToPayWithReminder", returnToCurrencyDbl(m_outInvoice.InvoiceReminderTotal + m_outInvoice.InvoiceTotalToPay, 2))
            Case typeOfDoc.offert
                returnHash = addCustomerData(m_offert.completeCustomer, returnHash)
                returnHash.Add("docId", m_offert.id)
                returnHash.Add("docDate", m_offert.offert_date)
                returnHash.Add("docExpDate", m_offert.exp_date)
                returnHash.Add("docTotal", returnToCurrencyDbl(m_offert.offertTotalAll, 2))
                returnHash.Add("docVat", returnToCurrencyDbl(m_offert.offertTotalVat, 2))
                returnHash.Add("docNet", returnToCurrencyDbl(m_offert.offertTotalNet, 2))
                returnHash.Add("docDiscount", returnToCurrencyDbl(m_offert.amount_discount, 2))
                returnHash.Add("docDiscountPercent", m_offert.percent_discount)
                returnHash.Add("remark", m_offert.remark)

            ' Orders add prepayment and delivery state on top of the shared totals.
            Case typeOfDoc.order
                returnHash = addCustomerData(m_order.completeCustomer, returnHash)
                returnHash.Add("docId", m_order.id)
                returnHash.Add("docDate", m_order.order_date)
                returnHash.Add("docExpDate", m_order.exp_date)
                returnHash.Add("docTotal", returnToCurrencyDbl(m_order.orderTotalAll, 2))
                returnHash.Add("docVat", returnToCurrencyDbl(m_order.orderTotalVat, 2))
                returnHash.Add("docNet", returnToCurrencyDbl(m_order.orderTotalNet, 2))
                returnHash.Add("docDiscount", returnToCurrencyDbl(m_order.amount_discount, 2))
                returnHash.Add("docDiscountPercent", m_order.percent_discount)
                returnHash.Add("remark", m_order.remark)
                ' Only the prepaid amount is formatted as money; the payed flag, date, payment
                ' type and delivered flag go in as returned by the order.
                returnHash.Add("prepaid", returnToCurrencyDbl(m_order.prepaidAmount, 2))
                returnHash.Add("isprepaid", m_order.isPayed)
                returnHash.Add("payeddate", m_order.prepaid_payed_date)
                returnHash.Add("prepaidmethod", m_order.prepaid_paymentType)
                returnHash.Add("delivered", m_order.isDelivered)
            Case typeOfDoc.deliverynote

            Case typeOfDoc.creditnote
                ' Credit notes have no expiry date and use their own keys for the discounted net
                ' total and the discount amount.
                returnHash = addCustomerData(m_creditnote.completeCustomer, returnHash)
                returnHash.Add("docId", m_creditnote.id)
                returnHash.Add("docDate", m_creditnote.creditnote_date)
                returnHash.Add("docTotal", returnToCurrencyDbl(m_creditnote.TotalAll, 2))
                returnHash.Add("docVat", returnToCurrencyDbl(m_creditnote.TotalVat, 2))
                returnHash.Add("docNet", returnToCurrencyDbl(m_creditnote.TotalNet, 2))
                returnHash.Add("remark", m_creditnote.remark)
                returnHash.Add("docNr", m_creditnote.creditnote_nr)
                returnHash.Add("docNetTotal", returnToCurrencyDbl(m_creditnote.TotalNetWithDiscount, 2))
                returnHash.Add("docDiscountPercent", m_creditnote.percent_discount)
                returnHash.Add("docNetAmountDiscount", returnToCurrencyDbl(m_creditnote.DiscountAmount, 2))
            Case typeOfDoc.workfiche

        End Select

        Return returnHash
    End Function

    ''' <summary>
    ''' Adds invoicing and delivery address keys for the customer to the given table and returns
    ''' that same table.
    ''' </summary>
    Private Function addCustomerData(ByVal whichCustomer As cCustomer, ByVal OrigHashTable As Hashtable) As Hashtable
        OrigHashTable.Add("custId", whichCustomer.id)
        OrigHashTable.Add("custName", whichCustomer.name)
        OrigHashTable.Add("custVat", whichCustomer.vat)
        OrigHashTable.Add("custContactPerson", whichCustomer.companyContact)
        OrigHashTable.Add("custCity", whichCustomer.adressCity)
        OrigHashTable.Add("custStreet", whichCustomer.adressStreet)
        OrigHashTable.Add("custZip", whichCustomer.adressZip)
        ' Country names are read from the customer's country objects, so both the invoicing and
        ' delivery country must be set or this throws.
        OrigHashTable.Add("custCountry", whichCustomer.adressCountry.name)

        OrigHashTable.Add("custDelCity", whichCustomer.del_adressCity)
        OrigHashTable.Add("custDelStreet", whichCustomer.del_adressStreet)
        OrigHashTable.Add("custDelZip", whichCustomer.del_adressZip)
        OrigHashTable.Add("custDelCountry", whichCustomer.del_adressCountry.name)
        Return OrigHashTable
    End Function

    ''' <summary>
    ''' Formats a money value with "F" and the current culture. Precision comes from delimiter,
    ''' with no group separator and no currency symbol. For example, 1234.5 with 2 gives
    ''' "1234.50" under en-US and "1234,50" under de-DE.
    ''' </summary>
    Private Function returnToCurrencyDbl(ByVal inputValue As Double, ByVal delimiter As Integer) As String
        Dim returnvalue As String
        ' Every money value in returnHashTable goes through here with 2, so all amounts in the
        ' table are strings with two decimals.
        returnvalue = inputValue.ToString("F" & delimiter.ToString(), CultureInfo.CurrentCulture)
        Return returnvalue
    End Function
End Class
