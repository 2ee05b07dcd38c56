' Holds one customer record (identity, billing and delivery address, bank and payment settings,
' contacts) and fills it from the database through typed table adapters. Every constructor creates
' this instance's own dataset and customer and contact adapters, and they stay open until
' disposeConnections is called. Both load methods go through getDataById. It reads the customer
' row and its contact rows and resolves country, sector, payment type and bank by building those
' objects and letting each load itself. It packs the result into a temporary cCustomer whose
' fields are then copied here. The id is read-only, so a positive id must come from a constructor
' before loading.
Imports SimplyFact.mc_general

Public Class cCustomer
    ''' <summary>
    ''' Database key, settable only through a constructor; both load methods exit at once when it is
    ''' zero or negative.
    ''' </summary>
    Private m_id As Long
    Private m_isEnabled As Boolean
    Private m_code As String
    Private m_name As String
    Private m_isDutable As Boolean
    Private m_companyContact As String
    Private m_Vat As String
    Private m_adressStreet As String
    Private m_adressZip As String
    Private m_adressCity As String
    ''' <summary>
    ''' The id, name and id/code/name constructors give the lookup objects fresh empty instances, so
    ''' reading these properties does not return Nothing for such objects.
    ''' </summary>
    Private m_adressCountry As cCountry
    ''' <summary>
    ''' The delivery address is a separate set, filled from the del_adress_* columns independently
    ''' of the billing address.
    ''' </summary>
    Private m_del_adressStreet As String
    Private m_del_adressZip As String
    Private m_del_adressCity As String
    Private m_del_adressCountry As cCountry
    Private m_customerSince As Date
    Private m_sector As cSector
    Private m_remarks As String
    Private m_bankAccount As String
    Private m_bankIban As String
    Private m_bankBank As cBank
    Private m_paymentMethod As cPaymentType
    ''' <summary>
    ''' Payment term, discount and tax all start at 0 in the short constructors and are read through
    ''' mc_int and mc_dbl when loaded.
    ''' </summary>
    Private m_paymentTerm As Integer
    Private m_paymentDiscount As Double
    Private m_paymentTax As Double

    ''' <summary>
    ''' In loaded objects each contact holds only its id, name and a contact type built from its id
    ''' with an empty second argument.
    ''' </summary>
    Private m_listOfContacts As Generic.List(Of cContact)

    ''' <summary>
    ''' Each instance owns its own dataset and adapters, so every cCustomer created, including the
    ''' temporary one inside getDataById, builds its own set.
    ''' </summary>
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CustomersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
    Friend WithEvents ContactsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ContactsTableAdapter

    ''' <summary>
    ''' Only the adapters are created; every other field keeps its type default, so strings, lookup
    ''' objects and the contact list are Nothing and id is 0.
    ''' </summary>
    Public Sub New()
        initialiseConnections()
    End Sub
    ''' <summary>
    ''' Gives empty placeholders with isEnabled False and customerSince set to the current date and
    ''' time, ready for loadPropertiesById to fill from the row with this id.
    ''' </summary>
    Public Sub New(ByVal whichId As Long)
        initialiseConnections()

        m_id = whichId
        m_isEnabled = False
        m_name = ""
        m_code = ""
        m_isDutable = False
        m_companyContact = ""
        m_Vat = ""
        m_adressStreet = ""
        m_adressZip = ""
        m_adressCity = ""
        m_adressCountry = New cCountry
        m_del_adressStreet = ""
        m_del_adressZip = ""
        m_del_adressCity = ""
        m_del_adressCountry = New cCountry
        m_customerSince = Now
        m_sector = New cSector
        m_remarks = ""
        m_bankAccount = ""
        m_bankIban = ""
        m_bankBank = New cBank
        m_paymentMethod = New cPaymentType
        m_paymentDiscount = 0
        m_paymentTax = 0
        m_paymentTerm = 0

        m_listOfContacts = New Generic.List(Of cContact)
    End Sub
    ''' <summary>
    ''' Id stays 0, so the load methods exit immediately for an object built this way.
    ''' </summary>
    Public Sub New(ByVal Name As String)
        initialiseConnections()

        m_id = 0
        m_isEnabled = False
        m_name = Name
        m_code = ""
        m_isDutable = False
        m_companyContact = ""
        m_Vat = ""
        m_adressStreet = ""
        m_adressZip = ""
        m_adressCity = ""
        m_adressCountry = New cCountry
        m_del_adressStreet = ""
        m_del_adressZip = ""
        m_del_adressCity = ""
        m_del_adressCountry = New cCountry
        m_customerSince = Now
        m_sector = New cSector
        m_remarks = ""
        m_bankAccount = ""
        m_bankIban = ""
        m_bankBank = New cBank
        m_paymentMethod = New cPaymentType
        m_paymentDiscount = 0
        m_paymentTax = 0
        m_paymentTerm = 0

        m_listOfContacts = New Generic.List(Of cContact)
    End Sub
    ''' <summary>
    ''' Unlike the other short constructors, this one marks the customer enabled.
    ''' </summary>
    Public Sub New(ByVal Id As Long, ByVal Code As String, ByVal Name As String)
        initialiseConnections()

        m_id = Id
        m_isEnabled = True
        m_name = Name
        m_code = Code
        m_isDutable = False
        m_companyContact = ""
        m_Vat = ""
        m_adressStreet = ""
        m_adressZip = ""
        m_adressCity = ""
        m_adressCountry = New cCountry
        m_del_adressStreet = ""
        m_del_adressZip = ""
        m_del_adressCity = ""
        m_del_adressCountry = New cCountry
        m_customerSince = Now
        m_sector = New cSector
        m_remarks = ""
        m_bankAccount = ""
        m_bankIban = ""
        m_bankBank = New cBank
        m_paymentMethod = New cPaymentType
        m_paymentDiscount = 0
        m_paymentTax = 0
        m_paymentTerm = 0

        m_listOfContacts = New Generic.List(Of cContact)
    End Sub
    ''' <summary>
    ''' Stores every argument as given, with no checks for Nothing; the contact list reference is
    ''' kept, so the caller and this object share the same list.
    ''' </summary>
    Public Sub New(ByVal Id As Long, ByVal IsEnabled As Boolean, ByVal Name As String, ByVal Code As String, ByVal IsDutable As Boolean, ByVal CompanyContact As String, ByVal VAT As String, ByVal AdressStreet As String, ByVal AdressZip As String, ByVal AdressCity As String, ByVal AdressCountry As cCountry, ByVal Del_AdressStreet As String, ByVal Del_AdressZip As String, ByVal Del_AdressCity As String, ByVal Del_AdressCountry As cCountry, ByVal CustomerSince As Date, ByVal Sector As cSector, ByVal Remarks As String, ByVal BankAccount As String, ByVal BankIban As String, ByVal BankBank As cBank, ByVal PaymentMethod As cPaymentType, ByVal PaymentDiscount As Double, ByVal PaymentTax As Double, ByVal Paymentterm As Integer, ByVal ListOfContacts As Generic.List(Of cContact))
        initialiseConnections()

        m_id = Id
        m_isEnabled = IsEnabled
        m_name = Name
        m_code = Code
        m_isDutable = IsDutable
        m_companyContact = CompanyContact
        m_Vat = VAT
        m_adressStreet = AdressStreet
        m_adressZip = AdressZip
        m_adressCity = AdressCity
        m_adressCountry = AdressCountry
        m_del_adressStreet = Del_AdressStreet
        m_del_adressZip = Del_AdressZip
        m_del_adressCity = Del_AdressCity
        m_del_adressCountry = Del_AdressCountry
        m_customerSince = CustomerSince
        m_sector = Sector
        m_remarks = Remarks
        m_bankAccount = BankAccount
        m_bankIban = BankIban
        m_bankBank = BankBank
        m_paymentMethod = PaymentMethod
        m_paymentDiscount = PaymentDiscount
        m_paymentTax = PaymentTax
        m_paymentTerm = Paymentterm

        m_listOfContacts = ListOfContacts
    End Sub
    Public ReadOnly Property id As Long
        Get
            id = m_id
        End Get
    End Property
    Public Property isEnabled As Boolean
        Get
            isEnabled = m_isEnabled
        End Get
        Set(ByVal value As Boolean)
            m_isEnabled = value
        End Set
    End Property
    Public Property code As String
        Get
            code = m_code
        End Get
        Set(ByVal value As String)
            m_code = value
        End Set
    End Property
    Public Property name As String
        Get
            name = m_name
        End Get
        Set(ByVal value As String)
            m_name = value
        End Set
    End Property
    Public Property isDutable As Boolean
        Get
            isDutable = m_isDutable
        End Get
        Set(ByVal value As Boolean)
            m_isDutable = value
        End Set
    End Property
    Public Property companyContact As String
        Get
            companyContact = m_companyContact
        End Get
        Set(ByVal value As String)
            m_companyContact = value
        End Set
    End Property
    Public Property vat As String
        Get
            vat = m_Vat
        End Get
        Set(ByVal value As String)
            m_Vat = value
        End Set
    End Property
    Public Property adressStreet As String
        Get
            adressStreet = m_adressStreet
        End Get
        Set(ByVal value As String)
            m_adressStreet = value
        End Set
    End Property
    Public Property adressZip As String
        Get
            adressZip = m_adressZip
        End Get
        Set(ByVal value As String)
            m_adressZip = value
        End Set
    End Property
    Public Property adressCity As String
        Get
            adressCity = m_adressCity
        End Get
        Set(ByVal value As String)
            m_adressCity = value
        End Set
    End Property
    Public Property adressCountry As cCountry
        Get
            adressCountry = m_adressCountry
        End Get
        Set(ByVal value As cCountry)
            m_adressCountry = value
        End Set
    End Property
    Public Property del_adressStreet As String
        Get
            del_adressStreet = m_del_adressStreet
        End Get
        Set(ByVal value As String)
            m_del_adressStreet = value
        End Set
    End Property
    Public Property del_adressZip As String
        Get
            del_adressZip = m_del_adressZip
        End Get
        Set(ByVal value As String)
            m_del_adressZip = value
        End Set
    End Property
    Public Property del_adressCity As String
        Get
            del_adressCity = m_del_adressCity
        End Get
        Set(ByVal value As String)
            m_del_adressCity = value
        End Set
    End Property
    Public Property del_adressCountry As cCountry
        Get
            del_adressCountry = m_del_adressCountry
        End Get
        Set(ByVal value As cCountry)
            m_del_adressCountry = value
        End Set
    End Property
    Public Property customerSince As Date
        Get
            customerSince = m_customerSince
        End Get
        Set(ByVal value As Date)
            m_customerSince = value
        End Set
    End Property
    Public Property sector As cSector
        Get
            sector = m_sector
        End Get
        Set(ByVal value As cSector)
            m_sector = value
        End Set
    End Property
    Public Property remarks As String
        Get
            remarks = m_remarks
        End Get
        Set(ByVal value As String)
            m_remarks = value
        End Set
    End Property
    Public Property bankAccount As String
        Get
            bankAccount = m_bankAccount
        End Get
        Set(ByVal value As String)
            m_bankAccount = value
        End Set
    End Property
    Public Property bankIban As String
        Get
            bankIban = m_bankIban
        End Get
        Set(ByVal value As String)
            m_bankIban = value
        End Set
    End Property
    Public Property bankBank As cBank
        Get
            bankBank = m_bankBank
        End Get
        Set(ByVal value As cBank)
            m_bankBank = value
        End Set
    End Property
    Public Property paymentMethod As cPaymentType
        Get
            paymentMethod = m_paymentMethod
        End Get
        Set(ByVal value As cPaymentType)
            m_paymentMethod = value
        End Set
    End Property
    Public Property paymentTerm As Integer
        Get
            paymentTerm = m_paymentTerm
        End Get
        Set(ByVal value As Integer)
            m_paymentTerm = value
        End Set
    End Property
    Public Property paymentTax As Double
        Get
            paymentTax = m_paymentTax
        End Get
        Set(ByVal value As Double)
            m_paymentTax = value
        End Set
    End Property
    Public Property paymentDiscount As Double
        Get
            paymentDiscount = m_paymentDiscount
        End Get
        Set(ByVal value As Double)
            m_paymentDiscount = value
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the stored list itself, so adding to or removing from it changes this
    ''' customer's contacts directly.
    ''' </summary>
    Public Property listOfContacts As Generic.List(Of cContact)
        Get
            listOfContacts = m_listOfContacts
        End Get
        Set(ByVal value As Generic.List(Of cContact))
            m_listOfContacts = value
        End Set
    End Property

    ''' <summary>
    ''' Called first by every constructor, so getDataById always has adapters unless
    ''' disposeConnections has already run.
    ''' </summary>
    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
        ContactsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ContactsTableAdapter
    End Sub
    ''' <summary>
    ''' After this call the adapters cannot serve another load; getDataById calls it on the
    ''' temporary object it builds, and on this object whenever loading fails.
    ''' </summary>
    Public Sub disposeConnections()
        SimplyfactDBDataSet.Dispose()
        CustomersTableAdapter.Dispose()
        ContactsTableAdapter.Dispose()
    End Sub
    ''' <summary>
    ''' Returns a new, fully populated cCustomer for whichId, or Nothing if any step throws; it does
    ''' not change this object's fields itself.
    ''' </summary>
    Private Function getDataById(ByVal whichId As Long) As cCustomer
        Try

            ' Takes the first row only; if no customer has this id, Rows(0) throws and the outer
            ' catch logs it and returns Nothing.
            Dim customerdata As DataRow = CType(CustomersTableAdapter.GetDataById(whichId), _
         System.Data.DataTable).Rows(0)

            Dim contactdata As New DataTable
            Dim contactsList As New Generic.List(Of cContact)
            ' A customer with no contacts yields an empty list rather than Nothing.
            contactdata = ContactsTableAdapter.GetDataByCustomerId(whichId)

            For Each row As DataRow In contactdata.Rows
                ' Contact values are passed straight from the row items, without the mc_
                ' conversion helpers used for the customer row.
                contactsList.Add(New cContact(row.Item("id"), row.Item("name"), New cContactType(row.Item("contacttype"), "")))
            Next
            contactdata.Dispose()

            ' Each lookup is built from its stored id and then reads its own record, so one
            ' customer load makes five further loads. The country id goes through mc_str, while
            ' sector, payment type and bank use mc_lng.
            Dim AdressCountry As New cCountry(mc_str(customerdata("adress_country")), "")
            AdressCountry.loadPropertiesById()
            Dim DeliveryAdressCountry As New cCountry(mc_str(customerdata("del_adress_country")), "")
            DeliveryAdressCountry.loadPropertiesById()
            Dim Sector As New cSector(mc_lng(customerdata("sector")), "")
            Sector.loadPropertiesById()
            Dim paymentMethod As New cPaymentType(mc_lng(customerdata("paymentmethod")), "")
            paymentMethod.loadPropertiesById()
            Dim bankBank As New cBank(mc_lng(customerdata("bankbank")), "", "")
            bankBank.loadPropertiesById()

            Dim customer As cCustomer
            Try
                ' A failure while building the object is reported with its own message, separate
                ' from failures in reading the rows.
                customer = New cCustomer(whichId, mc_bool(customerdata("enabled")), mc_str(customerdata("name")), _
                                          mc_str(customerdata("code")), mc_bool(customerdata("dutable")), _
                                          mc_str(customerdata("contact")), _
                                          mc_str(customerdata("vat")), _
                                          mc_str(customerdata("adress_street")), mc_str(customerdata("adress_zip")), _
                                          mc_str(customerdata("adress_city")), AdressCountry, _
                                          mc_str(customerdata("del_adress_street")), mc_str(customerdata("del_adress_zip")), _
                                          mc_str(customerdata("del_adress_city")), DeliveryAdressCountry, _
                                          mc_date(customerdata("customersince")), Sector, _
                                          mc_str(customerdata("remarks")), _
                                          mc_str(customerdata("bankaccount")), mc_str(customerdata("bankiban")), _
                                          bankBank, paymentMethod, mc_dbl(customerdata("paymentdiscount")), _
                                          mc_dbl(customerdata("paymenttax")), mc_int(customerdata("paymentterm")), _
                                          contactsList)
                customerdata = Nothing
                ' The temporary object only carries data back to the caller, so its own adapters,
                ' created by its constructor, are released before it is returned.
                customer.disposeConnections()

                Return customer
            Catch ex As Exception
                Main.err.appendError(ex, "Error while creating customer object")
                MessageBox.Show("Error while creating customer object" & vbCrLf & ex.ToString)
            End Try

        Catch ex As Exception
            Main.err.appendError(ex, "Error while getting customer data")
            MessageBox.Show("Error while getting customer data" & vbCrLf & ex.ToString)
        End Try
        ' Reached only after an error, because the success path returns inside the try; it
        ' disposes this instance's adapters, so a later load on the same object would use disposed
        ' adapters.
        disposeConnections()

        ' Nothing tells the load methods that the read failed.
        Return Nothing
    End Function
    ''' <summary>
    ''' Copies every field except id from the freshly read object. On failure the user sees the
    ''' error from getDataById and then this method's own message, and the fields stay unchanged.
    ''' After success this instance's adapters are left open.
    ''' </summary>
    Public Sub loadPropertiesById()
        If m_id <= 0 Then
            Exit Sub
        End If

        Dim customer As cCustomer = getDataById(m_id)

        If customer Is Nothing Then
            MessageBox.Show("Error while creating Customer Object")
            Exit Sub
        End If

        m_isEnabled = customer.isEnabled
        m_code = customer.code
        m_name = customer.name
        m_isDutable = customer.isDutable
        m_companyContact = customer.companyContact
        m_Vat = customer.vat
        m_adressStreet = customer.adressStreet
        m_adressZip = customer.adressZip
        m_adressCity = customer.adressCity
        m_adressCountry = customer.adressCountry
        m_del_adressStreet = customer.del_adressStreet
        m_del_adressZip = customer.del_adressZip
        m_del_adressCity = customer.del_adressCity
        m_del_adressCountry = customer.del_adressCountry
        m_customerSince = customer.customerSince
        m_sector = customer.sector
        m_remarks = customer.remarks
        m_bankAccount = customer.bankAccount
        m_bankIban = customer.bankIban
        m_bankBank = customer.bankBank
        m_paymentMethod = customer.paymentMethod
        m_paymentTerm = customer.paymentTerm
        m_paymentDiscount = customer.paymentDiscount
        m_paymentTax = customer.paymentTax
        ' Takes over the temporary object's list instance rather than copying its items.
        m_listOfContacts = customer.listOfContacts
        customer = Nothing
    End Sub
    ''' <summary>
    ''' Performs the same full read as loadPropertiesById, including contacts and all five lookups,
    ''' but copies only enabled, code, name and bank account; all other fields keep their previous
    ''' values.
    ''' </summary>
    Public Sub loadSmallPropertiesById()
        If m_id <= 0 Then
            Exit Sub
        End If

        Dim customer As cCustomer = getDataById(m_id)

        If customer Is Nothing Then
            MessageBox.Show("Error while creating Customer Object")
            Exit Sub
        End If

        m_isEnabled = customer.isEnabled
        m_code = customer.code
        m_name = customer.name
        m_bankAccount = customer.bankAccount
        customer = Nothing
    End Sub
End Class
