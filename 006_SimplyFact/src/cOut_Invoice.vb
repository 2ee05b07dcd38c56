''' <summary>
''' Holds one outgoing invoice: its header fields, its product lines and reminders, the linked
''' customer and payment types, and the totals derived from them. An instance is built either from
''' an id alone or from header values. loadPropertiesById then reads the invoice row, loads the
''' customer and payment types, builds the product and reminder lists, and calls countTotals last.
''' countTotals uses only the in-memory lists and header discounts, so it can be called again after
''' those change to refresh the totals. The lists, linked objects and totals stay Nothing or zero
''' until a load with a positive id has run.
''' </summary>
Public Class cOut_Invoice
    'PROPERTIES==============================================================================
    Private m_id As Int64
    Private m_invoice_nr As Int64
    Private m_customer As Int64
    Private m_invoice_date As Date
    Private m_payed As Boolean
    Private m_paydate As Date
    Private m_paytype As Int64
    Private m_exp_date As Date
    ''' <summary>
    ''' A percentage, divided by 100 in countTotals and applied to each product line after that
    ''' line's own discounts.
    ''' </summary>
    Private m_percent_discount As Decimal
    ''' <summary>
    ''' A fixed amount taken off the discounted net of the whole invoice in countTotals, after all
    ''' product lines are summed.
    ''' </summary>
    Private m_amount_discount As Double
    ''' <summary>
    ''' When True, loadPropertiesById sets each loaded product's outtax to 0, and countTotals adds
    ''' no VAT and no rate toward the average.
    ''' </summary>
    Private m_taxfree As Boolean
    Private m_useremark As Boolean
    Private m_remark As String

    ''' <summary>
    ''' The prepaid fields are filled only from the stored row, since no constructor or setter
    ''' touches them. prepaid_amount is subtracted from the total to pay only when prepaid is True.
    ''' </summary>
    Private m_prepaid As Boolean
    Private m_prepaid_date As Date
    Private m_prepaid_amount As Double
    Private m_prepaid_paytype As Int64

    ''' <summary>
    ''' Stays Nothing until loadPropertiesById runs with a positive id, and countTotals treats
    ''' Nothing like an empty list.
    ''' </summary>
    Private m_listOfProducts As List(Of cProduct_Out)

    Private m_listOfReminders As List(Of cReminder)

    Private m_completeCustomer As cCustomer


    ''' <summary>
    ''' Derived values with no setters, all reset and recomputed by countTotals.
    ''' </summary>
    Private m_InvoiceTotalNet As Double
    Private m_InvoiceTotalVat As Double
    Private m_InvoiceTotalAll As Double
    Private m_InvoiceTotalDiscount As Double
    Private m_InvoiceTotalNetWithDiscount As Double
    Private m_InvoiceVatAmount As Double
    Private m_InvoiceAverageVat As Double
    ''' <summary>
    ''' The sum of reminder surcharges, kept apart and not added into m_InvoiceTotalToPay.
    ''' </summary>
    Private m_InvoiceReminderTotal As Double
    Private m_InvoiceTotalToPay As Double

    ''' <summary>
    ''' Resolved from m_paytype during loadPropertiesById.
    ''' </summary>
    Private m_paymentType As cPaymentType

    Private m_prepaidPaymentType As cPaymentType
    '========================================================================================

    'DATABASE CONNECTIONS====================================================================
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents OutInvoiceTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_InvoiceTableAdapter
    Friend WithEvents OutProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter

    Friend WithEvents ReminderTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.InvoiceRemindersTableAdapter
    '========================================================================================

    Public Sub New(ByVal whichId As Int64)

        ' Only the id is set here, so loadPropertiesById must be called to fill the header, lists
        ' and totals.
        initialiseConnections()

        m_id = whichId

    End Sub

    Public Sub New(ByVal whichInvNr As Int64, ByVal whichCustomer As Int64, ByVal whichInvDate As Date, _
                   ByVal isPayed As Boolean, ByVal whichPayDate As Date, ByVal whichPayType As Int64, _
                   ByVal whichExpDate As Date, ByVal whichPercentDiscount As Decimal, ByVal whichAmountDiscount As Double, _
                   ByVal isTaxfree As Boolean, ByVal doUseRemark As Boolean, ByVal whichRemark As String)

        initialiseConnections()
        ' Id 0 marks an invoice not read from the database, and loadPropertiesById does nothing
        ' for it, so lists and totals stay unset.
        m_id = 0
        m_invoice_nr = whichInvNr
        m_customer = whichCustomer
        m_invoice_date = whichInvDate

        m_payed = isPayed
        m_paydate = whichPayDate
        m_paytype = whichPayType
        m_exp_date = whichExpDate

        m_percent_discount = whichPercentDiscount
        m_amount_discount = whichAmountDiscount

        m_taxfree = isTaxfree

        m_useremark = doUseRemark
        m_remark = whichRemark

    End Sub

    ''' <summary>
    ''' Keeps a known id with the given header values, and a later loadPropertiesById overwrites
    ''' these values with the stored row.
    ''' </summary>
    Public Sub New(ByVal whichId As Int64, ByVal whichInvNr As Int64, ByVal whichCustomer As Int64, ByVal whichInvDate As Date, _
                   ByVal isPayed As Boolean, ByVal whichPayDate As Date, ByVal whichPayType As Int64, _
                   ByVal whichExpDate As Date, ByVal whichPercentDiscount As Decimal, ByVal whichAmountDiscount As Double, _
                   ByVal isTaxfree As Boolean, ByVal doUseRemark As Boolean, ByVal whichRemark As String)

        initialiseConnections()
        m_id = whichId
        m_invoice_nr = whichInvNr
        m_customer = whichCustomer
        m_invoice_date = whichInvDate

        m_payed = isPayed
        m_paydate = whichPayDate
        m_paytype = whichPayType
        m_exp_date = whichExpDate

        m_percent_discount = whichPercentDiscount
        m_amount_discount = whichAmountDiscount

        m_taxfree = isTaxfree

        m_useremark = doUseRemark
        m_remark = whichRemark

    End Sub

    'WRITEABLE=============================================================================
    Public ReadOnly Property id() As System.Int64
        Get
            Return m_id
        End Get
    End Property
    Public Property invoice_nr() As System.Int64
        Get
            Return m_invoice_nr
        End Get
        Set(ByVal value As System.Int64)
            m_invoice_nr = value
        End Set
    End Property
    Public Property customer() As System.Int64
        Get
            Return m_customer
        End Get
        Set(ByVal value As System.Int64)
            m_customer = value
        End Set
    End Property
    Public Property invoice_date() As Date
        Get
            Return m_invoice_date
        End Get
        Set(ByVal value As Date)
            m_invoice_date = value
        End Set
    End Property
    Public Property payed() As Boolean
        Get
            Return m_payed
        End Get
        Set(ByVal value As Boolean)
            m_payed = value
        End Set
    End Property
    Public Property paydate() As Date
        Get
            Return m_paydate
        End Get
        Set(ByVal value As Date)
            m_paydate = value
        End Set
    End Property
    Public Property paytype() As System.Int64
        Get
            Return m_paytype
        End Get
        Set(ByVal value As System.Int64)
            m_paytype = value
        End Set
    End Property
    Public Property exp_date() As Date
        Get
            Return m_exp_date
        End Get
        Set(ByVal value As Date)
            m_exp_date = value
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
    '======================================================================================

    'READ ONLY=============================================================================
    Public ReadOnly Property listOfProducts() As List(Of cProduct_Out)
        Get
            Return m_listOfProducts
        End Get
    End Property
    Public ReadOnly Property listOfReminders() As List(Of cReminder)
        Get
            Return m_listOfReminders
        End Get
    End Property
    Public ReadOnly Property completeCustomer() As cCustomer
        Get
            Return m_completeCustomer
        End Get
    End Property
    Public ReadOnly Property paymenttype() As cPaymentType
        Get
            Return m_paymentType
        End Get
    End Property
    Public ReadOnly Property prepaid() As Boolean
        Get
            Return m_prepaid
        End Get
    End Property
    Public ReadOnly Property prepaid_date() As Date
        Get
            Return m_prepaid_date
        End Get
    End Property

    Public ReadOnly Property prepaid_amount() As Double
        Get
            Return m_prepaid_amount
        End Get
    End Property
    Public ReadOnly Property prepaid_paytype() As Int64
        Get
            Return m_prepaid_paytype
        End Get
    End Property
    Public ReadOnly Property prepaid_paymenttype() As cPaymentType
        Get
            Return m_prepaidPaymentType
        End Get
    End Property
    Public ReadOnly Property InvoiceTotalNet() As Double
        Get
            Return m_InvoiceTotalNet
        End Get
    End Property
    Public ReadOnly Property InvoiceTotalVat() As Double
        Get
            Return m_InvoiceTotalVat
        End Get
    End Property
    Public ReadOnly Property InvoiceTotalAll() As Double
        Get
            Return m_InvoiceTotalAll
        End Get
    End Property
    Public ReadOnly Property InvoiceTotalNetWithDiscount() As Double
        Get
            Return m_InvoiceTotalNetWithDiscount
        End Get
    End Property
    Public ReadOnly Property InvoiceTotalDiscount() As Double
        Get
            Return m_InvoiceTotalDiscount
        End Get
    End Property
    Public ReadOnly Property InvoiceVatAmount() As Double
        Get
            Return m_InvoiceVatAmount
        End Get
    End Property
    Public ReadOnly Property InvoiceAverageVat() As Double
        Get
            Return m_InvoiceAverageVat
        End Get
    End Property
    Public ReadOnly Property InvoiceReminderTotal() As Double
        Get
            Return m_InvoiceReminderTotal
        End Get
    End Property
    Public ReadOnly Property InvoiceTotalToPay() As Double
        Get
            Return m_InvoiceTotalToPay
        End Get
    End Property
    ''' <summary>
    ''' Read by the Default_2 layout when FREE_FACT is set. No table records complementary
    ''' activities, so no invoice has any.
    ''' </summary>
    Public ReadOnly Property hasComplementaryActivities() As Boolean
        Get
            Return False
        End Get
    End Property
    '======================================================================================
    Private Sub initialiseConnections()

        ' Each instance gets its own dataset and adapters, created before any load can use them.
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        OutInvoiceTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_InvoiceTableAdapter()
        OutProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter()
       
        ReminderTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.InvoiceRemindersTableAdapter()

    End Sub

    Public Sub loadPropertiesById()
        ' Ids of zero or below skip all loading, including countTotals, so the totals keep
        ' whatever values they already had (zero for a new object).
        If m_id <= 0 Then

        Else
            'we have a valid id


            Try
                Dim mDatarow As DataRow

                ' An empty result makes Rows(0) throw, which the Catch below logs and reports.
                ' Products and reminders are still attempted afterwards.
                mDatarow = OutInvoiceTableAdapter.GetDataById(m_id).Rows(0)

                If mDatarow Is Nothing Then
                    MessageBox.Show("Error while fetching desired invoice datarow")
                    Exit Sub
                End If

                ' The mc_general helpers convert each column value to the field's type.
                m_invoice_nr = mc_general.mc_lng(mDatarow("inv_nr"))
                m_customer = mc_general.mc_lng(mDatarow("customer"))
                m_invoice_date = mc_general.mc_date(mDatarow("inv_date"))

                m_payed = mc_general.mc_bool(mDatarow("payed"))
                m_paydate = mc_general.mc_date(mDatarow("payed_date"))
                m_paytype = mc_general.mc_lng(mDatarow("paytype"))
                m_exp_date = mc_general.mc_date(mDatarow("exp_date"))

                m_percent_discount = mc_general.mc_dec(mDatarow("percent_discount"))
                m_amount_discount = mc_general.mc_dbl(mDatarow("amount_discount"))

                m_taxfree = mc_general.mc_bool(mDatarow("taxfree"))
                    m_useremark = mc_general.mc_bool(mDatarow("use_remark"))

                    m_remark = mc_general.mc_str(mDatarow("remark"))

                m_prepaid = mc_general.mc_bool(mDatarow("prepaid"))
                m_prepaid_date = mc_general.mc_date(mDatarow("prepaid_date"))
                m_prepaid_amount = mc_general.mc_dbl(mDatarow("prepaid_amount"))
                m_prepaid_paytype = mc_general.mc_lng(mDatarow("prepaid_paytype"))

                    ' The customer and payment type are loaded after the row is read so they use
                    ' the ids just read.
                    m_completeCustomer = New cCustomer(m_customer)
                    m_completeCustomer.loadPropertiesById()

                    m_paymentType = New cPaymentType(m_paytype)
                    m_paymentType.loadPropertiesById()

                    ' A failure resolving the prepaid payment type is swallowed here so it does
                    ' not skip the rest of the invoice load.
                    Try
                        m_prepaidPaymentType = New cPaymentType(m_prepaid_paytype)
                        m_prepaidPaymentType.loadPropertiesById()
                    Catch ex As Exception

                    End Try
                Catch ex As Exception
                Main.err.appendError(ex, "Error while getting outgoing invoice data")
                MessageBox.Show("Error while getting outgoing invoice data" & vbNewLine & ex.ToString)
            End Try

           

            'getting all products
            Try
                Dim mDataTable As DataTable
                ' Product rows supply only ids, and each cProduct_Out loads its own details.
                mDataTable = OutProductsTableAdapter.GetDataByInvId(m_id)
                m_listOfProducts = New List(Of cProduct_Out)

                If mDataTable.Rows.Count > 0 Then
                    'we have products
                    For Each mDatarow As DataRow In mDataTable.Rows
                        Dim temp_prod As New cProduct_Out(mc_general.mc_lng(mDatarow("id")))
                        temp_prod.loadPropertiesById()

                        ' Depends on m_taxfree having already been read from the invoice row
                        ' above, so anything reading a product's outtax sees 0 on a tax-free
                        ' invoice.
                        If m_taxfree = True Then
                            temp_prod.outtax = 0
                        End If

                        m_listOfProducts.Add(temp_prod)
                    Next
                End If

            Catch ex As Exception
                Main.err.appendError(ex, "")
            End Try

            'getting reminders
            Try
                Dim mDataTable As DataTable
                ' The list is created before the query, so it exists even if the query throws and
                ' countTotals can loop over it.
                m_listOfReminders = New List(Of cReminder)
                mDataTable = ReminderTableAdapter.GetDataByOutInvId(m_id)

                If mDataTable.Rows.Count > 0 Then
                    'we have reminders
                    For Each mDatarow As DataRow In mDataTable.Rows
                        ' Reminders are filled straight from the row rather than through a load
                        ' call of their own.
                        Dim temp_reminder As New cReminder(mc_general.mc_lng(mDatarow("id")))
                        With temp_reminder
                            .myInvId = mc_general.mc_lng(mDatarow("out_inv_id"))
                            .myDate = mc_general.mc_date(mDatarow("date"))
                            .mySurcharge = mc_general.mc_dbl(mDatarow("surcharge"))

                        End With
                        m_listOfReminders.Add(temp_reminder)
                    Next
                End If
            Catch ex As Exception
                Main.err.appendError(ex, "")
            End Try


            ' Totals are computed last, once products, reminders and discounts are all in place.
            countTotals()

        End If
    End Sub

    Public Sub countTotals()

        ' Every total is reset first so that repeated calls do not accumulate.
        m_InvoiceTotalNet = 0
        m_InvoiceTotalVat = 0
        m_InvoiceTotalAll = 0
        m_InvoiceTotalNetWithDiscount = 0
        m_InvoiceVatAmount = 0
        m_InvoiceAverageVat = 0
        m_InvoiceReminderTotal = 0
        m_InvoiceTotalToPay = 0
        m_InvoiceTotalDiscount = 0

        ' With no products, every total stays 0 and reminders are not summed.
        If (m_listOfProducts Is Nothing = False AndAlso m_listOfProducts.Count > 0) = False Then
            Exit Sub
        Else
            'we have products
            Dim t_totalVat As Double = 0

            For Each temp_prod As cProduct_Out In m_listOfProducts


                Dim amount As Double = 0

                'adding all products correct
                m_InvoiceTotalNet += (temp_prod.quantity * temp_prod.netprice)
                'substraction of product discount (specific discount)
                Dim productvolumediscount As Double = 0
                Dim productDefaultDiscount As Double = 0
                Dim productTotalDiscount As Double = 0

                ' The line discount takes the fixed amount first, then a percentage of the
                ' remainder. For example, quantity 2 at 50 with discount_amount 10 and
                ' discount_percent 10 gives 10 + (100 - 10) * 0.10 = 19.
                productvolumediscount = temp_prod.discount_amount

                productvolumediscount += (((temp_prod.quantity * temp_prod.netprice) - productvolumediscount) * (temp_prod.discount_percent / 100))

                'substraction of percent discount
                    productDefaultDiscount = (((temp_prod.quantity * temp_prod.netprice) - productvolumediscount) * (m_percent_discount / 100))

                ' The invoice percentage applies after the line discount. With m_percent_discount
                ' 5, (100 - 19) * 0.05 = 4.05, so this line's total discount is 23.05.
                productTotalDiscount = productvolumediscount + productDefaultDiscount
                m_InvoiceTotalDiscount += productTotalDiscount

                ' InvoiceTotalNet loses only the line discounts (81 in the example), not the
                ' invoice percentage.
                m_InvoiceTotalNet -= productvolumediscount
                '=====================================================================
                amount = (temp_prod.quantity * temp_prod.netprice) - productTotalDiscount
                ' amount is the line net after both discounts, 100 - 23.05 = 76.95 in the example.
                m_InvoiceTotalNetWithDiscount += amount


                If m_taxfree = True Then
                    ' For tax-free invoices VAT stays 0 and the line's rate is not counted toward
                    ' the average.
                    m_InvoiceTotalVat = 0
                Else
                    ' Each line is taxed at its own rate, so 76.95 at 21 adds 16.1595.
                    m_InvoiceTotalVat += amount * (temp_prod.outtax / 100)

                    t_totalVat += temp_prod.outtax
                End If

                ' This is updated on each pass, so after the loop it holds the discounted net plus
                ' VAT.
                m_InvoiceTotalAll = m_InvoiceTotalNetWithDiscount + m_InvoiceTotalVat

            Next

            ' The amount discount is taken off the discounted net, and the VAT is lowered in the same
            ' proportion.
            If m_amount_discount <> 0 AndAlso m_InvoiceTotalNetWithDiscount <> 0 Then
                ' For example, net 200, VAT 42 and amount discount 20 give VAT 42 * 180 / 200 =
                ' 37.8, net 180 and total 217.8. The nonzero-net check avoids dividing by zero.
                m_InvoiceTotalVat = m_InvoiceTotalVat * (m_InvoiceTotalNetWithDiscount - m_amount_discount) / m_InvoiceTotalNetWithDiscount
                m_InvoiceTotalNetWithDiscount -= m_amount_discount
                m_InvoiceTotalAll = m_InvoiceTotalNetWithDiscount + m_InvoiceTotalVat
            End If

            ' An unweighted mean of the line rates over all products, rounded to 2 places. Rates
            ' 21 and 6 give 13.5 whatever the line amounts, and a tax-free invoice gives 0.
            m_InvoiceAverageVat = System.Math.Round(t_totalVat / m_listOfProducts.Count, 2)

            ' Reaching this point needs a non-empty product list, which only loadPropertiesById
            ' builds, and that method also creates the reminder list.
            For Each t_reminder As cReminder In m_listOfReminders
                m_InvoiceReminderTotal += t_reminder.mySurcharge
            Next

            ' The total to pay is net plus VAT less any prepayment, and reminder surcharges are
            ' not included.
            m_InvoiceTotalToPay = m_InvoiceTotalAll
            If m_prepaid Then
                m_InvoiceTotalToPay -= m_prepaid_amount
            End If
        End If
    End Sub

End Class
