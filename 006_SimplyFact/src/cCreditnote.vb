''' <summary>
''' Holds one credit note: its header fields and discounts as read from the database by id, its
''' customer, its product lines, and totals worked out from those lines. The constructor only stores
''' the id and creates the adapters, so loadPropertiesById must run before any field means anything.
''' That method reads the header row, builds and loads a cCustomer, then loads each product line
''' through its own object and finally calls countTotals. countTotals can be called again after the
''' discount or taxfree fields change, since it reads only the list and those fields and rewrites
''' just the in-memory totals.
''' </summary>
Public Class cCreditnote

    'private properties
    '==================
    Private m_id As Long                            'id of the creditnote in the database 
    ''' <summary>
    ''' Customer id taken from the "customer" column; loadPropertiesById also uses it to build
    ''' m_completeCustomer.
    ''' </summary>
    Private m_customer As Long                      'customer's id of this creditnote
    Private m_creditnote_nr As Long
    Private m_creditnote_date As Date
    Private m_taxfree As Boolean
    Private m_useremark As Boolean
    Private m_remark As String
    ''' <summary>
    ''' Percentage applied to each line's quantity * netprice in countTotals; it is a Decimal and is
    ''' converted to Double there.
    ''' </summary>
    Private m_percent_discount As Decimal
    ''' <summary>
    ''' Fixed amount taken off the net after the percentage discount; the VAT is then scaled down in
    ''' the same proportion.
    ''' </summary>
    Private m_amount_discount As Double

    ''' <summary>
    ''' Stays Nothing until loadPropertiesById reaches its second Try; from then on it is a fresh
    ''' list on every load.
    ''' </summary>
    Private m_listOfCreditNotesProducts As List(Of cProduct_Creditnote)
    Private m_completeCustomer As cCustomer

    'extra properties to insert
    '==========================
    Private m_TotalNet As Double
    ''' <summary>
    ''' Every total in this block is written only by countTotals and stays zero until that method
    ''' has run over at least one line.
    ''' </summary>
    Private m_TotalVat As Double
    Private m_TotalAll As Double
    Private m_TotalNetWithDiscount As Double
    Private m_VatAmount As Double
    Private m_AverageVat As Double
    Private m_DiscountAmount As Double

    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    ''' <summary>
    ''' The first adapter reads the header row by credit note id; the second reads the product lines
    ''' by that same id.
    ''' </summary>
    Friend WithEvents CreditnoteTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CreditnotesTableAdapter
    Friend WithEvents CreditnoteProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Creditnote_productsTableAdapter

    ''' <summary>
    ''' Only the id is stored here; the other fields keep their type defaults (0, Nothing, False)
    ''' until loadPropertiesById runs.
    ''' </summary>
    Public Sub New(ByVal whichId As Long)
        Me.initialiseConnections()

        '-- use this constructor to lock in on a specific creditnote in the db
        '-------------------------------------------------------------------
        m_id = whichId
    End Sub

    'public properties
    '=================
    Public ReadOnly Property id() As Long
        Get
            Return m_id
        End Get
    End Property

    Public Property customer() As Long
        Get
            Return m_customer
        End Get
        Set(ByVal value As Long)
            m_customer = value
        End Set
    End Property
    Public Property creditnote_date() As Date
        Get
            Return m_creditnote_date
        End Get
        Set(ByVal value As Date)
            m_creditnote_date = value
        End Set
    End Property

    Public Property taxFree() As Boolean
        Get
            Return m_taxfree
        End Get
        Set(ByVal value As Boolean)
            m_taxfree = value
        End Set
    End Property

    Public Property useRemark() As Boolean
        Get
            Return m_useremark
        End Get
        Set(ByVal value As Boolean)
            m_useremark = value
        End Set
    End Property

    Public Property remark() As String
        Get
            Return m_remark
        End Get
        Set(ByVal value As String)
            m_remark = value
        End Set
    End Property

    Public Property creditnote_nr() As Long
        Get
            Return m_creditnote_nr
        End Get
        Set(ByVal value As Long)
            m_creditnote_nr = value
        End Set
    End Property
    Public Property percent_discount() As Decimal
        Get
            Return m_percent_discount
        End Get
        Set(ByVal value As Decimal)
            m_percent_discount = value
        End Set
    End Property

    Public Property amount_discount() As Double
        Get
            Return m_amount_discount
        End Get
        Set(ByVal value As Double)
            m_amount_discount = value
        End Set
    End Property

    ''' <summary>
    ''' The list itself is returned, so items a caller adds or removes are summed by the next
    ''' countTotals call.
    ''' </summary>
    Public ReadOnly Property listOfCreditNotesProducts() As List(Of cProduct_Creditnote)
        Get
            Return m_listOfCreditNotesProducts
        End Get
    End Property

    ''' <summary>
    ''' Nothing until loadPropertiesById gets past the header read.
    ''' </summary>
    Public ReadOnly Property completeCustomer() As cCustomer
        Get
            Return m_completeCustomer
        End Get
    End Property

    ''' <summary>
    ''' Sum of quantity * netprice over all lines, before any discount or VAT.
    ''' </summary>
    Public ReadOnly Property TotalNet() As Double
        Get
            Return m_TotalNet
        End Get
    End Property
    Public ReadOnly Property TotalVat() As Double
        Get
            Return m_TotalVat
        End Get
    End Property
    Public ReadOnly Property TotalAll() As Double
        Get
            Return m_TotalAll
        End Get
    End Property
    ''' <summary>
    ''' Net after the percentage discount and then the fixed amount discount.
    ''' </summary>
    Public ReadOnly Property TotalNetWithDiscount() As Double
        Get
            Return m_TotalNetWithDiscount
        End Get
    End Property
    Public ReadOnly Property VatAmount() As Double
        Get
            Return m_VatAmount
        End Get
    End Property
    Public ReadOnly Property DiscountAmount() As Double
        Get
            Return m_DiscountAmount
        End Get
    End Property
    Public ReadOnly Property AverageVat() As Double
        Get
            Return m_AverageVat
        End Get
    End Property


    'private methods
    '===============
    Private Sub initialiseConnections()
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.CreditnoteTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CreditnotesTableAdapter
        Me.CreditnoteProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Creditnote_productsTableAdapter
    End Sub

    'public methods
    '==============
    Public Sub loadPropertiesById()
        ' Load creditnote data from id by filling the ADO.NET dataset
        ' and filling the class properties
        '--------------------------------------------------
        Dim dataRow As DataRow
        Dim exc As Exception

        Dim dataTable As DataTable
        ' A zero or negative id loads nothing: the fields keep their defaults, the list stays
        ' Nothing and countTotals does not run.
        If m_id <= 0 Then
            Exit Sub
        End If

        Try
            ' When no row matches, Rows(0) throws and the Catch below logs the error and shows it.
            dataRow = Me.CreditnoteTableAdapter.GetDataById(m_id).Rows(0)
            If dataRow Is Nothing Then
                MessageBox.Show("Error while fetching desired invoice datarow")
                Exit Sub
            End If

            m_customer = mc_general.mc_lng(dataRow("customer"))
            m_creditnote_date = mc_general.mc_date(dataRow("date"))
            m_taxfree = mc_general.mc_bool(dataRow("taxfree"))
            m_useremark = mc_general.mc_bool(dataRow("use_remark"))
            m_remark = mc_general.mc_str(dataRow("remark"))
            m_creditnote_nr = mc_general.mc_lng(dataRow("creditnote_nr"))

            ' The customer is loaded right away from the id just read, so completeCustomer
            ' reflects the database as it was at load time.
            m_completeCustomer = New cCustomer(Me.m_customer)
            m_completeCustomer.loadPropertiesById()

            m_percent_discount = mc_general.mc_dec(dataRow("percent_discount"))
            m_amount_discount = mc_general.mc_dbl(dataRow("amount_discount"))
        Catch ex As Exception
            ' After a header error, execution still goes on to load the product lines.
            exc = ex
            Main.err.appendError(exc, "Error while getting creditnote data")
            MessageBox.Show("Error while getting creditnote data" & vbNewLine & exc.ToString())
        End Try

        Try
            dataTable = CreditnoteProductsTableAdapter.GetDataByCreditnoteId(m_id)

            ' A new list is created before the row check, so a credit note with no lines ends up
            ' with an empty list rather than Nothing.
            m_listOfCreditNotesProducts = New List(Of cProduct_Creditnote)
            ' With no lines the method returns before countTotals, so the totals keep their
            ' earlier values, which are zero on a first load.
            If dataTable.Rows.Count <= 0 Then
                Exit Sub
            End If

            ' Each line id builds a cProduct_Creditnote that loads itself, which means one extra
            ' query per line.
            For Each dataRow In dataTable.Rows
                Dim creditnoteProduct As New cProduct_Creditnote(mc_general.mc_lng(dataRow("id")))
                creditnoteProduct.loadPropertiesById()

                m_listOfCreditNotesProducts.Add(creditnoteProduct)

            Next
            ' Totals are worked out only after every line is in the list; the discount and taxfree
            ' fields were set in the header block above.
            countTotals()
        Catch ex As Exception
            Main.err.appendError(ex, "")
        End Try

    End Sub

    Public Sub countTotals()
        ' This sub is used as a helper function, it recounts all
        ' the totals for this creditnote, current values and connected to
        ' che properties in the class, are overwritten. connected values 
        ' from the db are not updated. this is just for the current object.
        '----------------------------------------------------------------------
        Dim aproduct As cProduct_Creditnote
        Dim tmpNetWithDiscount As Double
        Dim sumVatPercent As Double

        ' The totals are reset first so that repeated calls do not add onto earlier results.
        m_TotalNet = 0
        m_TotalVat = 0
        m_TotalAll = 0
        m_TotalNetWithDiscount = 0
        m_VatAmount = 0
        m_AverageVat = 0
        m_DiscountAmount = 0

        sumVatPercent = 0

        ' With no list or an empty one, every total stays zero.
        If Me.m_listOfCreditNotesProducts Is Nothing OrElse Me.m_listOfCreditNotesProducts.Count <= 0 Then
            Exit Sub
        End If

        For Each aproduct In Me.m_listOfCreditNotesProducts
            tmpNetWithDiscount = 0

            ' Example: quantity 2, netprice 50, 10 percent discount and tax 21 give a gross of
            ' 100, a discounted net of 90, a discount of 10, VAT of 18.9 and a TotalAll of 108.9.
            m_TotalNet = m_TotalNet + (aproduct.quantity * aproduct.netprice)
            tmpNetWithDiscount = (aproduct.quantity * aproduct.netprice) - ((aproduct.quantity * aproduct.netprice) * Convert.ToDouble((m_percent_discount / 100)))
            m_DiscountAmount += (aproduct.quantity * aproduct.netprice) * Convert.ToDouble((m_percent_discount / 100))

            m_TotalNetWithDiscount += tmpNetWithDiscount

            ' A tax-free note sets the VAT to zero on every line, so its total VAT ends at zero.
            If m_taxfree Then
                m_TotalVat = 0
            Else
                m_TotalVat = m_TotalVat + (tmpNetWithDiscount * (aproduct.tax / 100))
                sumVatPercent += aproduct.tax
            End If

            ' This is recomputed on each pass; after the loop it equals the discounted net plus
            ' VAT.
            m_TotalAll = m_TotalNetWithDiscount + m_TotalVat
        Next

        ' The amount discount is taken off the discounted net, and the VAT is lowered in the same
        ' proportion.
        If m_amount_discount <> 0 AndAlso m_TotalNetWithDiscount <> 0 Then
            ' Example: a discounted net of 90, VAT of 18.9 and an amount discount of 9 give VAT
            ' 18.9 * 81 / 90 = 17.01, net 81 and total 98.01. The guard skips this step when the
            ' net is zero, which avoids dividing by zero.
            m_TotalVat = m_TotalVat * (m_TotalNetWithDiscount - m_amount_discount) / m_TotalNetWithDiscount
            m_TotalNetWithDiscount -= m_amount_discount
            m_TotalAll = m_TotalNetWithDiscount + m_TotalVat
        End If
    End Sub

End Class
