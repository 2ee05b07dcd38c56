' Adds up net and VAT totals for the invoices in DataGridView1 on a BackgroundWorker, keeping paid
' and unpaid invoices apart, and shows the results divided by m_changingFactor. It also handles
' the completion of the sorted and unsorted PDF print workers. The totals run goes from
' CalcTotals_btn_Click to BackgroundWorker1_DoWork, which calls calculateTotalsVisibleRows to fill
' the class-level accumulators. RunWorkerCompleted then passes those accumulators to
' setConvertedTotals. Progress is reported for each grid row, and CancelCalc_btn asks the worker
' to stop at the next row.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Security.Cryptography

Imports SimplyFact.functionsClass.invoices.outgoing.Print
Imports SimplyFact.functionsClass.invoices.outgoing

Partial Public Class f_CurrentOutgoingInvoices
    Inherits System.Windows.Forms.Form

#Region "class scope variables and delegates"

    ''' <summary>
    ''' Signatures for passing UI updates through Me.Invoke, such as setting the status text with
    ''' SetStatusText.
    ''' </summary>
    Public Delegate Sub SetStatusTextInvoke(ByVal text As String)
    Public Delegate Sub SetProgressBarInvoke(ByVal WSteps As Integer)
    Public Delegate Sub ResetProgressBarInvoke()
    Public Delegate Sub SetMaxProgressBarInvoke(ByVal maxValue As Integer)
    Public Delegate Sub SetLastMailedTextInvoke(ByVal text As String)

    Public Delegate Function CreatePdfInvoke(ByVal whichFactObject As FactObject, ByVal printSorted As Boolean) As Boolean
    Public Delegate Function createNewFactObjectInvoke(ByVal whichFactId As Int64, ByVal whichDocType As typeOfDoc) As FactObject

    ''' <summary>
    ''' Overall totals in stored units; setConvertedTotals divides each by m_changingFactor for
    ''' display, except m_Discount when a discount symbol is set.
    ''' </summary>
    Private m_totalNet As Double
    Private m_totalVat As Double
    Private m_Discount As Double
    Private m_finalTotal As Double
    Private m_totalNetNoDiscount As Double
    Private m_totalProductDiscount As Double
    Private m_discountType As String
    ''' <summary>
    ''' File list passed to CombineMultiplePDFs when a sorted print finishes, then set to Nothing.
    ''' </summary>
    Private toPrintArray() As String
    Private Sorter As cSortClass(Of cSmallSortObject)
    Private foList As List(Of FactObject)
    Private helpDataTable As DataTable
    Private completeProductsTable As DataTable
    Private m_subTotalWithVat As Double
    Private m_helpSubTotalNet As Double
    Private m_helpSubTotalNetWithDiscount As Double
    Private m_currentColumnHeaders As List(Of s_ColumnAndState)

    ''' <summary>
    ''' Accumulators written only by calculateTotalsVisibleRows and read by setConvertedTotals;
    ''' totalUnButPrepaid holds prepayments on unpaid invoices.
    ''' </summary>
    Private ttlPayedNet As Double
    Private payedVat As Double
    Private ttlUnpayedNet As Double
    Private unpayedVat As Double
    Private totalUnButPrepaid As Double
#End Region

#Region "controls"
#End Region

    ''' <summary>
    ''' Step is set and then added, so each call moves the bar forward by WSteps. The PDF runs
    ''' step by 1 per document; the totals' worker reports cumulative percentages and sets the
    ''' bar itself.
    ''' </summary>
    Public Sub SetProgress(ByVal WSteps As Integer)
        ToolStripProgressBar1.Step = WSteps
        ToolStripProgressBar1.PerformStep()
    End Sub

    Public Sub ResetProgress()
        ' Only the value is reset; the Maximum keeps whatever was last set.
        ToolStripProgressBar1.Value = 0
    End Sub

    Public Sub SetMaxProgress(ByVal maxValue As Integer)
        ToolStripProgressBar1.Maximum = maxValue
    End Sub

    Public Sub SetLastMailedText(ByVal text As String)
        lbl_LastSendByMail.Text = text
    End Sub

#Region "calc totals"

    Private Sub CalcTotals_btn_Click(sender As System.Object, e As System.EventArgs) Handles CalcTotals_btn.Click
        Try
            Dim statusInvoke As SetStatusTextInvoke = AddressOf SetStatusText
            Me.Invoke(statusInvoke, New Object() {mMessages.translateEntry("<Calculating totals...>")})
            CancelCalc_btn.Enabled = True
            CalcTotals_btn.Enabled = False
            ' The buttons are switched before the worker starts, so a second click cannot reach
            ' RunWorkerAsync, which throws while the worker is still busy.
            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while calculating totals - button click error>"))
        End Try
    End Sub

    ''' <summary>
    ''' Walks every grid row, loads that invoice's product lines and adds each line's discounted net
    ''' and VAT to the paid or unpaid accumulators, based on the row's payed flag.
    ''' </summary>
    Private Sub calculateTotalsVisibleRows(ByVal pWorker As BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' Zeroing first means a new run never adds onto the sums from an earlier run.
        ttlPayedNet = 0
        payedVat = 0
        ttlUnpayedNet = 0
        unpayedVat = 0
        totalUnButPrepaid = 0
        Dim rc As Integer = DataGridView1.Rows.Count
        If rc > 0 Then
            Dim rowCounter As Integer = 0
            For Each row As DataGridViewRow In DataGridView1.Rows
                rowCounter += 1
                ' For example, with 8 rows the first row gives 12.5, and CInt rounds that half to
                ' the even number 12; the last row always gives 100.
                Dim myFloat As Double = (rowCounter / rc) * 100
                Dim curPercent As Integer = CInt(myFloat)
                pWorker.ReportProgress(curPercent)
                ' Progress is reported before the check, so the bar moves for a row that is then
                ' skipped when cancellation is pending.
                If pWorker.CancellationPending Then
                    e.Cancel = True
                    Exit For
                Else
                    Dim rowPrice As Double = 0
                    Dim rowNetTotal As Double = 0
                    Dim rowInvDiscPercent As Double = 0
                    ' Invoice-level discount percentage, applied on top of each product's own
                    ' discounts.
                    rowInvDiscPercent = CDbl(row.Cells("percent_discount").Value)
                    Dim prepaidAmount As Double = 0
                    ' The prepaid amount is read only when the prepaid flag is true; otherwise it
                    ' stays 0.
                    If mc_general.mc_bool(row.Cells("prepaid").Value) Then
                        prepaidAmount = CDbl(row.Cells("prepaid_amount").Value)
                    End If

                    ''Return a table with products of selected invoices
                    Dim prodTable As New DataTable
                    ' If the lookup throws, the error is passed on so the totals are not shown
                    ' as complete.
                    Try
                        prodTable = Me.Out_ProductsTableAdapter.GetDataByInvId(row.Cells("inv_id").Value)
                    Catch ex As Exception
                        Throw
                    End Try

                    If mc_general.mc_bool(row.Cells("payed").Value) Then

                        For Each prodrow As DataRow In prodTable.Rows
                            ' Example: quantity 2 at out_price 50 gives rowPrice 100;
                            ' discount_amount 10 and discount_percent 20 give rowFlatDisc = 10 +
                            ' (100 - 10) * 20 / 100 = 28.
                            rowPrice = prodrow("quantity") * prodrow("out_price")
                            Dim rowFlatDisc As Double = 0
                            rowFlatDisc = mc_general.mc_dbl(prodrow("discount_amount")) + (rowPrice - mc_general.mc_dbl(prodrow("discount_amount"))) * mc_general.mc_dbl(prodrow("discount_percent")) / 100


                            ' Continuing the example with an invoice discount of 5%: 100 - 28 -
                            ' (72 * 0.05) = 68.4 net.
                            rowNetTotal = rowPrice - rowFlatDisc - ((rowPrice - rowFlatDisc) * (rowInvDiscPercent / 100))

                            ttlPayedNet += rowNetTotal
                            ' VAT is taken for each product line at its own out_tax rate; at 21,
                            ' the 68.4 above adds 14.364.
                            payedVat += ((rowNetTotal * prodrow("out_tax")) / 100)

                        Next
                    Else 'not payed
                        ' Prepayments count only for unpaid invoices. They are added even when
                        ' prodTable is empty.
                        totalUnButPrepaid += prepaidAmount
                        For Each prodrow As DataRow In prodTable.Rows
                            rowPrice = prodrow("quantity") * prodrow("out_price")
                            Dim rowFlatDisc As Double = 0
                            rowFlatDisc = mc_general.mc_dbl(prodrow("discount_amount")) + (rowPrice - mc_general.mc_dbl(prodrow("discount_amount"))) * mc_general.mc_dbl(prodrow("discount_percent")) / 100

                            ' Same formula as the paid branch, so a change to the discount rule
                            ' must be made in both loops.
                            rowNetTotal = rowPrice - rowFlatDisc - ((rowPrice - rowFlatDisc) * (rowInvDiscPercent / 100))

                            ttlUnpayedNet += rowNetTotal
                            unpayedVat += ((rowNetTotal * prodrow("out_tax")) / 100)
                        Next
                    End If

                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Exceptions are logged here and rethrown, so RunWorkerCompleted then sees the Error and
    ''' takes the error branch.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' The sender is the worker itself; it is passed down so the loop can report progress and
        ' check cancellation.
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Try
            calculateTotalsVisibleRows(worker, e)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while calculating totals>"))
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        'reset progressbar
        ToolStripProgressBar1.Value = 0
        ' Errors are checked before cancellation, so a failed run shows the error message even if
        ' cancel was also requested.
        If (e.Error IsNot Nothing) Then
            Dim statusInvoke As SetStatusTextInvoke = AddressOf SetStatusText
            Me.Invoke(statusInvoke, New Object() {mMessages.translateEntry("<Error while calculating>") & " : " & e.Error.Message})
        ElseIf e.Cancelled Then
            Dim statusInvoke As SetStatusTextInvoke = AddressOf SetStatusText
            Me.Invoke(statusInvoke, New Object() {mMessages.translateEntry("<Calculation cancelled>")})
        Else
            ' Totals are displayed only after a complete run; partial sums from a cancelled or
            ' failed run stay in the fields but are not shown.
            setConvertedTotals()
            Dim statusInvoke As SetStatusTextInvoke = AddressOf SetStatusText
            Me.Invoke(statusInvoke, New Object() {mMessages.translateEntry("<Calculation completed>")})
        End If
        CalcTotals_btn.Enabled = True
        CancelCalc_btn.Enabled = False
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' The percentage is cumulative (33, 67, 100), so the bar is set to it, on a scale of 100.
        ToolStripProgressBar1.Maximum = 100
        ToolStripProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub CancelCalc_btn_Click(sender As System.Object, e As System.EventArgs) Handles CancelCalc_btn.Click
        ' This only sets CancellationPending, which the row loop checks once per row, and it
        ' throws unless WorkerSupportsCancellation is enabled.
        BackgroundWorker1.CancelAsync()
    End Sub

    ''' <summary>
    ''' Writes all total text boxes, converting stored amounts by dividing them by m_changingFactor
    ''' before rounding.
    ''' </summary>
    Private Sub setConvertedTotals()
        '''''''''''''''''''''''''''
        '' total
        '''''''''''''''''''''''''''
        totalExclVat_tb.Text = Math.Round(m_totalNetNoDiscount / m_changingFactor, 4)
        totalVat_tb.Text = Math.Round(m_totalVat / m_changingFactor, 2)
        SubTotal_tb.Text = Math.Round(m_totalNet / m_changingFactor, 4)
        ' With no discount symbol, a positive discount is treated as an amount and converted;
        ' otherwise the raw value is rounded to a whole number and shown next to the symbol in
        ' DiscountSymbol_tb.
        If m_discountType = "" AndAlso m_Discount > 0 Then
            Discount_tb.Text = Math.Round(m_Discount / m_changingFactor, 4)
        Else
            Discount_tb.Text = Math.Round(m_Discount, 0)
        End If
        ProductDiscount_tb.Text = Math.Round(m_totalProductDiscount / m_changingFactor, 4)
        totalInclVat_tb.Text = Math.Round(m_finalTotal / m_changingFactor, 4)
        DiscountSymbol_tb.Text = m_discountType

        '''''''''''''''''''''''''''
        '' payed
        '''''''''''''''''''''''''''
        TotalAmount_payed_tb.Text = Math.Round(ttlPayedNet / m_changingFactor, My.Settings.default_dec_price)
        VatPayed_tb.Text = Math.Round(payedVat / m_changingFactor, My.Settings.default_dec_price)
        '''''''''''''''''''''''''''
        '' unpayed
        '''''''''''''''''''''''''''
        TotalAmount_unpayed_tb.Text = Math.Round(ttlUnpayedNet / m_changingFactor, My.Settings.default_dec_price)
        VatUnpayed_tb.Text = Math.Round(unpayedVat / m_changingFactor, My.Settings.default_dec_price)
        '''''''''''''''''''''''''''
        '' unpayed - prepaid
        '''''''''''''''''''''''''''
        TotalInclPrepaid_tb.Text = (-1) * Math.Round(totalUnButPrepaid, My.Settings.default_dec_price)

        '''''''''''''''''''''''''''
        '' total all (payed and unpayed)
        '''''''''''''''''''''''''''
        TotalAmount_all_tb.Text = Math.Round((ttlPayedNet + ttlUnpayedNet) / m_changingFactor, My.Settings.default_dec_price)
        VatTotal.Text = Math.Round((payedVat + unpayedVat) / m_changingFactor, My.Settings.default_dec_price)
        TotalInclPayed_tb.Text = Math.Round((ttlPayedNet + payedVat) / m_changingFactor, My.Settings.default_dec_price)
        ' Prepayments are subtracted from the unpaid gross; for example, net 200 plus VAT 42 with
        ' 50 prepaid and a factor of 1 shows 192.
        TotalInclUnpayed_tb.Text = Math.Round(((ttlUnpayedNet + unpayedVat) / m_changingFactor) - totalUnButPrepaid, My.Settings.default_dec_price)
        TotalInclAll_tb.Text = Math.Round((ttlPayedNet + payedVat + ttlUnpayedNet + unpayedVat) / m_changingFactor, My.Settings.default_dec_price)

    End Sub

#End Region


#Region "print sorted"

    Private Sub PrintSortedBackgroundWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles PrintSortedBackgroundWorker.DoWork
        createPdfs()
    End Sub

    Private Sub PrintSortedBackgroundWorker_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles PrintSortedBackgroundWorker.RunWorkerCompleted
        ' The small sort objects are cleared on both the cancelled and the finished path.
        compListSmallObjects.Clear()
        ' On cancel, the print and edit buttons are enabled again, ButtonsOverride is cleared and
        ' no combining takes place.
        If printIsCancelled Then
            print_invoice_button.Enabled = True
            print_preview_button.Enabled = True
            print_order_button.Enabled = True
            Delete_button.Enabled = True
            DeleteProducts_btn.Enabled = True
            Edit_button.Enabled = True
            CancelPrint_btn.Enabled = False
            ButtonsOverride = False
        Else
            Try
                ' PDFs are combined only when the run was not cancelled. Failures while combining
                ' are logged, and the status is still cleared below.
                CombineMultiplePDFs(toPrintArray, "outputPrint.pdf")
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while combining PDFs>"))
            End Try

            ' The list is released so the next sorted run starts from a new array.
            toPrintArray = Nothing

            Dim statusInvoke As SetStatusTextInvoke = AddressOf SetStatusText
            Me.Invoke(statusInvoke, New Object() {""})
        End If
    End Sub

#End Region

#Region "print unsorted"

    Private Sub PrintUnsortedBackgroundWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles PrintUnsortedBackgroundWorker.DoWork
        createUnsortedPdfs()
    End Sub

    Private Sub PrintUnsortedBackgroundWorker_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles PrintUnsortedBackgroundWorker.RunWorkerCompleted
        ' Every button is enabled again whatever the outcome, since this handler does not check
        ' for cancellation or errors.
        print_unsorted_btn.Enabled = True
        print_invoice_button.Enabled = True
        print_preview_button.Enabled = True
        print_order_button.Enabled = True
        Delete_button.Enabled = True
        DeleteProducts_btn.Enabled = True
        Edit_button.Enabled = True
        CancelPrint_btn.Enabled = False
        ButtonsOverride = False
    End Sub


#End Region

End Class
