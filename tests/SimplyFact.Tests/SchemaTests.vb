Imports System.Data.SqlClient
Imports Xunit
Imports ZensaTo
Imports ZensaTo.simplyfactDBDataSetTableAdapters

''' <summary>The database the schema script makes: its views through ZensaTo's adapters, its stored
''' procedures through mc_dbclasses.</summary>
<Collection("registry")>
Public Class SchemaTests
    ''' <summary>
    ''' One SqlStandIn serves every test class in the run, so the tests below find their own rows by
    ''' fresh ids and random codes.
    ''' </summary>
    Private ReadOnly m_Db As SqlStandIn = SqlStandIn.Instance

    ''' <summary>
    ''' xUnit makes a new instance for each test. Each one first points the connection string in
    ''' My.Settings of the adapters' assembly and of mc_dbclasses' assembly at that database.
    ''' </summary>
    Public Sub New()
        m_Db.UseFor(GetType(simplyfactDBDataSet).Assembly)
        m_Db.UseFor(GetType(mc_dbclasses).Assembly)
    End Sub

    ''' <summary>
    ''' The code is the first 20 of a new GUID's 32 hex digits. This Insert gives no id, so the
    ''' customer's id is found by reading all customers back and matching that code.
    ''' </summary>
    Private Shared Function NewCustomer() As Long
        Dim code As String = Guid.NewGuid().ToString("N").Substring(0, 20)
        Dim adapter As New CustomersTableAdapter()
        adapter.Insert(True, code, "Customer", False, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Today, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Return adapter.GetData().First(Function(r) r.code = code).id
    End Function

    ''' <summary>
    ''' The random string is both code and name, and "piece" is the description, so the lookup by
    ''' name and description finds only this product.
    ''' </summary>
    Private Shared Function NewProduct(netInPrice As Double) As Long
        Dim name As String = Guid.NewGuid().ToString("N").Substring(0, 20)
        Dim adapter As New ProductsTableAdapter()
        adapter.Insert(name, "", name, "piece", netInPrice, 21, 50, 21, 0, 0, 0, False)
        Return CLng(adapter.GetIdByNameAndDescription(name, "piece"))
    End Function

    ''' <summary>
    ''' The invoice is due 30 days after invDate and takes percentDiscount off the whole invoice.
    ''' Its id comes from the scope-identity query.
    ''' </summary>
    Private Shared Function NewInvoice(customer As Long, invDate As Date, percentDiscount As Decimal) As Long
        Return CLng(New Out_InvoiceTableAdapter().InsertReturnScopeIdentityQuery(1, customer, invDate, invDate.AddDays(30), False, invDate, 1, percentDiscount, 0D, False, False, "", False, invDate, 0D, 1))
    End Function

    ''' <summary>The command f_StockQuantity.fillData and f_StockHistory.fillData hand to mc_dbclasses.</summary>
    Private Shared Function DatesCommand(ParamArray namesAndDates As Object()) As SqlCommand
        ' Arguments come as name, value pairs, so ("@endDate", d) adds one parameter. An odd count
        ' makes the value index run past the array and throws IndexOutOfRangeException.
        Dim cmd As New SqlCommand With {.CommandType = CommandType.StoredProcedure}
        For i As Integer = 0 To namesAndDates.Length - 1 Step 2
            cmd.Parameters.AddWithValue(CStr(namesAndDates(i)), namesAndDates(i + 1))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Traced: 2 × 50 = 100, less 10 % is 90, less 5 % is 85.5, and the invoice's 10 % leaves
    ''' 76.95. With 21 % VAT that is 93.1095.
    ''' </summary>
    <Fact>
    Public Sub SoldViewTotalsAnInvoiceAsTheInvoiceListDoes()
        ' The list's own example (f86_Current_OutgoingInvoices.RowTotalsAndGridEvents.vb): 2 x 50 less 10 and 5 %, then 10 %
        ' off the invoice gives 76.95 net and 16.16 VAT at 21 %.
        Dim customer As Long = NewCustomer()
        Dim inProduct As Long = CLng(New In_ProductsTableAdapter().InsertAndReturnScopeIdentityQuery(NewProduct(10), -2, 2, "", 0D, 0, "", False))
        Dim invoice As Long = NewInvoice(customer, Today, 10D)
        Call New Out_ProductsTableAdapter().Insert(invoice, inProduct, 2, 50D, 21D, "", 10D, 5D)

        Dim sold As New SoldViewTableAdapter()
        Assert.Equal(76.95D, sold.CalcTotalNetByCustomer(1D, customer).Value)
        Assert.Equal(93.1095D, CDec(sold.CalcTotalCompleteByCustomer(1D, customer)))
        Dim row As simplyfactDBDataSet.SoldViewRow = sold.GetDataByCustomer(customer).Single(Function(r) r.id = invoice)
        ' 76.95 × 0.21 = 16.1595. Rounding to four places lets a value carried with more digits
        ' still compare equal.
        Assert.Equal(16.1595D, Math.Round(row.SubTotalVat, 4))
    End Sub

    <Fact>
    Public Sub StockQuantityCountsOnlyTheSalesBetweenTheDates()
        Dim customer As Long = NewCustomer()
        Dim product As Long = NewProduct(10)
        Dim unsold As Long = NewProduct(10)
        Dim inProduct As Long = CLng(New In_ProductsTableAdapter().InsertAndReturnScopeIdentityQuery(product, -2, 3, "", 0D, 0, "", False))
        Dim lines As New Out_ProductsTableAdapter()
        lines.Insert(NewInvoice(customer, New Date(2031, 3, 10), 0D), inProduct, 2, 50D, 21D, "", 0D, 0D)
        lines.Insert(NewInvoice(customer, New Date(2031, 4, 10), 0D), inProduct, 1, 50D, 21D, "", 0D, 0D)

        Dim table As DataTable = New mc_dbclasses().GetStockQuantity(DatesCommand("@startDate", New Date(2031, 3, 1), "@endDate", New Date(2031, 3, 31))).Tables(0)

        Dim row As DataRow = table.Select("id = " & product).Single()
        ' Brut means with VAT: 2 × 50 × 1.21 = 121, and averaged over 2 pieces that is 60.5. Both
        ' are compared to four decimals.
        Assert.Equal(2.0, CDbl(row("SoldQuantity")))
        Assert.Equal(121.0, CDbl(row("SoldBrutTotal")), 4)
        Assert.Equal(60.5, CDbl(row("SoldAvgBrutPrice")), 4)
        ' A product with no sales in the window still has a row, but its SoldQuantity is DBNull,
        ' not 0.
        Assert.True(IsDBNull(table.Select("id = " & unsold).Single()("SoldQuantity")))
    End Sub

    <Fact>
    Public Sub StockHistoryLeavesOutWhatCameLaterAndCountsCreditedPiecesBack()
        Dim customer As Long = NewCustomer()
        Dim product As Long = NewProduct(4)
        Dim suppliers As New simplyfactDBDataSet.SuppliersDataTable()
        ' After Update the typed rows carry the ids the database gave them, so supplier.id and
        ' purchase.id are read only after that.
        Dim supplier As simplyfactDBDataSet.SuppliersRow = suppliers.AddSuppliersRow(True, "S", "Stock", False, "", "", "", "", "", Nothing, Today, "", "", "", Nothing)
        Call New SuppliersTableAdapter().Update(suppliers)
        Dim purchases As New simplyfactDBDataSet.In_InvoiceDataTable()
        Dim purchase As simplyfactDBDataSet.In_InvoiceRow = purchases.NewIn_InvoiceRow()
        purchase.inv_nr = 1 : purchase.supplier = supplier.id : purchase.inv_date = New Date(2031, 1, 10) : purchase.payed = False
        purchase.paydate = purchase.inv_date : purchase.paytype = 1 : purchase.exp_date = purchase.inv_date
        purchases.AddIn_InvoiceRow(purchase)
        Call New In_InvoiceTableAdapter().Update(purchases)
        ' Ten pieces at 4, the same as the product's net in price. The 8 left on 31 March are
        ' therefore worth 8 × 4 = 32 either way.
        Dim inProduct As Long = CLng(New In_ProductsTableAdapter().InsertAndReturnScopeIdentityQuery(product, purchase.id, 10, "", 4D, 21, "", False))
        Dim lines As New Out_ProductsTableAdapter()
        Dim sale As Long = NewInvoice(customer, New Date(2031, 2, 10), 0D)
        lines.Insert(sale, inProduct, 3, 50D, 21D, "", 0D, 0D)
        Dim creditnotes As New CreditnotesTableAdapter()
        ' The sale's id goes in as creditnote_nr, the column the next line matches to find the
        ' note's own id.
        creditnotes.Insert(customer, New Date(2031, 3, 10), False, "", False, sale, 0D, 0D)
        Dim creditnote As Long = creditnotes.GetDataByCustomer(customer).Single(Function(c) c.creditnote_nr = sale).id
        Call New Creditnote_productsTableAdapter().Insert(creditnote, lines.GetDataByInvId(sale).Single().id, 1, 50D, 21, "")

        Dim stock = Function(day As Date) New mc_dbclasses().GetStockViewByDate(DatesCommand("@endDate", day)).Tables(0).Select("id = " & product).Single()
        ' 9 January is before the purchase, so 0. 31 January has 10. 28 February has 10 less 3
        ' sold, 7. 31 March has the credited piece back, 8.
        Assert.Equal(0.0, CDbl(stock(New Date(2031, 1, 9))("StockQuantity")))
        Assert.Equal(10.0, CDbl(stock(New Date(2031, 1, 31))("StockQuantity")))
        Assert.Equal(7.0, CDbl(stock(New Date(2031, 2, 28))("StockQuantity")))
        Dim afterCredit As DataRow = stock(New Date(2031, 3, 31))
        Assert.Equal(8.0, CDbl(afterCredit("StockQuantity")))
        Assert.Equal(32.0, CDbl(afterCredit("StockSubTotal")))
    End Sub

    <Fact>
    Public Sub DeleteAllTablesEmptiesTheDataAndKeepsTheReferenceLists()
        ' A database of its own: this empties every table the other tests fill.
        Using db As New SqlStandIn()
            ' Only mc_dbclasses is pointed at the private database. My.Settings hold one value per
            ' process, so the finally block points it back at the shared instance; otherwise later
            ' tests would reach a database that Dispose has stopped and deleted.
            db.UseFor(GetType(mc_dbclasses).Assembly)
            Try
                Using con As New SqlConnection(db.ConnectionString)
                    con.Open()
                    ' SCOPE_IDENTITY() ties the contact to the customer just added, so both tables
                    ' have a row for emptyAllTables to remove.
                    Dim add As New SqlCommand("INSERT INTO Customers (enabled, name, dutable, customersince) VALUES (1, @name, 0, @since); " &
                                              "INSERT INTO Contacts (customer, contacttype, name) VALUES (SCOPE_IDENTITY(), 3, @name)", con)
                    add.Parameters.AddWithValue("@name", "Demo")
                    add.Parameters.AddWithValue("@since", Today)
                    add.ExecuteNonQuery()

                    Assert.True(New mc_dbclasses().emptyAllTables())

                    Dim count = Function(table As String) CInt(New SqlCommand("SELECT COUNT(*) FROM " & table, con).ExecuteScalar())
                    Assert.Equal(0, count("Customers"))
                    Assert.Equal(0, count("Contacts"))
                    Assert.Equal(0, count("protection"))
                    ' protection goes to 0 as well, while PaymentTypes and Currencies keep the
                    ' rows the schema script put there.
                    Assert.Equal(4, count("PaymentTypes"))
                    Assert.Equal(1, count("Currencies"))
                End Using
            Finally
                SqlStandIn.Instance.UseFor(GetType(mc_dbclasses).Assembly)
            End Try
        End Using
    End Sub
End Class
