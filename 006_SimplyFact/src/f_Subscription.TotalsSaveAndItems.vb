' Keeps the subscription form's item grid in line with the selected currency, recomputes the
' totals, and stores the subscription with its items and exception dates. Item prices are read
' back from the database by row id and divided by the selected currency's value, so the grid shows
' converted prices while this conversion leaves the stored prices unchanged. Each change to the
' item list refills the grid from the database view, then calls changeTableToCurrency,
' computeTotals and setChangingFactor in that order, because each step reads the cells or the
' currency value left by the one before. Items added before saving carry subscription id 0 and are
' tied to the subscription when it is saved or updated.
Imports SimplyFact.ZensaTo

Partial Public Class f_Subscription
    Inherits System.Windows.Forms.Form

    ''' <summary>
    '''  Convert table to currency field
    ''' </summary>
    Private Sub changeTableToCurrency()
        ' Zero means no currency is selected; then the grid is left as it is and
        ' m_previousCurrencyId does not move.
        Dim x As Long = 0

        If Not Currency_combo.SelectedValue Is Nothing Then x = CLng(Currency_combo.SelectedValue)
        If Not x = 0 Then
            Dim tFactor As Double = 1.0
            Try
                ' Both currency lookups must succeed before any cell changes; a failure here or in
                ' the next lookup leaves every row and m_previousCurrencyId untouched.
                tFactor = CurrenciesTableAdapter.SelectValueByIdQuery(m_previousCurrencyId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                Exit Sub
            End Try

            If tFactor = 0 Then tFactor = 1.0
            m_currencyFactor = 1.0
            Try
                m_currencyFactor = CurrenciesTableAdapter.SelectValueByIdQuery(x)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Exit Sub
            End Try
            ' A stored value of 0 becomes 1, so the divisions below never divide by zero and the
            ' prices are shown unconverted.
            If m_currencyFactor = 0 Then m_currencyFactor = 1.0

            For Each tR As DataGridViewRow In DataGridView1.Rows
                Dim tNetPrice As Double = 0.0
                Dim tNetInPrice As Double = 0.0
                Dim tNetOutPrice As Double = 0.0

                Try
                    ' Prices come from the database view by row id, not from the cells, so
                    ' repeated conversions don't compound: a stored net price of 100 with a
                    ' currency value of 1.25 shows 80, however often the currency is switched.
                    tNetPrice = CompleteSubscriptionProductsViewTableAdapter.SelectNetPriceByIdQuery(CLng(tR.Cells("theId").Value))
                    tNetInPrice = CompleteSubscriptionProductsViewTableAdapter.SelectNetInPriceByIdQuery(CLng(tR.Cells("theId").Value))
                    tNetOutPrice = CompleteSubscriptionProductsViewTableAdapter.SelectNetOutPriceByIdQuery(CLng(tR.Cells("theId").Value))
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching current row value>"))
                    ' Only the net price is reset here; the in and out prices keep whatever was
                    ' fetched before the failure.
                    tNetPrice = 0.0
                End Try

                tR.Cells("net_price").Value = Math.Round(tNetPrice / m_currencyFactor, 4)
                tR.Cells("netinprice").Value = Math.Round(tNetInPrice / m_currencyFactor, 4)
                tR.Cells("netoutprice").Value = Math.Round(tNetOutPrice / m_currencyFactor, 4)
            Next
            ' Recorded only after every row is converted, so an earlier exit keeps the old
            ' currency as the previous one.
            m_previousCurrencyId = x
        End If
    End Sub

    ''' <summary>
    '''  recompute all totals, function is called when setting screen, after each change
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub computeTotals()
        Dim tOveralTotalExclVat As Double = 0.0
        Dim tOveralTotalInclVat As Double = 0.0
        Dim tOveralTotalVat As Double = 0.0
        ' With no rows all three totals show 0.
        If DataGridView1.Rows.Count > 0 Then
            For Each dgv_row As DataGridViewRow In DataGridView1.Rows
                Try

                    Dim tQuant As Double = 1.0
                    ' A cell that can't be read as a number throws and is logged; the totals then
                    ' keep whatever that row added before the failing cell, and the loop goes on.
                    tQuant = dgv_row.Cells("quantity").Value
                    ' get rowinformation
                    tOveralTotalExclVat += tQuant * dgv_row.Cells("net_price").Value
                    ' VAT per row is quantity times net price times the tax percent over 100: 3
                    ' items at 20.00 with tax 21 add 60.00 to the net total and 12.60 to the VAT.
                    tOveralTotalVat += tQuant * dgv_row.Cells("net_price").Value * (dgv_row.Cells("tax").Value / 100.0)

                    ' Set after each row from the unrounded sums, so it always equals net plus VAT
                    ' so far.
                    tOveralTotalInclVat = tOveralTotalExclVat + tOveralTotalVat

                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while computing totals>"))
                End Try
            Next

            ' set verbose so whe can't fiddle with the values
            tOveralTotalExclVat = Math.Round(tOveralTotalExclVat, 2)
            ' Each total is rounded to 2 places on its own, so the shown gross total can differ by
            ' a cent from the shown net plus the shown VAT.
            tOveralTotalVat = Math.Round(tOveralTotalVat, 2)
            tOveralTotalInclVat = Math.Round(tOveralTotalInclVat, 2)

            totalExclVat_tb.Text = tOveralTotalExclVat
            totalInclVat_tb.Text = tOveralTotalInclVat
            totalVat_tb.Text = tOveralTotalVat
        Else
            totalExclVat_tb.Text = 0
            totalInclVat_tb.Text = 0
            totalVat_tb.Text = 0
        End If
    End Sub


    ''' <summary>
    '''  set the factor used to multiply / divide prices
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setChangingFactor()
        Try
            ' m_changingFactor is the selected currency's value; AddExistingItem_btn_Click
            ' multiplies grid prices by it to turn them back into stored prices before comparing.
            ' A failed lookup keeps the previous factor.
            m_changingFactor = CurrenciesTableAdapter.SelectValueByIdQuery(CLng(Currency_combo.SelectedValue))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            Exit Sub
        End Try
        If m_changingFactor = 0 Then m_changingFactor = 1.0
    End Sub

    ''' <summary>
    '''  get the end date of the subscription set using 
    ''' </summary>
    Private Function getSubscriptionEnd() As Date
        ' The end is the start date moved by interval times period units of the chosen kind:
        ' interval 2 and period 3 with Month(s) gives six months after the start. Weekday(s)
        ' counts whole weeks like Week(s), and any other value returns the start date itself.
        Dim theEnd As DateTime = StartDate_dtp.Value.Date
        Select Case SubsIntervalKind_cb.SelectedValue
            Case "Day(s)" : theEnd = theEnd.AddDays(SubsInterval_nud.Value * SubsPeriod_nud.Value)
            Case "Weekday(s)" : theEnd = theEnd.AddDays(7 * SubsInterval_nud.Value * SubsPeriod_nud.Value)
            Case "Week(s)" : theEnd = theEnd.AddDays(7 * SubsInterval_nud.Value * SubsPeriod_nud.Value)
            ' AddMonths and AddYears keep the day of the month where it exists and otherwise take
            ' the last day of the target month.
            Case "Month(s)" : theEnd = theEnd.AddMonths(CInt(SubsInterval_nud.Value * SubsPeriod_nud.Value))
            Case "Year(s)" : theEnd = theEnd.AddYears(CInt(SubsInterval_nud.Value * SubsPeriod_nud.Value))
        End Select
        Return theEnd
    End Function

    Private Sub AddExceptionDates_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddExceptionDates_btn.Click
        Dim toEnd As New DateTime
        ' The exceptions dialog receives the range from the start date to this computed end.
        toEnd = getSubscriptionEnd()

        Dim tf As New f_SubscriptionExceptions(m_currentSubscriptionId, StartDate_dtp.Value.Date, toEnd)
        tf.ShowDialog()
        ' Disposed after the modal dialog closes, because ShowDialog does not dispose the form.
        tf.Dispose()
    End Sub


    Private Sub AddExistingItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddExistingItem_btn.Click
        ' waiting
        Dim cancel As Boolean = True
        Me.Cursor = Cursors.WaitCursor

        ' open item form
        Using tF_sP As New f_SelectProduct(True)
        tF_sP.NetPriceLabel.Text = mMessages.translateEntry("<Net price>")
        tF_sP.NetPriceLabel.Tag = "<Net price>"
        tF_sP.Comment_tb.Enabled = False
        tF_sP.UseSerial_cb.Enabled = False
        tF_sP.selectedCurrencyId = CLng(Currency_combo.SelectedValue)
        ' The wait cursor covers only the dialog setup; it is reset before the modal dialog opens.
        Me.Cursor = Cursors.Default

        ' user cancelled / something failed ==> stop processing

        If tF_sP.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Not (tF_sP.listOfProductsIn Is Nothing OrElse tF_sP.listOfProductsIn.Count <= 0) Then
                For Each theP As cProduct_In In tF_sP.listOfProductsIn
                    Dim found As Boolean = False
                    'check already exist
                    For Each tR As DataGridViewRow In DataGridView1.Rows
                        ' A row matches when product id, tax and net price agree; the grid price
                        ' is multiplied by m_changingFactor and both sides are rounded to 4
                        ' places, so a row showing 80 at currency value 1.25 matches a selected
                        ' net price of 100.
                        If theP.prodid = mc_general.mc_lng(tR.Cells("product_id").Value) AndAlso Math.Round(theP.netprice, 4) = Math.Round(mc_general.mc_dbl(tR.Cells("net_price").Value * m_changingFactor), 4) AndAlso theP.intax = mc_general.mc_dbl(tR.Cells("tax").Value) Then
                            ' update quantity
                            Try
                                ' A match passes the selected quantity to the update for that row
                                ' instead of adding a second row; a failure ends the whole method,
                                ' so later products are skipped and the grid is not refilled.
                                Subscription_ProductsTableAdapter.UpdateQuantityByIdQuery(theP.quantity, CLng(tR.Cells("theId").Value))
                            Catch ex As Exception
                                Main.err.appendError(ex, mMessages.translateEntry("<Error while updating selected product quantity>"))
                                MessageBox.Show(mMessages.translateEntry("<Error while updating selected product quantity>"))
                                Exit Sub
                            End Try
                            found = True
                            ' Only the first matching row is updated.
                            Exit For
                        End If
                    Next
                    ' Because cancel is True, rows that were found take the second case, which
                    ' does nothing.
                    Select Case found
                        Case False
                            ' insert like new, already checked net price or in price // got from database
                            Try
                                ' New rows are stored with m_currentSubscriptionId; the save and
                                ' update handlers later attach any row that still carries
                                ' subscription id 0.
                                Subscription_ProductsTableAdapter.Insert(m_currentSubscriptionId, theP.prodid, theP.quantity, theP.netprice, theP.intax, theP.remark)
                            Catch ex As Exception
                                Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                                MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>") & vbCrLf & ex.ToString)
                                Exit Sub
                            End Try
                        Case cancel
                            ' next
                    End Select
                Next

                ' fill list again
                CompleteSubscriptionProductsViewTableAdapter.FillBySubscriptionId(Me.SimplyfactDBDataSet.CompleteSubscriptionProductsView, m_currentSubscriptionId)
                ' Conversion reads the freshly filled rows, totals read the converted cells, and
                ' the factor must match the currency the cells now show, so this order matters.
                changeTableToCurrency()
                computeTotals()
                setChangingFactor()
            End If
        End If
        End Using

    End Sub

    Private Sub DeleteItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteItem_btn.Click
        ' beter oplijst
        If Not DataGridView1.SelectedRows.Count = 1 Then Exit Sub

        ' Runs only when exactly one row is selected; a failed delete is reported, and the grid is
        ' still refilled and recomputed.
        For Each tRow As DataGridViewRow In DataGridView1.SelectedRows
            Try
                Subscription_ProductsTableAdapter.DeleteByIdQuery(tRow.Cells("theId").Value)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while deleting selected item>"))
                MessageBox.Show(mMessages.translateEntry("<Error while deleting selected item>"))
            End Try
        Next

        Me.CompleteSubscriptionProductsViewTableAdapter.FillBySubscriptionId(Me.SimplyfactDBDataSet.CompleteSubscriptionProductsView, m_currentSubscriptionId)
        changeTableToCurrency()
        computeTotals()
        setChangingFactor()
    End Sub

    Private Sub Save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_btn.Click
        ' save data

        'save current data
        If Customer_combo.SelectedIndex < 0 Then
            ' Each required choice is checked in turn, and the first missing one stops the save
            ' with its message; the two invoice kinds are required only when automatic invoices
            ' are on.
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub
        End If
        If PaymentType_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No payment type selected>"))
            Exit Sub
        End If
        If SubsIntervalKind_cb.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No subscription interval selected>"))
            Exit Sub
        End If
        If AutoCreateInvoice_cb.Checked Then
            If AutoInvoicePreAlertKind_cb.SelectedIndex < 0 Then
                MessageBox.Show(mMessages.translateEntry("<No pre alert kind type selected>"))
                Exit Sub
            End If
            If InvoiceTimerKind_cb.SelectedIndex < 0 Then
                MessageBox.Show(mMessages.translateEntry("<No invoice interval kind selected>"))
                Exit Sub
            End If
        End If

        ' 0 means no direct debit; it stays 0 unless linking is checked and a positive id is
        ' selected.
        Dim tA_id As Long = 0
        If LinkToDirectDebit_cb.Checked Then
            If AvailableDirectDebits_combo.SelectedValue > 0 Then tA_id = AvailableDirectDebits_combo.SelectedValue
        End If

        Try
            SubscriptionsTableAdapter.Insert(CLng(Customer_combo.SelectedValue), StartDate_dtp.Value.Date, Convert.ToInt32(SubsPeriod_nud.Value), Convert.ToInt32(SubsInterval_nud.Value), SubsIntervalKind_cb.SelectedValue, PaymentType_combo.SelectedValue, Convert.ToInt32(ToPayWithinDays_nud.Value), AutoCreateInvoice_cb.Checked, Convert.ToInt32(InvoiceCreator_nud.Value), InvoiceTimerKind_cb.SelectedValue, True, Convert.ToInt32(AutoInvoicePreAlert_nud.Value), AutoInvoicePreAlertKind_cb.SelectedValue, IsTaxFree_cb.Checked, UseRemark_cb.Checked, Remark_tb.Text, OverruleProductPrice_cb.Checked, OverruledPeriodNetPrice_nud.Value, OverruledIntervalNetPrice_nud.Value, OverruledVat_nud.Value, tA_id)

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while saving current general subscription settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving current general subscription settings>"))
            Exit Sub
        End Try

        Dim i_last_id As Long = 0
        Try
            ' The new subscription's id is taken as the latest id in the table, so this must
            ' follow the insert; an id of 0 stops before any items or exceptions are touched.
            i_last_id = SubscriptionsTableAdapter.SelectLatestIdQuery
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching last id>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching last id>"))
            Exit Sub
        End Try

        If i_last_id = 0 Then
            MessageBox.Show(mMessages.translateEntry("<Invalid id (0)>"))
            Exit Sub
        End If

        ' new subscription products

        ' delete all old exceptions when saving new subscription.  
        ' an error should not be shown since it is 0 ==> insert dates again. 
        Subscription_ExceptionsTableAdapter.UpdateBySubscriptionIdQuery(i_last_id, 0)
        ' Rows still carrying subscription id 0 were added before saving and are attached to the
        ' new id; a failed row is reported and the loop goes on with the rest.
        For Each tRow As DataGridViewRow In DataGridView1.Rows
            If CLng(tRow.Cells("subscription_id").Value) = 0 Then
                Try
                    Subscription_ProductsTableAdapter.UpdateSubscriptionIdByIdQuery(i_last_id, CLng(tRow.Cells("theId").Value))
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while updating subscription id>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while updating subscription id>"))
                End Try
            End If
        Next
        MessageBox.Show(mMessages.translateEntry("<New subscription saved>"))
        Me.Cursor = Cursors.WaitCursor
        ' A fresh, empty form opens in the same MDI parent and replaces this one, ready for the
        ' next subscription.
        Dim load As New f_Subscription
        load.MdiParent = MdiParent
        load.WindowState = FormWindowState.Normal
        load.StartPosition = FormStartPosition.CenterScreen
        load.Show()
        Me.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Change_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Button.Click
        ' Same validation as Save_btn_Click, in the same order.
        If Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub
        End If
        If PaymentType_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No payment type selected>"))
            Exit Sub
        End If
        If SubsIntervalKind_cb.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No subscription interval selected>"))
            Exit Sub
        End If
        If AutoCreateInvoice_cb.Checked Then
            If AutoInvoicePreAlertKind_cb.SelectedIndex < 0 Then
                MessageBox.Show(mMessages.translateEntry("<No pre alert kind type selected>"))
                Exit Sub
            End If
            If InvoiceTimerKind_cb.SelectedIndex < 0 Then
                MessageBox.Show(mMessages.translateEntry("<No invoice interval kind selected>"))
                Exit Sub
            End If
        End If

        Dim tA_id As Long = 0
        If LinkToDirectDebit_cb.Checked Then
            If AvailableDirectDebits_combo.SelectedValue > 0 Then tA_id = AvailableDirectDebits_combo.SelectedValue
        End If

        Try
            ' Takes the same fields as the insert in Save_btn_Click, with m_currentSubscriptionId
            ' as the last argument selecting the row to change.
            SubscriptionsTableAdapter.UpdateByIdQuery(CLng(Customer_combo.SelectedValue), StartDate_dtp.Value.Date, Convert.ToInt32(SubsPeriod_nud.Value), Convert.ToInt32(SubsInterval_nud.Value), SubsIntervalKind_cb.SelectedValue, PaymentType_combo.SelectedValue, Convert.ToInt32(ToPayWithinDays_nud.Value), AutoCreateInvoice_cb.Checked, Convert.ToInt32(InvoiceCreator_nud.Value), InvoiceTimerKind_cb.SelectedValue, True, Convert.ToInt32(AutoInvoicePreAlert_nud.Value), AutoInvoicePreAlertKind_cb.SelectedValue, IsTaxFree_cb.Checked, UseRemark_cb.Checked, Remark_tb.Text, OverruleProductPrice_cb.Checked, OverruledPeriodNetPrice_nud.Value, OverruledIntervalNetPrice_nud.Value, OverruledVat_nud.Value, tA_id, m_currentSubscriptionId)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while updating current general subscription settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while updating current general subscription settings>"))
            Exit Sub
        End Try

        ' delete all exceptions when updating subscription.  an error should not be shown since it is 0 ==> insert dates again. 
        Subscription_ExceptionsTableAdapter.UpdateBySubscriptionIdQuery(m_currentSubscriptionId, 0)
        ' Items added while editing carry subscription id 0 and are attached here, as in
        ' Save_btn_Click.
        For Each tRow As DataGridViewRow In DataGridView1.Rows
            If CLng(tRow.Cells("subscription_id").Value) = 0 Then
                Try
                    Subscription_ProductsTableAdapter.UpdateSubscriptionIdByIdQuery(m_currentSubscriptionId, CLng(tRow.Cells("theId").Value))
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while updating subscription id>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while updating subscription id>"))
                End Try
            End If
        Next
        MessageBox.Show(mMessages.translateEntry("<Subscription updated>"))
        Me.Close()
    End Sub

    Private Sub CustomerCode_tb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerCode_tb.TextChanged
        ' The box stays orange-red until its text equals a known customer code, compared
        ' case-insensitively; the first match selects that customer and turns the box green.
        CustomerCode_tb.BackColor = Color.OrangeRed
        For Each c As cTinyCustomer In m_CurrentCustomers
            If c.mCode.ToUpper = CustomerCode_tb.Text.ToUpper Then
                Customer_combo.SelectedValue = c.mId
                CustomerCode_tb.BackColor = Color.LightGreen
                Exit For
            End If
        Next

    End Sub
End Class
