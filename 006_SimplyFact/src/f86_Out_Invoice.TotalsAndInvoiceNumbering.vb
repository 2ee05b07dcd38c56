Partial Public Class f86_Out_Invoice
    Inherits Form

    ''' <summary>
    ''' The bounds are inclusive, so a date equal to a neighbour's date passes. The function returns
    ''' True in every path; the result shows only in the button state and the colour of the number
    ''' box. When no bookyear matches the date, buttons and colour stay as they were.
    ''' </summary>
    Private Function checkChangedInvDate() As Boolean

        'based on actual date, check if proposed date is within the boundaries of the following or preceding invoice

        'proposed
        m_selectedBookyear = fetchBookyear(InvoiceDate_dtp.Value.Date)

        Dim previousInvDate As Date
        Dim nextInvDate As Date

        If m_selectedBookyear IsNot Nothing Then

            previousInvDate = fetchPreviousDate(m_selectedBookyear, Out_InvoiceNr_nud.Value)
            nextInvDate = fetchNextDate(m_selectedBookyear, Out_InvoiceNr_nud.Value)

            If InvoiceDate_dtp.Value.Date <= nextInvDate AndAlso InvoiceDate_dtp.Value.Date >= previousInvDate Then
                ' Only the button for the current mode is toggled: save when changingInvoice is
                ' Nothing, change otherwise.
                If changingInvoice Is Nothing Then
                    Save_btn.Enabled = True
                Else
                    Change_Button.Enabled = True
                End If
                Out_InvoiceNr_nud.BackColor = Color.LightGreen
            Else
                If changingInvoice Is Nothing Then
                    Save_btn.Enabled = False
                Else
                    Change_Button.Enabled = False
                End If
                Out_InvoiceNr_nud.BackColor = Color.OrangeRed
            End If

        Else
            previousInvDate = "01/01/1900"
            nextInvDate = "01/01/3000"
        End If

        Return True
    End Function

    ''' <summary>
    ''' If the symbol fetch or the conversion throws, both labels fall back to the no-default text.
    ''' With no selection nothing is converted.
    ''' </summary>
    Private Sub setSelectedCurrency()
        Dim currencySymbol As String = mMessages.translateEntry("<No default>")
        If Currency_combo.SelectedIndex >= 0 Then
            Try
                currencySymbol = CurrenciesTableAdapter.SelectSymbolByIdQuery(Currency_combo.SelectedValue)
                changeTableToCurrency()
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<No default currency found>"))
                currencySymbol = mMessages.translateEntry("<No default>")
            End Try
        End If
        CurrentCurrency_label.Text = currencySymbol
        AmountCurrency_label.Text = currencySymbol

    End Sub

    ''' <summary>
    ''' Rewrites every grid price from its stored value into the selected currency by dividing by
    ''' the currency factor. For example, a stored 100 at factor 2 shows as 50. Nothing changes when
    ''' the selected currency id is missing or 0.
    ''' </summary>
    Private Sub changeTableToCurrency()
        Dim whichOutCurrencyId As Long = 0
        If Not Currency_combo.SelectedValue Is Nothing Then
            whichOutCurrencyId = Currency_combo.SelectedValue
        End If
        If Not whichOutCurrencyId = 0 Then
            Dim previousCurrencyFactor As Double = 1
            Try
                previousCurrencyFactor = CurrenciesTableAdapter.SelectValueByIdQuery(m_previousCurrencyId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                ' Leaving here keeps m_previousCurrencyId on the old currency, so a later
                ' successful call still converts the discount from it.
                Exit Sub
            End Try
            ' A previous factor of 0 is treated as 1, so the discount is then only divided by the
            ' new factor.
            If previousCurrencyFactor = 0 Then
                previousCurrencyFactor = 1
            End If

            m_currencyFactor = 1
            Try
                m_currencyFactor = CurrenciesTableAdapter.SelectValueByIdQuery(whichOutCurrencyId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Exit Sub
            End Try
            ' A factor of 0 is treated as 1 so the divisions below never divide by zero.
            If m_currencyFactor = 0 Then
                m_currencyFactor = 1
            End If
            'now just change values to corresponding value
            For Each row As DataGridViewRow In DataGridView1.Rows
                'price out, discount amount, discount percent
                Dim originalPriceOut As Double = 0
                Try
                    ' The price is re-read from the database on every switch rather than taken
                    ' from the grid, so switching back and forth does not pile up rounding. A
                    ' failed read shows 0 for that row.
                    originalPriceOut = Out_CompleteProductsViewTableAdapter.SelectPriceOutByIdQuery(row.Cells("id").Value)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Row current db value = 0>"))
                    originalPriceOut = 0
                End Try
                row.Cells("out_price").Value = Math.Round(originalPriceOut / m_currencyFactor, 4)
            Next

            'discount
            m_previousCurrencyId = whichOutCurrencyId
            ' The discount moves from the old currency to the new one as amount × old factor ÷ new
            ' factor: 10 at factor 1 becomes 5 at factor 2. m_previousCurrencyId already points at
            ' the new currency, so the next switch starts from here.
            DiscountAmount_nud.Value = Math.Round(DiscountAmount_nud.Value * previousCurrencyFactor / m_currencyFactor, 4)
        End If
    End Sub

    Private Sub computeTotals()

        'compute and set totals
        'afterwards, set corresponding values to tax rates

        Dim totalPriceExclVat As Double = 0
        Dim totalDiscount As Double = 0
        Dim totalPriceWithoutDiscountExclVat As Double = 0
        Dim totalPriceWithoutDiscountInclVat As Double = 0
        Dim totalVatAmount As Double = 0
        Dim totalPriceWithDiscountInclVat As Double = 0
        Dim discountPercent As Double
        Dim taxRateList As New System.Collections.Generic.List(Of cTaxRateItem)
        Dim taxRateKeys As New System.Collections.Generic.List(Of Double)

        ' With the no-discount option the percent box is ignored, whatever it holds.
        If NoDiscount_rb.Checked Then
            discountPercent = 0
        Else
            discountPercent = DiscountPercent_nud.Value
        End If

        ' With an empty grid nothing is written, so the boxes and the tax-rate list keep their
        ' earlier values.
        If DataGridView1.Rows.Count > 0 Then

            For Each row As DataGridViewRow In DataGridView1.Rows

                ' If a row's cells fail to convert, the error is logged and that row stops at that
                ' point; the remaining rows are still summed.
                Try

                    'quantity
                    Dim quantity As New Double
                    quantity = 1
                    quantity = row.Cells("quantity").Value

                    totalPriceExclVat += quantity * row.Cells("out_price").Value

                    ' Per line, the fixed discount amount comes first, the line percent applies to
                    ' what remains, and the general percent applies to what is left after both.
                    ' Example: 2 × 50 = 100, amount 10 and 10% give 10 + 9 = 19; a general 5% of
                    ' 81 adds 4.05, so 23.05 is discounted.
                    Dim discount_amount_local As Double = 0
                    Dim discount_percent_amount As Double = 0

                    'discount amount
                    discount_amount_local = row.Cells("OutProd_discount_amount").Value

                    'discount percent
                    discount_amount_local += (quantity * row.Cells("out_price").Value - discount_amount_local) * row.Cells("OutProd_discount_percent").Value / 100

                    'discount percent after general discount
                    discount_percent_amount = (quantity * row.Cells("out_price").Value - discount_amount_local) * (discountPercent / 100)

                    totalDiscount += discount_amount_local + discount_percent_amount

                    ' These running totals are rebuilt from the sums on every row, so after the
                    ' loop they cover all rows.
                    totalPriceWithoutDiscountExclVat = totalPriceExclVat - totalDiscount

                    'total vat amount
                    Dim totalVatAmountLocal As Double = (quantity * row.Cells("out_price").Value - discount_amount_local - discount_percent_amount) * (row.Cells("out_tax").Value / 100)
                    ' VAT is charged on the line after every discount. In the example above, 21%
                    ' of 76.95 gives 16.1595.
                    totalVatAmount += totalVatAmountLocal

                    totalPriceWithDiscountInclVat = totalPriceWithoutDiscountExclVat + totalVatAmount


                    'following is for breakdown of amounts based on VAT rates

                    Dim whichVatRate As Double = row.Cells("out_tax").Value
                    Dim possibleTaxListItem As cTaxRateItem = If(taxRateKeys.Contains(whichVatRate), taxRateList(taxRateKeys.IndexOf(whichVatRate)), Nothing)

                    'if nothing found, add new item with current tax rate
                    If possibleTaxListItem Is Nothing Then
                        taxRateList.Add(New cTaxRateItem(whichVatRate, totalVatAmountLocal))
                        taxRateKeys.Add(whichVatRate)
                    Else
                        'increase value
                        possibleTaxListItem.increaseValue(totalVatAmountLocal)
                    End If

                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while computing totals>"))
                End Try

            Next

            'rounding amounts
            totalPriceExclVat = Math.Round(totalPriceExclVat, 2)
            ' Rounding to cents happens only once, on the sums, so a shown subtotal can differ by
            ' a cent from the shown total minus the shown discount.
            totalDiscount = Math.Round(totalDiscount, 2)
            totalPriceWithoutDiscountExclVat = Math.Round(totalPriceWithoutDiscountExclVat, 2)

            totalVatAmount = Math.Round(totalVatAmount, 2)

            totalPriceWithDiscountInclVat = Math.Round(totalPriceWithDiscountInclVat, 2)

            'fill textboxes with amounts
            totalExclVat_tb.Text = totalPriceExclVat
            TotalDiscount_tb.Text = totalDiscount
            SubTotal_tb.Text = totalPriceWithoutDiscountExclVat

            totalInclVat_tb.Text = totalPriceWithDiscountInclVat
            totalVat_tb.Text = totalVatAmount

            'values describe amounts per vat rate item in which vat ranges from 0 - ...
            cb_taxrates.DataSource = taxRateList

        End If
    End Sub

    ''' <summary>
    ''' m_changingFactor scales grid net prices in addNewProduct when they are compared with a new
    ''' product. On a failed fetch the previous factor stays.
    ''' </summary>
    Private Sub setChangingFactor()
        'set changing factor based on selected Currency
        'if not possible, pop up msgbox and continue doing nothing
        Try
            m_changingFactor = CurrenciesTableAdapter.SelectValueByIdQuery(Currency_combo.SelectedValue)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            Exit Sub
        End Try
        If m_changingFactor = 0 Then
            m_changingFactor = 1
        End If
    End Sub

    Private Function fetchLastKnownFactIdWithoutBookyear() As Long
        Dim firstBookyear As Date
        Dim lastBookyear As Date
        Try
            firstBookyear = BookyearsTableAdapter.SelectFirstStartdateQuery
            lastBookyear = BookyearsTableAdapter.SelectLastEnddateQuery
        Catch ex As Exception
            Main.err.appendError(Nothing, mMessages.translateEntry("<No bookyear present>"))
            ' Day and month are both 01, so the literal reads the same under either day/month
            ' order. The start lies after the end, so the query gets an inverted range when no
            ' bookyear exists.
            firstBookyear = "01/01/3000"
            lastBookyear = "01/01/2000"
        End Try

        Dim latestInvoiceNr As Long = 0
        Try
            latestInvoiceNr = Out_InvoiceTableAdapter.SelectLatestInvNrWithoutBookyearQuery(firstBookyear, lastBookyear)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching last invoice id or no current invoices found>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching last invoice id or no current invoices found>"))
        End Try

        ' Returns 0 when the query fails.
        Return latestInvoiceNr

    End Function


    ''' <summary>
    ''' Does nothing for ids of 0 or less, or when the preferences box is unchecked.
    ''' </summary>
    Private Sub fillCustomerDefaults(ByVal whichCustomerId As Long)
        'check if nothing is initialized
        'if so, check if LoadCustPreferences checkbox is enabled
        'now we can either load previous invoice (for this customer) or default customer settings
        'LOAD DEFAULTS SETTINGS
        '-> creates new cCustomer instance with given Id which will be used throughout this invoice
        '.paymentmethod ?
        '.paymentTerm
        '.paymentDiscount

        If whichCustomerId <= 0 Then
            Exit Sub
        ElseIf LoadCustPreferences_cb.Checked = True Then
            'create new customer
            Dim newCust As cCustomer = New cCustomer(whichCustomerId)
            Try
                ' Properties load before m_changedCustomer is replaced, so a failed load keeps the
                ' customer already in use.
                newCust.loadPropertiesById()
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while loading customer properties>"))
                MessageBox.Show(mMessages.translateEntry("<Error while loading customer properties>"))
                Exit Sub
            End Try
            m_changedCustomer = newCust

            ' One try covers all preferences, so a failure at any step leaves the later ones
            ' unset.
            Try
                'load the preferences
                PaymentType_combo.SelectedValue = m_changedCustomer.paymentMethod.Id
                ' The due date is the invoice date plus the payment term in days; 30 days after
                ' the 1st of a 31-day month is the 31st.
                InvoiceExpirationDate_dtp.Value = InvoiceDate_dtp.Value.AddDays(m_changedCustomer.paymentTerm)
                ' Only a positive customer discount selects the percent option; otherwise the
                ' percent is reset to 0 and no discount is chosen.
                If m_changedCustomer.paymentDiscount > 0 Then
                    DiscountPercent_rb.Checked = True
                    DiscountPercent_nud.Value = m_changedCustomer.paymentDiscount
                Else
                    'discount amount?
                    NoDiscount_rb.Checked = True
                    DiscountPercent_nud.Value = 0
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
            InvoiceExpirationDate_dtp.Value = InvoiceDate_dtp.Value
        End If
    End Sub

    ''' <summary>
    ''' Same order as in addNewProduct: reload, convert, total, then the changing factor.
    ''' </summary>
    Private Sub errorUpdate()
        Out_CompleteProductsViewTableAdapter.FillByInv(SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)
        changeTableToCurrency()
        computeTotals()
        setChangingFactor()
    End Sub

    ''' <summary>
    ''' Returns False only when the user declines the warning; any error returns True, so the save
    ''' goes on.
    ''' </summary>
    Private Function checkNegativeMargin() As Boolean
        'show warning that you are saving something in a negative way
        'if one accepting then return true
        'maybe problem with tax-VAT ? -> does not influence buy price
        Try

            'fetch total buy price (as money value)
            Dim totalBuyPrice As Double = Out_CompleteProductsViewTableAdapter.GetTotalBuyPriceByInvId(m_currentOutInvoiceId)

            Dim currencyFactor As Double = 1

            'if factor is 0, the buy price is not divided by it
            If Not IsNothing(m_currencyFactor) AndAlso Not m_currencyFactor = 0 Then
                currencyFactor = m_currencyFactor
            End If

            'both have to be converted to the current currency and compared then
            totalBuyPrice = Math.Round(totalBuyPrice / currencyFactor, 4)

            ' The subtotal text is converted to a number here; text that does not convert lands in
            ' the catch below.
            If totalBuyPrice > SubTotal_tb.Text Then

                ' Only Yes continues; No and Cancel both stop the save. The shown margin is
                ' subtotal minus buy price, e.g. 100 − 120 = −20.
                If MsgBox("Attention, negative margin detected on invoice ( " & (CDbl(SubTotal_tb.Text) - totalBuyPrice).ToString & " ): total selling price ( " & SubTotal_tb.Text & " ) is lower than buy price ( " & totalBuyPrice.ToString & " ), are you sure you want to continue?", MsgBoxStyle.YesNoCancel, "Negative margin detected") = MsgBoxResult.Yes Then
                    'do nothing and continue
                Else
                    Return False
                End If

            End If

        Catch ex As Exception
            Return True
        End Try

        Return True
    End Function

    ''' <summary>
    ''' A new line merges into an existing row only when product, net price to 4 decimals, tax,
    ''' remark and discount percent match and neither side has a discount amount. Lines with a fixed
    ''' discount are always inserted separately. Only the first matching row gets the added
    ''' quantity.
    ''' </summary>
    Private Function addNewProduct(ByVal NewOutProd As cProduct_Out, Optional ByVal refreshScreen As Boolean = False)
        'with each component passed, check if product not yet present with given settings, if so update quantity
        'when product has quantity of 0, delete. we can check this row based on tag affected
        'check if new passed value not equals the stored value (if we check quantity + also check description, if done with same prod, it would still be same line... if we don't check quantity we can have one line only, but with a different description...
        Dim rowAffected As Boolean = True
        Dim updateSuccess As Boolean

        Dim prodAlreadyPresent As Boolean = False

        For Each row As DataGridViewRow In Me.DataGridView1.Rows

            Dim whichInProdId As Long = mc_lng(row.Cells("in_prod_id").Value)
            ' Scaled by m_changingFactor and rounded to 4 decimals so it is compared on the same
            ' footing as the new product's rounded net price.
            Dim whichPriceNet As Double = Math.Round(mc_dbl(row.Cells("netoutprice").Value * m_changingFactor), 4)
            Dim whichOutTax As Double = mc_dbl(row.Cells("out_tax").Value)
            Dim whichRemark As String = mc_str(row.Cells("OutProd_remark").Value)
            Dim whichDiscountAmount As Double = mc_dbl(row.Cells("OutProd_discount_amount").Value)
            Dim whichDiscountPercent As Double = Math.Round(mc_dbl(row.Cells("OutProd_discount_percent").Value), 2)

            If NewOutProd.inProdId = whichInProdId AndAlso Math.Round(NewOutProd.netprice, 4) = whichPriceNet AndAlso NewOutProd.outtax = whichOutTax AndAlso NewOutProd.remark = whichRemark AndAlso NewOutProd.discount_amount = 0 AndAlso whichDiscountAmount = 0 AndAlso mc_dbl(NewOutProd.discount_percent) = whichDiscountPercent Then

                Try
                    'update quantity of that row
                    Out_ProductsTableAdapter.AddQuantityQuery(Math.Round(NewOutProd.quantity, 4), mc_lng(row.Cells("id").Value))
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while updating selected product quantity>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while updating selected product quantity>"))
                    ' On failure the method returns False before any refresh, so the grid is not
                    ' reloaded.
                    Return False
                End Try

                prodAlreadyPresent = True
                Exit For
            End If

        Next

        If prodAlreadyPresent = False Then
            Try
                ' Quantity is rounded to 4 decimals as in the merge; the net price is stored as
                ' passed.
                Out_ProductsTableAdapter.Insert(m_currentOutInvoiceId, NewOutProd.inProdId, Math.Round(NewOutProd.quantity, 4), NewOutProd.netprice, NewOutProd.outtax, NewOutProd.remark, NewOutProd.discount_amount, NewOutProd.discount_percent)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                Return False
            End Try
        ElseIf prodAlreadyPresent = rowAffected Then
        End If

        ' Prices are converted after the reload and before the totals, because the totals read the
        ' converted grid prices. Without refreshScreen the caller has to do this.
        If refreshScreen Then
            Me.Out_CompleteProductsViewTableAdapter.FillByInv(Me.SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)
            changeTableToCurrency()
            computeTotals()
            setChangingFactor()
        End If

        Return True
    End Function

    ''' <summary>
    ''' Rules are tried in order: custom prefix, fixed count, date prefix, then plain minimumValue +
    ''' 1. A result of 0 can come from a declined prompt in proposeNextNr and means no number was
    ''' agreed.
    ''' </summary>
    Private Function calculateNewInvNr(ByVal minimumValue As Long) As Long

        ''''''''''''''''''''''''''''''''''''''''''
        'This function should return the proposed nr
        ''''''''''''''''''''''''''''''''''''''''''
        Dim proposedNr As Long = 0

        If My.Settings.myNumUseCustomPrefix Then
            proposedNr = calculateWithPrefix(My.Settings.myNumCustomPrefix, minimumValue)
            Return proposedNr

        ElseIf My.Settings.myNumUseFixCount Then
            'number length is fixed and number proposed is last number + 1
            'if appears to be invalid, ask user if default way can be used
            proposedNr = calculateWithFixCount(minimumValue)

            Return proposedNr

        ElseIf My.Settings.myNumUseDatePrefix Then
            'use date as a prefix (for example: 1100 means: year = 10, month = 00)
            'possible ways of influencing:
            'only use date and default numbers (per month or per year)
            'add custom text as prefix
            'in any case, current number needs to be greater than highest one with same prefix

            Dim computedPrefix As Long = 0

            computedPrefix = calculateWithDatePrefix(minimumValue)

            proposedNr = calculateWithPrefix(computedPrefix, minimumValue)

            Return proposedNr

        Else
            Return minimumValue + 1
        End If

    End Function


    'when using a fixed count for bill id generation, this function checks if everything is correct and hands out the next number
    Private Function calculateWithFixCount(ByVal minValue As Long) As Long
        Dim returnValue As Long = 0

        Dim invNr_string As String
        invNr_string = minValue.ToString

        ' There are three cases by the length of minValue. Longer than the fixed count asks the
        ' user. Equal length may roll over: with count 4, 9999 gives 10000 and raises the count to
        ' 5. Shorter just adds 1, so 99 gives 100.
        If invNr_string.Length > My.Settings.myNumFixCount Then
            'Error: invoice Nr is too long according to settings

            'ask if you want to use default procedure instead (last_bill_nr + 1)
            returnValue = proposeNextNr(minValue)

        ElseIf invNr_string.Length = My.Settings.myNumFixCount Then
            checkNewInvNr_onDigits(minValue + 1)
            returnValue = minValue + 1
        ElseIf invNr_string.Length < My.Settings.myNumFixCount Then
            returnValue = minValue + 1
        End If

        Return returnValue
    End Function


    Private Function calculateWithPrefix(ByVal whichPrefix As Long, ByVal minValue As Long) As Long


        'converts input parameters to long values and tests validity
        'when when no factures are known and the only determining value is the prefix (for example 1100), default 0001 should be applied
        '1000 + 0001 = 1100 should be max.
        'when factures with the same prefix exist, current minimum nr with that prefix is returned


        Dim parentNr As Long = minValue
        Dim chosenPrefix As Long = whichPrefix
        Dim resultNr As Long = 0
        Dim testValid As Boolean = True
        Dim nextIndex As Boolean = False


        'Test 1: unknown Number (add value 0001, in case 0001 is number, take this -> only when parentid is not valid)
        If parentNr = chosenPrefix Then
            resultNr = calculateNewByDefault(chosenPrefix)
            Return resultNr
        End If


        'Test 2: same value. -> calculate new value
        nextIndex = sameStartChars(chosenPrefix, parentNr)
        If nextIndex = False Then
            'adapt numbers before comma
            resultNr = LoopTillValid(chosenPrefix, parentNr)
        ElseIf nextIndex = testValid Then
            resultNr = calcNextSamePrefix(chosenPrefix, parentNr)
        End If

        Return resultNr

    End Function

    ''' <summary>
    ''' With days the result is year, two-digit month, two-digit day; with months, year and month;
    ''' with years, the year only; otherwise 0. With year type "1" on 5 March it is two year digits,
    ''' "03", "05". An unrecognised year type yields 0, and that leading 0 is lost when the string
    ''' becomes a Long.
    ''' </summary>
    Private Function calculateWithDatePrefix(ByVal minValue As Long) As Long
        'month day or month only, day only or year alone

        Dim whichPrefix As Long = 0
        Dim whichFullPrefix As String = ""

        If My.Settings.myNumDateUseDays Then
            'first year, then month and then day

            'make yymmdd
            whichFullPrefix = calcYear(My.Settings.myNumYearType)
            whichFullPrefix += Now.Month.ToString("00")
            whichFullPrefix += Now.Day.ToString("00")

            whichPrefix = whichFullPrefix

        ElseIf My.Settings.myNumDateUseMonths Then

            'year month
            whichFullPrefix = calcYear(My.Settings.myNumYearType)
            whichFullPrefix += Now.Month.ToString("00")

            whichPrefix = whichFullPrefix

        ElseIf My.Settings.myNumDateUseYears Then

            whichPrefix = calcYear(My.Settings.myNumYearType)

        Else
            whichPrefix = 0
        End If

        Return whichPrefix
    End Function

    'when entered invoice nr on screen is wrong, answer is true we return minimum value +1 else return minimum value
    Private Function proposeNextNr(ByVal minValue As Long) As Long
        Dim oReturnValue As Integer
        oReturnValue = MsgBox(mMessages.translateEntry("<The invoice nr generated according to the selected settings appears to be invalid. Would you like to ignore the settings and use the default settings instead (last invoice nr + 1) ?>"), MsgBoxStyle.YesNo, mMessages.translateEntry("<Invalid invoice nr !>"))

        Select Case oReturnValue
            Case MsgBoxResult.Yes
                ' Yes turns the fixed-count rule off in the settings. Any other answer returns 0,
                ' which the caller has to treat as no number.
                My.Settings.myNumUseFixCount = False
                checkNewInvNr_onDigits(minValue + 1)
                Return minValue + 1

            Case Else
                MessageBox.Show(mMessages.translateEntry("<Attention, the invoice has not been saved. Please review your settings and try again !>"), mMessages.translateEntry("<Attention !>"), MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information)
                Return 0

        End Select
    End Function


    ''' <summary>
    ''' Only ever raises myNumFixCount, never lowers it.
    ''' </summary>
    Private Sub checkNewInvNr_onDigits(ByVal newNr As Long)
        'check if bill.nr number of digits > My.Settings.myNumFixCount if so, update My.SettingsFixcount
        Dim numDigits As Long = My.Settings.myNumFixCount
        Dim invNr_string As String
        invNr_string = newNr.ToString

        If invNr_string.Length > numDigits Then
            My.Settings.myNumFixCount = invNr_string.Length
        Else
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Joins as text, not addition: 1100 becomes 11000001. A prefix of 16 or more digits gives a
    ''' string beyond the Long range and CLng throws.
    ''' </summary>
    Private Function calculateNewByDefault(ByVal prefix As Long) As Long
        'default should be used when there are NO factures in the system
        'in case of custom prefix -> given value + 0001
        'otherwise, -> prefix + 0001

        'converts to string  and adds 0001
        Dim calcNr_s As String = prefix

        calcNr_s += "0001"

        Return CLng(calcNr_s)

    End Function

    ''' <summary>
    ''' Returns True only when the parent is strictly longer and begins with the child's digits:
    ''' 1103 and 11030042 give True; 1103 and 1103, or 1104 and 11030042, give False.
    ''' </summary>
    Private Function sameStartChars(ByVal childNr As Long, ByVal parentNr As Long) As Boolean
        'converts input to a string and splits them to arrays
        'compare if child array < parent array, otherwise -> false
        'compare if every char which matches are the same, if not return false

        Dim whichChild As String = childNr
        Dim whichParent As String = parentNr

        Dim childLength As Integer
        Dim parentLength As Integer

        childLength = whichChild.Length
        parentLength = whichParent.Length

        'compare lengths
        If childLength >= parentLength Then
            Return False

        ElseIf whichParent.StartsWith(whichChild) Then
            Return True
        Else : Return False
        End If
    End Function

    ''' <summary>
    ''' Each pass puts one more 0 before 0001, growing the number about tenfold until it reaches
    ''' previousInvNr. Prefix 12 and 5000000 give 120001, 1200001, then 12000001.
    ''' </summary>
    Private Function LoopTillValid(ByVal prefix As Long, ByVal previousInvNr As Long) As Long

        Dim remainder As String = "0001"
        Dim prefixString As String
        Dim resultNr_s As String = ""
        Dim resultNr As Long = 0

        prefixString = prefix
        resultNr_s = prefixString & remainder

        resultNr = CLng(resultNr_s)
        If prefix = 0 Then Return previousInvNr + 1

        Do While resultNr < previousInvNr

            remainder = "0" & remainder
            resultNr_s = prefixString & remainder
            resultNr = CLng(resultNr_s)

        Loop

        Return resultNr

    End Function


    ''' <summary>
    ''' Keeps the remainder width: 11030042 with prefix 1103 gives remainder 0042, next 0043, result
    ''' 11030043. A remainder of all nines gains a digit, so 11039999 gives 110310000.
    ''' </summary>
    Private Function calcNextSamePrefix(ByVal prefix As Long, ByVal previousInvNr As Long) As Long
        'remove prefix from biggest factNr with same prefix
        'while remainder length < current remainder length: add leading 0's
        'when length of remaining numbers = biggest factNr length -> parentNr = used number !
        'remember -> anomaly: parentNr = 998, we would get new number 9981 which is too long!

        'amended thesis: bookyear needs to be present in the fetching of records!! otherwise, wrong sequence
        'for dates: month and date are same length
        'user can use month without day, for example 1111

        Dim prefixLength As Integer = CStr(prefix).Length
        Dim previousInvNr_s As String = previousInvNr
        ' The only caller reaches this when previousInvNr is longer than the prefix and starts
        ' with it, so the remainder is never empty.
        Dim remainder_s As String = previousInvNr_s.Remove(0, prefixLength)
        Dim remainderLength As Integer = remainder_s.Length
        Dim remainder_l As Long = CLng(remainder_s)
        remainder_l += 1
        remainder_s = remainder_l

        'continue growing up until same length !!
        If Not remainder_s.Length >= remainderLength Then
            Do While Not remainder_s.Length = remainderLength
                remainder_s = "0" & remainder_s
            Loop
        End If


        Dim calcNr_s As String = prefix & remainder_s
        Dim calcNr As Long = CLng(calcNr_s)

        Return calcNr

    End Function

    ''' <summary>
    ''' "1" keeps the last two digits of the current year, "2" the full year, anything else gives 0.
    ''' Removing two characters assumes a four-digit year.
    ''' </summary>
    Private Function calcYear(ByVal typeOfYear As String) As Decimal

        Dim calcYear_s As String
        Dim calcYear_l As Long
        calcYear_l = Now.Year
        calcYear_s = calcYear_l.ToString

        Select Case typeOfYear
            Case "1"
                'for year last two digits
                calcYear_s = calcYear_s.Remove(0, 2)
                calcYear_l = CDec(calcYear_s)
            Case "2"
                'year is already calculated as number
            Case Else
                calcYear_l = 0
        End Select

        Return CDec(calcYear_l)

    End Function

End Class
