' Keeps an incoming-invoice form's totals, currency display and product-row editing controls in
' step with the grid and the database. computeTotals turns the grid rows into five rounded totals
' and is re-run by the discount and currency handlers and after each database write. Entering a
' grid row copies its quantity, price, tax and serial into editing controls, with the quantity
' floor set to what has already gone out. ChangeDetails writes those values back, and
' SplitToSerial breaks a quantity into one-unit rows that each carry a serial. After either write,
' the grid is refilled for m_currentInInvoiceId, then changeTableToCurrency, computeTotals and
' setChangingFactor run in that order.
Imports ZensaTo

Partial Public Class f_In_Invoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sums every grid row as quantity times net_in_price, less the discount share, plus tax on the
    ''' discounted amount. Example: quantity 2, price 10, tax 21 and a 10% discount give
    ''' totalExclVat 20, discountSum 2, subTotal 18, taxes 3.78 and totalInclVat 21.78.
    ''' </summary>
    Private Sub computeTotals()
        Dim disc As Double = 0
        Dim totalExclVat As Double = 0
        Dim discountSum As Double = 0
        Dim subTotal As Double = 0
        Dim taxes As Double = 0
        Dim totalInclVat As Double = 0

        ' disc is a percentage and is divided by 100 below; the "no discount" radio button
        ' overrides whatever the spinner holds.
        If NoDiscount_rb.Checked Then disc = 0 Else disc = CType(DiscountPercent_nud.Value, Double)

        ' With no rows, the five total boxes are not touched and keep whatever they showed before.
        If DataGridView1.Rows.Count > 0 Then
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' A cell that fails conversion is logged and the loop moves to the next row, but
                ' sums already added for that row in this pass stay in the totals.
                Try
                    Dim amount As Double = 1
                    amount = CType(row.Cells.Item("quantity").Value, Double)
                    totalExclVat += amount * CType(row.Cells.Item("net_in_price").Value, Double)
                    discountSum += amount * CType(row.Cells.Item("net_in_price").Value, Double) * (disc / 100)
                    ' subTotal and totalInclVat are rebuilt from the running sums on every row, so
                    ' after the loop they match the final sums.
                    subTotal = totalExclVat - discountSum
                    taxes += (amount * CType(row.Cells.Item("net_in_price").Value, Double) - amount * CType(row.Cells.Item("net_in_price").Value, Double) * (disc / 100)) * (CType(row.Cells.Item("in_tax").Value, Double) / 100)
                    totalInclVat = subTotal + taxes
                Catch ex As Exception
                    Main.err.appendError(ex, "")
                End Try
            Next

            ' Each Double is rounded to two decimals and converted to text implicitly on
            ' assignment.
            totalExclVat_tb.Text = Math.Round(totalExclVat, 2)
            TotalDiscount_tb.Text = Math.Round(discountSum, 2)
            SubTotal_tb.Text = Math.Round(subTotal, 2)
            totalInclVat_tb.Text = Math.Round(totalInclVat, 2)
            totalVat_tb.Text = Math.Round(taxes, 2)
        End If

    End Sub


    ''' <summary>
    ''' Reads the exchange value of the selected currency id. On a lookup or conversion failure, the
    ''' error is logged and shown, and m_changingFactor keeps its previous value.
    ''' </summary>
    Private Sub setChangingFactor()
        Try
            m_changingFactor = CType(CurrenciesTableAdapter.SelectValueByIdQuery(CType(Currency_combo.SelectedValue, Long)), Double)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            Exit Sub
        End Try

        ' A stored value of zero is replaced by 1, the neutral factor.
        If m_changingFactor = 0 Then m_changingFactor = 1

    End Sub

    ''' <summary>
    ''' Shows the selected currency's symbol in the label and converts the grid through
    ''' changeTableToCurrency. With no selection, or when the lookup fails, the label shows the
    ''' translated "No default" text and the conversion is not run.
    ''' </summary>
    Private Sub setSelectedCurrency()
        Dim s As String = mMessages.translateEntry("No default")
        If Not Currency_combo.SelectedIndex < 0 Then
            Try
                s = CType(CurrenciesTableAdapter.SelectSymbolByIdQuery(CType(Currency_combo.SelectedValue, Long)), String)
                changeTableToCurrency()
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<No default currency found>"))
                s = mMessages.translateEntry("No default")
            End Try
        End If

        CurrentCurrency_label.Text = s

    End Sub
    ''' <summary>
    ''' Counts invoices that already have this number for the selected supplier. A match turns the
    ''' number field orange-red and returns False; otherwise the field turns light green and True is
    ''' returned. The handlers in this file use only the colour, not the result.
    ''' </summary>
    Private Function checkCombinationInvSupplier() As Boolean


        If mc_int(In_InvoiceTableAdapter.CountWithInvnrAndSupplierQuery(CType(In_InvoiceNr_nud.Value, Int64), CType(Supplier_combo.SelectedValue, Long))) > 0 Then
            In_InvoiceNr_nud.BackColor = Color.OrangeRed
            Return False
        End If
        In_InvoiceNr_nud.BackColor = Color.LightGreen
        Return True
    End Function

#Region "Handlers"

    Private Sub UseRemark_cb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UseRemark_cb.CheckedChanged
        Remark_tb.Enabled = CType(UseRemark_cb.Checked, Boolean)
    End Sub

    Private Sub IsPayed_cb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IsPayed_cb.CheckedChanged
        InvoicePaymentDate_dtp.Enabled = CType(IsPayed_cb.Checked, Boolean)
    End Sub

    ''' <summary>
    ''' The currency is applied first so that computeTotals reads the converted grid values.
    ''' </summary>
    Private Sub Currency_combo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
        setSelectedCurrency()
        computeTotals()
    End Sub

    Private Sub DiscountPercent_nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscountPercent_nud.ValueChanged
        computeTotals()
    End Sub

    Private Sub DiscountPercent_rb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscountPercent_rb.CheckedChanged
        DiscountPercent_nud.Enabled = DiscountPercent_rb.Checked
        computeTotals()
    End Sub

    Private Sub Supplier_combo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Supplier_combo.SelectedIndexChanged
        checkCombinationInvSupplier()
    End Sub

    Private Sub In_InvoiceNr_nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles In_InvoiceNr_nud.ValueChanged
        checkCombinationInvSupplier()
    End Sub

    ''' <summary>
    ''' Loads the entered row into the editing controls. A row that has a serial represents a single
    ''' unit, so its quantity cannot be edited.
    ''' </summary>
    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter

        If CType(DataGridView1.Rows(e.RowIndex).Cells("serial").EditedFormattedValue.ToString().Length > 0, Boolean) Then
            Quantity_nud.Enabled = False
        Else
            Quantity_nud.Enabled = True
        End If

        ' Total quantity already recorded as going out for this incoming product row, rounded to
        ' the configured number of quantity decimals.
        soldProducts = mc_dbl(Out_ProductsTableAdapter.SelectTotalQuantityByProdInQuery(mc_lng(DataGridView1.Rows(e.RowIndex).Cells("id").Value)))
        soldProducts = Math.Round(soldProducts, My.Settings.default_dec_quantities)
        ' The minimum is lowered first so that assigning this row's quantity cannot fall below the
        ' floor left by a previous row. Raising it to soldProducts afterwards lifts the value up
        ' to that floor if the stored quantity is lower.
        Quantity_nud.Minimum = -1000000000000D
        Quantity_nud.Value = CType(DataGridView1.Rows(e.RowIndex).Cells("quantity").EditedFormattedValue, Decimal)
        Quantity_nud.Minimum = soldProducts
        nud_in_PricePerPiece.Value = CType(DataGridView1.Rows(e.RowIndex).Cells("net_in_price").EditedFormattedValue, Decimal)
        nud_in_TaxRate.Value = CType(DataGridView1.Rows(e.RowIndex).Cells("in_tax").EditedFormattedValue, Decimal)
        in_serial_tb.Text = CType(DataGridView1.Rows(e.RowIndex).Cells("serial").EditedFormattedValue, String)

    End Sub

#End Region


    ''' <summary>
    ''' Writes the editing controls back to the first selected row, identified by its id; a failed
    ''' update is reported and nothing is refreshed.
    ''' </summary>
    Private Sub ChangeDetails_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeDetails_button.Click

        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub

        Try
            In_ProductsTableAdapter.UpdateSmallByIdQuery(CType(Quantity_nud.Value, Double), CType(in_serial_tb.Text, String), CType(nud_in_PricePerPiece.Value, Decimal), CType(nud_in_TaxRate.Value, Double), CType(DataGridView1.SelectedRows(0).Cells("id").Value, Long))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to update incoming product details>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to update incoming product details>"))
            Exit Sub
        End Try

        ' Reloads the grid from the database and then recomputes, so the totals reflect the stored
        ' values.
        InCompleteProductsViewTableAdapter.FillByInvAndAuto(SimplyfactDBDataSet.InCompleteProductsView, m_currentInInvoiceId)
        changeTableToCurrency()
        computeTotals()
        setChangingFactor()

    End Sub

    ''' <summary>
    ''' Typing any serial locks the quantity at exactly one unit.
    ''' </summary>
    Private Sub in_serial_tb_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles in_serial_tb.TextChanged

        If in_serial_tb.TextLength > 0 Then
            Quantity_nud.Minimum = 1
            Quantity_nud.Value = 1
            Quantity_nud.Enabled = False
        Else
            Quantity_nud.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Splitting needs more than one unsold unit, and a serial can be typed only when the quantity
    ''' is exactly 1. Example: quantity 5 with 4 sold leaves 1, and 5 &gt; 1, so splitting is
    ''' enabled; 5 with 4.5 sold leaves 0.5, so both controls are disabled.
    ''' </summary>
    Private Sub Quantity_nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Quantity_nud.ValueChanged

        If CType(Quantity_nud.Value, Double) - soldProducts < 1 Then
            SplitToSerial_btn.Enabled = False
            in_serial_tb.Enabled = False
        ElseIf Quantity_nud.Value > 1 Then
            SplitToSerial_btn.Enabled = True
            in_serial_tb.Enabled = False
        ElseIf Quantity_nud.Value = 1 Then
            SplitToSerial_btn.Enabled = False
            in_serial_tb.Enabled = True
        Else
            SplitToSerial_btn.Enabled = False
            in_serial_tb.Enabled = False
        End If


    End Sub

    Private Sub SplitToSerial_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplitToSerial_btn.Click

        Dim amount As Integer = Math.Floor(Quantity_nud.Value)

        For Each product As DataGridViewRow In DataGridView1.SelectedRows

            Dim sold As Double = 0
            Dim totalOutQuantity As Double = 0
            totalOutQuantity = mc_dbl(Out_ProductsTableAdapter.SelectTotalQuantityByProdInQuery(mc_lng(product.Cells("id").Value)))

            sold = Math.Round(totalOutQuantity, My.Settings.default_dec_quantities)

            ' This only warns; the split below still runs for this row.
            If Quantity_nud.Value < product.Cells.Item("quantity").Value - sold Then
                Main.err.appendError(Nothing, mMessages.translateEntry("<Trying to change current available product items to less than already sold>"))
                MessageBox.Show(mMessages.translateEntry("<Trying to change current available product items to less than already sold>"))
            End If

            If Quantity_nud.Value > 1 Then
                ' One serial prompt per whole unsold unit. Example: quantity 5 with 2 sold gives 3
                ' prompts.
                Dim sum As Integer = Math.Floor(CType(Quantity_nud.Value, Double) - sold)
                Dim serialPresent As Integer = 0
                For co As Integer = 1 To sum
                    Dim s_input As String = ""
                    s_input = InputBox("Please provide the serial number for this product (" & co & " of " & sum & ")", "New serial", "s/n")
                    ' serialPresent records the first prompt that gets a non-empty answer. If
                    ' every answer is blank, this row is left unchanged.
                    If s_input.Length > 0 AndAlso serialPresent = 0 Then serialPresent = co

                    If co = serialPresent Then
                        ' This tests the sold count of this row. With nothing sold, the row itself
                        ' becomes the first serialised item, with quantity 1.
                        If sold = 0 Then
                            Try
                                In_ProductsTableAdapter.UpdateSmallByIdQuery(CType(1, Double), s_input.ToString, CType(nud_in_PricePerPiece.Value, Decimal), CType(nud_in_TaxRate.Value, Double), CType(product.Cells("id").Value, Long))
                            Catch ex As Exception
                                Main.err.appendError(ex, mMessages.translateEntry("<Error while updating last selected product with serial>"))
                                MessageBox.Show(mMessages.translateEntry("<Error while updating last selected product with serial>") & vbNewLine & ex.ToString)
                            End Try
                        Else
                            Try
                                ' The original row keeps the units that are not being serialised:
                                ' 5 - 3 = 2 in the example, which equals the sold count.
                                In_ProductsTableAdapter.UpdateQuantityByIdQuery(CType(Quantity_nud.Value - CInt(sum), Double), CType(product.Cells("id").Value, Long))
                            Catch ex As Exception
                                Main.err.appendError(ex, mMessages.translateEntry("<Error while updating last selected product quantity>"))
                                MessageBox.Show(mMessages.translateEntry("<Error while updating last selected product quantity>") & vbNewLine & ex.ToString)
                                Exit Sub
                            End Try

                            Try

                                ' Each serial becomes a new one-unit row with the same product,
                                ' invoice, price, tax and remark.
                                In_ProductsTableAdapter.Insert(CType(product.Cells("prod_id").FormattedValue, Long), CType(m_currentInInvoiceId, Long), CType(1, Double),
                                                               CType(s_input, String), CType(nud_in_PricePerPiece.Value, Decimal), CType(nud_in_TaxRate.Value, Double),
                                                               CType(product.Cells("remark").FormattedValue, String), CType(0, Boolean))
                            Catch ex As Exception
                                Main.err.appendError(ex, mMessages.translateEntry("<Error while adding new product with serial>"))
                                MessageBox.Show(mMessages.translateEntry("<Error while adding new product with serial>") & vbNewLine & ex.ToString)
                                Exit Sub
                            End Try
                        End If
                    Else

                        ' A blank answer skips only this unit. When nothing has been sold, skipped
                        ' units are not stored anywhere, so the invoice quantity drops by one for
                        ' each of them.
                        If s_input.Length <= 0 Then
                            MessageBox.Show(mMessages.translateEntry("<Invalid or no serial provided, ignoring this product>"))
                            Continue For
                        End If

                        Try
                            In_ProductsTableAdapter.Insert(CType(product.Cells("prod_id").FormattedValue, Long), CType(m_currentInInvoiceId, Long), CType(1, Double),
                                                           CType(s_input, String), CType(nud_in_PricePerPiece.Value, Decimal), CType(nud_in_TaxRate.Value, Double),
                                                           CType(product.Cells("remark").FormattedValue, String), CType(0, Boolean))
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while adding new product with serial>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while adding new product with serial>") & vbNewLine & ex.ToString)
                            Exit Sub
                        End Try
                    End If
                Next
            End If
        Next

        ' Same refresh sequence as after ChangeDetails, run once after all selected rows are
        ' processed.
        InCompleteProductsViewTableAdapter.FillByInvAndAuto(SimplyfactDBDataSet.InCompleteProductsView, m_currentInInvoiceId)
        changeTableToCurrency()
        computeTotals()
        setChangingFactor()

    End Sub


End Class
