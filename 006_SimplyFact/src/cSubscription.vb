' Holds one subscription and turns its schedule into outgoing invoices. The load methods read the
' subscription row, its customer, payment type, direct debit and product lines through typed table
' adapters, and countTotals sums the product lines. returnIntervalDates and
' returnRealIntervalDates step the invoice timer from the pre-alert date up to the subscription
' end, and call calculateIntervals to collect the billable interval dates, leaving out exception
' rows and holidays (and weekends for weekday schedules). createInvoice then either adds product
' lines to an existing invoice for the same customer, date and pay type, or gets a new number
' through the book-year and numbering-settings chain and writes a new invoice. A load method has
' to run before the schedule and invoice methods, which read the loaded fields and product list.
' The schedule methods share isLastDayOfMonth, m_overFlowDays and the two holiday checkers as
' mutable state.
Imports System.IO
Imports SimplyFact.mc_general

Public Class cSubscription

    ''' <summary>
    ''' Shared translator taken from cGeneral when the object is built; the invoice-creation and
    ''' numbering messages pass their text through its translateEntry before showing or logging it.
    ''' </summary>
    Private mMessages As languageFile = SimplyFact.cGeneral.mMessages
    ''' <summary>
    ''' Key of the subscription row. The parameterless constructor leaves it at zero, and every load
    ''' method returns at once when it is zero or negative, so all fields keep their defaults.
    ''' </summary>
    Private m_id As Long
    Private m_customer As Long
    ''' <summary>
    ''' Start date, period count, interval count and interval kind together form the billing grid:
    ''' getSubscriptionEnd multiplies the two counts to find the end, and calculateIntervals steps
    ''' through the grid by m_intervalcount units of m_intervalkind.
    ''' </summary>
    Private m_startdate As DateTime
    Private m_periodcount As Int32
    Private m_intervalcount As Int32
    Private m_intervalkind As cIntervalKind
    ''' <summary>
    ''' Pay type is one of the three keys, with customer and invoice date, that createInvoice and
    ''' getExistingInvoice use to find an invoice that already exists.
    ''' </summary>
    Private m_paytype As Long
    ''' <summary>
    ''' Added in days to the invoice date to give the due date of a newly created invoice.
    ''' </summary>
    Private m_toPayWithinDays As Int32
    Private m_autoCreateInvoice As Boolean
    ''' <summary>
    ''' Count and kind of the invoice timer; addOneInvPeriod moves from one invoice date to the next
    ''' by this many units.
    ''' </summary>
    Private m_autoInvoiceCount As Int32
    Private m_autoInvoiceTimer As cIntervalKind
    Private m_autoInvoicePlusMin As Boolean
    ''' <summary>
    ''' Count and kind of the offset added to the start date; the result is the first invoice date
    ''' in both schedule methods.
    ''' </summary>
    Private m_autoInvoicePreAlertCount As Int32
    Private m_autoInvoicePreAlertKind As cIntervalKind
    ''' <summary>
    ''' When set, countTotals keeps VAT at zero, and the flag is also written into each new invoice
    ''' header.
    ''' </summary>
    Private m_taxfree As Boolean
    ''' <summary>
    ''' When set, the remark followed by "; " becomes the comment of a new invoice, or is appended
    ''' to the comment of an existing one.
    ''' </summary>
    Private m_useremark As Boolean
    Private m_remark As String
    Private m_overruleProdPrices As Boolean
    Private m_overruledPeriodNetPrice As Double
    Private m_overruledIntervalNetPrice As Double
    Private m_overruledVat As Double
    ''' <summary>
    ''' Direct debit key; only a positive value makes the load methods build and load
    ''' m_completeDirectDebit.
    ''' </summary>
    Private m_directDebit As Long

    'probably unused : can be used later
    Private m_completeCustomer As cCustomer
    ''' <summary>
    ''' Filled only by loadPropertiesById; the other load methods leave it as it was.
    ''' </summary>
    Private m_paymentType As cPaymentType
    ''' <summary>
    ''' only required when filling the richtext box
    ''' so, list of tuples will not handle the richtext action
    ''' User will have to press save to commit changes to db?
    ''' </summary>
    ''' <remarks></remarks>
    Private m_listOfProducts As List(Of cSubscription_Product) 'probably unused element can be used later
    ''' <summary>
    ''' Stays Nothing unless a load method found a positive direct debit key.
    ''' </summary>
    Private m_completeDirectDebit As cDirectDebit
    ''' <summary>
    ''' The three totals are rebuilt from zero by each countTotals call and are not kept in step
    ''' with later changes to the product list.
    ''' </summary>
    Private m_TotalNet As Double 'calculated value
    Private m_TotalVat As Double 'calculated value
    Private m_TotalAll As Double 'calculated value

    ''' <summary>
    ''' Rebuilt from the database on each fetchBookyear call, so book years edited elsewhere are
    ''' seen on the next invoice number.
    ''' </summary>
    Private m_myCurrentBookyears As List(Of cBookyear)

    ''' <summary>
    ''' In the list of couples : the date is the originaldate the particular interval kind should have fallen on
    ''' The counter indicates by whichnumber the particular date was preceded. This is required to multiply 
    ''' the quantiies of the products sold prorata with how many invoices are being created
    ''' </summary>
    Private isLastDayOfMonth As Boolean = False
    ''' <summary>
    ''' Written by calculateIntervals: the number of days from the last grid date it reached to its
    ''' end date when the next step went past that end. returnIntervalDates moves the start of the
    ''' next window back by this amount so the grid carries on from where it stopped.
    ''' </summary>
    Private m_overFlowDays As Integer = 0
    ''' <summary>
    ''' Both holiday checkers must be set, by a schedule method or through the properties, before
    ''' calculateIntervals runs, because isAnException reads them whenever no exception row matches.
    ''' </summary>
    Private m_myAppHolidays As cHolidayChecker
    Private m_myCustomerHolidays As cHolidayChecker

    ''' <summary>
    ''' All adapters are created in initialiseConnections by both constructors, and released
    ''' together by disposeConnections.
    ''' </summary>
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents SubscriptionTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionsTableAdapter
    Friend WithEvents SubscriptionProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ProductsTableAdapter
    Friend WithEvents out_InvoiceTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_InvoiceTableAdapter
    Friend WithEvents in_InvoiceTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.In_InvoiceTableAdapter
    Friend WithEvents outgoingProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter
    Friend WithEvents incomingProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter
    Friend WithEvents bookYearsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.BookyearsTableAdapter
    Friend WithEvents exceptionsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ExceptionsTableAdapter
    Friend WithEvents subscriptionproductspausedTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.subscription_products_pausedTableAdapter

#Region "constructors"
    ''' <summary>
    ''' Leaves m_id at zero, so the load methods do nothing until an id-based instance is used
    ''' instead.
    ''' </summary>
    Sub New()
        initialiseConnections()
    End Sub
    Sub New(ByVal whichId As Long)
        initialiseConnections()
        m_id = whichId
    End Sub
#End Region

#Region "properties"
    ReadOnly Property id As Long
        Get
            Return m_id
        End Get
    End Property
    Property customer As Long
        Get
            Return m_customer
        End Get
        Set(ByVal value As Long)
            m_customer = value
        End Set
    End Property
    Property startDate As DateTime
        Get
            Return m_startdate
        End Get
        Set(ByVal value As DateTime)
            m_startdate = value
        End Set
    End Property
    Property periodCount As Int32
        Get
            Return m_periodcount
        End Get
        Set(ByVal value As Int32)
            m_periodcount = value
        End Set
    End Property
    Property intervalCount As Int32
        Get
            Return m_intervalcount
        End Get
        Set(ByVal value As Int32)
            m_intervalcount = value
        End Set
    End Property
    Property intervalKind As cIntervalKind
        Get
            Return m_intervalkind
        End Get
        Set(ByVal value As cIntervalKind)
            m_intervalkind = value
        End Set
    End Property
    Property payType As Long
        Get
            Return m_paytype
        End Get
        Set(ByVal value As Long)
            m_paytype = value
        End Set
    End Property
    Property toPayWithinDays As Int32
        Get
            Return m_toPayWithinDays
        End Get
        Set(ByVal value As Int32)
            m_toPayWithinDays = value
        End Set
    End Property
    Property autoCreateInvoice As Boolean
        Get
            Return m_autoCreateInvoice
        End Get
        Set(ByVal value As Boolean)
            m_autoCreateInvoice = value
        End Set
    End Property
    Property autoInvoiceCount As Int32
        Get
            Return m_autoInvoiceCount
        End Get
        Set(ByVal value As Int32)
            m_autoInvoiceCount = value
        End Set
    End Property
    Property autoInvoiceTimer As cIntervalKind
        Get
            Return m_autoInvoiceTimer
        End Get
        Set(ByVal value As cIntervalKind)
            m_autoInvoiceTimer = value
        End Set
    End Property
    Property autoInvoicePlusMin As Boolean
        Get
            Return m_autoInvoicePlusMin
        End Get
        Set(ByVal value As Boolean)
            m_autoInvoicePlusMin = value
        End Set
    End Property
    Property autoInvoicePreAlertCount As Int32
        Get
            Return m_autoInvoicePreAlertCount
        End Get
        Set(ByVal value As Int32)
            m_autoInvoicePreAlertCount = value
        End Set
    End Property
    Property autoInvoicePreAlertKind As cIntervalKind
        Get
            Return m_autoInvoicePreAlertKind
        End Get
        Set(ByVal value As cIntervalKind)
            m_autoInvoicePreAlertKind = value
        End Set
    End Property
    Property taxFree As Boolean
        Get
            Return m_taxfree
        End Get
        Set(ByVal value As Boolean)
            m_taxfree = value
        End Set
    End Property
    Property useRemark As Boolean
        Get
            Return m_useremark
        End Get
        Set(ByVal value As Boolean)
            m_useremark = value
        End Set
    End Property
    Property remark As String
        Get
            Return m_remark
        End Get
        Set(ByVal value As String)
            m_remark = value
        End Set
    End Property
    Property overruleProdPrices As Boolean
        Get
            Return m_overruleProdPrices
        End Get
        Set(ByVal value As Boolean)
            m_overruleProdPrices = value
        End Set
    End Property
    Property overruledPeriodNetPrice As Double
        Get
            Return m_overruledPeriodNetPrice
        End Get
        Set(ByVal value As Double)
            m_overruledPeriodNetPrice = value
        End Set
    End Property
    Property overruledIntervalNetPrice As Double
        Get
            Return m_overruledIntervalNetPrice
        End Get
        Set(ByVal value As Double)
            m_overruledIntervalNetPrice = value
        End Set
    End Property
    Property overruledVat As Double
        Get
            Return m_overruledVat
        End Get
        Set(ByVal value As Double)
            m_overruledVat = value
        End Set
    End Property
    Property directDebit As Long
        Get
            Return m_directDebit
        End Get
        Set(ByVal value As Long)
            m_directDebit = value
        End Set
    End Property
    ReadOnly Property completeCustomer As cCustomer
        Get
            Return m_completeCustomer
        End Get
    End Property
    ReadOnly Property paymentType As cPaymentType
        Get
            Return m_paymentType
        End Get
    End Property
    ReadOnly Property listOfProducts As List(Of cSubscription_Product)
        Get
            Return m_listOfProducts
        End Get
    End Property
    ReadOnly Property completeDirectDebit As cDirectDebit
        Get
            Return m_completeDirectDebit
        End Get
    End Property
    ''' <summary>
    ''' Computed again on every read from the current start date, counts and interval kind; it is
    ''' not stored.
    ''' </summary>
    ReadOnly Property endDate As DateTime
        Get
            Return getSubscriptionEnd()
        End Get
    End Property
    ReadOnly Property TotalNet As Double
        Get
            Return m_TotalNet
        End Get
    End Property
    ReadOnly Property TotalVat As Double
        Get
            Return m_TotalVat
        End Get
    End Property
    ReadOnly Property TotalAll As Double
        Get
            Return m_TotalAll
        End Get
    End Property
    Property myAppHolidays As cHolidayChecker
        Get
            Return m_myAppHolidays
        End Get
        Set(ByVal value As cHolidayChecker)
            m_myAppHolidays = value
        End Set
    End Property
    Property myCustomerHolidays As cHolidayChecker
        Get
            Return m_myCustomerHolidays
        End Get
        Set(ByVal value As cHolidayChecker)
            m_myCustomerHolidays = value
        End Set
    End Property
#End Region


    ''' <summary>
    ''' Gives this instance its own data set and one adapter per table it touches; every database
    ''' call in the class goes through these fields.
    ''' </summary>
    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        SubscriptionTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionsTableAdapter
        SubscriptionProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ProductsTableAdapter
        out_InvoiceTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_InvoiceTableAdapter
        in_InvoiceTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.In_InvoiceTableAdapter
        outgoingProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter
        incomingProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter
        bookYearsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.BookyearsTableAdapter
        exceptionsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ExceptionsTableAdapter
        subscriptionproductspausedTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.subscription_products_pausedTableAdapter
    End Sub
    ''' <summary>
    ''' Disposes in a fixed order inside one Try, so the first failure skips the remaining adapters
    ''' and only shows the error. The load methods call this on each child object right after
    ''' loading it, so those children keep their loaded fields but not their connections.
    ''' </summary>
    Public Sub disposeConnections()
        Try
            SimplyfactDBDataSet.Dispose()
            SubscriptionTableAdapter.Dispose()
            SubscriptionProductsTableAdapter.Dispose()
            out_InvoiceTableAdapter.Dispose()
            in_InvoiceTableAdapter.Dispose()
            outgoingProductsTableAdapter.Dispose()
            incomingProductsTableAdapter.Dispose()
            bookYearsTableAdapter.Dispose()
            exceptionsTableAdapter.Dispose()
            subscriptionproductspausedTableAdapter.Dispose()
        Catch ex As Exception
            MessageBox.Show("error while disposing: " + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads only the four fields that define the billing grid, which is enough for
    ''' getSubscriptionEnd and calculateIntervals.
    ''' </summary>
    Private Sub loadSmallPropertiesById()
        If m_id <= 0 Then
            Exit Sub
        End If
        Dim thisRow As DataRow
        Try
            ' When no row matches, indexing Rows(0) throws, so the Catch logs and shows the error
            ' and the fields keep their previous values.
            thisRow = SubscriptionTableAdapter.GetDataById(m_id).Rows(0)
            If thisRow Is Nothing Then
                MessageBox.Show("Error while fetching desired subscription datarow")
                Exit Sub
            End If
            m_startdate = mc_date(thisRow.Item("startdate"))
            m_periodcount = mc_int(thisRow.Item("periodcount"))
            m_intervalcount = mc_int(thisRow.Item("intervalcount"))
            m_intervalkind = mc_dateinterval(thisRow.Item("intervalkind"))
        Catch ex As Exception
            Main.err.appendError(ex, "Error while getting subscription data")
            MessageBox.Show("Error while getting subscription data" + vbCrLf + ex.ToString)
        End Try
        thisRow = Nothing
    End Sub

    ''' <summary>
    ''' Full load: the subscription fields, customer, payment type, optional direct debit, then
    ''' every product line. The products sit in a separate Try, so a failure while reading the
    ''' subscription row still lets the product list load.
    ''' </summary>
    Public Sub loadPropertiesById()
        If m_id <= 0 Then
            Exit Sub
        End If
        Dim thisRow As DataRow
        Dim listOfProds As DataTable
        Dim mySubs As cSubscription_Product
        Try
            thisRow = SubscriptionTableAdapter.GetDataById(m_id).Rows(0)
            If thisRow Is Nothing Then
                MessageBox.Show("Error while fetching desired subscription datarow")
                Exit Sub
            End If
            m_customer = mc_lng(thisRow.Item("customer"))
            m_startdate = mc_date(thisRow.Item("startdate"))
            m_periodcount = mc_int(thisRow.Item("periodcount"))
            m_intervalcount = mc_int(thisRow.Item("intervalcount"))
            m_intervalkind = mc_dateinterval(thisRow.Item("intervalkind"))
            m_paytype = mc_lng(thisRow.Item("paytype"))
            m_toPayWithinDays = mc_int(thisRow.Item("topaywithindays"))
            m_autoCreateInvoice = mc_bool(thisRow.Item("autocreateinvoice"))
            m_autoInvoiceCount = mc_int(thisRow.Item("autoinvoicecount"))
            m_autoInvoiceTimer = mc_dateinterval(thisRow.Item("autoinvoicetimer"))
            m_autoInvoicePlusMin = mc_bool(thisRow.Item("autoinvoiceplusmin"))
            m_autoInvoicePreAlertCount = mc_int(thisRow.Item("autoinvoiceprealertcount"))
            m_autoInvoicePreAlertKind = mc_dateinterval(thisRow.Item("autoinvoiceprealertkind"))
            m_taxfree = mc_bool(thisRow.Item("taxfree"))
            m_useremark = mc_bool(thisRow.Item("useremark"))
            m_remark = mc_str(thisRow.Item("remark"))
            m_overruleProdPrices = mc_bool(thisRow.Item("overruleprodprices"))
            m_overruledPeriodNetPrice = mc_dbl(thisRow.Item("overruledperiodnetprice"))
            m_overruledIntervalNetPrice = mc_dbl(thisRow.Item("overruledintervalnetpirce"))
            m_overruledVat = mc_dbl(thisRow.Item("overruledvat"))
            m_directDebit = mc_lng(thisRow.Item("directdebit"))
            ' Each child object loads its own data and then gives up its connections, so only its
            ' loaded values stay in memory.
            m_completeCustomer = New cCustomer(m_customer)
            m_completeCustomer.loadSmallPropertiesById()
            m_completeCustomer.disposeConnections()
            m_paymentType = New cPaymentType(m_paytype)
            m_paymentType.loadPropertiesById()
            m_paymentType.disposeConnections()
            If m_directDebit > 0 Then
                m_completeDirectDebit = New cDirectDebit(m_directDebit)
                m_completeDirectDebit.loadPropertiesById()
                m_completeDirectDebit.disposeConnections()
            End If
        Catch ex As Exception
            Main.err.appendError(ex, "Error while getting subscription data")
            MessageBox.Show("Error while getting subscription data" + vbCrLf + ex.ToString)
        End Try
        thisRow = Nothing
        '#product settingd
        Try
            ' The list is replaced before the row check, so a subscription without products ends
            ' with an empty list rather than Nothing, and countTotals is skipped, leaving the
            ' totals as they were.
            listOfProds = SubscriptionProductsTableAdapter.GetDataBySubscriptionId(m_id)
            m_listOfProducts = New List(Of cSubscription_Product)
            If listOfProds.Rows.Count <= 0 Then
                Exit Sub
            End If
            For Each prodRow As DataRow In listOfProds.Rows
                mySubs = New cSubscription_Product(mc_lng(prodRow.Item("id")))
                mySubs.loadPropertiesById()
                m_listOfProducts.Add(mySubs)
                ' The product stays in the list after its connections are released; only its
                ' loaded values are used later.
                mySubs.disposeConnections()
            Next
            ' Runs once, after the list is complete, so the totals cover every loaded product.
            countTotals()
            listOfProds.Dispose()
        Catch ex As Exception
            Main.err.appendError(ex, "")
        End Try
    End Sub

#Region "load functions for only 2 specific tasks"
    ''' <summary>
    ''' This will always load
    ''' - all small properties of the subscriptions table
    ''' - the complete customer object
    ''' - all underlying products of this subscription
    ''' </summary>
    Public Sub loadTinyPropertiesById()
        ' Same as loadPropertiesById except that the payment type and direct debit objects are not
        ' loaded, so paymentType and completeDirectDebit keep whatever they held before.
        If m_id <= 0 Then
            Exit Sub
        End If
        Dim thisRow As DataRow
        Dim listOfProds As DataTable
        Dim mySubs As cSubscription_Product
        Try
            thisRow = SubscriptionTableAdapter.GetDataById(m_id).Rows(0)
            If thisRow Is Nothing Then
                MessageBox.Show("Error while fetching desired subscription datarow")
                Exit Sub
            End If
            m_customer = mc_lng(thisRow.Item("customer"))
            m_startdate = mc_date(thisRow.Item("startdate"))
            m_periodcount = mc_int(thisRow.Item("periodcount"))
            m_intervalcount = mc_int(thisRow.Item("intervalcount"))
            m_intervalkind = mc_dateinterval(thisRow.Item("intervalkind"))
            m_paytype = mc_lng(thisRow.Item("paytype"))
            m_toPayWithinDays = mc_int(thisRow.Item("topaywithindays"))
            m_autoCreateInvoice = mc_bool(thisRow.Item("autocreateinvoice"))
            m_autoInvoiceCount = mc_int(thisRow.Item("autoinvoicecount"))
            m_autoInvoiceTimer = mc_dateinterval(thisRow.Item("autoinvoicetimer"))
            m_autoInvoicePlusMin = mc_bool(thisRow.Item("autoinvoiceplusmin"))
            m_autoInvoicePreAlertCount = mc_int(thisRow.Item("autoinvoiceprealertcount"))
            m_autoInvoicePreAlertKind = mc_dateinterval(thisRow.Item("autoinvoiceprealertkind"))
            m_taxfree = mc_bool(thisRow.Item("taxfree"))
            m_useremark = mc_bool(thisRow.Item("useremark"))
            m_remark = mc_str(thisRow.Item("remark"))
            m_overruleProdPrices = mc_bool(thisRow.Item("overruleprodprices"))
            m_overruledPeriodNetPrice = mc_dbl(thisRow.Item("overruledperiodnetprice"))
            m_overruledIntervalNetPrice = mc_dbl(thisRow.Item("overruledintervalnetpirce"))
            m_overruledVat = mc_dbl(thisRow.Item("overruledvat"))
            m_directDebit = mc_lng(thisRow.Item("directdebit"))
            m_completeCustomer = New cCustomer(m_customer)
            m_completeCustomer.loadSmallPropertiesById()
            m_completeCustomer.disposeConnections()
        Catch ex As Exception
            Main.err.appendError(ex, "Error while getting subscription data")
            MessageBox.Show("Error while getting subscription data" + vbCrLf + ex.ToString)
        End Try
        thisRow = Nothing
        '#product settingd
        Try
            listOfProds = SubscriptionProductsTableAdapter.GetDataBySubscriptionId(m_id)
            m_listOfProducts = New List(Of cSubscription_Product)
            If listOfProds.Rows.Count <= 0 Then
                Exit Sub
            End If
            For Each prodRow As DataRow In listOfProds.Rows
                mySubs = New cSubscription_Product(mc_lng(prodRow.Item("id")))
                mySubs.loadPropertiesById()
                m_listOfProducts.Add(mySubs)
                mySubs.disposeConnections()
            Next
            countTotals()
            mySubs = Nothing
            listOfProds.Dispose()
        Catch ex As Exception
            Main.err.appendError(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Export variant: loads the customer and direct debit without releasing their connections,
    ''' lets a direct debit failure pass silently, and skips product rows whose id is not positive.
    ''' </summary>
    Public Sub loadTinyExportPropertiesById()
        If m_id <= 0 Then
            Exit Sub
        End If
        Dim thisRow As DataRow
        Dim listOfProds As DataTable
        Dim mySubs As cSubscription_Product
        Try
            thisRow = SubscriptionTableAdapter.GetDataById(m_id).Rows(0)
            If thisRow Is Nothing Then
                MessageBox.Show("Error while fetching desired subscription datarow")
                Exit Sub
            End If
            m_customer = mc_lng(thisRow.Item("customer"))
            m_startdate = mc_date(thisRow.Item("startdate"))
            m_periodcount = mc_int(thisRow.Item("periodcount"))
            m_intervalcount = mc_int(thisRow.Item("intervalcount"))
            m_intervalkind = mc_dateinterval(thisRow.Item("intervalkind"))
            m_paytype = mc_lng(thisRow.Item("paytype"))
            m_toPayWithinDays = mc_int(thisRow.Item("topaywithindays"))
            m_autoCreateInvoice = mc_bool(thisRow.Item("autocreateinvoice"))
            m_autoInvoiceCount = mc_int(thisRow.Item("autoinvoicecount"))
            m_autoInvoiceTimer = mc_dateinterval(thisRow.Item("autoinvoicetimer"))
            m_autoInvoicePlusMin = mc_bool(thisRow.Item("autoinvoiceplusmin"))
            m_autoInvoicePreAlertCount = mc_int(thisRow.Item("autoinvoiceprealertcount"))
            m_autoInvoicePreAlertKind = mc_dateinterval(thisRow.Item("autoinvoiceprealertkind"))
            m_taxfree = mc_bool(thisRow.Item("taxfree"))
            m_useremark = mc_bool(thisRow.Item("useremark"))
            m_remark = mc_str(thisRow.Item("remark"))
            m_overruleProdPrices = mc_bool(thisRow.Item("overruleprodprices"))
            m_overruledPeriodNetPrice = mc_dbl(thisRow.Item("overruledperiodnetprice"))
            m_overruledIntervalNetPrice = mc_dbl(thisRow.Item("overruledintervalnetpirce"))
            m_overruledVat = mc_dbl(thisRow.Item("overruledvat"))
            m_directDebit = mc_lng(thisRow.Item("directdebit"))
            m_completeCustomer = New cCustomer(m_customer)
            m_completeCustomer.loadSmallPropertiesById()
            If m_directDebit > 0 Then
                m_completeDirectDebit = New cDirectDebit(m_directDebit)
                ' A failure here is swallowed, so m_completeDirectDebit may hold a partly loaded
                ' object while the rest of the load goes on.
                Try
                    m_completeDirectDebit.loadPropertiesById()
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            Main.err.appendError(ex, "Error while getting subscription data")
            MessageBox.Show("Error while getting subscription data" + vbCrLf + ex.ToString)
        End Try
        thisRow = Nothing
        '#product settingd
        Try
            listOfProds = SubscriptionProductsTableAdapter.GetDataBySubscriptionId(m_id)
            m_listOfProducts = New List(Of cSubscription_Product)
            If listOfProds.Rows.Count <= 0 Then
                Exit Sub
            End If
            For Each prodRow As DataRow In listOfProds.Rows
                ' Rows without a positive id are left out, so the list and the totals cover only
                ' rows with a real key.
                If mc_lng(prodRow.Item("id")) <= 0 Then
                    Continue For
                End If
                mySubs = New cSubscription_Product(mc_lng(prodRow.Item("id")))
                mySubs.loadPropertiesById()
                m_listOfProducts.Add(mySubs)
            Next
            countTotals()
            listOfProds.Dispose()
        Catch ex As Exception
            Main.err.appendError(ex, "")
        End Try
    End Sub

    Public Sub countTotals()
        m_TotalNet = 0
        m_TotalVat = 0
        m_TotalAll = 0
        If m_listOfProducts Is Nothing OrElse m_listOfProducts.Count <= 0 Then
            Exit Sub
        End If
        For Each mySubsProd As cSubscription_Product In m_listOfProducts
            m_TotalNet += mySubsProd.quantity * mySubsProd.netprice
            If m_taxfree Then
                m_TotalVat = 0
            Else
                m_TotalVat += mySubsProd.quantity * mySubsProd.netprice * (mySubsProd.tax / 100)
            End If
            m_TotalAll = m_TotalNet + m_TotalVat
        Next
    End Sub
#End Region


#Region "calculating invoicing schemes"

    ' currently NOT esed, BUT much easier to calculate exact dates to act upon !
    Public Function returnIntervalDates(ByVal firstDate As DateTime, ByVal endDate As DateTime) As List(Of cSubscriptionCounter)
        ' The window never starts before the subscription itself, so dates before the start date
        ' are never returned.
        If m_startdate > firstDate Then
            firstDate = m_startdate
        End If
        isLastDayOfMonth = False
        returnIntervalDates = New List(Of cSubscriptionCounter)
        ' The window is also cut at the computed subscription end, and the list stays empty when
        ' the subscription ended before the window begins.
        Dim realEndOfSubs As DateTime = getSubscriptionEnd()
        If realEndOfSubs < endDate Then
            endDate = realEndOfSubs
        End If

        If realEndOfSubs < firstDate Then
            Exit Function
        End If

        '   _____//__________preAlertStartDate
        '   _____//__________startdate
        Dim preAlertStartDate As DateTime
        ' The pre-alert count is added to the start date; "Weekday(s)" is treated as plain days
        ' here. If no kind matches, preAlertStartDate keeps the DateTime default value.
        Select Case m_autoInvoicePreAlertKind.myKind
            Case "Day(s)" : preAlertStartDate = m_startdate.AddDays(m_autoInvoicePreAlertCount)
            Case "Weekday(s)" : preAlertStartDate = m_startdate.AddDays(m_autoInvoicePreAlertCount)
            Case "Week(s)" : preAlertStartDate = m_startdate.AddDays(7 * m_autoInvoicePreAlertCount)
            Case "Month(s)" : preAlertStartDate = m_startdate.AddMonths(m_autoInvoicePreAlertCount)
            Case "Year(s)" : preAlertStartDate = m_startdate.AddYears(m_autoInvoicePreAlertCount)
        End Select
        ' Example: with a monthly timer and a first invoice on the 30th of a 30-day month, the
        ' flag is set, so the next invoice falls on the 31st of the following month instead of the
        ' 30th.
        If DateTime.DaysInMonth(preAlertStartDate.Year, preAlertStartDate.Month) = preAlertStartDate.Day AndAlso m_autoInvoiceTimer.myKind = "Month(s)" Then
            isLastDayOfMonth = True
        End If
        ' The first invoice date lies after the window, so no invoice falls inside it and the
        ' empty list is returned.
        If preAlertStartDate > endDate Then
            'should return an empty listobject, so no intervals will be given
            Exit Function
        End If

        Dim xCounter As Integer = 0
        ' The holiday checkers cover the span from the subscription start rather than from
        ' firstDate, because the interval windows below can reach back before the window.
        m_myAppHolidays = New cHolidayChecker(m_startdate, endDate)
        m_myCustomerHolidays = New cHolidayChecker(m_startdate, endDate, m_customer)
        ' The first invoice covers the span from the start date to the first invoice date, and
        ' isFirstInterval makes the start date count as an interval too, unless it is excluded.
        Dim prevList As List(Of DateTime) = calculateIntervals(m_startdate, preAlertStartDate, True)
        xCounter = prevList.Count 'xCounter hier = aantal facturen te maken - is dicht tegen aantal, maar gebruik aantal!
        ' The first invoice is reported only when it falls inside the window and at least one
        ' interval date survived the exclusions.
        If checkIfNeededDate(preAlertStartDate, firstDate, endDate) Then
            If xCounter > 0 Then
                returnIntervalDates.Add(New cSubscriptionCounter(preAlertStartDate, xCounter, prevList))
            End If
        End If
        Dim curDate As DateTime = preAlertStartDate
        Dim doLoop As Boolean = True
        xCounter = 0
        Dim curDateLoop As DateTime
        ' Each pass moves to the next invoice date and collects the grid dates between the
        ' previous invoice date (moved back by the overflow from the previous calculateIntervals
        ' call) and the new one. The loop stops at the first invoice date after the window end.
        While doLoop
            prevList = New List(Of DateTime)
            curDateLoop = curDate
            curDate = addOneInvPeriod(curDate)
            If curDate > endDate Then
                doLoop = False
                Exit While
            End If
            ' Example: with 10-day intervals and a window from day 1 to day 15, the grid reached
            ' day 11 and overflow is 4, so the next window starts at day 11 and its first new grid
            ' date is day 21.
            prevList = calculateIntervals(curDateLoop.AddDays(-m_overFlowDays), curDate)
            xCounter = prevList.Count()
            If checkIfNeededDate(curDate, firstDate, endDate) Then
                If xCounter > 0 Then
                    ' Each entry carries the invoice date, the number of billable intervals and
                    ' their dates; createInvoice multiplies quantities by that count and checks
                    ' each date against pauses.
                    returnIntervalDates.Add(New cSubscriptionCounter(curDate, xCounter, prevList))
                End If
            End If
            prevList = Nothing
            curDateLoop = Nothing
        End While
        preAlertStartDate = Nothing
        xCounter = Nothing
        realEndOfSubs = Nothing
        curDate = Nothing
    End Function


    ''' <summary>
    ''' This function will return  a list with the dates to act upon within some period of time
    ''' 
    ''' </summary>
    ''' <param name="firstDate">This is the date where the subscription will be loaded from upon</param>
    ''' <param name="endDate">this variable is the time until when the next actions should be visible</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function returnRealIntervalDates(ByVal firstDate As DateTime, ByVal endDate As DateTime) As List(Of DateTime)

        ' Same clamping and first-invoice rules as returnIntervalDates, but it returns the
        ' individual grid dates in the window instead of grouping them per invoice date.
        If m_startdate > firstDate Then
            firstDate = m_startdate
        End If
        isLastDayOfMonth = False
        returnRealIntervalDates = New List(Of DateTime)
        Dim realEndOfSubs As DateTime = getSubscriptionEnd()
        If realEndOfSubs < endDate Then
            endDate = realEndOfSubs
        End If

        If realEndOfSubs < firstDate Then
            Exit Function
        End If

        '   _____//__________preAlertStartDate
        '   _____//__________startdate
        Dim preAlertStartDate As DateTime
        Select Case m_autoInvoicePreAlertKind.myKind
            Case "Day(s)" : preAlertStartDate = m_startdate.AddDays(m_autoInvoicePreAlertCount)
            Case "Weekday(s)" : preAlertStartDate = m_startdate.AddDays(m_autoInvoicePreAlertCount)
            Case "Week(s)" : preAlertStartDate = m_startdate.AddDays(7 * m_autoInvoicePreAlertCount)
            Case "Month(s)" : preAlertStartDate = m_startdate.AddMonths(m_autoInvoicePreAlertCount)
            Case "Year(s)" : preAlertStartDate = m_startdate.AddYears(m_autoInvoicePreAlertCount)
        End Select
        If DateTime.DaysInMonth(preAlertStartDate.Year, preAlertStartDate.Month) = preAlertStartDate.Day AndAlso m_autoInvoiceTimer.myKind = "Month(s)" Then
            isLastDayOfMonth = True
        End If
        If preAlertStartDate > endDate Then
            'should return an empty listobject, so no intervals will be given
            Exit Function
        End If

        m_myAppHolidays = New cHolidayChecker(m_startdate, endDate)
        m_myCustomerHolidays = New cHolidayChecker(m_startdate, endDate, m_customer)
        ' The first invoice date is added directly when it falls inside the window, because the
        ' calculateIntervals call below does not include its own start date.
        If checkIfNeededDate(preAlertStartDate, firstDate, endDate) Then returnRealIntervalDates.Add(preAlertStartDate)

        Dim curDate As DateTime = preAlertStartDate
        Dim doLoop As Boolean = True
        Dim curDateLoop As DateTime
        ' Steps forward by invoice periods from the first invoice date and keeps the date before
        ' the first step that lands after the start date; calculateIntervals then starts from that
        ' date.
        While doLoop
            curDateLoop = curDate
            curDate = addOneInvPeriod(curDate)
            If curDate > startDate Then
                curDate = curDateLoop
                doLoop = False
                Exit While
            End If
        End While
        Dim prevList As List(Of DateTime) = New List(Of DateTime)
        ' Grid dates from that date through the window end, with exceptions and holidays already
        ' removed; the window check then drops any before firstDate.
        prevList = calculateIntervals(curDate, endDate)
        For Each myInt As DateTime In prevList
            If checkIfNeededDate(myInt, firstDate, endDate) Then returnRealIntervalDates.Add(myInt)
        Next
        prevList = Nothing
        curDateLoop = Nothing
        preAlertStartDate = Nothing
        realEndOfSubs = Nothing
        curDate = Nothing

    End Function

    ''' <summary>
    ''' This function will add 1 time interval as specified by the basesettings to the given date
    ''' </summary>
    ''' <param name="origDate"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' As we know that in this function the next interval is being calculated, it is possible to write a special catch for the end of the month : 
    ''' If the settings are end of month, but the origDate seems to be a the end of a shorter month than 31 days
    ''' Then the day shouldbe set to the end of month when setting the monthcount!
    ''' </remarks>
    Private Function addOneInvPeriod(ByVal origDate As DateTime) As DateTime
        ' "Weekday(s)" steps by whole weeks here, seven days per count, just like "Week(s)". For
        ' months, AddMonths already clamps to the last day of a shorter month, and the
        ' isLastDayOfMonth snap also moves the date out to the last day of a longer month.
        Select Case m_autoInvoiceTimer.myKind
            Case "Day(s)" : origDate = origDate.AddDays(m_autoInvoiceCount)
            Case "Weekday(s)" : origDate = origDate.AddDays(7 * m_autoInvoiceCount)
            Case "Week(s)" : origDate = origDate.AddDays(7 * m_autoInvoiceCount)
            Case "Month(s)"
                origDate = origDate.AddMonths(m_autoInvoiceCount)
                If isLastDayOfMonth Then
                    origDate = New DateTime(origDate.Year, origDate.Month, DateTime.DaysInMonth(origDate.Year, origDate.Month))
                End If
            Case "Year(s)" : origDate = origDate.AddYears(m_autoInvoiceCount)
        End Select
        Return origDate
    End Function

    ''' <summary>
    ''' Both ends are inclusive, so a date equal to either bound counts as inside the window.
    ''' </summary>
    Private Function checkIfNeededDate(ByVal whichDate As DateTime, ByVal minDate As DateTime, ByVal maxDate As DateTime) As Boolean
        Dim doAdd As Boolean = whichDate >= minDate AndAlso whichDate <= maxDate
        If doAdd Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' This function will calculate the last possible date of the subscription
    ''' based on the settings in the psuscription
    ''' </summary>
    ''' <returns>the last possible date of the subscription</returns>
    ''' <remarks>OK and TESTED (OCT 2014)</remarks>
    Private Function getSubscriptionEnd() As DateTime
        ' The end is the start date plus intervalcount × periodcount units of the interval kind.
        ' Example: monthly, interval count 1, period count 12 gives twelve months after the start.
        ' The product is capped at 9999, and if no kind matches, the start date itself is
        ' returned.
        Dim returnDate As DateTime = m_startdate
        Dim periods As Integer = m_intervalcount * m_periodcount
        Dim maxSize As Integer = 9999
        If periods > maxSize Then
            periods = maxSize
        End If
        Select Case m_intervalkind.myKind
            Case "Day(s)" : returnDate = returnDate.AddDays(periods)
            Case "Weekday(s)" : returnDate = returnDate.AddDays(7 * periods)
            Case "Week(s)" : returnDate = returnDate.AddDays(7 * periods)
            Case "Month(s)" : returnDate = returnDate.AddMonths(periods)
            ' Only the year case goes through the guarded helper; the day, week and month cases
            ' call the DateTime methods directly, so an out-of-range result throws there.
            Case "Year(s)" : returnDate = dateAddYears_sensible(returnDate, periods)
        End Select
        Return returnDate
    End Function

    ''' <summary>
    ''' On an out-of-range result it returns a date in year 2500 with the same month and day; any
    ''' other failure is logged and the original date is returned unchanged.
    ''' </summary>
    Private Function dateAddDays_sensible(ByVal origDate As DateTime, ByVal howMany As Integer) As DateTime
        Dim newDate As DateTime = Nothing
        Try
            newDate = origDate.AddDays(howMany)
        Catch err_outOfRange As ArgumentOutOfRangeException
            newDate = New DateTime(2500, origDate.Month, origDate.Day)
            Return newDate
        Catch err_std As Exception
            Main.err.appendError(err_std, "Unable to add " & howMany & " days to " & origDate.ToShortDateString & ", original date returned")
            newDate = origDate
            Return newDate
        End Try
        Return newDate
    End Function

    Private Function dateAddMonths_sensible(ByVal origDate As DateTime, ByVal howMany As Integer) As DateTime
        Dim newDate As DateTime = Nothing
        Try
            newDate = origDate.AddMonths(howMany)
        Catch err_outOfRange As ArgumentOutOfRangeException
            newDate = New DateTime(2500, origDate.Month, origDate.Day)
            Return newDate
        Catch err_std As Exception
            Main.err.appendError(err_std, "Unable to add " & howMany & " months to " & origDate.ToShortDateString & ", original date returned")
            newDate = origDate
            Return newDate
        End Try
        Return newDate
    End Function

    Private Function dateAddYears_sensible(ByVal origDate As DateTime, ByVal howMany As Integer) As DateTime
        Dim newDate As DateTime = Nothing
        Try
            newDate = origDate.AddYears(howMany)
        Catch err_outOfRange As ArgumentOutOfRangeException
            newDate = New DateTime(2500, origDate.Month, origDate.Day)
            Return newDate
        Catch err_std As Exception
            Main.err.appendError(err_std, "Unable to add " & howMany & " years to " & origDate.ToShortDateString & ", original date returned")
            newDate = origDate
            Return newDate
        End Try
        Return newDate
    End Function

    ''' <summary>
    ''' This function will return the amount of interval dates as it is based
    ''' on the start and endDate as calculated prevously
    ''' </summary>
    ''' <param name="startD">startdate of the first interval period as counted from the actual entered startdate of the subscription</param>
    ''' <param name="endD">cutoff for the final invoice</param>
    ''' <param name="isFirstInterval">if true : interval = startD, else calculate</param>
    ''' <returns>The counted amount of intervals canculated for the startdates</returns>
    ''' <remarks>ok AND TESTED OCT 2014</remarks>
    Public Function calculateIntervals(ByVal startD As DateTime, ByVal endD As DateTime, Optional ByVal isFirstInterval As Boolean = False) As List(Of DateTime)
        ' Walks the grid from startD by m_intervalcount units of m_intervalkind and returns every
        ' grid date up to endD that is not excluded. Example: weekday kind, count 1, from a Friday
        ' through the next Wednesday with isFirstInterval gives Friday, Monday, Tuesday and
        ' Wednesday. Here weekdays step one day per count, unlike addOneInvPeriod. The counter i
        ' is kept but not returned.
        Dim i As Integer = 0
        Dim prevD As DateTime
        Dim thisD As DateTime
        Dim returnables As New List(Of DateTime)
        thisD = startD
        ' The start date itself is considered only for the first interval; later windows start on
        ' a date that the previous window already handled.
        If isFirstInterval Then
            If m_intervalkind.myKind = "Weekday(s)" Then
                If thisD <= endD AndAlso Not thisD.DayOfWeek = DayOfWeek.Saturday AndAlso Not thisD.DayOfWeek = DayOfWeek.Sunday AndAlso Not isAnException(thisD) Then
                    i += 1
                    returnables.Add(thisD)
                End If
            Else ' take into account exceptions
                If thisD <= endD AndAlso Not isAnException(thisD) Then
                    i += 1
                    returnables.Add(thisD)
                End If
            End If
        End If
        prevD = thisD
        ' Each pass steps once and keeps the new date only if it is not past endD, not a weekend
        ' day for weekday schedules, and not an exception or holiday.
        While thisD < endD
            prevD = thisD
            Select Case m_intervalkind.myKind
                Case "Day(s)" : thisD = thisD.AddDays(m_intervalcount)
                Case "Weekday(s)" : thisD = thisD.AddDays(m_intervalcount)
                Case "Week(s)" : thisD = thisD.AddDays(7 * m_intervalcount)
                Case "Month(s)" : thisD = thisD.AddMonths(m_intervalcount)
                Case "Year(s)" : thisD = thisD.AddYears(m_intervalcount)
            End Select
            'check if this new date is also valid. for weekdays,exceptions
            m_overFlowDays = 0
            If Me.m_intervalkind.myKind = "Weekday(s)" Then
                If thisD <= endD AndAlso Not thisD.DayOfWeek = DayOfWeek.Saturday AndAlso Not thisD.DayOfWeek = DayOfWeek.Sunday AndAlso Not isAnException(thisD) Then
                    i += 1
                    returnables.Add(thisD)
                End If
            Else ' take into account exceptions
                If thisD <= endD AndAlso Not isAnException(thisD) Then
                    i += 1
                    returnables.Add(thisD)
                End If
            End If

            ' The step went past endD: the days from the previous grid date to endD are counted
            ' into m_overFlowDays for the caller's next window. If the loop never runs, the field
            ' keeps the value from an earlier call.
            If thisD > endD Then
                While prevD < endD
                    m_overFlowDays += 1
                    prevD = prevD.AddDays(1)
                End While
                Exit While
            End If
        End While
        thisD = Nothing
        prevD = Nothing

        Return returnables
    End Function

    ''' <summary>
    ''' This check will quikly return a result if a date is currently going to be prorated
    ''' or not
    ''' </summary>
    ''' <param name="whichDate">a date to be checked if it is an exceptiondate</param>
    ''' <returns>True if resultdate will need to be prorated (or false)</returns>
    ''' <remarks></remarks>
    Private Function isAnException(ByVal whichDate As DateTime) As Boolean
        ' A date is excluded when an exception row exists for this subscription and date, then
        ' when it is an application holiday, then when it is a customer holiday. A failing
        ' exception query is logged and counts as no row, so the holiday checks still decide.
        Dim xCounter As Integer = 0
        Try
            xCounter = exceptionsTableAdapter.CountWithDateAndSubsIdQuery(whichDate, m_id)
        Catch err_std As Exception
            Main.err.appendError(err_std, "")
        End Try
        If xCounter > 0 Then
            xCounter = 0
            Return True
        Else
            xCounter = 0
            If Not isOwnHoliday(whichDate) Then
                Return isCustomerHoliday(whichDate)
            End If
            Return True
        End If
    End Function

    ''' <summary>
    ''' Compares full DateTime values, so a holiday only matches a grid date with the same time of
    ''' day; grid dates carry the time part of the start date.
    ''' </summary>
    Private Function isOwnHoliday(ByVal whichDate As DateTime) As Boolean
        If Not m_myAppHolidays.ExceptionDates Is Nothing AndAlso m_myAppHolidays.ExceptionDates.Count > 0 Then
            For Each ourDate As cExceptionDates In m_myAppHolidays.ExceptionDates
                If ourDate.theDate = whichDate Then
                    Return True
                End If
            Next
        End If
        Return False
    End Function

    ''' <summary>
    ''' Same matching as isOwnHoliday, but against the customer-specific checker built with
    ''' m_customer.
    ''' </summary>
    Private Function isCustomerHoliday(ByVal whichDate As DateTime) As Boolean
        If Not m_myCustomerHolidays.ExceptionDates Is Nothing AndAlso m_myCustomerHolidays.ExceptionDates.Count > 0 Then
            For Each ourDate As cExceptionDates In m_myCustomerHolidays.ExceptionDates
                If ourDate.theDate = whichDate Then
                    Return True
                End If
            Next
        End If
        Return False
    End Function
#End Region


    ''' <summary>
    ''' This function will return the id of an invoice that already exists for this subscription on the given date
    ''' </summary>
    ''' <param name="invoiceDate"></param>
    ''' <param name="intervalCounter"></param>
    ''' <returns></returns>
    ''' <remarks>this function will not calculate any value, it only checks if an invoice already exists. In this case the 'invoice id' is returned</remarks>
    Public Function getExistingInvoice(ByVal invoiceDate As DateTime, ByVal intervalCounter As Integer) As Long
        ' Looks up an invoice by customer, date and pay type; a failing query is logged and
        ' returns 0, the same as "none found".
        Dim alreadyId As Long = 0
        Try
            alreadyId = out_InvoiceTableAdapter.SelectIdSameSubscriptionQuery(m_customer, invoiceDate, m_paytype)
        Catch err_std As Exception
            Main.err.appendError(err_std, "alreadyId = 0")
            alreadyId = 0
        End Try
        Return alreadyId
    End Function


    ''' <summary>
    ''' This function will create an actual invoice and dependent invoice
    ''' </summary>
    ''' <param name="invoiceDate">the date for which the inovice is being generated</param>
    ''' <param name="intervalCounter">weho so manieth invoice is the current one ( 2 = the second invoice)</param>
    ''' <returns>whether or not it was succesful</returns>
    ''' <remarks>IMPORTANT: this information is supposed to be updated can only be updated if none of it's direct depencies are updated</remarks>
    Public Function createInvoice(ByVal invoiceDate As DateTime, ByVal intervalCounter As Integer, _
                                  ByVal intervalDates As List(Of DateTime)) As Long
        ' An invoice already found for the same customer, date and pay type gets the remark and
        ' the product lines added. Otherwise a new number is taken, a header is inserted, the
        ' lines are added, and the new invoice is deleted again if no quantity was billed. Returns
        ' the invoice id used, or 0 when nothing was written or the empty new invoice was removed.
        Dim newId As Long = 0
        Dim alreadyId As Long = 0
        Try
            alreadyId = out_InvoiceTableAdapter.SelectIdSameSubscriptionQuery(m_customer, invoiceDate, m_paytype)
        Catch err_std As Exception
            Main.err.appendError(err_std, "alreadyId = 0")
            alreadyId = 0
        End Try
        If alreadyId > 0 Then
            If m_useremark Then
                Try
                    out_InvoiceTableAdapter.UpdateAddCommentById(m_remark & "; ", alreadyId)
                Catch err_std As Exception
                    Main.err.appendError(err_std, mMessages.translateEntry("<Error while trying to update comment>") + ControlChars.NewLine + "details: " + err_std.ToString)
                    MessageBox.Show(mMessages.translateEntry("<Error while trying to update comment>"))
                End Try
            End If
            ' Needs m_listOfProducts loaded; a load method that reached the product step must have
            ' run, otherwise the list is Nothing.
            If m_listOfProducts.Count >= 1 Then
                For Each subsProd As cSubscription_Product In m_listOfProducts
                    Dim counter As Integer = 0
                    Dim newProdId As Long

                    ' counter is the quantity withheld for paused dates. Example: quantity 2,
                    ' intervalCounter 3, one paused date gives counter 2 and bills 2 × 3 − 2 = 4.
                    ' With all three dates paused, counter 6 reaches 6 and the product is skipped.
                    For Each prodDate As DateTime In intervalDates
                        If checkPausedDate(subsProd.id, prodDate) Then
                            counter += subsProd.quantity
                        End If
                    Next
                    If counter >= subsProd.quantity * intervalCounter Then
                        Continue For
                    End If
                    ' A random token joined to the subscription id is passed as the incoming
                    ' product's text argument, so each generated row gets a distinct value.
                    Dim rnd As String = Path.GetRandomFileName()
                    newProdId = 0
                    Try
                        ' The incoming product row is written first because the outgoing line
                        ' below refers to its new id.
                        newProdId = incomingProductsTableAdapter.InsertAndReturnScopeIdentityQuery _
                          (subsProd.prodId, _
                           -1, _
                           subsProd.quantity * intervalCounter - counter, _
                           rnd & "_" & subsProd.subscriptionId, _
                           subsProd.prodDetails.price_in_net, _
                           subsProd.prodDetails.in_taxrate, _
                           "", False)

                    Catch err_std As Exception
                        Main.err.appendError(err_std, mMessages.translateEntry("<Error while auto generating in product>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while auto generating in product>"))
                    End Try
                    ' A failed insert leaves the id at 0, and the outgoing line is skipped so it
                    ' never points at a missing incoming row.
                    If newProdId = 0 Then
                        MessageBox.Show(mMessages.translateEntry("<Invalid id (0)>"))
                        Continue For
                    End If
                    Try
                        outgoingProductsTableAdapter.Insert(alreadyId, _
                                                            newProdId, _
                                                            subsProd.quantity * intervalCounter - counter, _
                                                            subsProd.netprice, _
                                                            subsProd.tax, _
                                                            subsProd.remark, _
                                                            0, _
                                                            0)
                    Catch err_std As Exception
                        Main.err.appendError(err_std, mMessages.translateEntry("<Error while adding product to current list>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                    End Try
                    subsProd = Nothing
                    rnd = Nothing
                    newProdId = 0
                Next
            End If
            newId = alreadyId
        Else ' create a new invoice for every interval
            'create new id
            Dim invoiceNr As Long = 0
            ' Zero means the numbering chain failed or the user declined the proposed number;
            ' nothing has been written yet at this point, so returning is enough.
            invoiceNr = setMinimumInvoiceValue(invoiceDate)
            If invoiceNr = 0 Then
                Return newId
            End If
            Dim invoiceComment As String
            If Not m_useremark Then
                invoiceComment = ""
            Else
                invoiceComment = m_remark & "; "
            End If

            ' Example: with 30 days to pay, the due date is 30 days after the invoice date.
            Dim toPayByDate As DateTime = invoiceDate.AddDays(m_toPayWithinDays)
            Dim outPayByDate As DateTime = invoiceDate
            Dim createdId As Long = 0
            Try
                createdId = out_InvoiceTableAdapter.InsertReturnScopeIdentityQuery _
                          (invoiceNr, m_customer, invoiceDate, _
               toPayByDate, False, outPayByDate, m_paytype, 0, 0, _
                m_taxfree, m_useremark, invoiceComment, False, Now, 0, My.Settings.defaultPaymentType)
            Catch err_std As Exception
                Main.err.appendError(err_std, mMessages.translateEntry("<Error while saving current general invoice settings>"))
                MessageBox.Show(mMessages.translateEntry("<Error while saving current general invoice settings>"))
                Return newId
            End Try
            ' A zero identity means no usable header, so no product lines are written and 0 is
            ' returned.
            If createdId = 0 Then
                MessageBox.Show(mMessages.translateEntry("<Invalid id (0)>"))
                Return newId
            End If
            newId = createdId
            If m_listOfProducts.Count >= 1 Then
                ' Sums the quantities billed on this new invoice; it is added before the inserts,
                ' so a line whose insert fails still counts toward keeping the invoice.
                Dim xTotalNoInvProds As Double = 0
                For Each subsProd As cSubscription_Product In m_listOfProducts
                    Dim rnd As String = Path.GetRandomFileName()
                    Dim counter As Integer = 0
                    Dim newProdId As Long
                    For Each prodDate As DateTime In intervalDates
                        ' The paused-date rule is the same as in the existing-invoice branch, so
                        ' both branches bill the same quantities for the same dates.
                        If checkPausedDate(subsProd.id, prodDate) Then
                            counter += subsProd.quantity
                        End If
                    Next
                    If counter >= subsProd.quantity * intervalCounter Then
                        Continue For
                    End If
                    xTotalNoInvProds += subsProd.quantity * intervalCounter - counter
                    newProdId = 0
                    Try
                        newProdId = incomingProductsTableAdapter.InsertAndReturnScopeIdentityQuery _
                          (subsProd.prodId, _
                           -1, _
                           subsProd.quantity * intervalCounter - counter, _
                           rnd & "_" & subsProd.subscriptionId, _
                           subsProd.prodDetails.price_in_net, _
                           subsProd.prodDetails.in_taxrate, _
                           "", False)

                    Catch err_std As Exception
                        Main.err.appendError(err_std, mMessages.translateEntry("<Error while auto generating in product>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while auto generating in product>"))
                    End Try
                    If newProdId = 0 Then
                        MessageBox.Show(mMessages.translateEntry("<Invalid id (0)>"))
                        Continue For
                    End If
                    Try
                        outgoingProductsTableAdapter.Insert(createdId, _
                                                            newProdId, _
                                                            subsProd.quantity * intervalCounter - counter, _
                                                            subsProd.netprice, _
                                                            subsProd.tax, _
                                                            subsProd.remark, _
                                                            0, _
                                                            0)
                    Catch err_std As Exception
                        Main.err.appendError(err_std, mMessages.translateEntry("<Error while adding product to current list>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                    End Try

                    subsProd = Nothing
                    newProdId = 0
                Next
                'if no products in total then invoice should be removed (sdo that many short invoices where noin are in there won't fill the environment)
                If xTotalNoInvProds <= 0 Then
                    Try
                        out_InvoiceTableAdapter.DeleteByIdQuery(newId)
                        newId = 0
                    Catch err_stdHandled As Exception
                        'nothing, just ignore and go on
                    End Try
                End If
            End If
            invoiceNr = 0
            outPayByDate = New DateTime
            toPayByDate = New DateTime
            createdId = 0
        End If
        alreadyId = 0
        Return newId
    End Function
    ''' <summary>
    ''' Any value other than Nothing or False returned for the product and date counts as paused.
    ''' Exceptions from the query are not caught here or around its calls in createInvoice, so they
    ''' leave createInvoice.
    ''' </summary>
    Public Function checkPausedDate(ByVal subscrProdId As Long, ByVal checkDate As DateTime) As Boolean
        Dim pausedStatus As Object
        pausedStatus = subscriptionproductspausedTableAdapter.SelectStatusByIdAndDate(subscrProdId, checkDate)
        If Not pausedStatus Is Nothing AndAlso Not pausedStatus = False Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Check if the currently to be treated subscription still exists in database
    ''' Should be checked just before creating invoices
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>only relevant for batch invoicing</remarks>
    Public Function checkIfStillExists()
        ' A deleted subscription makes Rows(0) throw, which is caught and reported as False; any
        ' other query failure also gives False.
        Dim myRow As DataRow
        Try
            myRow = SubscriptionTableAdapter.GetDataById(m_id).Rows(0)
            If myRow Is Nothing Then
                Return False
            End If
        Catch err_std As Exception
            Return False
        End Try
        myRow = Nothing
        Return True
    End Function

#Region "calculate minimum inv value"
    ''' <summary>
    ''' Rebuilds the list from a fresh GetData read of the book years; the Update call first sends
    ''' pending changes in the data set's Bookyears table to the database.
    ''' </summary>
    Private Sub loadCurrentBookyears()
        m_myCurrentBookyears = New List(Of cBookyear)
        If bookYearsTableAdapter Is Nothing Then
            bookYearsTableAdapter.Fill(Me.SimplyfactDBDataSet.Bookyears)
        Else
            bookYearsTableAdapter.Update(Me.SimplyfactDBDataSet.Bookyears)
        End If
        Dim myTable As New DataTable
        myTable = bookYearsTableAdapter.GetData
        If myTable.Rows.Count > 0 Then
            For Each xRow As DataRow In myTable.Rows
                m_myCurrentBookyears.Add(New cBookyear(xRow.Item("id"), xRow.Item("name"), xRow.Item("startdate"), xRow.Item("enddate")))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns the first loaded book year whose containsDate accepts the date, or Nothing when
    ''' loading fails or no book year matches; Nothing sends setMinimumInvoiceValue to the fallback
    ''' without book years.
    ''' </summary>
    Private Function fetchBookyear(ByVal whichDate As DateTime) As cBookyear
        Try
            loadCurrentBookyears()
        Catch err_std As Exception
            Main.err.appendError(err_std, mMessages.translateEntry("<Error while loading current bookyears>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading current bookyears>"))
            Return Nothing
        End Try
        For Each xBook As cBookyear In m_myCurrentBookyears
            If xBook.containsDate(whichDate) Then
                Return xBook
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' This function will fetch the maximum invoice value that has been used sofar
    ''' </summary>
    ''' <param name="whichBookyear">all incoices withing certain start-enddate</param>
    ''' <returns>return the latest invoice number or Nothing when no incoices within book year</returns>
    ''' <remarks>caution, i have changed CMAX to MAX as it seems MSSQL does not keep CMAX funcionality</remarks>
    Private Function fetchMinValue(ByVal whichBookyear As cBookyear) As Long
        ' Highest invoice number in the book year's date range; a failing query shows the error
        ' and returns 0, so numbering then starts from 0.
        Dim advisedMinimumNumber As Long
        Try
            advisedMinimumNumber = out_InvoiceTableAdapter.SelectLatestFactIdByMinAndMaxDateQuery(whichBookyear.startDate, whichBookyear.endDate)
        Catch err_std As Exception
            Main.err.appendError(err_std, "")
            MessageBox.Show(err_std.ToString)
            Return Nothing
        End Try
        Return advisedMinimumNumber
    End Function

    ''' <summary>
    ''' This function wil try to calculate a new non-duplicate  invoice number for a given datetime
    ''' </summary>
    ''' <param name="whichDate">Date of the invoice</param>
    ''' <returns>A number or 0(zero) when something went wrong</returns>
    ''' <remarks>This function can only succeed when used bookyear boundaries are set correctly</remarks>
    Private Function setMinimumInvoiceValue(ByVal whichDate As DateTime) As Long
        ' Finds the last number used (inside the matching book year if there is one, otherwise
        ' across all book years) and hands it to calculateNewInvNr. A result of 0 is reported here
        ' and stops createInvoice.
        Dim myBookyear As cBookyear = fetchBookyear(whichDate)
        Dim myMin As Long = 0
        Dim minimumNr As Long = 0
        If Not myBookyear Is Nothing Then
            'if the date fits in between the dates of current bookyear then fetch the highest invoice nr from that bookyear
            myMin = fetchMinValue(myBookyear)
            minimumNr = calculateNewInvNr(myMin)
        Else
            ' 1. fetch smalles and largest date of all bookyears
            'then fetch the highest invoice nr (the last issued invoice nr)
            myMin = fetchLastKnownFactIdWithoutBookyear()
            minimumNr = calculateNewInvNr(myMin)
        End If
        myBookyear = Nothing
        myMin = 0
        If minimumNr = 0 Then
            MessageBox.Show(mMessages.translateEntry("<Error while generating next invoice number>"))
            Return 0
        End If
        'When changing numbering settings, change invoice nr calculation function too
        Return minimumNr
    End Function

    ''' <summary>
    ''' This function checks which options the person has selected to calculate the minimum invoice nr
    ''' Then according to selected options, it will return the right 
    ''' </summary>
    ''' <param name="minimumValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function calculateNewInvNr(ByVal minimumValue As Long) As Long
        ' Settings are checked in order: custom prefix, fixed digit count, date prefix, else plain
        ' increment. Example: with no option set, last number 157 gives 158, and an empty history
        ' (0) gives 1.
        Dim newNumber As Long = 0
        If My.Settings.myNumUseCustomPrefix Then
            'user wants a settings prefix, 
            newNumber = calculateWithPrefix(My.Settings.myNumCustomPrefix, minimumValue)
        ElseIf My.Settings.myNumUseFixCount Then ' settings says : user wants a fix amount of numbers,
            newNumber = calculateWithFixCount(minimumValue)
        ElseIf My.Settings.myNumUseDatePrefix Then ' user want to use a prefix based on the date
            Dim myDatePrefix As Long = 0
            myDatePrefix = calculateWithDatePrefix(minimumValue)
            newNumber = calculateWithPrefix(myDatePrefix, minimumValue)
        Else 'easy calculate,
            Return minimumValue + 1
        End If
        Return newNumber
    End Function

    ''' <summary>
    ''' If invoice numbers must be controlled on digits - if they are too big then this
    ''' function must increment the fix numbers
    ''' </summary>
    ''' <param name="minValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function calculateWithFixCount(ByVal minValue As Long) As Long
        ' Example with a fixed count of 4: last 123 gives 124; last 9999 gives 10000 and raises
        ' the stored count to 5; last 12345 is already too long, so the user is asked through
        ' proposeNextNr.
        Dim newNr As New Long
        newNr = 0
        Dim minStr As String = minValue.ToString
        Dim currLength As Integer = minStr.Length
        If currLength > CInt(My.Settings.myNumFixCount) Then     'PROBLEM
            newNr = proposeNextNr(minValue)
        ElseIf currLength = CInt(My.Settings.myNumFixCount) Then
            checkNewInvNr_onDigits(minValue + 1)
            newNr = minValue + 1
        ElseIf currLength < CInt(My.Settings.myNumFixCount) Then
            newNr = minValue + 1
        End If
        minStr = Nothing
        Return newNr
    End Function

    ''' <summary>
    ''' Example with prefix 7: last 7 gives 70001; last 70012 starts with 7 and is longer, so it
    ''' gives 70013; last 512 or an empty history (0) does not, so LoopTillValid gives 70001.
    ''' </summary>
    Private Function calculateWithPrefix(ByVal whichPrefix As Long, ByVal minValue As Long) As Long
        Dim newInvNr As New Long
        newInvNr = 0
        Dim firstVsSecond As Boolean = False

        If minValue = whichPrefix Then
            newInvNr = calculateNewByDefault(whichPrefix)
            Return newInvNr
        End If

        firstVsSecond = sameStartChars(whichPrefix, minValue)

        Select Case firstVsSecond
            Case False
                newInvNr = LoopTillValid(whichPrefix, minValue)
            Case True
                newInvNr = calcNextSamePrefix(whichPrefix, minValue)
        End Select

        Return newInvNr
    End Function

    ''' <summary>
    ''' This function will calculate a new prefix based on the user's setting.
    ''' </summary>
    ''' <param name="minValue">current highest value</param>
    ''' <returns>new prefix,</returns>
    ''' <remarks></remarks>
    Private Function calculateWithDatePrefix(ByVal minValue As Long) As Long
        ' Built from the current clock rather than the invoice date: a year from calcYear, then a
        ' two-digit month, then, for the day option, a two-digit day. With no date option set it
        ' returns 0, and calculateWithPrefix then gives the last number + 1.
        Dim newNr As Long = 0
        Dim DatePrefix As String = ""
        If My.Settings.myNumDateUseDays Then
            DatePrefix = calcYear(My.Settings.myNumYearType)
            DatePrefix += Now.Month.ToString("00")
            DatePrefix += Now.Day.ToString("00")
            newNr = DatePrefix
            DatePrefix = Nothing
        ElseIf My.Settings.myNumDateUseMonths Then
            DatePrefix = calcYear(My.Settings.myNumYearType)
            DatePrefix += Now.Month.ToString("00")
            newNr = DatePrefix
            DatePrefix = Nothing
        ElseIf My.Settings.myNumDateUseYears Then
            newNr = calcYear(My.Settings.myNumYearType)
        Else
            newNr = 0
            'error should not happen 
        End If
        DatePrefix = Nothing
        Return newNr

    End Function


    ''' <summary>
    ''' Yes turns off the fixed-count option in My.Settings and returns the last number + 1,
    ''' widening the digit setting if needed. Any other answer returns 0, so no invoice is written.
    ''' </summary>
    Private Function proposeNextNr(ByVal minValue As Long) As Long
        Dim myReply As Integer = MsgBox(mMessages.translateEntry _
                                        ("<The invoice nr generated according to the selected settings appears to be invalid. " & _
                                         "Would you like to ignore the settings and use the default settings instead (last invoice nr + 1) ?>"), _
                                        MsgBoxStyle.YesNo, mMessages.translateEntry("<Invalid invoice nr !>"))
        Select Case myReply
            Case DialogResult.Yes
                My.Settings.myNumUseFixCount = False
                checkNewInvNr_onDigits(minValue + 1)
                Return minValue + 1
            Case Else
                MessageBox.Show(mMessages.translateEntry _
                                ("<Attention, the invoice has not been saved. Please review your settings and try again !>"), _
                                mMessages.translateEntry("<Attention !>"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Only ever raises the stored digit count, to the length of the new number, so later
    ''' fixed-count checks accept numbers of that length.
    ''' </summary>
    Private Sub checkNewInvNr_onDigits(ByVal newNr As Long)
        Dim requiredDigits As Long = My.Settings.myNumFixCount
        Dim newNrStr As String = newNr.ToString
        If newNrStr.Length > requiredDigits Then
            My.Settings.myNumFixCount = newNrStr.Length
        End If
        newNrStr = Nothing
        requiredDigits = Nothing
    End Sub

    ''' <summary>
    ''' Appends four digits to the prefix; example: prefix 7 gives 70001.
    ''' </summary>
    Private Function calculateNewByDefault(ByVal prefix As Long) As Long
        Dim newInvNr As String = CStr(prefix)
        newInvNr += "0001"
        Return CLng(newInvNr)
    End Function

    ''' <summary>
    ''' This function will return 'true' if the first chars of a child nr fit
    ''' </summary>
    ''' <param name="childNr">the first few chars</param>
    ''' <param name="parentNr">whole invoice nr</param>
    ''' <returns>True if match, false if not</returns>
    ''' <remarks>the parents length should always be bigger than the child</remarks>
    Private Function sameStartChars(ByVal childNr As Long, ByVal parentNr As Long) As Boolean
        ' True only when the invoice number is longer than the prefix and its decimal text begins
        ' with the prefix's text; equal or shorter numbers always give False.
        Dim myChild As String = childNr
        Dim myParent As String = parentNr
        Dim myChildLength As Integer
        Dim myParentLength As Integer
        myChildLength = myChild.Length
        myParentLength = myParent.Length
        If myChildLength >= myParentLength Then
            myChildLength = Nothing
            myParentLength = Nothing
            Return False
        End If
        myChildLength = Nothing
        myParentLength = Nothing
        If myParent.StartsWith(myChild) Then
            myParent = Nothing
            myChild = Nothing
            Return True
        End If
        myParent = Nothing
        myChild = Nothing
        Return False
    End Function
    ''' <summary>
    ''' Starts from prefix + "0001" and adds zeros until the candidate is at least the previous
    ''' number. Example: prefix 7 and previous 812345 try 70001, then 700001, and return 7000001. A
    ''' zero prefix just returns the previous number + 1.
    ''' </summary>
    Private Function LoopTillValid(ByVal prefix As Long, ByVal previousInvNr As Long) As Long
        Dim myZeros As String = "0001"
        Dim prefixStr As String
        Dim myNr As String = ""
        Dim myNrInt As Long = 0
        prefixStr = prefix
        myNr = prefixStr + myZeros
        myNrInt = CLng(myNr)
        If prefix = 0 Then Return previousInvNr + 1
        Do While myNrInt < previousInvNr
            myZeros = "0" + myZeros
            myNr = prefixStr + myZeros
            myNrInt = CLng(myNr)
        Loop
        myZeros = Nothing
        myNr = Nothing
        prefixStr = Nothing
        Return myNrInt
    End Function
    ''' <summary>
    ''' Increments the part after the prefix and keeps its width with leading zeros. Example: prefix
    ''' 7 and previous 70099 give the part 0099, then 0100, so 70100; from 79999 the part grows to
    ''' 10000, giving 710000.
    ''' </summary>
    Private Function calcNextSamePrefix(ByVal prefix As Long, ByVal previousInvNr As Long) As Long
        Dim prefixLength As Integer = CStr(prefix).Length
        Dim prevInv As String = CStr(previousInvNr)
        Dim numberPart As String = prevInv.Remove(0, prefixLength)
        Dim numberLength As Integer = numberPart.Length
        Dim numberPartNr As Long = numberPart
        numberPartNr += 1
        numberPart = CStr(numberPartNr)
        Do While numberPart.Length < numberLength
            numberPart = "0" + numberPart
        Loop
        Dim newInvString As String = CStr(prefix) + numberPart
        Dim newInvNr As Long = newInvString
        prefixLength = Nothing
        numberLength = Nothing
        newInvString = Nothing
        prevInv = Nothing
        numberPart = Nothing
        numberPartNr = Nothing
        Return newInvNr
    End Function

    ''' <summary>
    ''' Setting "1" keeps the last two digits of the current year, "2" keeps all four, and any other
    ''' value gives 0.
    ''' </summary>
    Private Function calcYear(ByVal typeOfYear As String) As Decimal
        Dim yearStr As String
        Dim yearNr As Long = Now.Year
        yearStr = yearNr.ToString
        Select Case typeOfYear
            Case "1"
                yearStr = yearStr.Remove(0, 2)
                yearNr = CDec(yearStr)
            Case "2"
                yearNr = yearNr
            Case Else
                yearNr = 0
        End Select
        yearStr = Nothing
        Return yearNr
    End Function

    ''' <summary>
    ''' Searches invoices between the earliest book-year start and the latest book-year end; if
    ''' either query fails, the preset bounds are used. A failing invoice query returns 0, so
    ''' numbering restarts from 1 or from the prefix.
    ''' </summary>
    Private Function fetchLastKnownFactIdWithoutBookyear() As Long
        Dim minStartdate As New DateTime(2000, 1, 1)
        Dim maxEnddate As New DateTime(3000, 1, 1)
        Try
            minStartdate = bookYearsTableAdapter.SelectFirstStartdateQuery
            maxEnddate = bookYearsTableAdapter.SelectLastEnddateQuery
        Catch err_std As Exception
            'continue, boundaries are set in declare, just fetch max values
        End Try
        Dim advisedMinimumNumber As Long = 0

        Try
            advisedMinimumNumber = out_InvoiceTableAdapter.SelectLatestInvNrWithoutBookyearQuery(minStartdate, maxEnddate)
        Catch err_std As Exception
            MessageBox.Show(mMessages.translateEntry("<Error while fetching last invoice id or no current invoices found>"))
        End Try
        minStartdate = Nothing
        maxEnddate = Nothing
        Return advisedMinimumNumber
    End Function

#End Region


End Class
