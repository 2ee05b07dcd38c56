''' <summary>
''' Holds one supplier in memory: identity, address, bank details, remarks and a list of contacts,
''' and fills them from the database. Every constructor creates a data set and table adapters for
''' suppliers and their contacts. The id and name constructors also set each field to an empty or
''' fresh default, the full constructor takes every value as given, and the parameterless one leaves
''' fields at Nothing and zero. loadPropertiesById then reads the supplier row, loads its country,
''' and builds the contact list from the supplier's contact rows. Load errors are logged through
''' Main.err and shown to the user instead of being thrown.
''' </summary>
Public Class cSupplier
    Private m_id As Long
    Private m_code As String
    Private m_name As String
    Private m_isDutable As Boolean
    Private m_companyContact As String
    Private m_Vat As String
    Private m_adressStreet As String
    Private m_adressZip As String
    Private m_adressCity As String
    Private m_adressCountry As cCountry
    Private m_supplierSince As Date
    Private m_remarks As String
    Private m_bankAccount As String
    Private m_bankIban As String
    Private m_bankBank As cBank
    Private m_listOfContacts As List(Of cContact)
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents SuppliersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SuppliersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SuppliersTableAdapter
    Friend WithEvents SupplierContactsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SupplierContactsTableAdapter


    ''' <summary>
    ''' Only creates the adapters; the strings, country, bank and contact list stay Nothing until
    ''' they are set.
    ''' </summary>
    Public Sub New()
        initialiseConnections()
    End Sub

    ''' <summary>
    ''' Defaults the fields so that reading any property gives an empty value rather than Nothing;
    ''' supplierSince starts as the current time. Call loadPropertiesById to replace these defaults
    ''' with stored data.
    ''' </summary>
    Sub New(ByVal whichId As Long)
        ' initialise connections
        initialiseConnections()

        ' initialise properties
        m_id = whichId
        m_name = ""
        m_code = ""
        m_isDutable = False
        ' Goes through the property setter rather than the field; the setter only stores the
        ' value, so the result is the same.
        companyContact = ""
        m_Vat = ""
        m_adressStreet = ""
        m_adressZip = ""
        m_adressCity = ""
        m_adressCountry = New cCountry
        m_supplierSince = Now
        m_remarks = ""
        m_bankAccount = ""
        m_bankIban = ""
        m_bankBank = New cBank
        m_listOfContacts = New List(Of cContact)
    End Sub

    ''' <summary>
    ''' Builds an unsaved supplier with id 0, which makes loadPropertiesById return at once.
    ''' </summary>
    Sub New(ByVal Name As String)
        initialiseConnections()
        m_id = 0
        m_name = Name
        m_code = ""
        m_isDutable = False
        companyContact = ""
        m_Vat = ""
        m_adressStreet = ""
        m_adressZip = ""
        m_adressCity = ""
        m_adressCountry = New cCountry
        m_supplierSince = Now
        m_remarks = ""
        m_bankAccount = ""
        m_bankIban = ""
        m_bankBank = New cBank
        m_listOfContacts = New List(Of cContact)
    End Sub

    ''' <summary>
    ''' Stores the country, bank and contact list objects by reference as given; nothing is loaded
    ''' from the database.
    ''' </summary>
    Sub New(ByVal Id As Long, _
            ByVal Name As String, _
            ByVal Code As String, _
            ByVal IsDutable As Boolean, _
            ByVal CompanyContact As String, _
            ByVal VAT As String, _
            ByVal AdressStreet As String, _
            ByVal AdressZip As String, _
            ByVal AdressCity As String, _
            ByVal AdressCountry As cCountry, _
            ByVal SupplierSince As Date, _
            ByVal Remarks As String, _
            ByVal BankAccount As String, _
            ByVal BankIban As String, _
            ByVal BankBank As cBank, _
            ByVal ListOfContacts As List(Of cContact))
        initialiseConnections()
        m_id = Id
        m_name = Name
        m_code = Code
        m_isDutable = IsDutable
        ' Me is needed here because Visual Basic names are case-insensitive. Without it, the bare
        ' name would refer to the CompanyContact parameter instead of the property.
        Me.companyContact = CompanyContact
        m_Vat = VAT
        m_adressStreet = AdressStreet
        m_adressZip = AdressZip
        m_adressCity = AdressCity
        m_adressCountry = AdressCountry
        m_supplierSince = SupplierSince
        m_remarks = Remarks
        m_bankAccount = BankAccount
        m_bankIban = BankIban
        m_bankBank = BankBank
        m_listOfContacts = ListOfContacts
    End Sub
    ReadOnly Property id() As Long
        Get
            Return m_id
        End Get
    End Property
    Property code() As String
        Get
            Return m_code
        End Get
        Set(ByVal Value As String)
            m_code = Value
        End Set
    End Property

    Property name() As String
        Get
            Return m_name
        End Get
        Set(ByVal Value As String)
            m_name = Value
        End Set
    End Property

    Property isDutable() As Boolean
        Get
            Return m_isDutable
        End Get
        Set(ByVal Value As Boolean)
            m_isDutable = Value
        End Set
    End Property

    Property companyContact() As String
        Get
            Return m_companyContact
        End Get
        Set(ByVal Value As String)
            m_companyContact = Value
        End Set
    End Property

    Property vat() As String
        Get
            Return m_Vat
        End Get
        Set(ByVal Value As String)
            m_Vat = Value
        End Set
    End Property

    Property adressStreet() As String
        Get
            Return m_adressStreet
        End Get
        Set(ByVal Value As String)
            m_adressStreet = Value
        End Set
    End Property

    Property adressZip() As String
        Get
            Return m_adressZip
        End Get
        Set(ByVal Value As String)
            m_adressZip = Value
        End Set
    End Property

    Property adressCity() As String
        Get
            Return m_adressCity
        End Get
        Set(ByVal Value As String)
            m_adressCity = Value
        End Set
    End Property

    Property adressCountry() As cCountry
        Get
            Return m_adressCountry
        End Get
        Set(ByVal Value As cCountry)
            m_adressCountry = Value
        End Set
    End Property

    Property supplierSince() As Date
        Get
            Return m_supplierSince
        End Get
        Set(ByVal Value As Date)
            m_supplierSince = Value
        End Set
    End Property

    Property remarks() As String
        Get
            Return m_remarks
        End Get
        Set(ByVal Value As String)
            m_remarks = Value
        End Set
    End Property

    Property bankAccount() As String
        Get
            Return m_bankAccount
        End Get
        Set(ByVal Value As String)
            m_bankAccount = Value
        End Set
    End Property

    Property bankIban() As String
        Get
            Return m_bankIban
        End Get
        Set(ByVal Value As String)
            m_bankIban = Value
        End Set
    End Property

    Property bankBank() As cBank
        Get
            Return m_bankBank
        End Get
        Set(ByVal Value As cBank)
            m_bankBank = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this replaces the list reference. loadPropertiesById also replaces it with a new
    ''' list each time it loads.
    ''' </summary>
    Property listOfContacts() As List(Of cContact)
        Get
            Return m_listOfContacts
        End Get
        Set(ByVal Value As List(Of cContact))
            m_listOfContacts = Value
        End Set
    End Property
    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        SuppliersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SuppliersTableAdapter
        SupplierContactsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SupplierContactsTableAdapter
    End Sub
    ''' <summary>
    ''' Ids of 0 or below return without a query. An empty result makes Rows(0) throw, and the Catch
    ''' block logs and shows the error. If a later step throws, fields already assigned keep their
    ''' new values and the rest keep their old ones.
    ''' </summary>
    Sub loadPropertiesById()
        Dim currentRow As DataRow
        Dim tmpSupplierContactsTable As DataTable
        Dim supplierContactsRow As DataRow

        If m_id <= 0 Then
            Exit Sub
        End If

        Try
            currentRow = SuppliersTableAdapter.GetDataById(m_id).Rows(0)
            If currentRow Is Nothing Then
                MessageBox.Show("Error while fetching desired supplier datarow")
                Exit Sub
            Else
                m_name = mc_str(currentRow.Item("name"))
                m_code = mc_str(currentRow.Item("code"))
                m_isDutable = mc_bool(currentRow.Item("dutable"))
                companyContact = mc_str(currentRow.Item("contact"))
                m_Vat = mc_str(currentRow.Item("vat"))
                m_adressStreet = mc_str(currentRow.Item("adress_street"))
                m_adressZip = mc_str(currentRow.Item("adress_zip"))
                m_adressCity = mc_str(currentRow.Item("adress_city"))
                ' The country is built from the stored adress_country text and loaded at once. The
                ' bank only receives its id and is not loaded here.
                m_adressCountry = New cCountry(mc_str(currentRow.Item("adress_country")))
                m_adressCountry.loadPropertiesById()
                m_supplierSince = mc_date(currentRow.Item("suppliersince"))
                m_remarks = mc_str(currentRow.Item("remarks"))
                m_bankAccount = mc_str(currentRow.Item("bankaccount"))
                m_bankIban = mc_str(currentRow.Item("bankiban"))
                m_bankBank = New cBank(mc_lng(currentRow.Item("bankbank")))

                ' A new list is created on each call, so contacts from an earlier load are
                ' dropped, not merged.
                m_listOfContacts = New List(Of cContact)
                ' The empty DataTable is replaced at once by the adapter's result.
                tmpSupplierContactsTable = New DataTable
                tmpSupplierContactsTable = SupplierContactsTableAdapter.GetDataBySupplierId(m_id)
                For Each supplierContactsRow In tmpSupplierContactsTable.Rows
                    ' Each contact gets its id, its name and a cContactType that carries only the
                    ' type id and an empty name. The direct CType casts throw on DBNull in these
                    ' columns, which ends in the Catch block.
                    m_listOfContacts.Add(New cContact(CType(supplierContactsRow("id"), Int64), _
                                         CType(supplierContactsRow("name"), String), _
                                         New cContactType(CLng(supplierContactsRow("contacttype")), "")))
                Next
            End If
        Catch ex As Exception
            Main.err.appendError(ex, "Error while getting outgoing supplier data")
            MessageBox.Show("Error while getting outgoing supplier data" & vbCrLf & ex.ToString)
        End Try
    End Sub
End Class
