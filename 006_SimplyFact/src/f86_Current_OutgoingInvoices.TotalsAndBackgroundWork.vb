' Computes invoice totals on a background worker and collects generated invoice PDFs into one
' combined print file. A click on the calculate button starts BackgroundWorker1, whose work method
' loads the products of each grid row and adds them to shared paid and unpaid net and VAT fields.
' The progress and completion handlers then update the status strip, and on success
' setConvertedTotals divides every sum by m_changingFactor into the text boxes. CreatePdf appends
' each generated PDF path to toPrintArray, which the sorted print worker's completion handler
' merges or discards, then clears. Small setters and matching delegate types let status, progress
' and label text be set through Invoke.
Partial Public Class f86_Current_OutgoingInvoices
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These totals are only read and shown here, in setConvertedTotals, and are never assigned in
    ''' this class.
    ''' </summary>
    Private m_totalNet As Double
    Private m_totalVat As Double
    Private m_Discount As Double
    Private m_finalTotal As Double

    Private m_totalNetNoDiscount As Double

    Private m_totalProductDiscount As Double

    Private m_discountType As String

    Private Sorter As cSortClass(Of cSmallSortObject)

    Private foList As List(Of FactObject)
    Private Printer As printDataGridClass
    Private helpDataTable As DataTable
    Private m_subTotalWithVat As Double
    Private m_helpSubTotalNet As Double
    Private m_helpSubTotalNetWithDiscount As Double
    Private m_selectedCurrencyId As Long
    Private m_currentMarkedItems As List(Of s_MarkableItem)
    Private savedMarked() As s_MarkableItem
    Private serialisedMarked() As s_MarkableItem
    Private m_myCurrentBookyears As List(Of cBookyear)
    Private m_currentColumnHeaders As List(Of s_ColumnAndState)

    ''' <summary>
    ''' The five result sums are reset at the start of each calculation and filled on the worker
    ''' thread. setConvertedTotals reads them only after the worker completes without error or
    ''' cancellation.
    ''' </summary>
    Private ttlPayedNet As Double
    Private payedVat As Double
    Private ttlUnpayedNet As Double
    Private unpayedVat As Double
    Private totalUnButPrepaid As Double

    ''' <summary>
    ''' These delegate signatures match the public methods below, so the methods can be passed to
    ''' Control.Invoke.
    ''' </summary>
    Delegate Function CreatePdfInvoke(ByVal whichFactObject As FactObject, ByVal printSorted As Boolean) As Boolean
    Delegate Sub SetProgressBarInvoke(ByVal WSteps As Integer)
    Delegate Sub ResetProgressBarInvoke()
    Delegate Sub SetMaxProgressBarInvoke(ByVal maxValue As Integer)
    Delegate Sub SetStatusTextInvoke(ByVal text As String)
    Delegate Function createNewFactObjectInvoke(ByVal whichFactId As Long, ByVal whichDocType As typeOfDoc) As FactObject
    Delegate Sub SetLastMailedTextInvoke(ByVal text As String)

    ''' <summary>
    ''' Renders one invoice to PDF with the form's euro-form, new euro-form and duplicate check
    ''' boxes, and records the file path for later combining. It returns False without touching
    ''' toPrintArray when rendering fails.
    ''' </summary>
    Public Function CreatePdf(ByVal whichFactObject As FactObject, ByVal printSorted As Boolean) As Boolean
        Dim mainPDF As New cToPDF(whichFactObject)

        Dim success As Boolean = mainPDF.pdfFunc(False, UseEuroForm_cb.Checked, UseNewEuroForm_cb.Checked, False, False, printSorted, cb_isduplicate.Checked, False)

        If success = True Then
            Dim totalArrayElements As Integer = 0

            ' On the first call, the block below creates the array and fills slot 0, and
            ' totalArrayElements stays 0. The resize after it then keeps one slot, so the path is
            ' written once. Later calls append at UpperBound + 1, for example at index 3 when
            ' three paths are already stored.
            If toPrintArray Is Nothing Then
                ReDim Preserve toPrintArray(0)
                toPrintArray(0) = mainPDF.pdfLocation
            Else
                totalArrayElements = toPrintArray.GetUpperBound(0) + 1
            End If

            ReDim Preserve toPrintArray(totalArrayElements)
            toPrintArray(totalArrayElements) = mainPDF.pdfLocation

            mainPDF = Nothing
            Return True
        Else
            Return False
        End If
    End Function

    Public Function createNewFactObject(ByVal whichFactId As Long, ByVal whichDocType As typeOfDoc) As FactObject
        Dim tempFo As New FactObject(whichFactId, whichDocType)

        Return tempFo
    End Function

    ''' <summary>
    ''' Does nothing until both the sorter and the list exist. Otherwise it sorts foList in place
    ''' with the cSortClass comparer.
    ''' </summary>
    Public Sub sortFactList()
        If Sorter Is Nothing OrElse foList Is Nothing Then
            Exit Sub
        End If

        foList.Sort(Sorter)
    End Sub

    Public Sub SetStatusText(ByVal text As String)
        ToolStripStatusLabel1.Text = text
    End Sub

    ''' <summary>
    ''' PerformStep adds Step to the current value, so callers pass an increment and not an absolute
    ''' position.
    ''' </summary>
    Public Sub SetProgress(ByVal WSteps As Integer)
        ToolStripProgressBar1.Step = WSteps
        ToolStripProgressBar1.PerformStep()
    End Sub

    Public Sub ResetProgress()
        ToolStripProgressBar1.Value = 0
    End Sub

    Public Sub SetMaxProgress(ByVal maxValue As Integer)
        ToolStripProgressBar1.Maximum = maxValue
    End Sub

    ''' <summary>
    ''' Sets the status text first, then swaps the button states so that only Cancel is usable while
    ''' the worker runs. The completion handler swaps them back.
    ''' </summary>
    Private Sub CalcTotals_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcTotals_btn.Click
        Try
            Dim x As SetStatusTextInvoke
            x = New SetStatusTextInvoke(AddressOf SetStatusText)

            Invoke(x, mMessages.translateEntry("<Calculating totals...>"))

            CancelCalc_btn.Enabled = True
            CalcTotals_btn.Enabled = False

            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while calculating totals - button click error>"))
        End Try
    End Sub

    ''' <summary>
    ''' Walks every row of the grid and sums, for each of its products, the net amount after two
    ''' discounts, plus the VAT on it. Rows whose payed cell is true go to the paid sums. Every
    ''' other row goes to the unpaid sums and also adds its prepaid amount, if any, to
    ''' totalUnButPrepaid. The sums stay at zero when the grid is empty.
    ''' </summary>
    Private Sub calculateTotalsVisibleRows(ByVal pWorker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ttlPayedNet = 0
        payedVat = 0
        ttlUnpayedNet = 0
        unpayedVat = 0
        totalUnButPrepaid = 0

        Dim numOfVisibleRows As Integer = DataGridView1.Rows.Count

        If numOfVisibleRows <= 0 Then
            Exit Sub
        End If

        Dim numOfLoops As Integer = 0

        Dim percentComplete As Integer

        Dim temp_total As Double
        Dim final_row_total As Double
        Dim final_discount As Double

        Dim percentDiscount As Double

        Dim prepaidBool As Boolean

        Dim prepaidAmount As Double

        Dim currDT As DataTable

        For Each rw As DataGridViewRow In DataGridView1.Rows()
            numOfLoops += 1
            ' The progress is cumulative, so with 3 rows the reports are CInt(33.3) = 33, then 67,
            ' then 100.
            percentComplete = CInt((numOfLoops / numOfVisibleRows) * 100)
            pWorker.ReportProgress(percentComplete)

            ' Cancellation is checked once per invoice row. Sums built before the cancel stay in
            ' the fields, but the completion handler does not show them.
            If pWorker.CancellationPending = True Then
                e.Cancel = True
                Exit For
            Else
                temp_total = 0
                final_row_total = 0
                percentDiscount = 0

                ' percent_discount is the invoice-wide percentage. It is applied after each
                ' product's own discounts.
                percentDiscount = CDbl(rw.Cells("percent_discount").Value)

                prepaidAmount = 0

                prepaidBool = mc_bool(rw.Cells("prepaid").Value)

                If prepaidBool = True Then
                    prepaidAmount = CDbl(rw.Cells("prepaid_amount").Value)
                End If

                currDT = New DataTable

                ' If loading the products fails, the error is passed on so the calculation reports
                ' it instead of showing understated totals.
                Try
                    currDT = Out_ProductsTableAdapter.GetDataByInvId(CType(rw.Cells("inv_id").Value, System.Nullable(Of Long)))
                Catch ex2 As Exception
                    Throw

                End Try

                If mc_bool(rw.Cells("payed").Value) = True Then

                    For Each innerRw As DataRow In currDT.Rows
                        temp_total = innerRw("quantity") * innerRw("out_price")
                        final_discount = 0
                        ' The fixed discount_amount comes off first, and discount_percent applies
                        ' to what remains. Example: quantity 2 at 50 gives 100. An amount of 10
                        ' and a percent of 10 give a discount of 10 + 90 × 0.10 = 19, so the
                        ' product is worth 81. An invoice discount of 10 then makes the row 72.9,
                        ' and a tax of 21 adds 15.309 VAT.
                        final_discount = mc_dbl(innerRw("discount_amount")) + ((temp_total - mc_dbl(innerRw("discount_amount"))) * (mc_dbl(innerRw("discount_percent")) / 100))
                        final_row_total = (temp_total - final_discount) - ((temp_total - final_discount) * (percentDiscount / 100))

                        ttlPayedNet += final_row_total

                        payedVat += (final_row_total * innerRw("out_tax")) / 100
                    Next

                Else

                    ' The prepaid amount counts only for unpaid invoices. It is later shown
                    ' negated and subtracted from the unpaid total including VAT.
                    totalUnButPrepaid += prepaidAmount

                    For Each innerRw As DataRow In currDT.Rows
                        temp_total = innerRw("quantity") * innerRw("out_price")
                        final_discount = 0

                        ' The formula is the same as in the paid branch, so the two results can be
                        ' compared.
                        final_discount = mc_dbl(innerRw("discount_amount")) + ((temp_total - mc_dbl(innerRw("discount_amount"))) * (mc_dbl(innerRw("discount_percent")) / 100))
                        final_row_total = (temp_total - final_discount) - ((temp_total - final_discount) * (percentDiscount / 100))

                        ttlUnpayedNet += final_row_total

                        unpayedVat += (final_row_total * innerRw("out_tax")) / 100
                    Next
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Cancellation is signalled through e.Cancel inside calculateTotalsVisibleRows, so this method
    ''' only needs to handle errors.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        Try

            ' Exceptions are logged here and rethrown, so RunWorkerCompleted sees the Error and
            ' does not show partial totals.
            calculateTotalsVisibleRows(worker, e)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while calculating totals>"))
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The bar is reset in every outcome, so the next run's step increments start from 0.
        ToolStripProgressBar1.Value = 0

        ' Error is checked before Cancelled, so a failure that happens after a cancel request is
        ' still reported with its message.
        If Not (e.Error Is Nothing) Then
            Dim x As SetStatusTextInvoke
            x = New SetStatusTextInvoke(AddressOf SetStatusText)

            Invoke(x, mMessages.translateEntry("<Error while calculating>") & " : " & e.Error.Message)

        ElseIf e.Cancelled Then
            'code to run when cancelled
            Dim x As SetStatusTextInvoke
            x = New SetStatusTextInvoke(AddressOf SetStatusText)

            Invoke(x, mMessages.translateEntry("<Calculation cancelled>"))
        Else
            'code to run when completed
            setConvertedTotals()

            Dim x As SetStatusTextInvoke
            x = New SetStatusTextInvoke(AddressOf SetStatusText)

            Invoke(x, mMessages.translateEntry("<Calculation completed>"))
        End If

        CalcTotals_btn.Enabled = True
        CancelCalc_btn.Enabled = False
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Dim y As SetProgressBarInvoke
        y = New SetProgressBarInvoke(AddressOf SetProgress)

        ' The percentage is cumulative and SetProgress adds a step, so the step is what the bar
        ' still lacks to reach it.
        Invoke(y, e.ProgressPercentage - ToolStripProgressBar1.Value)
    End Sub

    ''' <summary>
    ''' CancelAsync only sets CancellationPending. The loop stops at its next row check and then
    ''' RunWorkerCompleted restores the buttons.
    ''' </summary>
    Private Sub CancelCalc_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelCalc_btn.Click
        BackgroundWorker1.CancelAsync()
    End Sub

    ''' <summary>
    ''' Converts every sum by dividing it by m_changingFactor before display. The invoice figures
    ''' use 4 decimals (VAT 2), and the paid and unpaid figures use the default_dec_price setting.
    ''' </summary>
    Private Sub setConvertedTotals()

        totalExclVat_tb.Text = Math.Round(m_totalNetNoDiscount / m_changingFactor, 4)
        totalVat_tb.Text = Math.Round(m_totalVat / m_changingFactor, 2)
        SubTotal_tb.Text = Math.Round(m_totalNet / m_changingFactor, 4)

        ' An empty m_discountType with a positive discount means the discount is an amount, so it
        ' is converted like the totals. Otherwise the value is shown unconverted, rounded to a
        ' whole number, with m_discountType in the symbol box.
        If m_discountType = "" AndAlso m_Discount > 0.0 Then
            Discount_tb.Text = Math.Round(m_Discount / m_changingFactor, 4)
        Else
            Discount_tb.Text = Math.Round(m_Discount, 0)
        End If

        ProductDiscount_tb.Text = Math.Round(m_totalProductDiscount / m_changingFactor, 4)
        totalInclVat_tb.Text = Math.Round(m_finalTotal / m_changingFactor, 4)

        DiscountSymbol_tb.Text = m_discountType


        TotalAmount_payed_tb.Text = Math.Round(ttlPayedNet / m_changingFactor, My.Settings.default_dec_price)
        ' The VAT sums are also divided by m_changingFactor.
        VatPayed_tb.Text = Math.Round(payedVat / m_changingFactor, My.Settings.default_dec_price)

        TotalAmount_unpayed_tb.Text = Math.Round(ttlUnpayedNet / m_changingFactor, My.Settings.default_dec_price)
        VatUnpayed_tb.Text = Math.Round(unpayedVat / m_changingFactor, My.Settings.default_dec_price)

        ' The prepaid sum is shown as a negative figure because it reduces what is still owed.
        TotalInclPrepaid_tb.Text = -Math.Round(totalUnButPrepaid / m_changingFactor, My.Settings.default_dec_price)

        TotalAmount_all_tb.Text = Math.Round((ttlPayedNet + ttlUnpayedNet) / m_changingFactor, My.Settings.default_dec_price)
        VatTotal.Text = Math.Round((payedVat + unpayedVat) / m_changingFactor, My.Settings.default_dec_price)

        TotalInclPayed_tb.Text = Math.Round((ttlPayedNet + payedVat) / m_changingFactor, My.Settings.default_dec_price)
        ' The prepaid total is divided as well before it is subtracted. Example:
        ' net 100, VAT 21, factor 2, prepaid 10 gives 121 / 2 - 10 / 2 = 55.5.
        TotalInclUnpayed_tb.Text = Math.Round(((ttlUnpayedNet + unpayedVat) / m_changingFactor) - (totalUnButPrepaid / m_changingFactor), My.Settings.default_dec_price)
        TotalInclAll_tb.Text = Math.Round(((ttlPayedNet + payedVat + ttlUnpayedNet + unpayedVat) / m_changingFactor), My.Settings.default_dec_price)


    End Sub

    ''' <summary>
    ''' The list is cleared when the sorted print run completes, whether it was cancelled or not.
    ''' </summary>
    Private compListSmallObjects As List(Of cSmallSortObject)

    ''' <summary>
    ''' Holds the paths of the PDFs that CreatePdf rendered successfully, in the order they were
    ''' made. It is set to Nothing after each sorted print run.
    ''' </summary>
    Private toPrintArray() As String

    Private Sub PrintSortedBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles PrintSortedBackgroundWorker.DoWork
        createPdfs()
    End Sub


    ''' <summary>
    ''' On cancel, the handler re-enables the edit and print buttons, lifts ButtonsOverride and
    ''' drops the collected paths. Otherwise it combines the paths into one file and clears the
    ''' status text.
    ''' </summary>
    Private Sub PrintSortedBackgroundWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles PrintSortedBackgroundWorker.RunWorkerCompleted
        compListSmallObjects.Clear()

        If printIsCancelled = True Then
            print_invoice_button.Enabled = True
            print_preview_button.Enabled = True
            print_order_button.Enabled = True
            Delete_button.Enabled = True
            DeleteProducts_btn.Enabled = True
            Edit_button.Enabled = True

            CancelPrint_btn.Enabled = False
            ButtonsOverride = False

            toPrintArray = Nothing
        Else
            Try
                ' The combined file has a relative name, so it lands in the process's current
                ' directory. A failure to combine is reported.
                CombineMultiplePDFs(toPrintArray, "outputPrint.pdf")
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while combining PDFs>"))

            End Try

            toPrintArray = Nothing

            Dim x As SetStatusTextInvoke
            x = New SetStatusTextInvoke(AddressOf SetStatusText)

            Invoke(x, "")
        End If
    End Sub

    Private Sub PrintUnsortedBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles PrintUnsortedBackgroundWorker.DoWork
        createUnsortedPdfs()
    End Sub

    ''' <summary>
    ''' The unsorted run does not use toPrintArray here. Its completion only restores the buttons
    ''' and ButtonsOverride.
    ''' </summary>
    Private Sub PrintUnsortedBackgroundWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles PrintUnsortedBackgroundWorker.RunWorkerCompleted
        print_invoice_button.Enabled = True
        print_preview_button.Enabled = True
        print_order_button.Enabled = True
        Delete_button.Enabled = True
        DeleteProducts_btn.Enabled = True
        Edit_button.Enabled = True

        CancelPrint_btn.Enabled = False

        ButtonsOverride = False
    End Sub

    ''' <summary>
    ''' These context-menu handlers pass the form itself as the sender to the matching button
    ''' handlers, so both paths run the same code.
    ''' </summary>
    Public Sub InvoiceEdit_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RC_Edit.Click
        Edit_button_Click(Me, e)
    End Sub

    Public Sub InvoiceEdit_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RC_Delete.Click
        Delete_button_Click(Me, e)
    End Sub

    Public Sub InvoiceEdit_Mail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RC_Mail.Click
        mail_button_Click(Me, e)
    End Sub

    Public Sub SetLastMailedText(ByVal text As String)
        lbl_LastSendByMail.Text = text
    End Sub

End Class
