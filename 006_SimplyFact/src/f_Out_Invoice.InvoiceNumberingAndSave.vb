' Proposes invoice numbers from the numbering settings, and saves, updates or edits an outgoing
' invoice from the form's controls. calculateNewInvNr picks a scheme: custom prefix, fixed digit
' count, or date prefix. The prefix schemes go through calculateWithPrefix, which either starts a
' new counter behind the prefix or increments the counter already following it. Save inserts the
' invoice, attaches unlinked grid items to the new id and copies temp attachments into that id's
' folder. It then either opens a blank form or switches to change mode, which Change_Button_Click
' uses to update the same row.
Imports SimplyFact.classes
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports CarlosAg.ExcelXmlWriter
Partial Public Class f_Out_Invoice
    Inherits System.Windows.Forms.Form

#Region "InvoiceNr autocalculate methods"

    ''' <summary>
    ''' Settings are tested in order (custom prefix, fixed count, date prefix) and the first enabled
    ''' one decides. With none enabled the result is simply minimumValue + 1, e.g. 1041 gives 1042.
    ''' A result of 0 is possible only from the fixed-count path, when the user refuses the proposed
    ''' number.
    ''' </summary>
    Private Function calculateNewInvNr(ByVal minimumValue As Int64) As Int64
        Dim newInvNr As Int64 = 0
        Dim datePrefix As Int64
        If My.Settings.myNumUseCustomPrefix Then
            newInvNr = calculateWithPrefix(My.Settings.myNumCustomPrefix, minimumValue)
            Return newInvNr
        ElseIf My.Settings.myNumUseFixCount Then
            newInvNr = calculateWithFixCount(minimumValue)
            Return newInvNr
        ElseIf My.Settings.myNumUseDatePrefix Then
            datePrefix = 0
            ' The date prefix is computed first and then treated exactly like a custom prefix, so
            ' both schemes share the counter logic in calculateWithPrefix.
            datePrefix = calculateWithDatePrefix(minimumValue)
            newInvNr = calculateWithPrefix(datePrefix, minimumValue)
            Return newInvNr
        End If

        Return minimumValue + 1

    End Function

    ''' <summary>
    ''' Compares the digit count of minValue with myNumFixCount. With a count of 4: 999 gives 1000;
    ''' 9999 gives 10000 and widens the count to 5; 12345 is already too long, so the user is asked
    ''' through proposeNextNr. The three branches cover every length, so the initial 0 is returned
    ''' only when proposeNextNr returns it.
    ''' </summary>
    Private Function calculateWithFixCount(ByVal minValue As Int64) As Int64
        Dim prevInvNr As String
        Dim newInvNr As Int64 = 0
        prevInvNr = minValue.ToString
        Dim nrCntr As Integer = prevInvNr.Length
        If nrCntr > CInt(My.Settings.myNumFixCount) Then
            newInvNr = proposeNextNr(minValue)
        ElseIf nrCntr = CInt(My.Settings.myNumFixCount) Then
            ' Called before returning so that a number that gains a digit (9999 to 10000) raises
            ' the stored digit count rather than exceeding it.
            checkNewInvNr_onDigits(minValue + 1)
            newInvNr = minValue + 1
        ElseIf nrCntr < CInt(My.Settings.myNumFixCount) Then
            newInvNr = minValue + 1
        End If
        Return newInvNr
    End Function
    ''' <summary>
    ''' Prefix 2024 traced: minValue 2024 gives 20240001; minValue 20240007 starts with the prefix
    ''' and is longer, so it becomes 20240008; minValue 19990012 does not share the prefix, so a new
    ''' counter starts at 20240001.
    ''' </summary>
    Private Function calculateWithPrefix(ByVal whichPrefix As Int64, ByVal minValue As Int64) As Int64
        Dim newInvNr As Int64 = 0
        Dim bln_sameStartChars As Boolean = False


        ' An equal value means no counter has followed this prefix yet, so the counter starts at
        ' 0001.
        If minValue = whichPrefix Then
            newInvNr = calculateNewByDefault(whichPrefix)
            Return newInvNr
        End If

        bln_sameStartChars = sameStartChars(whichPrefix, minValue)
        Select Case bln_sameStartChars
            Case False
                ' Used when minValue does not begin with the prefix, or has no more digits than
                ' the prefix, so there is no existing counter to continue.
                newInvNr = LoopTillValid(whichPrefix, minValue)   'code snippet to loop as long as the prefix occurs in the current invNr
            Case True
                newInvNr = calcNextSamePrefix(whichPrefix, minValue)

        End Select
        Return newInvNr
    End Function

    ''' <summary>
    ''' Builds the prefix as year, then two-digit month, then two-digit day, depending on which
    ''' granularity setting is on. For example, 5 March 2024 with a two-digit year and days enabled
    ''' gives "24" &amp; "03" &amp; "05" = 240305. With no granularity enabled the prefix is 0,
    ''' which LoopTillValid turns into a plain minValue + 1.
    ''' </summary>
    Private Function calculateWithDatePrefix(ByVal minValue As Int64) As Int64
        Dim datePrefix As Int64 = 0
        Dim datePrefix_string As String = ""
        If My.Settings.myNumDateUseDays Then
            datePrefix_string = calcYear(My.Settings.myNumYearType)
            datePrefix_string = datePrefix_string & Now.Month.ToString("00")
            datePrefix_string = datePrefix_string & Now.Day.ToString("00")
            datePrefix = CLng(datePrefix_string)
        ElseIf My.Settings.myNumDateUseMonths Then
            datePrefix_string = calcYear(My.Settings.myNumYearType)
            datePrefix_string = datePrefix_string & Now.Month.ToString("00")
            datePrefix = CLng(datePrefix_string)
        ElseIf My.Settings.myNumDateUseYears Then
            datePrefix = calcYear(My.Settings.myNumYearType)
        Else
            datePrefix = 0
        End If
        Return datePrefix
    End Function

    ''' <summary>
    ''' Answering Yes switches the fixed-count scheme off, widens the stored digit count to fit, and
    ''' returns minValue + 1. Any other answer shows a notice and returns 0.
    ''' </summary>
    Private Function proposeNextNr(ByVal minValue As Int64) As Int64
        'If the length of the prevInvNr is greater than the length of the fixNr then we need to alter the length of the fxnr
        'propose the standard increment : ask the user whether to increment and update settings' fixNr by one or to return 0
        'which falls through to saving as Draft and msg = check number setting you goose !
        Dim answer As Integer = MsgBox(mMessages.translateEntry("<The invoice nr generated according to the selected settings appears to be invalid. Would you like to ignore the settings and use the default settings instead (last invoice nr + 1) ?>"), MsgBoxStyle.YesNo, mMessages.translateEntry("<Invalid invoice nr !>"))
        Select Case answer
            Case vbYes
                My.Settings.myNumUseFixCount = False
                checkNewInvNr_onDigits(minValue + 1)
                Return minValue + 1

            Case Else
                MessageBox.Show(mMessages.translateEntry("<Attention, the invoice has not been saved. Please review your settings and try again !>"), mMessages.translateEntry("<Attention !>"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return 0

        End Select

    End Function

    ''' <summary>
    ''' Only ever increases myNumFixCount. With a count of 4, a newNr of 10000 sets it to 5, while
    ''' 999 leaves it unchanged.
    ''' </summary>
    Private Sub checkNewInvNr_onDigits(ByVal newNr As Int64)
        Dim dgtLength As Int64 = My.Settings.myNumFixCount
        Dim testString As String = newNr.ToString
        Dim testLength As Int32 = testString.Length
        If testLength > dgtLength Then My.Settings.myNumFixCount = testLength
    End Sub

    ''' <summary>
    ''' The Int64 prefix is turned into text and "0001" is appended, so 2403 gives 24030001.
    ''' </summary>
    Private Function calculateNewByDefault(ByVal prefix As Int64) As Int64
        Dim newInvNr As String = prefix
        newInvNr = newInvNr & "0001"
        Return CLng(newInvNr)
    End Function

    ''' <summary>
    ''' True only when parentNr has strictly more digits than childNr and its digits begin with
    ''' childNr's digits. For example, 24 against 240012 is True, 24 against 24 is False because the
    ''' lengths are equal, and 24 against 1240 is False.
    ''' </summary>
    Private Function sameStartChars(ByVal childNr As Int64, ByVal parentNr As Int64) As Boolean
        Dim prefix As String = childNr
        Dim prevNrString As String = parentNr
        Dim cprLength As Integer = prefix.Length
        Dim nrLength As Integer = prevNrString.Length
        If cprLength >= nrLength Then
            Return False
        Else
            If prevNrString.StartsWith(prefix) Then
                Return True
            Else : Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Starts with prefix &amp; "0001" and keeps adding a leading zero to the counter, which
    ''' multiplies the prefix part by ten each time, until the number is no longer below
    ''' previousInvNr. For prefix 24 and previous 3000000: 240001, then 2400001, then 24000001,
    ''' which is returned.
    ''' </summary>
    Private Function LoopTillValid(ByVal prefix As Int64, ByVal previousInvNr As Int64) As Int64
        Dim counter As String = "0001"
        Dim prefixstring As String
        Dim newInvNr As String = ""
        Dim newNrLong As Int64 = 0
        prefixstring = prefix
        newInvNr = prefixstring & counter
        newNrLong = CLng(newInvNr)
        ' A zero prefix cannot produce a larger number by padding, so it falls back to the plain
        ' increment.
        If prefix = 0 Then Return previousInvNr + 1
        While newNrLong < previousInvNr
            counter = "0" & counter
            newInvNr = prefixstring & counter
            newNrLong = CLng(newInvNr)
        End While

        Return newNrLong
    End Function

    ''' <summary>
    ''' Strips the prefix's digits, increments the remaining counter and left-pads it back to its
    ''' old width. Prefix 24 with previous 240099 gives counter "0099", then 100, then "0100", so
    ''' the result is 240100. When the counter outgrows its width, as with 249999, the result is
    ''' 2410000. This relies on sameStartChars having ensured previousInvNr has more digits than the
    ''' prefix, so the counter text is never empty.
    ''' </summary>
    Private Function calcNextSamePrefix(ByVal prefix As Int64, ByVal previousInvNr As Int64) As Int64
        Dim prefStrL As Integer = prefix.ToString.Length
        Dim prevInvNrString As String = previousInvNr.ToString
        Dim counter As String = prevInvNrString.Remove(0, prefStrL)
        Dim cntrLength As Integer = counter.Length
        Dim cntrLong As Int64 = CLng(counter)
        cntrLong = cntrLong + 1
        counter = cntrLong.ToString
        ' Padding restores zeros lost by the numeric increment. It runs only when the new counter
        ' is shorter than the old one, so a widened counter is kept as is.
        If counter.Length < cntrLength Then
            While counter.Length <> cntrLength
                counter = "0" & counter
            End While

        End If
        Dim newNr As String = prefix.ToString & counter
        Dim newNrLong As Int64 = CLng(newNr)

        Return newNrLong
    End Function

    ''' <summary>
    ''' "1" drops the first two characters of the year, so 2024 becomes 24; "2" keeps the full year;
    ''' any other value yields 0. The result is returned as Decimal and callers concatenate or
    ''' convert it.
    ''' </summary>
    Private Function calcYear(ByVal typeOfYear As String) As Decimal
        Dim yearNr As Int64 = Now.Year
        Dim yearString As String = yearNr.ToString
        Select Case typeOfYear
            Case "1"
                yearString = yearString.Remove(0, 2)
                yearNr = CDec(yearString)
                Return yearNr
            Case "2"
                Return yearNr
            Case Else
                Return 0
        End Select
    End Function
#End Region

#Region "Saving procedure: Save_btn,Change_btn and Pay_btn"

    ''' <summary>
    ''' Checks run in this order: customer, invoice number above 0, payment type, invoice number
    ''' above the book-year minimum, then margin. Nothing is written to the database until all of
    ''' them pass.
    ''' </summary>
    Private Sub Save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_btn.Click
        'Do we have a customer selected ?
        If Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub
        End If

        'Is the invNr we have kosher ?
        If Out_InvoiceNr_nud.Value <= 0 Then
            MessageBox.Show(mMessages.translateEntry("<Invalid invoice id supplied>"))
            Exit Sub
        End If

        'Do we have a valid payment type selected ?
        If PaymentType_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No payment type selected>"))
            Exit Sub
        End If

        Dim minValue As Int64 = 0
        ' The minimum comes from fetchMinValue for the selected book year, or from the
        ' myNumBookYear setting when no book year object is loaded.
        If m_selectedBookyear IsNot Nothing Then
            minValue = fetchMinValue(m_selectedBookyear)
        Else : minValue = My.Settings.myNumBookYear
        End If

        'Is the current invNr entered correct, meaning higher than the min value fetched above ?
        If Out_InvoiceNr_nud.Value <= minValue Then
            MessageBox.Show(mMessages.translateEntry("<Invalid invoice nr: a higher invoice nr has been found for the same bookyear>"))
            Exit Sub
        End If

        'Retrieval and saving of discount info
        Dim d_perc As Decimal = 0
        Dim d_amount As Decimal = 0

        ' Only the discount kind chosen by the radio buttons is kept, and the other value is
        ' zeroed. An amount is multiplied by m_currencyFactor before storage, while a percentage
        ' is stored unchanged.
        If DiscountPercent_rb.Checked Then
            d_perc = DiscountPercent_nud.Value
            d_amount = 0
        End If
        If DiscountAmount_rb.Checked Then
            d_amount = DiscountAmount_nud.Value
            d_amount = CDec(d_amount * m_currencyFactor)
            d_perc = 0
        End If
        If NoDiscount_rb.Checked Then
            d_amount = 0
            d_perc = 0
        End If

        'Check for negative margin
        If Not checkNegativeMargin() Then
            Exit Sub
        End If


        Dim newInvoiceId As Int64 = 0
        Try
            ' The returned id is the key that unlinked item rows and the attachment folder are
            ' moved to. If the insert throws, the error is logged and the handler stops before
            ' touching items or files.
            newInvoiceId = Out_InvoiceTableAdapter.InsertReturnScopeIdentityQuery(CLng(Out_InvoiceNr_nud.Value), _
                                                                                  CLng(Customer_combo.SelectedValue), _
                                                                                  InvoiceDate_dtp.Value.Date, _
                                                                                  InvoiceExpirationDate_dtp.Value.Date, _
                                                                                  IsPayed_cb.Checked, _
                                                                                  InvoicePaymentDate_dtp.Value.Date, _
                                                                                  CLng(PaymentType_combo.SelectedValue), _
                                                                                  d_perc, _
                                                                                  d_amount, _
                                                                                  IsTaxFree_cb.Checked, _
                                                                                  UseRemark_cb.Checked, _
                                                                                  Remark_tb.Text, _
                                                                                  prepaid_cb.Checked, _
                                                                                  prepaid_date_dtp.Value.Date, _
                                                                                  prepaid_amount_nud.Value, _
                                                                                  prepaid_paymenttype_combo.SelectedValue)
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while saving current general invoice settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving current general invoice settings>"))
            Exit Sub
        End Try


        ' An id of 0 is treated as a failed insert, so no rows or files are re-pointed.
        If newInvoiceId = 0 Then
            MessageBox.Show(mMessages.translateEntry("<Invalid id (0)>"))
            Exit Sub
        End If

        'If everything has gone fine then we should update the attached items to reflect this change
        For Each once_row As DataGridViewRow In DataGridView1.Rows
            ' Only rows still carrying inv_id 0, which are items added before the invoice existed,
            ' are linked to the new id. A failure on one row is logged and the loop continues, so
            ' the invoice can stay saved with some items unlinked.
            If CLng(once_row.Cells("inv_id").Value) = 0 Then
                Try
                    Out_ProductsTableAdapter.UpdateByIdQuery(newInvoiceId, CLng(once_row.Cells("id").Value))
                Catch ex As Exception
                    My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while updating out_product id = >") & once_row.Cells("id").Value.ToString)
                    MessageBox.Show(mMessages.translateEntry("<Error while updating out_product id = >") & once_row.Cells("id").Value.ToString)
                End Try
            End If
        Next


        'If everything has gone fine then we should update the attached attachment'dir to the db's assigned id
        Dim old_attachment_dir As String = dezeDir & "\" & "outgoing_attachments\" & m_currentOutInvoiceId & "\" & sTempFN
        ' Files in the temp subfolder sTempFN under the current id's folder are copied,
        ' overwriting existing ones, into the folder named after the new id. The originals are
        ' left in place.
        Dim new_attachment_dir As String = dezeDir & "\" & "outgoing_attachments\" & newInvoiceId
        If My.Computer.FileSystem.DirectoryExists(old_attachment_dir) Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(old_attachment_dir)
                Dim backslash_index = foundFile.LastIndexOf("\")
                ' Substring starts at the last backslash and keeps it, so appending the result to
                ' the destination folder forms a valid path.
                Dim justFileName = foundFile.Substring(backslash_index)
                My.Computer.FileSystem.CopyFile(foundFile, new_attachment_dir & justFileName, True)

            Next
        End If

        Cursor = Cursors.WaitCursor

        If cb_close_on_save.Checked Then
            ' A fresh blank invoice form replaces this one. The f86 variant is used when
            ' checkScreenResolution(1024, 1000) fails or the MDI parent is smaller than 1025 by
            ' 1001.
            If Not mc_general.checkScreenResolution(1024, 1000) Or (MdiParent.Width < 1025 OrElse MdiParent.Height < 1001) Then
                Dim new_SmallOutInvoice As f86_Out_Invoice = New f86_Out_Invoice()
                new_SmallOutInvoice.MdiParent = MdiParent
                new_SmallOutInvoice.WindowState = FormWindowState.Normal
                new_SmallOutInvoice.StartPosition = FormStartPosition.CenterScreen
                new_SmallOutInvoice.Show()
            Else
                Dim new_OutInvoice As f_Out_Invoice = New f_Out_Invoice()
                new_OutInvoice.MdiParent = MdiParent
                new_OutInvoice.WindowState = FormWindowState.Normal
                new_OutInvoice.StartPosition = FormStartPosition.CenterScreen
                new_OutInvoice.Show()


            End If
            Me.Close()
            Me.Cursor = Cursors.Default
        Else

            'If everything has gone fine then we should switch over to the mode "change" with btn_change visible 
            m_currentOutInvoiceId = newInvoiceId
            m_changingInvoice = New cOut_Invoice(newInvoiceId)
            m_changingInvoice.loadPropertiesById()
            setNewOrUpdate()
            Me.Cursor = Cursors.Default
        End If


    End Sub


    ''' <summary>
    ''' The selector is built for the currently chosen currency. If its constructor throws, the
    ''' exception text is shown and the cursor is restored before leaving.
    ''' </summary>
    Private Sub AddExistingItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddExistingItem_btn.Click
        Me.Cursor = Cursors.WaitCursor
        Dim popup_itemSelector As f_NewSelectOutProduct
        Try
            popup_itemSelector = New f_NewSelectOutProduct(CLng(Currency_combo.SelectedValue))

        Catch ex As Exception
            MessageBox.Show("Unable to load the product selector: " & ex.ToString)
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        Me.Cursor = Cursors.Default

        If popup_itemSelector.ShowDialog = Windows.Forms.DialogResult.OK Then

            If Not popup_itemSelector.listOfProductsOut Is Nothing AndAlso popup_itemSelector.listOfProductsOut.Count > 0 Then
                For Each product As cProduct_Out In popup_itemSelector.listOfProductsOut
                    ' A failed add stops the remaining products; the grid is still refreshed
                    ' below.
                    If addNewProduct(product, False) = False Then
                        Exit For
                    End If
                Next

                ' Products are added straight to the database, so the grid is refilled for
                ' m_currentOutInvoiceId and then converted, totalled and re-factored.
                ' DeleteItem_btn_Click uses the same refresh sequence.
                Me.Out_CompleteProductsViewTableAdapter.FillByInv(Me.SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)
                changeTableToCurrency()
                computeTotals()
                setChangingFactor()
            End If

        End If
        ' Disposed whatever the dialog result, including Cancel.
        popup_itemSelector.Dispose()
    End Sub

    ''' <summary>
    ''' Unlike Save, this skips the invoice-number checks, runs the margin check before reading the
    ''' discount, updates the row for m_currentOutInvoiceId and does not relink items.
    ''' </summary>
    Private Sub Change_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Button.Click

        'Do we have a customer selected ?
        If Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub
        End If

        'Do we have a valid payment type selected ?
        If PaymentType_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No payment type selected>"))
            Exit Sub
        End If

        'Retrieval and saving of discount info
        Dim d_perc As Decimal = 0
        Dim d_amount As Decimal = 0

        'Check for negative margin
        If Not checkNegativeMargin() Then
            Exit Sub
        End If

        ' Same discount selection as in Save: an amount is converted by m_currencyFactor and the
        ' unused value is zeroed.
        If DiscountPercent_rb.Checked Then
            d_perc = DiscountPercent_nud.Value
            d_amount = 0
        End If
        If DiscountAmount_rb.Checked Then
            d_amount = DiscountAmount_nud.Value
            d_amount = CDec(d_amount * m_currencyFactor)
            d_perc = 0
        End If
        If NoDiscount_rb.Checked Then
            d_amount = 0
            d_perc = 0
        End If

        Try
            Out_InvoiceTableAdapter.UpdateByIdQuery(CLng(Out_InvoiceNr_nud.Value), _
                                                    CLng(Customer_combo.SelectedValue), _
                                                    InvoiceDate_dtp.Value.Date, _
                                                    InvoiceExpirationDate_dtp.Value.Date, _
                                                    IsPayed_cb.Checked, _
                                                    InvoicePaymentDate_dtp.Value.Date, _
                                                    PaymentType_combo.SelectedValue, _
                                                    d_perc, _
                                                    d_amount, _
                                                    IsTaxFree_cb.Checked, _
                                                    UseRemark_cb.Checked, _
                                                    Remark_tb.Text, _
                                                    prepaid_cb.Checked, _
                                                    prepaid_date_dtp.Value.Date, _
                                                    prepaid_amount_nud.Value, _
                                                    prepaid_paymenttype_combo.SelectedValue, _
                                                    m_currentOutInvoiceId)
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while saving current general invoice settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving current general invoice settings>"))
            Exit Sub
        End Try

        'If everything has gone fine then we should update the attached attachment'dir to the db's assigned id
        Dim old_attachment_dir As String = dezeDir & "\" & "outgoing_attachments\" & m_currentOutInvoiceId & "\" & sTempFN
        ' Here the destination is the parent of the temp folder, because the invoice id does not
        ' change on update.
        Dim new_attachment_dir As String = dezeDir & "\" & "outgoing_attachments\" & m_currentOutInvoiceId
        If My.Computer.FileSystem.DirectoryExists(old_attachment_dir) Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(old_attachment_dir)
                Dim backslash_index = foundFile.LastIndexOf("\")
                Dim justFileName = foundFile.Substring(backslash_index)
                My.Computer.FileSystem.CopyFile(foundFile, new_attachment_dir & justFileName, True)

            Next
        End If

        ' Close-on-save only closes this form and, unlike Save, opens no blank replacement.
        If cb_close_on_save.Checked Then
            Me.Dispose()
            Me.Close()
        Else
            'set the class to update, reload it and set the controls' state to update
            m_changingInvoice = New cOut_Invoice(m_currentOutInvoiceId)
            m_changingInvoice.loadPropertiesById()
            setNewOrUpdate()
            Me.Cursor = Cursors.Default
        End If


    End Sub

#End Region

#Region "Delete Item and other edits"
    ''' <summary>
    ''' Only an explicit Yes proceeds; No and Cancel both leave without changes.
    ''' </summary>
    Private Sub DeleteItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteItem_btn.Click
        If DataGridView1.SelectedRows.Count < 1 Then Exit Sub
        Dim answer As Integer = 0
        answer = MessageBox.Show(mMessages.translateEntry("<Are you sure, this action cannot be reversed !>"), mMessages.translateEntry("<Attention required>"), MessageBoxButtons.YesNoCancel)
        If answer <> vbYes Then Exit Sub

        'Delete the selected incoming products
        Dim deletecount As Integer = 0
        Dim countCreditNoteInvoicesUsingSelectedInProduct As Integer
        For Each selectedRow As DataGridViewRow In DataGridView1.SelectedRows
            countCreditNoteInvoicesUsingSelectedInProduct = 0
            countCreditNoteInvoicesUsingSelectedInProduct = Creditnote_productsTableAdapter.CountByOutProdIdQuery(selectedRow.Cells("id").Value)

            ' Items referenced by any credit-note product are skipped with a message, and the
            ' remaining selected rows are still processed.
            If countCreditNoteInvoicesUsingSelectedInProduct > 0 Then
                MessageBox.Show(mMessages.translateEntry("<Item is already used in a credit note, unable to delete>"))
                Continue For
            End If

            ' For rows flagged nostockcount, the negated quantity is passed to AddQuantityQuery
            ' for the linked incoming product. A failure there is logged, but the item is still
            ' deleted.
            If CBool(selectedRow.Cells("nostockcount").Value) Then
                Try
                    In_ProductsTableAdapter1.AddQuantityQuery(-CDbl(selectedRow.Cells("quantity").Value), CLng(selectedRow.Cells("in_prod_id").Value))
                Catch ex As Exception
                    My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error during quantity substraction related incoming products>"))
                    MessageBox.Show(mMessages.translateEntry("<Error during quantity substraction related incoming products>"))
                End Try
            End If
            Try
                Out_ProductsTableAdapter.DeleteByIdQuery(CLng(selectedRow.Cells("id").Value))
                ' Counts only deletions that succeeded, so skipped and failed rows are excluded
                ' from the message.
                deletecount += 1
            Catch ex As Exception
                My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current entry>"))
                MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
            End Try
        Next

        If deletecount > 0 Then MessageBox.Show(deletecount & " " & mMessages.translateEntry("<item(s) deleted>"))
        Me.Out_CompleteProductsViewTableAdapter.FillByInv(Me.SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)
        changeTableToCurrency()
        computeTotals()
        setChangingFactor()

    End Sub

    Private Sub PasteBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Paste_btn.Click
        'Cut wasn't used, paste new inv nr
        Try
            ' CBool is applied to the clipboard text, so numeric text other than 0, such as
            ' "1234", passes and is then parsed with CDec. Text of "0" is ignored. Non-numeric
            ' text throws inside CBool and reaches the outer handler, while a number outside the
            ' control's range fails in the inner one.
            If CBool(Clipboard.GetDataObject.GetData(DataFormats.Text)) = True Then
                Try
                    Out_InvoiceNr_nud.Value = CDec(Clipboard.GetDataObject.GetData(DataFormats.Text))
                Catch ex As Exception
                    My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Tried to paste an illegal object into the inv nr field>"))
                    MessageBox.Show(mMessages.translateEntry("<Invalid number or format>"))
                End Try
            End If
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Tried to paste an illegal object into the inv nr field>"))
            MessageBox.Show(mMessages.translateEntry("<Invalid number or format>"))
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Closes without saving. Items already written to the database by the add-item path stay
    ''' there.
    ''' </summary>
    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        Me.Close()
    End Sub

End Class
