Imports System.Windows.Forms
Imports Xunit

''' <summary>The main window's items for the clean-up of generated subscription products,
''' the products' Excel import and several orders to one invoice.</summary>
Partial Public Class MasterDataTests

    <Fact> Public Sub CleanUpDeletesTheUnusedProductsGeneratedForSubscriptions()
        RunJob(NameOf(CleanUpJob))
    End Sub

    <Fact> Public Sub ProductsAreImportedFromExcel()
        RunJob(NameOf(ProductsImportJob))
    End Sub

    <Fact> Public Sub SelectedOrdersOfOneCustomerBecomeOneInvoice()
        RunJob(NameOf(MultipleOrdersJob))
    End Sub

    Private Shared Sub CleanUpJob()
        Dim invoice As Long = NewInvoice("MCLN")
        ' The product of the new invoice's line, so the rows inserted below belong to an existing
        ' product.
        Dim product As Long = CLng(Scalar("SELECT prod_id FROM In_Products WHERE id = (SELECT in_prod_id FROM Out_Products WHERE inv_id = @p0)", invoice))
        ' Every row inserted through this statement has inv_id -1 and differs only in its serial.
        Dim insert As String = "INSERT INTO In_Products (prod_id, inv_id, serial, in_tax, remark, manual, quantity, net_in_price) VALUES (@p0, -1, @p1, 21, '', 0, 1, 10)"
        ' as subscription invoicing generates them: one on an invoice line, one whose invoice is gone
        Scalar(insert, product, "a1b2c3d4.e5f_77")
        ' MAX(id) right after the insert takes the id of the row just added, which holds while
        ' nothing else inserts into In_Products.
        Dim used As Long = CLng(Scalar("SELECT MAX(id) FROM In_Products"))
        ' An Out_Products line pointing at this row is what makes it the used one.
        Scalar("INSERT INTO Out_Products (inv_id, in_prod_id, quantity, out_price, out_tax, remark, discount_amount, discount_percent) VALUES (@p0, @p1, 1, 30, 21, '', 0, 0)", invoice, used)
        Scalar(insert, product, "g6h7i8j9.k0l_77")
        Dim unused As Long = CLng(Scalar("SELECT MAX(id) FROM In_Products"))
        ' an order line's item (inv_id -1 too, no serial) is no subscription's
        Scalar(insert, product, "")
        Dim orderItem As Long = CLng(Scalar("SELECT MAX(id) FROM In_Products"))

        ' Admin > Change > Clean up old subscription data (answered Yes)
        Dim main As Form = CType(MainWindow(), Form)
        Invoke(main, "CleanUpOldToolStripMenuItem_Click", Ctl(main, "CleanUpOldToolStripMenuItem"), EventArgs.Empty)
        ' Only the row with a serial and no invoice line is removed.
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM In_Products WHERE id = @p0", unused)))
        ' The count of 2 shows that both the row on an invoice line and the order item without a
        ' serial survive.
        Assert.Equal(2, CInt(Scalar("SELECT COUNT(*) FROM In_Products WHERE id IN (@p0, @p1)", used, orderItem)))
        Assert.Contains(s_Messages, Function(m) m.Contains("Delete the products generated for subscriptions"))
        ' The "1" in the message matches the single row deleted above.
        Assert.Contains("1 generated subscription products deleted", s_Messages)
    End Sub

    Private Shared Sub ProductsImportJob()
        ' The old defaultVat is kept here and put back in the Finally block, so later jobs see it
        ' unchanged.
        Dim vat As Object = Setting("defaultVat")
        Setting("defaultVat") = 6
        Try
            ' Products > Import > From xls: Mono has no Jet provider, the sheet is not read
            Dim import As Form = FromMenu("FromXlsToolStripMenuItem", "f_ImportProductsXls")
            SetText(import, "BULocationTextBox", "/nowhere/products.xls")
            Click(import, "Import_Button")
            Assert.Contains(s_Messages, Function(m) m.Contains("Import Failed"))

            ' the sheet's rows as the preview shows them, saved; a name the product form refuses is not
            Dim sheet As New DataTable("sheet1")
            For Each column As String In {"CODE", "NAME", "NET IN PRICE", "NET OUT PRICE", "DESCRIPTION"}
                sheet.Columns.Add(column)
            Next
            sheet.Rows.Add("MXLS1", "Excel Product", "4.5", "9", "from the sheet")
            sheet.Rows.Add("MXLS2", "EP", "1", "2", "")
            ' The prepared table is bound straight to the preview grid, and the save button is
            ' switched on directly, so saving runs without a successful read of the sheet.
            CType(Ctl(import, "DataGridView1"), DataGridView).DataSource = sheet
            CType(Ctl(import, "SaveProd_btn"), Button).Enabled = True
            Click(import, "SaveProd_btn")
            Assert.Equal("Excel Product", CStr(Scalar("SELECT name FROM Products WHERE code = 'MXLS1'")))
            Assert.Equal("from the sheet", CStr(Scalar("SELECT description FROM Products WHERE code = 'MXLS1'")))
            Assert.Equal(9.0, CDbl(Scalar("SELECT netoutprice FROM Products WHERE code = 'MXLS1'")))
            ' The sheet has no tax column, so the 6 comes from the defaultVat set above.
            Assert.Equal(6.0, CDbl(Scalar("SELECT intaxrate FROM Products WHERE code = 'MXLS1'")))
            ' "EP" is the name the product form refuses, so MXLS2 is not saved and the message
            ' counts only 1 product.
            Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM Products WHERE code = 'MXLS2'")))
            Assert.Contains("1 products saved", s_Messages)

            ' Admin > Import > Products from excel opens the same import
            CType(Ctl(MainWindow(), "ProductsFromExcelToolStripMenuItem"), ToolStripMenuItem).PerformClick()
            ' Single fails the test unless exactly one import form is among the main window's MDI
            ' children at this point.
            Dim second As Form = CType(MainWindow(), Form).MdiChildren.Single(Function(f) f.GetType().Name = "f_ImportProductsXls")
            second.Close()
        Finally
            Setting("defaultVat") = vat
        End Try
    End Sub

    Private Shared Sub MultipleOrdersJob()
        ' a customer with an item in stock, and another customer
        Dim invoice As Long = NewInvoice("MMUL")
        ' The MMUL invoice supplies a customer and a stock item; a second invoice, MMUO, supplies
        ' the other customer.
        Dim customer As Long = CLng(Scalar("SELECT customer FROM Out_Invoice WHERE id = @p0", invoice))
        Dim stock As Long = CLng(Scalar("SELECT in_prod_id FROM Out_Products WHERE inv_id = @p0", invoice))
        Dim otherCustomer As Long = CLng(Scalar("SELECT customer FROM Out_Invoice WHERE id = @p0", NewInvoice("MMUO")))
        Dim product As Long = CLng(Scalar("SELECT prod_id FROM In_Products WHERE id = @p0", stock))
        ' Adds an order dated today, with no discount, not delivered and invoice_id 0, then one
        ' line of the stock item at 25 net and 21 tax with the given quantity, and returns the
        ' order's id, taken by MAX(id) for that customer.
        Dim newOrder = Function(orderCustomer As Long, quantity As Integer) As Long
                           Scalar("INSERT INTO [Order] (customer, order_date, expectation_date, percent_discount, amount_discount, taxfree, use_remark, remark, delivered, deliverynote_id, invoice_id, prepaid, isprepaid, prepaid_date, prepaid_paymenttype) VALUES (@p0, @p1, @p1, 0, 0, 0, 0, '', 0, 0, 0, 0, 0, @p1, 1)", orderCustomer, Today)
                           Dim id As Long = CLng(Scalar("SELECT MAX(id) FROM [Order] WHERE customer = @p0", orderCustomer))
                           Scalar("INSERT INTO Order_Products (prod_id, in_prod_id, order_id, quantity, net_out_price, out_tax, remark) VALUES (@p0, @p1, @p2, @p3, 25, 21, '')", product, stock, id, quantity)
                           Return id
                       End Function
        ' The quantities 1, 2, 3 and 4 differ, so the quantity total on the invoice shows which
        ' orders went into it.
        Dim first As Long = newOrder(customer, 1)
        Dim second As Long = newOrder(customer, 2)
        Dim third As Long = newOrder(customer, 3)
        Dim others As Long = newOrder(otherCustomer, 4)

        ' Orders > Convert > Multiple orders to invoice: the two orders selected in the list
        Dim list As Form = FromMenu("MultipleOrdersToInvoiceToolStripMenuItem", "f_CurrentOrders")
        Dim grid As DataGridView = CType(Ctl(list, "DataGridView1"), DataGridView)
        ' SelectRow first makes the first order the current row, then every row whose theId is in
        ' the array is marked selected; DoEvents lets the grid take the selection in before the
        ' button is clicked.
        Dim selectOrders = Sub(orders As Long())
                               SelectRow(grid, "theId", orders(0))
                               For Each row As DataGridViewRow In grid.Rows
                                   If orders.Contains(CLng(row.Cells("theId").Value)) Then row.Selected = True
                               Next
                               Application.DoEvents()
                           End Sub
        selectOrders({first, second})
        Click(list, "Convert_Invoice_btn")
        ' Both orders must point at the same invoice, made for their customer.
        Dim invoiceId As Long = CLng(Scalar("SELECT invoice_id FROM [Order] WHERE id = @p0", first))
        Assert.Equal(invoiceId, CLng(Scalar("SELECT invoice_id FROM [Order] WHERE id = @p0", second)))
        Assert.Equal(customer, CLng(Scalar("SELECT customer FROM Out_Invoice WHERE id = @p0", invoiceId)))
        ' 1 + 2 = 3: only the lines of the first and second orders are on the invoice.
        Assert.Equal(3.0, CDbl(Scalar("SELECT SUM(quantity) FROM Out_Products WHERE inv_id = @p0", invoiceId)))

        ' orders of two customers are refused
        selectOrders({third, others})
        Click(list, "Convert_Invoice_btn")
        Assert.Contains("Only orders of one customer can be converted to one invoice", s_Messages)
        ' After the refusal, neither order has an invoice_id above 0.
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM [Order] WHERE id IN (@p0, @p1) AND invoice_id > 0", third, others)))
    End Sub

End Class
