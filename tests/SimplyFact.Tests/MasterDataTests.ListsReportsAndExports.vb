Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Lists, reports and exports, and what the invoice and product forms refuse.
Partial Public Class MasterDataTests

    <Fact> Public Sub InvoiceWithoutPrepaymentIsListedAndReported()
        RunJob(NameOf(InvoiceWithoutPrepaymentJob))
    End Sub

    <Fact> Public Sub InvoiceLineWithItsSerialClearedKeepsTheRestOfItsStock()
        RunJob(NameOf(InvoiceLineSerialClearedJob))
    End Sub

    <Fact> Public Sub OrderKeepsTheProductsSoldBeforeASellDialogIsCancelled()
        RunJob(NameOf(OrderSellDialogCancelledJob))
    End Sub

    <Fact> Public Sub DocumentListsOpenWithoutCurrencyError()
        RunJob(NameOf(DocumentListsJob))
    End Sub

    <Fact> Public Sub CustomersAndProductsAreExportedToCsv()
        RunJob(NameOf(CsvExportJob))
    End Sub

    <Fact> Public Sub DataViewShowsInAndOutProducts()
        RunJob(NameOf(DataViewJob))
    End Sub

    <Fact> Public Sub ExtendedProductRefusesAMalformedEan()
        RunJob(NameOf(MalformedEanJob))
    End Sub

    <Fact> Public Sub InvoiceExpirationDateBeforeTheInvoiceDateIsRefused()
        RunJob(NameOf(ExpirationDateJob))
    End Sub

    <Fact> Public Sub OutgoingInvoiceListCloses()
        RunJob(NameOf(OutgoingListCancelJob))
    End Sub

    ''' <summary>Runs the part of a job with the main window at the size of a 1280x1024 screen (big)
    ''' or as it starts: its menu items open the big or the small forms.</summary>
    Private Shared Sub WithMainWindow(ByVal big As Boolean, ByVal part As Action)
        Dim main As Form = CType(MainWindow(), Form)
        Dim size As Size = main.Size
        If big Then main.Size = New Size(1280, 1024)
        Try
            part()
        Finally
            main.Size = size
        End Try
    End Sub

    ''' <summary>Runs the part of a job on a database of its own, as a new installation has it: the
    ''' run's stand-in also holds rows that other test classes write straight into its tables.</summary>
    Private Shared Sub WithOwnDatabase(ByVal part As Action)
        Dim runConnection As Object = AppDomain.CurrentDomain.GetData("connection")
        Using own As New SqlStandIn()
            AppDomain.CurrentDomain.SetData("connection", own.ConnectionString)
            Try
                PointAtStandIn()
                part()
            Finally
                AppDomain.CurrentDomain.SetData("connection", runConnection)
                PointAtStandIn()
            End Try
        End Using
    End Sub

    ''' <summary>A customer and five items of a product in stock (an incoming invoice's line); the customer's id.</summary>
    Private Shared Function NewCustomerWithStock(ByVal code As String) As Long
        Scalar("INSERT INTO Customers (enabled, code, name, dutable, customersince, paymentmethod, paymentterm) VALUES (1, @p0, @p1, 0, @p2, 1, 30)", code, "Customer " & code, Today)
        Scalar("INSERT INTO Products (code, eancode, name, description, netinprice, intaxrate, netoutprice, outtaxrate, war_years, war_months, war_days, nostockcount) VALUES (@p0, '', @p1, '', 10, 21, 25, 21, 0, 0, 0, 0)", code, "Product " & code)
        Scalar("INSERT INTO Suppliers (enabled, code, name, dutable, suppliersince) VALUES (1, @p0, @p1, 0, @p2)", code, "Supplier " & code, Today)
        Scalar("INSERT INTO In_Invoice (inv_nr, supplier, inv_date, payed, paydate, paytype, exp_date) VALUES (1, (SELECT MAX(id) FROM Suppliers WHERE code = @p0), @p1, 0, @p1, 1, @p1)", code, Today.AddDays(-5))
        Scalar("INSERT INTO In_Products (prod_id, inv_id, serial, in_tax, remark, manual, quantity, net_in_price) VALUES ((SELECT MAX(id) FROM Products WHERE code = @p0), (SELECT MAX(id) FROM In_Invoice WHERE supplier = (SELECT MAX(id) FROM Suppliers WHERE code = @p0)), '', 21, '', 0, 5, 10)", code)
        Call Invoke(MainWindow(), "loadCurrentCustomers")
        Return CLng(Scalar("SELECT MAX(id) FROM Customers WHERE code = @p0", code))
    End Function

    Private Shared Sub InvoiceWithoutPrepaymentJob()
        WithOwnDatabase(AddressOf InvoiceWithoutPrepayment)
    End Sub

    Private Shared Sub InvoiceWithoutPrepayment()
        ' File > Create > Invoice: two items of the stock, "Prepaid" not ticked
        Dim customer As Long = NewCustomerWithStock("M16P")
        Dim invoice As Form = FromMenu("InvoiceToolStripMenuItem1", "f86_Out_Invoice")
        CType(Ctl(invoice, "Customer_combo"), ComboBox).SelectedValue = customer
        PickItem("Product M16P", 2)
        Click(invoice, "AddExistingItem_btn")
        Click(invoice, "Save_btn")
        Dim invoiceId As Long = CLng(Scalar("SELECT MAX(id) FROM Out_Invoice WHERE customer = @p0", customer))

        ' Invoices > Current outgoing invoices lists it
        Dim list As Form = FromMenu("CurrentOutgoingInvoices_tsmi", "f86_Current_OutgoingInvoices")
        Assert.Contains(CType(Ctl(list, "DataGridView1"), DataGridView).Rows.Cast(Of DataGridViewRow), Function(row) CLng(row.Cells("inv_id").Value) = invoiceId)

        ' Reports > Invoices > Outgoing reports it
        Dim report As Form = FromMenu("OutgoingToolStripMenuItem", "ReportForm")
        Invoke(report, "LinkLabel6_LinkClicked", Ctl(report, "LinkLabel6"), New LinkLabelLinkClickedEventArgs(Nothing))
        Dim rows As BindingSource = CType(Ctl(report, "Reporting_Compl_InvoiceAndProductsBindingSource"), BindingSource)
        Assert.Contains(rows.Cast(Of DataRowView), Function(row) row("OutInvId").Equals(invoiceId))
    End Sub

    ''' <summary>Picks the stock item of the product in the item picker with a quantity and confirms.</summary>
    Private Shared Sub PickItem(ByVal productName As String, ByVal quantity As Decimal)
        s_Dialogs("f_NewSelectOutProduct") = Sub(picker)
                                                   SetText(picker, "Search_tb", productName)
                                                   Application.DoEvents()
                                                   CType(Ctl(picker, "Quantity_nud"), NumericUpDown).Value = quantity
                                                   Click(picker, "OK_Button")
                                               End Sub
    End Sub

    Private Shared Sub InvoiceLineSerialClearedJob()
        WithOwnDatabase(AddressOf InvoiceLineSerialCleared)
    End Sub

    Private Shared Sub InvoiceLineSerialCleared()
        ' File > Create > Invoice: one of three items that came in on one line with a serial
        Dim customer As Long = NewCustomerWithStock("M22S")
        Dim withSerial As Long = CLng(Scalar("SELECT MAX(id) FROM In_Products WHERE prod_id = (SELECT MAX(id) FROM Products WHERE code = 'M22S')"))
        Scalar("UPDATE In_Products SET serial = 'M22S-1', quantity = 3 WHERE id = @p0", withSerial)
        Dim invoice As Form = FromMenu("InvoiceToolStripMenuItem1", "f86_Out_Invoice")
        CType(Ctl(invoice, "Customer_combo"), ComboBox).SelectedValue = customer
        PickItem("Product M22S", 1)
        Click(invoice, "AddExistingItem_btn")
        ' two more items of the same incoming invoice, without a serial
        Scalar("INSERT INTO In_Products (prod_id, inv_id, serial, in_tax, remark, manual, quantity, net_in_price) VALUES (@p0, @p1, '', 21, '', 0, 2, 10)", CLng(Scalar("SELECT prod_id FROM In_Products WHERE id = @p0", withSerial)), CLng(Scalar("SELECT inv_id FROM In_Products WHERE id = @p0", withSerial)))
        Dim withoutSerial As Long = CLng(Scalar("SELECT MAX(id) FROM In_Products"))

        ' the line's serial cleared: the item joins the line without a serial, the other two keep theirs
        SelectRow(CType(Ctl(invoice, "DataGridView1"), DataGridView), "serial", "M22S-1")
        SetText(invoice, "in_serial_tb", "")
        Click(invoice, "ChangeDetails_button")
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM Out_Products WHERE in_prod_id = @p0", withoutSerial)))
        Assert.Equal(3.0, CDbl(Scalar("SELECT quantity FROM In_Products WHERE id = @p0", withoutSerial)))
        Assert.Equal(2.0, CDbl(Scalar("SELECT quantity FROM In_Products WHERE id = @p0", withSerial)))
    End Sub

    Private Shared Sub OrderSellDialogCancelledJob()
        WithOwnDatabase(AddressOf OrderSellDialogCancelled)
    End Sub

    Private Shared Sub OrderSellDialogCancelled()
        ' File > Create > Order: two products picked, the first sold, the second's sell dialog cancelled
        Dim customer As Long = NewCustomerWithStock("M22O")
        Scalar("INSERT INTO Products (code, eancode, name, description, netinprice, intaxrate, netoutprice, outtaxrate, war_years, war_months, war_days, nostockcount) VALUES ('M22Q', '', 'Product M22Q', '', 10, 21, 25, 21, 0, 0, 0, 0)")
        Dim product As Long = CLng(Scalar("SELECT MAX(id) FROM Products WHERE code = 'M22O'"))
        Dim order As Form = FromMenu("OrderToolStripMenuItem", "f86_Order")
        CType(Ctl(order, "Customer_combo"), ComboBox).SelectedValue = customer
        s_Dialogs("f_SelectProduct") = Sub(picker)
                                             For Each name As String In {"Product M22O", "Product M22Q"}
                                                 SetText(picker, "Search_tb", name)
                                                 Application.DoEvents()
                                                 Click(picker, "Add_btn")
                                             Next
                                             Click(picker, "OK_Button")
                                         End Sub
        s_Dialogs("p_ProdSellItem") = Sub(sell)
                                            s_Dialogs("p_ProdSellItem") = Sub(second) Click(second, "Cancel_Button")
                                            Click(sell, "OK_Button")
                                        End Sub
        Click(order, "AddExistingProduct_btn")
        Click(order, "Save_btn")

        Dim orderId As Long = CLng(Scalar("SELECT MAX(id) FROM [Order] WHERE customer = @p0", customer))
        Assert.Equal(orderId, CLng(Scalar("SELECT order_id FROM Order_Products WHERE prod_id = @p0", product)))
    End Sub

    Private Shared Sub DocumentListsJob()
        WithOwnDatabase(AddressOf DocumentLists)
    End Sub

    Private Shared Sub DocumentLists()
        Dim lists As String()() = {({"CurrentOfferts_tsmi", "f_CurrentOfferts"}), ({"CurrentOrders_tsmi", "f_CurrentOrders"}),
                                   ({"CurrentOutgoingInvoices_tsmi", "f86_Current_OutgoingInvoices"}), ({"CurrentIncomingInvoices_tsmi", "f_CurrentIncomingInvoices"}),
                                   ({"CurrentCreditNotes_tsmi", "f_CurrentCreditnotes"}), ({"CurrentToolStripMenuItem1", "f_CurrentSubscriptions"})}
        For Each item As String() In lists
            FromMenu(item(0), item(1)).Close()
        Next
        ' the outgoing invoices' list of a big main window
        WithMainWindow(True, Sub() FromMenu("CurrentOutgoingInvoices_tsmi", "f_CurrentOutgoingInvoices").Close())
        Assert.DoesNotContain(s_Messages, Function(m) m.Contains("currency"))
    End Sub

    Private Shared Sub CsvExportJob()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "sf_csv_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            Scalar("INSERT INTO Customers (enabled, code, name, dutable, customersince) VALUES (1, 'M16CSV', 'Csv Customer', 0, @p0)", Today)
            Scalar("INSERT INTO Products (code, eancode, name, description, netinprice, intaxrate, netoutprice, outtaxrate, war_years, war_months, war_days, nostockcount) VALUES ('M16CSV', '', 'Csv Product', '', 10, 21, 25, 21, 0, 0, 0, 0)")
            For Each item As String() In {({"current_CustomersToolStripMenuItem1", "f_CurrentCustomers", "Csv Customer"}), ({"current_ProductsToolStripMenuItem", "f_AllProducts", "Csv Product"})}
                ' Customers > Current / Products > Current: Export > csv
                Dim list As Form = FromMenu(item(0), item(1))
                If item(1) = "f_AllProducts" Then Click(list, "btn_updown_export")
                Dim grid As DataGridView = CType(Ctl(list, "DataGridView1"), DataGridView)
                Dim shown As List(Of String) = grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.HeaderText).ToList()
                Dim file As String = Path.Combine(folder, item(1) & ".csv")
                s_Files.Enqueue(file)
                Try
                    Click(list, "export_csv_btn")
                Catch ex As System.ComponentModel.Win32Exception
                    ' the written file is then opened with the desktop's program for .csv files:
                    ' Mono finds none on this machine
                End Try
                Dim lines As String() = IO.File.ReadAllLines(file)
                Assert.Equal(String.Join(";", shown), lines(0))
                Assert.Contains(lines, Function(line) line.Split(";"c).Length = shown.Count AndAlso line.Contains(item(2)))
            Next
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    Private Shared Sub DataViewJob()
        NewInvoice("M16DV")
        ' Admin > DataView in/out products: both grids show their tables' rows
        Dim dataView As Form = FromMenu("DataViewInOutProductsToolStripMenuItem", "f_DataView")
        Dim data As Object = Ctl(dataView, "SimplyfactDBDataSet")
        Assert.Equal(CType(Ctl(data, "In_Products"), DataTable).Rows.Count, CType(Ctl(dataView, "DataGridView1"), DataGridView).Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal(CType(Ctl(data, "Out_Products"), DataTable).Rows.Count, CType(Ctl(dataView, "DataGridView2"), DataGridView).Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))

        ' A remark typed into an in-product's row and saved without leaving the row is stored
        Dim stock As Long = CLng(Scalar("SELECT MAX(id) FROM In_Products"))
        Dim inGrid As DataGridView = CType(Ctl(dataView, "DataGridView1"), DataGridView)
        Dim remark As DataGridViewColumn = inGrid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = "remark")
        Dim stockRow As DataGridViewRow = inGrid.Rows.Cast(Of DataGridViewRow).First(Function(r) Not r.IsNewRow AndAlso CLng(CType(r.DataBoundItem, DataRowView)("id")) = stock)
        inGrid.Focus()
        inGrid.CurrentCell = stockRow.Cells(remark.Index)
        inGrid.BeginEdit(True)
        inGrid.EditingControl.Text = "typed in the grid"
        ' the click takes the focus to the button, as a user's does
        CType(Ctl(dataView, "Save_In_Btn"), Button).Focus()
        Application.DoEvents()
        CType(Ctl(dataView, "Save_In_Btn"), Button).PerformClick()
        Application.DoEvents()
        Assert.Equal("typed in the grid", CStr(Scalar("SELECT remark FROM In_Products WHERE id = @p0", stock)))
    End Sub

    Private Shared Sub MalformedEanJob()
        ' Admin > Extended product: IceCat lookup by EAN
        Dim extended As Form = FromMenu("ExtendedProductToolStripMenuItem", "f_ExtendedProduct")
        SetText(extended, "in_Ean", "123")
        Click(extended, "btn_icecat_ean")
        Assert.Contains(s_Messages, Function(m) m.Contains("Invalid EAN format"))
    End Sub

    ''' <summary>A day picked in the picker's drop-down calendar, as a click on it sets it.</summary>
    Private Shared Sub PickDay(ByVal picker As DateTimePicker, ByVal day As Date)
        Dim calendar As MonthCalendar = CType(GetType(DateTimePicker).GetField("month_calendar", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(picker), MonthCalendar)
        GetType(DateTimePicker).GetMethod("DropDownButtonClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(picker, Nothing)
        calendar.SetDate(day)
        GetType(DateTimePicker).GetMethod("HideMonthCalendar", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(picker, Nothing)
    End Sub

    Private Shared Sub ExpirationDateJob()
        ' File > Create > Invoice, in the small and the big form: the expiration date moved a day
        ' past and a day before the invoice date
        For Each big As Boolean In {False, True}
            WithMainWindow(big, Sub()
                                    Dim invoice As Form = FromMenu("InvoiceToolStripMenuItem1", If(big, "f_Out_Invoice", "f86_Out_Invoice"))
                                    Dim invoiceDate As Date = CType(Ctl(invoice, "InvoiceDate_dtp"), DateTimePicker).Value.Date
                                    Dim expiration As DateTimePicker = CType(Ctl(invoice, "InvoiceExpirationDate_dtp"), DateTimePicker)
                                    PickDay(expiration, invoiceDate.AddDays(1))
                                    Assert.Equal(invoiceDate.AddDays(1), expiration.Value.Date)
                                    PickDay(expiration, invoiceDate.AddDays(-1))
                                    Assert.Equal(invoiceDate, expiration.Value.Date)
                                    invoice.Close()
                                End Sub)
        Next
    End Sub

    Private Shared Sub OutgoingListCancelJob()
        ' Invoices > Current outgoing invoices of a new installation (no invoice yet), in the small
        ' and the big form: Cancel
        WithOwnDatabase(Sub()
                            For Each big As Boolean In {False, True}
                                WithMainWindow(big, Sub()
                                                        Dim list As Form = FromMenu("CurrentOutgoingInvoices_tsmi", If(big, "f_CurrentOutgoingInvoices", "f86_Current_OutgoingInvoices"))
                                                        Click(list, "Cancel_btn")
                                                        Assert.True(list.IsDisposed, "the list stayed open")
                                                    End Sub)
                            Next
                        End Sub)
    End Sub

End Class
