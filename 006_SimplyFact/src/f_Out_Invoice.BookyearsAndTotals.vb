' Supports the outgoing-invoice form: it loads enabled customers, bookyears and the default
' currency, proposes invoice numbers per bookyear, checks that the invoice date fits between
' neighbouring invoices, converts line prices between currencies, computes totals and adds
' products to the current invoice. fetchBookyear reloads bookyears on every call and picks the one
' containing the invoice date; setMinimumInvoiceValue and checkChangedInvDate both start from it
' and store it in m_selectedBookyear. The currency state is shared across methods:
' m_previousCurrencyId and m_currencyFactor drive changeTableToCurrency, and m_changingFactor
' drives the duplicate-row test in addNewProduct. After the grid is reloaded from the database,
' errorUpdate and addNewProduct call changeTableToCurrency, then computeTotals, then
' setChangingFactor, because the totals read the converted price cells.
Imports SimplyFact.mMessages
Imports SimplyFact.cExcel
Imports System.io
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Microsoft.Reporting.WinForms


Partial Public Class f_Out_Invoice
    Inherits System.Windows.Forms.Form

    'Populate the customerlist with current customers
    Private Sub loadCurrentCustomers()
        Dim rowcount As Integer
        Dim currentTable As DataTable

        ' Both collections are recreated on each call, so reloading rebuilds the customer list
        ' instead of appending duplicates.
        m_CurrentCustomers = New List(Of cTinyCustomer)
        m_customerCodeList = New AutoCompleteStringCollection

        CustomersTableAdapter.Fill(SimplyfactDBDataSet.Customers)
        ' The loop reads the table returned by GetData, not the dataset filled on the line above.
        currentTable = CustomersTableAdapter.GetData

        rowcount = 0

        For rowcount = 0 To currentTable.Rows.Count - 1
            ' Only enabled customers are listed; each one's id and code are kept together in a
            ' cTinyCustomer, and the code also feeds the autocomplete list.
            If currentTable.Rows(rowcount).Item("enabled") = True Then
                ' A failing row logs the error, shows a message and stops the loop; customers
                ' added before it stay in both lists.
                Try
                    m_CurrentCustomers.Add(New cTinyCustomer(currentTable.Rows(rowcount).Item("id"), currentTable.Rows(rowcount).Item("code")))
                    m_customerCodeList.Add((currentTable.Rows(rowcount).Item("code")))
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current customers>"))

                    MessageBox.Show(mMessages.translateEntry("<Error while loading current customers>"))
                    Exit For
                End Try
            End If
        Next
        ' This runs even after an early exit, so autocomplete offers whatever codes were gathered
        ' up to the failure.
        Me.CustomerCode_tb.AutoCompleteCustomSource = m_customerCodeList
    End Sub

    'default currency has to be inserted here, incomplete in other parts
    Private Sub loadDefaultCurrency()
        'sets the default currency, this could be different from the local currency on the machine
        If Currency_combo.Items.Count > 0 Then
            ' A stored setting of zero means no default currency, and nothing is selected; an
            ' empty combo is also skipped.
            If My.Settings.defaultCurrency <> 0 Then
                Currency_combo.SelectedValue = My.Settings.defaultCurrency
                ' setSelectedCurrency updates the symbol labels and converts the grid prices to
                ' the newly selected currency.
                Call setSelectedCurrency()
            End If
        End If
    End Sub

    'Populate the bookyear list with current bookyears
    Private Sub loadCurrentBookyears()
        Dim currentTable As DataTable
        Dim thisRow As DataRow
        ' The list is rebuilt on each call, so fetchBookyear always searches the current database
        ' contents.
        m_myCurrentBookyears = New List(Of cBookyear)
        If BookyearsTableAdapter Is Nothing Then
            BookyearsTableAdapter.Fill(SimplyfactDBDataSet.Bookyears)
        Else
            ' Pending bookyear changes in the dataset are written back before the table is read
            ' again.
            BookyearsTableAdapter.Update(SimplyfactDBDataSet.Bookyears)
        End If
        currentTable = New DataTable
        currentTable = BookyearsTableAdapter.GetData
        If currentTable.Rows.Count > 0 Then

            For Each thisRow In currentTable.Rows

                ' Each column is cast directly; a null id, name, start date or end date throws
                ' here, and fetchBookyear catches the error.
                Dim newid As Long = thisRow.Item("id")
                Dim newname As String = thisRow.Item("name")
                Dim newSD As Date = thisRow.Item("startdate")
                Dim newED As Date = thisRow.Item("enddate")
                m_myCurrentBookyears.Add(New cBookyear(newid, newname, newSD, newED))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns the first bookyear, in table order, whose containsDate accepts the date; it returns
    ''' Nothing when none matches or when loading fails, and callers treat Nothing as meaning the
    ''' date lies outside every bookyear.
    ''' </summary>
    Private Function fetchBookyear(ByVal whichDate As Date) As cBookyear
        Try
            Call loadCurrentBookyears()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current bookyears>"))

            MessageBox.Show(mMessages.translateEntry("<Error while loading current bookyears>"))
            Return Nothing
        End Try
        For Each thisBookyear As cBookyear In m_myCurrentBookyears
            If thisBookyear.containsDate(whichDate) Then
                Return thisBookyear
            End If
        Next
        Return Nothing
    End Function

    Private Function fetchMinValue(ByVal whichBookyear As cBookyear) As Long
        Try
            ' Passes the bookyear's start and end dates to the query and converts its result with
            ' CLng; setMinimumInvoiceValue feeds this into calculateNewInvNr.
            Return CLng(Out_InvoiceTableAdapter.SelectLatestFactIdByMinAndMaxDateQuery(whichBookyear.startDate, whichBookyear.endDate))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching min value>"))
            MessageBox.Show(ex.ToString)
            ' Zero is returned after logging and showing the full exception text.
            Return 0
        End Try
    End Function

    Private Function fetchPreviousDate(ByVal whichBookyear As cBookyear, ByVal whichCurrentId As Long) As Date
        Dim returnDate As Date
        Try
            ' A null query result converts to the minimum Date value, which the clamp below raises
            ' to the fallback floor.
            returnDate = CDate(Out_InvoiceTableAdapter.SelectPreviousByInvnrAndDateQuery(whichBookyear.startDate, whichBookyear.endDate, whichCurrentId))
        Catch ex As Exception
            returnDate = New Date(1900, 1, 1)
        End Try
        ' Any date at or before the floor becomes the floor, so a missing previous invoice puts no
        ' lower limit on the invoice date.
        If returnDate <= New Date(1900, 1, 1) Then
            returnDate = New Date(1900, 1, 1)
        End If

        ' The time part is dropped because callers compare against the date part of the picker.
        Return returnDate.Date
    End Function

    Private Function fetchNextDate(ByVal whichBookyear As cBookyear, ByVal whichCurrentId As Long) As Date
        Dim returnDate As Date
        Try
            ' A null result converts to the minimum Date value and is caught by the test below.
            returnDate = CDate(Out_InvoiceTableAdapter.SelectNextByInvnrAndDateQuery(whichBookyear.startDate, whichBookyear.endDate, whichCurrentId))
        Catch ex As Exception
            returnDate = New Date(2999, 12, 31)
        End Try
        ' A missing or pre-floor next date becomes the far-future fallback, so there is no upper
        ' limit when no later invoice exists.
        If returnDate <= New Date(1900, 1, 1) Then
            returnDate = New Date(2999, 12, 31)
        End If
        Return returnDate.Date
    End Function

    Private Function setMinimumInvoiceValue() As Boolean
        ' Recomputes the bookyear from the picked date each time, so a date change can move the
        ' invoice into another bookyear's numbering.
        m_selectedBookyear = fetchBookyear(InvoiceDate_dtp.Value.Date)
        Dim previousId As Long = 0
        Dim newId As Long = 0

        If Not m_selectedBookyear Is Nothing Then
            previousId = fetchMinValue(m_selectedBookyear)
            newId = calculateNewInvNr(previousId)
        Else
            ' For dates outside every bookyear, the number comes from the invoices outside the
            ' span covered by the bookyears.
            previousId = fetchLastKnownFactIdWithoutBookyear()
            newId = calculateNewInvNr(previousId)
        End If
        ' A zero from calculateNewInvNr is treated as a failure; the picker is left unchanged and
        ' False is returned.
        If newId = 0 Then
            MessageBox.Show(mMessages.translateEntry("<Error while generating next invoice number>"))
            Return False
        End If

        ' Minimum is set before Value so the new number is never below the current Minimum, which
        ' would make NumericUpDown throw; it also stops the user from picking a lower number.
        Out_InvoiceNr_nud.Minimum = newId
        Out_InvoiceNr_nud.Value = newId
        Return True
    End Function

    Private Function checkChangedInvDate() As Boolean
        Dim nextDate As Date
        Dim previousDate As Date


        ' With an editable number, the date must lie between the dates of the invoices numbered
        ' just before and just after it within the same bookyear; both bounds are inclusive.
        ' Example: previous dated the 10th, next the 20th of one month: the 10th and the 15th
        ' pass, the 21st fails.
        m_selectedBookyear = fetchBookyear(InvoiceDate_dtp.Value.Date)

        If Not m_selectedBookyear Is Nothing Then
            previousDate = fetchPreviousDate(m_selectedBookyear, Out_InvoiceNr_nud.Value)
            nextDate = fetchNextDate(m_selectedBookyear, Out_InvoiceNr_nud.Value)

            If InvoiceDate_dtp.Value.Date > nextDate OrElse _
               InvoiceDate_dtp.Value.Date < previousDate Then
                ' changingInvoice being Nothing means a new invoice is being created, so the Save
                ' button is gated; otherwise the Change button is.
                If changingInvoice Is Nothing Then
                    Save_btn.Enabled = False
                Else
                    Change_Button.Enabled = False
                End If

                Out_InvoiceNr_nud.BackColor = Color.OrangeRed
            Else
                If changingInvoice Is Nothing Then
                    Save_btn.Enabled = True
                Else
                    Change_Button.Enabled = True
                End If

                Out_InvoiceNr_nud.BackColor = Color.LightGreen
            End If
        Else
            previousDate = CDate("01/01/1900")
            nextDate = CDate("01/01/3000")
        End If
        Return True
    End Function

    Private Sub setSelectedCurrency()
        ' The label shows the translated placeholder unless a currency is selected and its symbol
        ' query succeeds.
        Dim currentsymbol As String = mMessages.translateEntry("<No default>")
        If Currency_combo.SelectedIndex >= 0 Then
            Try
                currentsymbol = CurrenciesTableAdapter.SelectSymbolByIdQuery(CLng(Currency_combo.SelectedValue))
                ' Grid conversion runs only after the symbol lookup succeeds; a failure in either
                ' step is logged without a message box.
                Call changeTableToCurrency()
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<No default currency found>"))
                currentsymbol = mMessages.translateEntry("<No default>")
            End Try
        End If
        Me.CurrentCurrency_label.Text = currentsymbol
        Me.AmountCurrency_label.Text = currentsymbol
    End Sub

    Private Sub changeTableToCurrency()
        Dim currentCurrencyFactor As Double
        Dim amount As Double
        Dim newCurrencyId As Long = 0

        If Not Currency_combo.SelectedValue Is Nothing Then
            newCurrencyId = CLng(Currency_combo.SelectedValue)
        End If
        If newCurrencyId <> 0 Then

            ' Factors are divisors from the database unit: each grid price is database price
            ' divided by the factor of the selected currency.
            currentCurrencyFactor = 1.0R
            Try
                ' Reads the factor of the previously shown currency, needed to convert the
                ' discount amount, which is not re-read from the database.
                currentCurrencyFactor = CurrenciesTableAdapter.SelectValueByIdQuery(m_previousCurrencyId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                Exit Sub
            End Try
            ' A zero factor is replaced by 1 so the divisions below cannot divide by zero.
            If currentCurrencyFactor = 0.0R Then
                currentCurrencyFactor = 1.0R
            End If
            m_currencyFactor = 1.0R
            Try
                m_currencyFactor = CurrenciesTableAdapter.SelectValueByIdQuery(newCurrencyId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                ' Leaving here keeps m_previousCurrencyId unchanged, so the next successful call
                ' still converts from the old currency.
                Exit Sub
            End Try
            If m_currencyFactor = 0.0R Then
                m_currencyFactor = 1.0R
            End If

            Dim thisRow As DataGridViewRow
            For Each thisRow In DataGridView1.Rows
                amount = 0.0R
                Try
                    ' Each price is recomputed from the database value, not from the current cell,
                    ' so repeated currency switches do not build up rounding errors. A failed
                    ' lookup gives the row a price of 0.
                    amount = Out_CompleteProductsViewTableAdapter.SelectPriceOutByIdQuery(thisRow.Cells.Item("id").Value)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Row current db value = 0>"))
                    amount = 0.0R
                End Try
                ' Example: a database price of 8 with a factor of 2 shows 4.
                thisRow.Cells.Item("out_price").Value = Math.Round(amount / m_currencyFactor, 4)
            Next
            m_previousCurrencyId = newCurrencyId
            ' The discount is converted from the old currency to the new one: 10 with an old
            ' factor of 1 and a new factor of 2 becomes 5.
            DiscountAmount_nud.Value = Math.Round(DiscountAmount_nud.Value * currentCurrencyFactor / m_currencyFactor, 4)
        End If

    End Sub

    ' compute/show invoice totals
    Private Sub computeTotals()
        Dim myPercent As Double
        ' The invoice-wide percentage applies only when a discount option other than "no discount"
        ' is chosen.
        If NoDiscount_rb.Checked Then
            myPercent = 0.0
        Else
            myPercent = DiscountPercent_nud.Value
        End If
        Dim totalExcl As Double = 0.0R
        Dim totalDiscount As Double = 0.0R
        Dim subTotal As Double = 0.0R

        Dim totalVat As Double = 0.0R
        Dim totalIncl As Double = 0.0R

        'Single discountrate logic
        Dim taxeList As List(Of cTaxRateItem)
        taxeList = New List(Of cTaxRateItem)
        ' With an empty grid, the total boxes and the tax list keep their previous contents.
        If DataGridView1.Rows.Count > 0 Then
            For Each thisRow As DataGridViewRow In DataGridView1.Rows
                Try

                    Dim amount As Double = 1.0R
                    amount = thisRow.Cells.Item("quantity").Value
                    totalExcl = totalExcl + (amount * thisRow.Cells("out_price").Value)
                    Dim singleDiscount As Double = 0.0R
                    Dim percentDiscount As Double = 0.0R

                    singleDiscount = thisRow.Cells("OutProd_discount_amount").Value
                    ' The line discount is the fixed amount plus the line percentage of what
                    ' remains after it. Example: quantity 2 at price 50 gives 100; fixed 10 plus
                    ' 10% of 90 gives 19.
                    singleDiscount = singleDiscount + ((amount * thisRow.Cells("out_price").Value - singleDiscount) * thisRow.Cells("OutProd_discount_percent").Value / 100)
                    ' The invoice percentage applies to what is left after the line discount: 5%
                    ' of 81 is 4.05.
                    percentDiscount = ((amount * thisRow.Cells("out_price").Value - singleDiscount) * (myPercent / 100))
                    totalDiscount += singleDiscount + percentDiscount
                    ' Subtotal and total are recomputed from the running sums on each row, so
                    ' after the loop they hold the final values.
                    subTotal = totalExcl - totalDiscount

                    ' Tax is charged on the amount after both discounts: 76.95 at 21% gives
                    ' 16.1595.
                    Dim OutTaxValue As Double = (amount * thisRow.Cells("out_price").Value - singleDiscount - percentDiscount) * (thisRow.Cells("out_tax").Value / 100)
                    totalVat += OutTaxValue
                    totalIncl = subTotal + totalVat


                    Dim currentTaxRate As Double = thisRow.Cells("out_tax").Value
                    Dim currentTaxRateItem As cTaxRateItem = Nothing
                    ' Tax amounts are grouped by exact rate value; the first row with a new rate
                    ' creates an entry, and later rows with that rate add to it.
                    currentTaxRateItem = taxeList.Find( _
                        Function(thisItem) thisItem.taxratename = currentTaxRate)

                    If currentTaxRateItem Is Nothing Then
                        taxeList.Add(New cTaxRateItem(currentTaxRate, OutTaxValue))
                    Else
                        currentTaxRateItem.increaseValue(OutTaxValue)
                    End If

                Catch ex As Exception
                    ' A row that throws is logged and skipped; amounts already added from that row
                    ' stay in the sums.
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while computing totals>"))
                End Try
            Next
            ' Only the final totals are rounded, to 2 decimals; per-row values keep full
            ' precision.
            totalExcl = Math.Round(totalExcl, 2)
            totalDiscount = Math.Round(totalDiscount, 2)
            subTotal = Math.Round(subTotal, 2)
            totalVat = Math.Round(totalVat, 2)
            totalIncl = Math.Round(totalIncl, 2)


            totalExclVat_tb.Text = totalExcl
            TotalDiscount_tb.Text = totalDiscount
            SubTotal_tb.Text = subTotal
            totalInclVat_tb.Text = totalIncl
            totalVat_tb.Text = totalVat
            cb_taxrates.DataSource = taxeList

        End If
    End Sub

    ' set/get currency change factor
    Private Sub setChangingFactor()
        Try
            ' Stores the selected currency's factor for addNewProduct, which multiplies grid
            ' prices by it to compare them with a new product's price.
            m_changingFactor = CurrenciesTableAdapter.SelectValueByIdQuery(CLng(Currency_combo.SelectedValue))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))

            MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            ' On failure, the previous factor is kept.
            Exit Sub
        End Try
        ' Zero becomes 1, so a multiplication by this factor never wipes out the price.
        If m_changingFactor = 0.0R Then
            m_changingFactor = 1.0R
        End If
    End Sub


    ''' <summary>
    ''' Used when the invoice date lies outside every bookyear; the query receives the first
    ''' bookyear start and the last bookyear end.
    ''' </summary>
    Private Function fetchLastKnownFactIdWithoutBookyear() As Long
        Dim firstStartDate As Date
        Dim lastEndDate As Date
        Dim result As Long
        Try
            firstStartDate = CDate(BookyearsTableAdapter.SelectFirstStartdateQuery)
            lastEndDate = CDate(BookyearsTableAdapter.SelectLastEnddateQuery)
        Catch ex As Exception
            Main.err.appendError(Nothing, mMessages.translateEntry("<No bookyear present>"))

            ' Without bookyears, the fallback start lies after the fallback end.
            firstStartDate = CDate("01/01/3000")
            lastEndDate = CDate("01/01/2000")
        End Try


        result = 0
        Try
            result = CLng(Out_InvoiceTableAdapter.SelectLatestInvNrWithoutBookyearQuery(firstStartDate, lastEndDate))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching last invoice id or no current invoices found>"))

            MessageBox.Show(mMessages.translateEntry("<Error while fetching last invoice id or no current invoices found>"))
        End Try
        ' Zero is returned when the query fails; setMinimumInvoiceValue still passes it to
        ' calculateNewInvNr.
        Return result
    End Function

    Private Sub fillCustomerDefaults(ByVal whichCustomerId As Long)
        ' Non-positive ids, and an unchecked preferences box, leave every field as it is.
        If whichCustomerId <= 0 Then Exit Sub
        If LoadCustPreferences_cb.Checked = True Then
            Dim whichCustomer As cCustomer
            whichCustomer = New cCustomer(whichCustomerId)
            Try
                whichCustomer.loadPropertiesById()
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while loading customer properties>"))
                MessageBox.Show(mMessages.translateEntry("<Error while loading customer properties>"))
                Exit Sub
            End Try

            ' The customer is kept even if applying the preferences below fails part-way.
            m_changedCustomer = whichCustomer

            Try
                PaymentType_combo.SelectedValue = m_changedCustomer.paymentMethod.Id
                ' The due date is the invoice date at this moment plus the payment term in days
                ' (30 days after the invoice date for a term of 30), so the invoice date must be
                ' set first.
                InvoiceExpirationDate_dtp.Value = InvoiceDate_dtp.Value.AddDays(m_changedCustomer.paymentTerm)

                ' A positive payment discount selects the percentage option; otherwise the
                ' discount is reset to none and 0.
                If m_changedCustomer.paymentDiscount > 0 Then
                    DiscountPercent_rb.Checked = True
                    DiscountPercent_nud.Value = m_changedCustomer.paymentDiscount
                Else
                    NoDiscount_rb.Checked = True
                    DiscountPercent_nud.Value = 0
                End If

                If My.Settings.customerAutoDutyCheck Then
                    ' When the auto-check setting is on, customers whose country code differs from
                    ' the configured one, compared case-insensitively, are marked tax free.
                    If m_changedCustomer.adressCountry.code.ToUpper <> My.Settings.myCountry.ToUpper Then
                        IsTaxFree_cb.Checked = True
                    Else
                        IsTaxFree_cb.Checked = False
                    End If
                End If
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while loading customer preferences>"))
                MessageBox.Show(mMessages.translateEntry("<Error while loading customer preferences>"))
            End Try
        Else
            Exit Sub
        End If
    End Sub

    Private Sub setMinimumExpDate()
        ' Keeps the expiration date from preceding the invoice date: an earlier one is raised to the
        ' invoice date. Not through the picker's MinDate: under Mono the picker's drop-down calendar
        ' and arrow keys still set an earlier day, and the picker then throws.
        If InvoiceExpirationDate_dtp.Value.Date < InvoiceDate_dtp.Value.Date Then
            ' The whole picker value, including its time, is copied, while only the date parts are
            ' compared.
            InvoiceExpirationDate_dtp.Value = InvoiceDate_dtp.Value
        End If
    End Sub

    ' error on window, refreshing all fields
    Private Sub errorUpdate()
        ' Reloads the current invoice's lines from the database, then converts prices before
        ' totals, because computeTotals reads the converted price cells.
        Out_CompleteProductsViewTableAdapter.FillByInv(SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)
        Call changeTableToCurrency()
        Call computeTotals()
        Call setChangingFactor()
    End Sub

    ' check negative margins on selling policies
    Private Function checkNegativeMargin() As Boolean
        Try
            Dim buyPrice As Double
            Dim buyPriceInCurrency As Double

            ' The total buy price comes from the database in database units and is divided by the
            ' current currency factor to compare with the subtotal. Example: 120 with a factor of
            ' 1.2 gives 100; a subtotal of 90 prompts with -10.
            buyPrice = Out_CompleteProductsViewTableAdapter.GetTotalBuyPriceByInvId(m_currentOutInvoiceId)
            buyPriceInCurrency = 1.0R

            If Not IsNothing(m_currencyFactor) AndAlso m_currencyFactor <> 0.0R Then buyPriceInCurrency = m_currencyFactor
            buyPrice = Math.Round(buyPrice / buyPriceInCurrency, 4)

            ' The subtotal text is converted to a number by Visual Basic's implicit conversion.
            If buyPrice > SubTotal_tb.Text Then
                'Cancel = 2, Yes = 6, No = 7
                Dim msg As String = "Attention, negative margin detected on invoice ( " & (SubTotal_tb.Text - buyPrice).ToString & " ): total selling price ( " & SubTotal_tb.Text & " ) is lower than buy price ( " & buyPrice.ToString & " ), are you sure you want to continue?"
                ' False, which blocks the caller, is returned only on a negative margin with an
                ' answer other than Yes.
                If MsgBox(msg, MsgBoxStyle.YesNoCancel, "Negative margin detected") <> MsgBoxResult.Yes Then
                    Return False
                End If
            End If

        Catch ex As Exception
            ' Any failure, such as a subtotal text that cannot be converted, returns True and lets
            ' the operation proceed.
            Return True
        End Try
        Return True
    End Function

    Private Function addNewProduct(ByVal NewOutProd As cProduct_Out, Optional ByVal refreshScreen As Boolean = False)
        Dim existingRowFound = False
        For Each ProdRow As DataGridViewrow In DataGridView1.Rows
            Dim rowInProdId As Long = mc_lng(ProdRow.Cells("in_prod_id").Value)
            ' The grid price is multiplied by m_changingFactor before comparing, so
            ' setChangingFactor must already have run for the current currency.
            Dim rowNetOutPrice As Double = Math.Round(mc_dbl(ProdRow.Cells("netoutprice").Value * m_changingFactor), 4)
            Dim rowOutTax As Double = mc_dbl(ProdRow.Cells("out_tax").Value)
            Dim rowRemark As String = mc_str(ProdRow.Cells("OutProd_remark").Value)
            Dim rowSingleDiscount As Double = mc_dbl(ProdRow.Cells("OutProd_discount_amount").Value)
            Dim rowPercentDiscount As Double = Math.Round(mc_dbl(ProdRow.Cells("OutProd_discount_percent").Value), 2)

            ' A product merges into an existing line only when the in-product, price at 4
            ' decimals, tax, remark and line percentage all match and neither line has a fixed
            ' discount.
            If NewOutProd.inProdId = rowInProdId AndAlso _
               Math.Round(NewOutProd.netprice, 4) = rowNetOutPrice AndAlso _
               NewOutProd.outtax = rowOutTax AndAlso _
               NewOutProd.remark = rowRemark AndAlso _
               NewOutProd.discount_amount = 0 AndAlso _
               rowSingleDiscount = 0 AndAlso _
               mc_dbl(NewOutProd.discount_percent) = rowPercentDiscount Then

                Try
                    ' Merging adds the new quantity to that database row; the grid shows it only
                    ' after a refresh.
                    Out_ProductsTableAdapter.AddQuantityQuery(Math.Round(NewOutProd.quantity, 4), mc_lng(ProdRow.Cells("id").Value))
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while updating selected product quantity>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while updating selected product quantity>"))
                    Return False
                End Try
                existingRowFound = True
                Exit For
            End If
        Next

        ' A merged row needs no insert, so the True case is empty.
        Select Case existingRowFound
            Case True
            Case Else
                Try
                    Out_ProductsTableAdapter.Insert(m_currentOutInvoiceId, _
                                                    NewOutProd.inProdId, _
                                                    Math.Round(NewOutProd.quantity, 4), _
                                                    NewOutProd.netprice, _
                                                    NewOutProd.outtax, _
                                                    NewOutProd.remark, _
                                                    NewOutProd.discount_amount, _
                                                    NewOutProd.discount_percent)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                    Return False
                End Try
        End Select


        ' Writes go straight to the database; callers adding several products can pass False and
        ' refresh once at the end. False is returned only when a database write fails.
        If refreshScreen Then
            Out_CompleteProductsViewTableAdapter.FillByInv(SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)
            Call changeTableToCurrency()
            Call computeTotals()
            Call setChangingFactor()
        End If
        Return True
    End Function
End Class
