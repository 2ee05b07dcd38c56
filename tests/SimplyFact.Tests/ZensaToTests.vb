Imports Xunit
Imports ZensaTo
Imports ZensaTo.simplyfactDBDataSetTableAdapters

''' <summary>Documents saved and read back through ZensaTo's table adapters (the SQL Server stand-in with
''' a database made from the schema script).</summary>
Public Class ZensaToTests
    ''' <summary>
    ''' With no Collection attribute the class forms its own xUnit collection and may run beside
    ''' others. Its rows are told apart by random codes, remarks and ids.
    ''' </summary>
    Private ReadOnly m_Db As SqlStandIn = SqlStandIn.Instance

    Public Sub New()
        m_Db.UseFor(GetType(simplyfactDBDataSet).Assembly)
    End Sub

    ''' <summary>
    ''' As in the schema tests, a random 20-character code lets the customer be found again after an
    ''' Insert that gives no id.
    ''' </summary>
    Private Shared Function NewCustomer(name As String) As Long
        Dim code As String = Guid.NewGuid().ToString("N").Substring(0, 20)
        Dim adapter As New CustomersTableAdapter()
        adapter.Insert(True, code, name, False, Nothing, Nothing, Nothing, Nothing, Nothing, "BE", Nothing, Nothing, Nothing, Nothing, Today, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 30, 0, 21)
        Return adapter.GetData().First(Function(r) r.code = code).id
    End Function

    <Fact>
    Public Sub OffertIsSavedAndReadBackWithItsCustomerAndProducts()
        Dim customer As Long = NewCustomer("Offer customer")
        Dim code As String = Guid.NewGuid().ToString("N").Substring(0, 20)
        Dim products As New ProductsTableAdapter()
        products.Insert(code, "5410000000000", "Lamp", "desk lamp", 20, 21, 50, 21, 2, 0, 0, False)
        Dim product As Long = CLng(products.GetIdByNameAndDescription("Lamp", "desk lamp"))
        ' A GUID's "N" form is lower-case hex, so the upper-cased code differs in its letters. It
        ' still counts once, because the code lookup ignores case.
        Assert.Equal(1, CInt(products.CountWithCodeQuery(code.ToUpper())))

        Dim remark As String = Guid.NewGuid().ToString("N")
        ' The random remark is what finds this offer's id in the complete view, as this Insert
        ' gives no id.
        Call New OffertTableAdapter().Insert(customer, Nothing, New Date(2024, 3, 1), New Date(2024, 3, 31), 10D, 5D, False, True, remark)
        Dim offers As New Offerts_CompleteViewTableAdapter()
        Dim all As New simplyfactDBDataSet.Offerts_CompleteViewDataTable()
        offers.Fill(all)
        Dim offer As Long = all.First(Function(r) Not r.IsremarkNull() AndAlso r.remark = remark).id
        ' Two lamps at 50 with 21 % VAT, on the new offer.
        Call New Offert_ProductsTableAdapter().Insert(product, 0, offer, 2, 50, 21, "two lamps")

        Dim head As simplyfactDBDataSet.Offerts_CompleteViewRow = offers.GetDataByOffertId(offer)(0)
        Assert.Equal("Offer customer", head.name)
        Assert.Equal(New Date(2024, 3, 31), head.exp_date)
        Assert.Equal(10D, head.percent_discount)
        Assert.Equal(5.0, CDbl(offers.SelectAmountDiscountById(offer)))

        Dim lines As New Offert_CompleteProductsViewTableAdapter()
        Dim table As New simplyfactDBDataSet.Offert_CompleteProductsViewDataTable()
        Assert.Equal(1, lines.FillByOffertId(table, offer))
        Assert.Equal("Lamp", table(0).name)
        Assert.Equal(code, table(0).code)
        Assert.Equal(2.0, table(0).quantity)
        Assert.Equal(2D, table(0).war_years)
        ' The line belongs to no invoice yet.
        Assert.True(table(0).Isinv_idNull())
        Assert.Equal(50.0, CDbl(lines.SelectNetOutByIdQuery(table(0).id)))
    End Sub

    <Fact>
    Public Sub InvoiceLeavesTheAccountantListWhenMailedAndComesBackWhenChanged()
        Dim customer As Long = NewCustomer("Accountant")
        Dim invoices As New Out_InvoiceTableAdapter()
        Dim id As Long = CLng(invoices.InsertReturnScopeIdentityQuery(77, customer, Today, Today.AddDays(30), False, Nothing, 1, Nothing, Nothing, False, False, "", False, Nothing, Nothing, 1))
        Dim unsent As New Out_CompleteInvoicesUnsendTableAdapter()
        Dim table As New simplyfactDBDataSet.Out_CompleteInvoicesUnsendDataTable()
        unsent.Fill(table)
        ' A new invoice with no mail to the accountant is in the unsent list.
        Assert.Contains(table, Function(r) r.OutInvId = id AndAlso r.name = "Accountant")

        Call New accountant_mailsTableAdapter().InsertQuery(id, "out", "accountant@example.com", Now, "Processed")
        unsent.Fill(table)
        ' Once a mail is recorded, Fill leaves the invoice out while FillByAll still lists it.
        Assert.DoesNotContain(table, Function(r) r.OutInvId = id)
        unsent.FillByAll(table)
        Assert.Contains(table, Function(r) r.OutInvId = id)

        ' The pause keeps the change's time apart from the mail's Now, so the invoice, changed
        ' after it was mailed, comes back into the unsent list.
        Threading.Thread.Sleep(50)
        Assert.Equal(1, invoices.UpdatePayedQuery(True, Today, 1, id))
        unsent.Fill(table)
        Assert.Contains(table, Function(r) r.OutInvId = id)
    End Sub

    <Fact>
    Public Sub PauseStatusOnADateIsTheLastChangeUpToThatDate()
        ' An id drawn from 1,000,000 to 1,999,999 has no pause rows yet, so the first query gives
        ' Nothing.
        Dim product As Long = 1000000 + New Random().Next(1000000)
        Dim paused As New subscription_products_pausedTableAdapter()
        Assert.Null(paused.SelectInPauseByIdQuery(product))
        paused.Insert(product, True, New Date(2024, 2, 1))
        paused.Insert(product, False, New Date(2024, 3, 1))

        ' The status on a date is the latest change on or before it. 31 January has none, 1 and 29
        ' February have the pause, and 1 March has the resume.
        Assert.Null(paused.SelectStatusByIdAndDate(product, New Date(2024, 1, 31)))
        Assert.True(CBool(paused.SelectStatusByIdAndDate(product, New Date(2024, 2, 1))))
        Assert.True(CBool(paused.SelectStatusByIdAndDate(product, New Date(2024, 2, 29))))
        Assert.False(CBool(paused.SelectStatusByIdAndDate(product, New Date(2024, 3, 1))))
        Assert.False(CBool(paused.SelectInPauseByIdQuery(product)))

        ' Only changes strictly after 1 February come back, which is the 1 March one. Moving it to
        ' 15 March leaves 1 March under the pause again.
        Dim later As simplyfactDBDataSet.subscription_products_pausedDataTable = paused.GetDataByDateAfter(New Date(2024, 2, 1), product)
        Assert.Equal(1, later.Count)
        Assert.Equal(New Date(2024, 3, 1), later(0)._date)
        Assert.Equal(1, paused.UpdateDateByIdQuery(New Date(2024, 3, 15), later(0).id))
        Assert.True(CBool(paused.SelectStatusByIdAndDate(product, New Date(2024, 3, 1))))
    End Sub

    <Fact>
    Public Sub WorkficheInsertReturnsTheNewId()
        Dim customer As Long = NewCustomer("Workfiche customer")
        Dim fiches As New WorkficheTableAdapter()
        For Each problem As String In {"Printer jams", "Screen flickers"}
            ' Each insert returns its own id, and each reads back with its own problem text.
            Dim id As Integer = fiches.InsertAndReturnIdQuery(customer, Today, False, False, Nothing, Today, Nothing, Nothing, problem, "")
            Assert.Equal(problem, fiches.GetDataById(id)(0).problem_description)
        Next
    End Sub

    <Fact>
    Public Sub StockWithCurrencyIsConverted()
        Dim code As String = Guid.NewGuid().ToString("N").Substring(0, 20)
        Dim products As New ProductsTableAdapter()
        products.Insert(code, "5410000000001", "Bulb", code, 20, 21, 50, 21, 2, 0, 0, False)
        Dim product As Long = CLng(products.GetIdByNameAndDescription("Bulb", code))
        Call New In_ProductsTableAdapter().Insert(product, Nothing, 3, "", 10D, 21.0, "", False)

        ' With 2.0 passed in, the purchase price of 10 comes back as 20, and three pieces give an
        ' in total of 3 × 20 = 60.
        Dim stock As simplyfactDBDataSet.StockViewRow = New StockViewTableAdapter().GetWithCurrency(2.0).Single(Function(r) r.prod_id = product)
        Assert.Equal(20D, stock.net_in_price)
        Assert.Equal(60D, stock.InTotalNet)
    End Sub
End Class
