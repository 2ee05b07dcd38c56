' Handles the subscription form's reactions to customer choice and to pausing products. Picking a
' customer copies its code and loads its payment method and payment term as defaults. It also
' allows the direct-debit link only when that customer has direct debits; ticking the link loads
' those debits into the data set. For pausing, one shared flag, m_pauseStatus, is kept in step
' with the pause button caption: entering a grid row, changing the pause date and clicking pause
' all re-read the status for the selected product and date, and a pause click first records the
' toggled status through checkNextInLine. Each status read ends by greying the grid rows that are
' paused on that date.
Imports ZensaTo

Partial Public Class f_Subscription
    Inherits System.Windows.Forms.Form

    Private Sub Customer_combo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Customer_combo.SelectedIndexChanged
        ' A selection that isn't positive (nothing chosen yet) falls back to the first item, if
        ' there is one; changing SelectedIndex raises this handler again.
        If Not (Customer_combo.SelectedValue > 0) Then
            If Customer_combo.Items.Count > 0 Then Customer_combo.SelectedIndex = 0
        End If

        ' The first customer in m_CurrentCustomers with the selected id supplies the code and the
        ' defaults.
        If Not (Customer_combo.SelectedValue < 1) Then
            For Each cust As cTinyCustomer In m_CurrentCustomers
                If cust.mId = Customer_combo.SelectedValue Then
                    CustomerCode_tb.Text = cust.mCode
                    fillCustomerDefaults(cust.mId)
                    Exit For
                End If
            Next
        End If

        Try
            ' Every branch leaves the checkbox unchecked, so a change of customer always drops an
            ' earlier direct-debit link choice; a failed count query also disables the link.
            If DirectdebitsTableAdapter.CountCustomerQuery(Customer_combo.SelectedValue) > 0 Then
                LinkToDirectDebit_cb.Enabled = True
                LinkToDirectDebit_cb.Checked = False
            Else
                LinkToDirectDebit_cb.Enabled = False
                LinkToDirectDebit_cb.Checked = False
            End If
        Catch ex As Exception
            LinkToDirectDebit_cb.Enabled = False
            LinkToDirectDebit_cb.Checked = False
        End Try
    End Sub

    Private Sub StartOf_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartOf_button.Click
        Dim numberToPutInNud As Integer = 0
        ' Day, weekday and week units leave the offset at 0.
        Select Case InvoiceTimerKind_cb.SelectedValue
            Case "Day(s)"
            Case "Weekday(s)"
            Case "Week(s)"
            Case "Month(s)"
                ' Negative offset back to the 1st of the month, e.g. start date on the 15th gives
                ' -(15-1) = -14.
                numberToPutInNud = (0 - (StartDate_dtp.Value.Day - 1))
            Case "Year(s)"
                ' Negative offset back to 1 January, e.g. 1 February is 31 days after 1 January,
                ' giving -31; Days drops the time-of-day part.
                numberToPutInNud = (0 - (StartDate_dtp.Value.Subtract(New DateTime(StartDate_dtp.Value.Year, 1, 1)).Days))
        End Select
        ' A NumericUpDown throws if the value is outside its Minimum/Maximum.
        AutoInvoicePreAlert_nud.Value = numberToPutInNud
    End Sub

    Private Sub EndOf_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndOf_button.Click
        Dim numberToPutInNud As Integer = 0
        Select Case InvoiceTimerKind_cb.SelectedValue
            Case "Day(s)"
            Case "Weekday(s)"
            Case "Week(s)"
            Case "Month(s)"
                ' Days left to month end, e.g. 15 April gives 30 - 15 = 15.
                numberToPutInNud = (System.DateTime.DaysInMonth(StartDate_dtp.Value.Year, StartDate_dtp.Value.Month) - StartDate_dtp.Value.Day)
            Case "Year(s)"
                ' .Date strips the time, so 30 December gives exactly 1 and 31 December gives 0.
                numberToPutInNud = New DateTime(StartDate_dtp.Value.Year, 12, 31).Subtract(StartDate_dtp.Value.Date).Days
        End Select
        AutoInvoicePreAlert_nud.Value = numberToPutInNud
    End Sub

    Private Sub fillCustomerDefaults(ByVal whichCustomerId As Long)
        ' Ids of 0 or below mean no real customer, so no defaults are loaded.
        If whichCustomerId <= 0 Then Exit Sub
        ' When an existing subscription is being changed and keeps the same customer, its stored
        ' payment settings are kept rather than overwritten by the customer's defaults.
        If m_changingSubscription Is Nothing OrElse m_changingSubscription.customer <> whichCustomerId Then
            'proceed as normal
        Else
            Exit Sub
        End If

        Dim customer As New cCustomer(whichCustomerId)

        Try
            ' A load failure is logged and shown, and no defaults are applied.
            customer.loadPropertiesById()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading customer properties>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading customer properties>"))
            Exit Sub
        End Try
        'Fill the defaults for the subsciption
        Try
            ' Both defaults share one Try, so if setting the payment method fails the payment term
            ' is left unchanged.
            PaymentType_combo.SelectedValue = customer.paymentMethod.Id
            ToPayWithinDays_nud.Value = customer.paymentTerm
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading customer preferences>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading customer preferences>"))
        End Try
    End Sub

    Private Sub Cancel_btn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        Me.Close()
    End Sub

    Private Sub LinkToDirectDebit_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkToDirectDebit_cb.CheckedChanged
        If LinkToDirectDebit_cb.Checked = True Then
            AvailableDirectDebits_combo.Enabled = True
            ' With no valid customer the debit list is refilled for customer id 0.
            If Not (Customer_combo.SelectedValue > 0) Then
                AvailableDirectDebits_combo.Items.Clear()
                Me.Directdebits_SmallByCustomerTableAdapter.FillByCustomer(Me.SimplyfactDBDataSet.directdebits_SmallByCustomer, 0)
            Else
                Try
                    Me.Directdebits_SmallByCustomerTableAdapter.FillByCustomer(Me.SimplyfactDBDataSet.directdebits_SmallByCustomer, CType(Customer_combo.SelectedValue, Long))
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error filling directdebits by customer (Directdebits_SmallByCustomerTableAdapter)>"))
                End Try
            End If
        Else
            ' Unticking only disables the combo; the loaded debits stay in the data set.
            AvailableDirectDebits_combo.Enabled = False
        End If
    End Sub

    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' Reads the id from the row being entered, taken from the event's row index rather than
        ' from the selection.
        Dim idToCheck As Long = DataGridView1.Rows(e.RowIndex).Cells.Item("theId").Value
        checkProductPausedByDate(idToCheck, PauseDate_dtp.Value.Date)
    End Sub

    Private Sub Pause_btn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pause_btn.Click
        Dim idToCheck As Long = 0
        Try
            ' Without a selected row, nothing is recorded.
            idToCheck = DataGridView1.SelectedRows(0).Cells.Item("theId").Value
        Catch ex As Exception
            Exit Sub
        End Try
        'I need to check the next one if it exists
        Try
            ' The current flag is passed so that checkNextInLine records the opposite status at
            ' the chosen date.
            If m_pauseStatus = True Then
                checkNextInLine(idToCheck, PauseDate_dtp.Value.Date, True)
            Else
                checkNextInLine(idToCheck, PauseDate_dtp.Value.Date, False)
            End If
        Catch ex As Exception
        End Try

        ' Re-reading afterwards updates the caption, the flag and the row colours; any error
        ' inside checkNextInLine is swallowed above, so this still runs.
        checkProductPausedByDate(idToCheck, PauseDate_dtp.Value.Date)
    End Sub

    ''' <summary>
    ''' Like checkProductPausedByDate but without a date, and it doesn't recolour the grid; a null
    ''' or False result counts as not paused.
    ''' </summary>
    Private Sub checkProductPaused(ByVal whichId As Long)
        Try
            Dim inpause As Object = Me.Subscription_products_pausedTableAdapter.SelectInPauseByIdQuery(whichId)
            If inpause Is Nothing OrElse inpause = False Then
                Pause_btn.Text = mMessages.translateEntry("<Pause ...>")
                m_pauseStatus = False
            Else
                Pause_btn.Text = mMessages.translateEntry("<Restart>")
                m_pauseStatus = True
            End If
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error retrieving paused status by id>"))
        End Try
    End Sub

    ''' <summary>
    ''' A null or False result counts as not paused; the recolouring runs even when the status query
    ''' fails.
    ''' </summary>
    Private Sub checkProductPausedByDate(ByVal whichId As Long, ByVal whichDate As Date)
        Try
            Dim inpause As Object = Me.Subscription_products_pausedTableAdapter.SelectStatusByIdAndDate(whichId, whichDate)
            If inpause Is Nothing OrElse inpause = False Then
                Pause_btn.Text = mMessages.translateEntry("<Pause ...>")
                m_pauseStatus = False
            Else
                Pause_btn.Text = mMessages.translateEntry("<Restart>")
                m_pauseStatus = True
            End If
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error retrieving status by id and date>"))
        End Try

        setPausesColoured()
    End Sub

    Private Sub PauseDate_dtp_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PauseDate_dtp.ValueChanged
        Dim idToCheck As Long = 0
        Try
            idToCheck = DataGridView1.SelectedRows(0).Cells.Item("theId").Value
        Catch ex As Exception
            Exit Sub
        End Try
        checkProductPausedByDate(idToCheck, PauseDate_dtp.Value.Date)
    End Sub

    ''' <summary>
    ''' Records a status toggle for product whichId at whichDate. With no later record, a new record
    ''' with the inverted status is inserted. Otherwise the first later row is expected to hold the
    ''' status opposite to the current one, and the user may move that row's date to whichDate
    ''' instead of inserting.
    ''' </summary>
    Private Sub checkNextInLine(ByVal whichId As Long, ByVal whichDate As Date, ByVal currentlyPaused As Boolean)
        'for now I'll just assume if it only has to be -inserted- or not. Not that it will be moved
        Dim getYetAnotherTbl As DataTable = Me.Subscription_products_pausedTableAdapter.GetDataByDateAfter(whichDate, whichId)
        Dim firstRowYetAnotherTbl As DataRow
        ' No later record, so the toggle is simply appended as a new row.
        If getYetAnotherTbl.Rows.Count <= 0 Then 'If no record exists AFTER the end of the record itself: just insert a newly paused entry now!
            Try
                Me.Subscription_products_pausedTableAdapter.Insert(whichId, Not currentlyPaused, whichDate)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error retrieving data after date by id>"))
            End Try
        Else
            ' The first returned row is treated as the next status change after whichDate.
            firstRowYetAnotherTbl = getYetAnotherTbl.Rows(0)

            ' Currently paused means the user is restarting, so the later row should be a
            ' non-paused one.
            If currentlyPaused = True Then
                If Not CBool(firstRowYetAnotherTbl("inpause")) Then
                    If MessageBox.Show(mMessages.translateEntry("<Pause already stopped on>") & " " & firstRowYetAnotherTbl.Item("date") & ". " & mMessages.translateEntry("<Do you want to move it or cancel?>"), mMessages.translateEntry("<Status duplicate found>"), MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                        Me.Subscription_products_pausedTableAdapter.UpdateDateByIdQuery(whichDate, firstRowYetAnotherTbl("id"))
                    Else
                        'Do nothing
                    End If
                    'We adjust the existing record to this date OR The new record does not have to be inserted since it is identical
                Else
                    'impossible occurence of events
                    MessageBox.Show("Impossible error occured. Apocalypse will follow soon now")
                End If
            Else
                ' Currently running means the user is pausing, so the later row should be a paused
                ' one.
                If CBool(firstRowYetAnotherTbl("inpause")) Then
                    If MessageBox.Show(mMessages.translateEntry("<Pause already set on>") & " " & firstRowYetAnotherTbl.Item("date") & ". " & mMessages.translateEntry("<Do you want to move it or cancel?>"), mMessages.translateEntry("<Status duplicate found>"), MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                        ' The update isn't wrapped in a Try here; an error reaches the caller's
                        ' empty Catch.
                        Me.Subscription_products_pausedTableAdapter.UpdateDateByIdQuery(whichDate, firstRowYetAnotherTbl("id"))
                    Else
                        'Do nothing
                    End If
                    'We adjust the existing record to this date OR The new record does not have to be inserted since it is identical
                Else
                    'impossible occurence of events
                    MessageBox.Show("Impossible error occured. Apocalypse will follow soon now")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs one status query per grid row for the pause date; a failure on one row is logged and
    ''' the loop continues with the next row.
    ''' </summary>
    Private Sub setPausesColoured()
        For Each orw As DataGridViewRow In DataGridView1.Rows
            Dim rowId As Long = orw.Cells.Item("theId").Value
            Try
                Dim inPause As Object = Subscription_products_pausedTableAdapter.SelectStatusByIdAndDate(rowId, PauseDate_dtp.Value.Date)
                If inPause Is Nothing OrElse inPause = False Then
                    orw.DefaultCellStyle.BackColor = SystemColors.Window
                Else
                    orw.DefaultCellStyle.BackColor = Color.Gray
                End If
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error setting backgroundcolor>"))
            End Try
        Next
    End Sub
End Class
