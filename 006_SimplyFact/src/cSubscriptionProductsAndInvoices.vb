''' <summary>
''' Holds subscription data in memory: a product line of a subscription loaded from the database, a
''' dated copy of such a line for export, a dated counter, and dated invoice entries with their
''' interval dates. A cSubscription_Product is filled by loadPropertiesById, which also loads its
''' cProduct. An export entry is then built from that loaded product and a date. Export entries and
''' invoice entries sort by date through IComparable, and the direction comes from a shared
''' SortMethod that applies to every instance of that class at once. Invoice entries fetch their
''' cSubscription from the database only when asked.
''' </summary>
Public Class cSubscription_Export_Product
    Implements System.IComparable
    Public Enum dateSortOrder
        DateAsc
        DateDesc
    End Enum
    ''' <summary>
    ''' Date, id and name are copied from the product at construction and are read-only afterwards;
    ''' only the quantity can change, through ProductQuantity.
    ''' </summary>
    Dim m_Date As Date
    Dim m_ProductId As Long
    Dim m_ProductName As String
    Dim m_ProductQuantity As Double

    Public Property ProductQuantity() As Double
        Get
            Return m_ProductQuantity
        End Get
        Set(ByVal Value As Double)
            m_ProductQuantity = Value
        End Set
    End Property

    Public ReadOnly Property ProductName() As String
        Get
            Return m_ProductName
        End Get
    End Property

    Public ReadOnly Property ProductId() As Long
        Get
            Return m_ProductId
        End Get
    End Property

    Public ReadOnly Property myDate() As Date
        Get
            Return m_Date
        End Get
    End Property

    ''' <summary>
    ''' Leaves every field at its default: the minimum date, id 0, name Nothing and quantity 0.
    ''' </summary>
    Sub New()

    End Sub
    ''' <summary>
    ''' Needs a product whose loadPropertiesById has already run, because prodDetails is set only
    ''' there; otherwise prodDetails is Nothing and reading its name throws a
    ''' NullReferenceException.
    ''' </summary>
    Sub New(ByVal whichDate As Date, whichSubscriptionProduct As cSubscription_Product)
        m_Date = whichDate
        m_ProductName = whichSubscriptionProduct.prodDetails.name
        m_ProductId = whichSubscriptionProduct.prodDetails.id
        m_ProductQuantity = whichSubscriptionProduct.quantity
    End Sub
    ''' <summary>
    ''' MemberwiseClone gives a shallow copy. Every field here is a value type or a string, so
    ''' changing ProductQuantity on the copy leaves the original unchanged.
    ''' </summary>
    Function cloneme() As cSubscription_Export_Product
        Return MemberwiseClone()
    End Function
    ''' <summary>
    ''' Shared by all instances, so one SortMethod setting governs every comparison of this class;
    ''' its default of 0 equals DateAsc.
    ''' </summary>
    Private Shared mintSortOrder As Integer
    ''' <summary>
    ''' Orders by myDate only, and equal dates compare as 0. Example: for entries dated 1 March and
    ''' 5 March, ascending gives a negative result for the 1 March entry, so it sorts first;
    ''' DateDesc swaps the arguments and puts 5 March first. Any value outside the enum falls back
    ''' to ascending. obj must be a cSubscription_Export_Product, or CType throws
    ''' InvalidCastException.
    ''' </summary>
    Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo
        Select Case mintSortOrder
            Case dateSortOrder.DateAsc
                Dim temp As cSubscription_Export_Product = CType(obj, cSubscription_Export_Product)
                Return Date.Compare(myDate, CType(obj, cSubscription_Export_Product).myDate)
            Case dateSortOrder.DateDesc
                Dim temp As cSubscription_Export_Product = CType(obj, cSubscription_Export_Product)
                Return Date.Compare(CType(obj, cSubscription_Export_Product).myDate, myDate)
            Case Else
                Dim temp As cSubscription_Export_Product = CType(obj, cSubscription_Export_Product)
                Return Date.Compare(myDate, CType(obj, cSubscription_Export_Product).myDate)
        End Select
    End Function

    ''' <summary>
    ''' Set this before calling a sort such as List.Sort. The value stays until it is changed and
    ''' affects all later sorts of this class.
    ''' </summary>
    Public Shared Property SortMethod() As dateSortOrder
        Get
            Return mintSortOrder
        End Get
        Set(ByVal NewValue As dateSortOrder)
            mintSortOrder = NewValue
        End Set
    End Property
End Class
''' <summary>
''' A subscription's product line with net price, tax, quantity and remark. Every constructor
''' creates its own data set and table adapter.
''' </summary>
Public Class cSubscription_Product
    Private m_id As Long
    Private m_subscriptionId As Long
    Private m_prodId As Long
    Private m_netprice As Double
    Private m_tax As Double
    Private m_remark As String
    Private m_quantity As Double
    Private m_prodDetails As cProduct
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents SubscriptionProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ProductsTableAdapter

    ''' <summary>
    ''' Only records the id; the other fields keep their defaults until loadPropertiesById reads the
    ''' row.
    ''' </summary>
    Sub New(ByVal whichId As Long)
        initialiseConnections()
        m_id = whichId
    End Sub
    ''' <summary>
    ''' Sets the id to 0 for a line that is not yet stored, so loadPropertiesById exits at once for
    ''' it; prodDetails stays Nothing.
    ''' </summary>
    Sub New(ByVal whichSubscriptionId As Long, ByVal whichProdId As Long, ByVal whichNetprice As Double, ByVal whichOutTax As Double, ByVal whichQuantity As Double, ByVal whichRemark As String)
        initialiseConnections()
        m_id = 0
        m_subscriptionId = whichSubscriptionId
        m_prodId = whichProdId
        m_netprice = whichNetprice
        m_tax = whichOutTax
        m_quantity = whichQuantity
        m_remark = whichRemark
    End Sub
    Sub New(ByVal whichId As Long, ByVal whichSubscriptionId As Long, ByVal whichProdId As Long, ByVal whichNetprice As Double, ByVal whichOutTax As Double, ByVal whichQuantity As Double, ByVal whichRemark As String)
        initialiseConnections()
        m_id = whichId
        m_subscriptionId = whichSubscriptionId
        m_prodId = whichProdId
        m_netprice = whichNetprice
        m_tax = whichOutTax
        m_quantity = whichQuantity
        m_remark = whichRemark
    End Sub
    ReadOnly Property id() As Long
        Get
            Return m_id
        End Get
    End Property

    Property subscriptionId() As Long
        Get
            Return m_subscriptionId
        End Get
        Set(ByVal Value As Long)
            m_subscriptionId = Value
        End Set
    End Property

    Property prodId() As Long
        Get
            Return m_prodId
        End Get
        Set(ByVal Value As Long)
            m_prodId = Value
        End Set
    End Property

    Property netprice() As Double
        Get
            Return m_netprice
        End Get
        Set(ByVal Value As Double)
            m_netprice = Value
        End Set
    End Property

    Property tax() As Double
        Get
            Return m_tax
        End Get
        Set(ByVal Value As Double)
            m_tax = Value
        End Set
    End Property

    Property quantity() As Double
        Get
            Return m_quantity
        End Get
        Set(ByVal Value As Double)
            m_quantity = Value
        End Set
    End Property

    Property remark() As String
        Get
            Return m_remark
        End Get
        Set(ByVal Value As String)
            m_remark = Value
        End Set
    End Property

    ''' <summary>
    ''' Set only by loadPropertiesById, so it is Nothing for lines built with the value
    ''' constructors.
    ''' </summary>
    ReadOnly Property prodDetails() As cProduct
        Get
            Return m_prodDetails
        End Get
    End Property

    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        SubscriptionProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ProductsTableAdapter
    End Sub

    ''' <summary>
    ''' Errors while disposing are shown to the user, not rethrown.
    ''' </summary>
    Sub disposeConnections()
        Try
            SimplyfactDBDataSet.Dispose()
            SubscriptionProductsTableAdapter.Dispose()
        Catch ex As Exception
            MessageBox.Show("error while disposing: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the single row for m_id, converts its columns through the mc_ helpers, then creates
    ''' and loads the matching cProduct. Ids of 0 or below return without a query.
    ''' </summary>
    Sub loadPropertiesById()
        Dim currentRow As DataRow

        If m_id <= 0 Then
            Exit Sub
        End If

        ' The Finally block disposes the data set and adapter whether the read succeeds or fails,
        ' so after this call the instance's data objects are released.
        Try
            ' If the query returns no rows, Rows(0) throws. The exception goes to the Catch block,
            ' which logs it through Main.err and shows it to the user.
            currentRow = SubscriptionProductsTableAdapter.GetDataById(m_id).Rows(0)
            If currentRow Is Nothing Then
                MessageBox.Show("Error while fetching desired invoice datarow")
                Exit Sub
            Else
                m_subscriptionId = mc_lng(currentRow.Item("subscription_id"))
                m_prodId = mc_lng(currentRow.Item("product_id"))
                m_netprice = mc_dbl(currentRow.Item("net_price"))
                m_tax = mc_dec(currentRow.Item("tax"))
                m_quantity = mc_dbl(currentRow.Item("quantity"))
                m_remark = mc_str(currentRow.Item("remark"))
                ' The product is loaded here so that prodDetails is ready when a
                ' cSubscription_Export_Product is built from this line.
                m_prodDetails = New cProduct(m_prodId)
                m_prodDetails.loadPropertiesById()
            End If
        Catch ex As Exception
            Main.err.appendError(ex, "Error while getting subscription product data")
            MessageBox.Show("Error while getting subscription product data" & vbCrLf & ex.ToString)
        Finally
            'clean up resources
            disposeConnections()
            currentRow = Nothing
        End Try
    End Sub
End Class
''' <summary>
''' Pairs a date with a counter and its interval dates. The list is stored by reference, so later
''' changes made by the caller show through myIntervalDates.
''' </summary>
Public Class cSubscriptionCounter
    Private m_myDate As Date
    Private m_myCounter As Integer
    Private m_myIntervalDates As List(Of Date)
    Public ReadOnly Property myIntervalDates() As List(Of Date)
        Get
            Return m_myIntervalDates
        End Get
    End Property

    Public ReadOnly Property myDate() As Date
        Get
            Return m_myDate
        End Get
    End Property

    Public ReadOnly Property myCounter() As Integer
        Get
            Return m_myCounter
        End Get
    End Property

    Sub New(ByVal whichDate As Date, ByVal whichCounter As Integer, whichIntervalDates As List(Of Date))
        m_myDate = whichDate
        m_myCounter = whichCounter
        m_myIntervalDates = whichIntervalDates
    End Sub
End Class
''' <summary>
''' A subscription billing entry: subscription id, customer name, date, counter and interval dates,
''' plus a selection flag and a resulting invoice id, both set from outside.
''' </summary>
Public Class cSubscriptionInvoice
    Implements System.IComparable
    Public Enum dateSortOrder
        DateAsc
        DateDesc
    End Enum

    ''' <summary>
    ''' Shared across all instances of this class, separately from the export product's sort field;
    ''' the default of 0 is DateAsc.
    ''' </summary>
    Private Shared mintSortOrder As Integer
    Private m_mySubscription As cSubscription
    Private m_mySubscriptionId As Long
    Private m_mySubscriptionCustName As String
    Private m_myDate As Date
    Private m_myIntervalDates As List(Of Date)
    Private m_myCounter As Integer
    Private m_isSelected As Boolean = False
    Private m_resultingInvoice As Long

    Public Property isSelected() As Boolean
        Get
            Return m_isSelected
        End Get
        Set(ByVal Value As Boolean)
            m_isSelected = Value
        End Set
    End Property


    ''' <summary>
    ''' Each read creates a new cSubscription, loads it by m_mySubscriptionId and disposes its
    ''' connections. Every access therefore queries the database again and returns a separate
    ''' object.
    ''' </summary>
    Public ReadOnly Property mySubscription() As cSubscription
        Get
            Dim tmpSubscription As New cSubscription(m_mySubscriptionId)
            tmpSubscription.loadPropertiesById()
            tmpSubscription.disposeConnections()
            Return tmpSubscription
        End Get
    End Property
    Public ReadOnly Property mySubscriptionId() As Long
        Get
            Return m_mySubscriptionId
        End Get
    End Property
    Public ReadOnly Property mySubscriptionCustomer() As String
        Get
            Return m_mySubscriptionCustName
        End Get
    End Property
    Public ReadOnly Property myDate() As Date
        Get
            Return m_myDate
        End Get
    End Property
    Public ReadOnly Property myIntervalDates() As List(Of Date)
        Get
            Return m_myIntervalDates
        End Get
    End Property
    Public ReadOnly Property myCounter() As Integer
        Get
            Return m_myCounter
        End Get
    End Property
    Public Property resultingInvoice() As Long
        Get
            Return m_resultingInvoice
        End Get
        Set(ByVal Value As Long)
            m_resultingInvoice = Value
        End Set
    End Property

    Sub New()
    End Sub
    ''' <summary>
    ''' The interval date list is kept by reference, not copied.
    ''' </summary>
    Sub New(ByVal whichSubscriptionId As Long, ByVal whichCustName As String, ByVal whichDate As Date, whichCounter As Integer, whichIntervalDates As List(Of Date))
        m_mySubscriptionId = whichSubscriptionId
        m_mySubscriptionCustName = whichCustName
        m_myDate = whichDate
        m_myCounter = whichCounter
        m_myIntervalDates = whichIntervalDates
    End Sub
    ''' <summary>
    ''' Same date ordering as the export product's CompareTo, but driven by this class's own shared
    ''' SortMethod. It is ascending by default and for unknown values, and reversed for DateDesc; a
    ''' non-cSubscriptionInvoice argument makes CType throw.
    ''' </summary>
    Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo
        Select Case mintSortOrder
            Case dateSortOrder.DateAsc
                Dim temp As cSubscriptionInvoice = CType(obj, cSubscriptionInvoice)
                Return Date.Compare(myDate, CType(obj, cSubscriptionInvoice).myDate)
            Case dateSortOrder.DateDesc
                Dim temp As cSubscriptionInvoice = CType(obj, cSubscriptionInvoice)
                Return Date.Compare(CType(obj, cSubscriptionInvoice).myDate, myDate)
            Case Else
                Dim temp As cSubscriptionInvoice = CType(obj, cSubscriptionInvoice)
                Return Date.Compare(myDate, CType(obj, cSubscriptionInvoice).myDate)
        End Select
    End Function

    Public Shared Property SortMethod() As dateSortOrder
        Get
            Return mintSortOrder
        End Get
        Set(ByVal NewValue As dateSortOrder)
            mintSortOrder = NewValue
        End Set
    End Property
End Class
