' Handles the detail buttons of the outgoing invoice form, all acting on the grid row selected in
' DataGridView1. Outgoing product rows point at incoming (stock) product rows through InProd_id.
' Saving a changed serial and splitting a line into serialized units both keep that link
' consistent through the table adapters: they add to or subtract from stock quantities, insert new
' rows, find the new row's id as the latest id, then repoint or shrink the outgoing row. Failures
' are written to Main.err and shown as a translated message, and most are followed by errorUpdate.
' Each step is committed on its own, so a failure partway leaves the earlier writes in place. The
' remaining buttons open the linked incoming invoice, build PDFs through cToPDF, and launch a scan
' program.
Partial Class f_Out_Invoice
    Inherits System.Windows.Forms.Form

#Region "Button events"

    ''' <summary>
    ''' First stores the edited price, tax, discounts and quantity for the selected outgoing line.
    ''' Only if the serial text differs from the grid cell does it relink the line to a stock row.
    ''' The steps run strictly in order, and any failure logs, informs the user, calls errorUpdate
    ''' and leaves, so the writes made before it stay stored.
    ''' </summary>
    Private Sub ChangeDetails_button_Click(sender As System.Object, e As System.EventArgs) Handles ChangeDetails_button.Click
        ' Every later step reads SelectedRows(0), so with no selection there is nothing to update.
        If DataGridView1.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        Try
            ' The outgoing row is addressed by the grid's "id" cell and updated before any serial
            ' handling, so these values are saved even if the serial relinking later fails.
            Out_ProductsTableAdapter.UpdateOutProdSpecs(Quantity_nud.Value, nud_out_PricePerPiece.Value, nud_out_TaxRate.Value, nud_out_discount_amount.Value, nud_out_discount_percent.Value, DataGridView1.SelectedRows(0).Cells("id").Value)   '22 feb 2011, added discount
        Catch ex As Exception
            Main.err.appendError(ex, "<Error while trying to update outgoing product details>")
            MessageBox.Show(mMessages.translateEntry("<Error while trying to update outgoing product details>"))
            errorUpdate()
            Exit Sub
        End Try
        Dim current_in_prod_id As Int64 = 0 'Need to know for serial to know what to change
        Try
            current_in_prod_id = DataGridView1.SelectedRows(0).Cells("InProd_id").Value
        Catch ex As Exception
            Main.err.appendError(ex, "<Error reading current selected in product id>")
            MessageBox.Show(mMessages.translateEntry("<Error reading current selected in product id>"))
            errorUpdate()
            Exit Sub
        End Try
        ' The edited text of the serial cell is compared with the text box, and an equal value
        ' skips all stock changes. For example, grid "A1" and box "A1" leave the stock link
        ' untouched.
        If DataGridView1.SelectedRows(0).Cells("serial").EditedFormattedValue = in_serial_tb.Text Then
            'do nothing, serial isnt changed, rest should not change either
        Else 'When serial changes, in prod id must change for stock and return in products purposes
            'Needs to check now if product with appropriate serial already exists
            Dim exists_already As Boolean = False 'Crucial
            ' Zero is the "no match" value, and an exception in either lookup below is also
            ' treated as no match rather than as an error.
            Dim existing_in_prod_with_serial_id As Int64 = 0
            'Serial query only outputs an ID if there is already such a product and if it is at least of the same TAX and same PRICE as the product to be changed.
            'If the product is an EMPTY serial product (added with product details), then it is NOT OK to add a product with that same serial to it
            Try
                ' An empty box uses the empty-serial lookup, while any other text looks for that
                ' serial. Both pass the selected row's product id, incoming tax, incoming net
                ' price and incoming invoice id, so a match must agree on all of them.
                If in_serial_tb.Text = "" Then
                    existing_in_prod_with_serial_id = InProductsTableAdapter.SelectIdAlmostSameEmptySerial(DataGridView1.SelectedRows(0).Cells("Prod_id").Value, DataGridView1.SelectedRows(0).Cells("InProd_intax").Value, DataGridView1.SelectedRows(0).Cells("InProd_netinprice").Value, DataGridView1.SelectedRows(0).Cells("InProd_InvId").Value)
                Else
                    existing_in_prod_with_serial_id = InProductsTableAdapter.SelectIdAlmostTheSameQuery(DataGridView1.SelectedRows(0).Cells("Prod_id").Value, in_serial_tb.Text, DataGridView1.SelectedRows(0).Cells("InProd_intax").Value, DataGridView1.SelectedRows(0).Cells("InProd_netinprice").Value, DataGridView1.SelectedRows(0).Cells("InProd_InvId").Value)
                End If
            Catch ex As Exception
                existing_in_prod_with_serial_id = 0
            End Try
            If Not existing_in_prod_with_serial_id = 0 Then
                exists_already = True
            End If
            ' The quantity of the stock row currently linked decides the path: exactly 1 means
            ' this unit owns the whole row, and anything else means the row is shared and must be
            ' reduced by one.
            Dim total_in_prod_quantity_linked_to_current_id As Double = 0
            Try
                total_in_prod_quantity_linked_to_current_id = InProductsTableAdapter.SelectQuantityByIdQuery(current_in_prod_id)
            Catch ex As Exception
                Main.err.appendError(ex, "<Error while trying to fetch current total incoming products with specific id>")
                MessageBox.Show(mMessages.translateEntry("<Error while trying to fetch current total incoming products with specific id>"))
                errorUpdate()
                Exit Sub
            End Try
            If total_in_prod_quantity_linked_to_current_id = 1 Then
                ' Merging into an existing empty-serial row adds 1 there, points the outgoing row
                ' at it, and only then deletes the old row. Repointing before the delete keeps the
                ' outgoing row from referencing a removed id.
                If exists_already = True AndAlso in_serial_tb.Text = "" Then
                    'Agregar cantidad.
                    'Eliminar in_prod con current id.
                    'Actualizar out_prod para usar id de in_prod que ya existe.
                    Try
                        InProductsTableAdapter.AddQuantityQuery(1, existing_in_prod_with_serial_id)
                    Catch ex As Exception
                        Main.err.appendError(ex, "<Error while changing original in products quantity>")
                        MessageBox.Show(mMessages.translateEntry("<Error while changing original in products quantity>"))
                        errorUpdate()
                        Exit Sub
                    End Try
                    Try
                        Out_ProductsTableAdapter.UpdateInprodidByIdQuery(existing_in_prod_with_serial_id, DataGridView1.SelectedRows(0).Cells("id").Value)
                    Catch ex As Exception
                        Main.err.appendError(ex, "<Error while changing in product id on out product>")
                        MessageBox.Show(mMessages.translateEntry("<Error while changing in product id on out product>"))
                        errorUpdate()
                        Exit Sub
                    End Try
                    Try
                        InProductsTableAdapter.DeleteByIdQuery(current_in_prod_id)
                    Catch ex As Exception
                        Main.err.appendError(ex, "<Error while deleting unused in product row>")
                        MessageBox.Show(mMessages.translateEntry("<Error while deleting unused in product row>"))
                        errorUpdate()
                        Exit Sub
                    End Try
                Else
                    'Directly just change current serial.
                    Try
                        ' This covers both a new serial with no matching row and a non-empty
                        ' serial that does match. In either case the single-unit stock row is
                        ' renamed in place, keeps its id, and the outgoing link does not change.
                        InProductsTableAdapter.UpdateSerialByIdQuery(in_serial_tb.Text, current_in_prod_id)
                    Catch ex As Exception
                        Main.err.appendError(ex, "<Error while updating serial>")
                        MessageBox.Show(mMessages.translateEntry("<Error while updating serial>"))
                        errorUpdate()
                        Exit Sub
                    End Try
                End If
            Else
                'If existing with a serial, but if empty serial, then the result shouldnt be directly end up in adding it to the empty serial one
                'Because if that happens, then serial box is cleared, and if user accidently saves outprod with empty serial, then inprod proc will immediately be done
                'And thats stupid if you are entering the serial divided on the pc itself
                If exists_already = True AndAlso in_serial_tb.Text = "" Then
                    'Agregar cantidad.
                    'Restar uno de in_prod con current id.
                    'Actualizar out_prod para usar id de in_prod que ya existe.
                    Try
                        ' These are the same steps as the merge above, except that the old row
                        ' still holds other units, so it is decremented rather than deleted.
                        ' Example: old row 4 becomes 3, and the empty-serial row goes from 2 to 3.
                        InProductsTableAdapter.AddQuantityQuery(1, existing_in_prod_with_serial_id)
                    Catch ex As Exception
                        Main.err.appendError(ex, "<Error while changing original in products quantity>")
                        MessageBox.Show(mMessages.translateEntry("<Error while changing original in products quantity>"))
                        errorUpdate()
                        Exit Sub
                    End Try
                    Try
                        Out_ProductsTableAdapter.UpdateInprodidByIdQuery(existing_in_prod_with_serial_id, DataGridView1.SelectedRows(0).Cells("id").Value)
                    Catch ex As Exception
                        Main.err.appendError(ex, "<Error while changing in product id on out product>")
                        MessageBox.Show(mMessages.translateEntry("<Error while changing in product id on out product>"))
                        errorUpdate()
                        Exit Sub
                    End Try
                    Try
                        InProductsTableAdapter.AddQuantityQuery(-1, current_in_prod_id)
                    Catch ex As Exception
                        Main.err.appendError(ex, "<Error while changing original in products quantity>")
                        MessageBox.Show(mMessages.translateEntry("<Error while changing original in products quantity>"))
                        errorUpdate()
                        Exit Sub
                    End Try
                Else
                    'Restarindo cantidad.
                    'agregando un row nuevo (como manual)
                    Dim prd_in As New cProduct_In(current_in_prod_id)
                    ' The stock row's product, invoice, net price, tax, remark and manual flag are
                    ' loaded before the decrement, so the new single-unit row can copy them.
                    prd_in.loadPropertiesById()
                    Try
                        ' The unit is taken out of the shared row before the serialized copy is
                        ' inserted. Example: a row of 3 with new serial "X" ends as a row of 2
                        ' plus a new row of 1 carrying "X".
                        InProductsTableAdapter.AddQuantityQuery(-1, current_in_prod_id)
                    Catch ex As Exception
                        Main.err.appendError(ex, "<Error while changing original in products quantity>")
                        MessageBox.Show(mMessages.translateEntry("<Error while changing original in products quantity>"))
                        errorUpdate()
                        Exit Sub
                    End Try

                    Try
                        InProductsTableAdapter.Insert(prd_in.prodid, prd_in.invid, 1, in_serial_tb.Text, prd_in.netprice, prd_in.intax, prd_in.remark, prd_in.manual) '20 feb 2011 added prd_in.remark
                    Catch ex As Exception
                        Main.err.appendError(ex, "<Error while adding seperate in_product with serial>")
                        MessageBox.Show(mMessages.translateEntry("<Error while adding seperate in_product with serial>"))
                        errorUpdate()
                        Exit Sub
                    End Try

                    'Y con ese in id, se updatea el outproduct, para asegurar que quede bien el id
                    Dim total_new_in_prod_id As Long = 0
                    Try
                        ' The inserted row's id is taken as the latest id in the incoming products
                        ' table, and the outgoing row is then pointed at it.
                        total_new_in_prod_id = InProductsTableAdapter.SelectLatestIdQuery()
                    Catch ex As Exception
                        Main.err.appendError(ex, "<Error while fetching last new id>")
                        MessageBox.Show(mMessages.translateEntry("<Error while fetching last new id>"))
                        errorUpdate()
                        Exit Sub
                    End Try
                    Try
                        Out_ProductsTableAdapter.UpdateInprodidByIdQuery(total_new_in_prod_id, DataGridView1.SelectedRows(0).Cells("id").Value)
                    Catch ex As Exception
                        Main.err.appendError(ex, "<Error while changing in product id on out product>")
                        MessageBox.Show(mMessages.translateEntry("<Error while changing in product id on out product>"))
                        errorUpdate()
                        Exit Sub
                    End Try
                End If
            End If
        End If
        ' Reached when no step failed, including when the serial was unchanged. It refills the
        ' grid for the current invoice, then reapplies currency display, totals and the changing
        ' factor from the stored data.
        Out_CompleteProductsViewTableAdapter.FillByInv(SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)
        changeTableToCurrency()
        computeTotals()
        setChangingFactor() 'Added 30 may 2011
    End Sub

    ''' <summary>
    ''' Turns the whole units of the selected line into single-unit stock rows, each with its own
    ''' prompted serial, and gives each one a one-unit outgoing row on this invoice. It then takes
    ''' the same count off the original stock and outgoing rows and deletes either of them if it
    ''' reaches zero.
    ''' </summary>
    Private Sub SplitToSerial_btn_Click(sender As System.Object, e As System.EventArgs) Handles SplitToSerial_btn.Click
        Dim totalItems As Int64 = 0
        Dim countRemaining As Double = 0
        ' Only whole units are split: the floor of the quantity box, so 3.5 gives 3. Rounding a
        ' whole number to the configured decimals leaves it unchanged.
        totalItems = Convert.ToInt64(Math.Floor(Quantity_nud.Value))
        totalItems = Math.Round(totalItems, My.Settings.default_dec_quantities)

        If DataGridView1.SelectedRows.Count = 0 Then
            Exit Sub
        End If

        countRemaining = CType(DataGridView1.SelectedRows(0).Cells("quantity").EditedFormattedValue, Double) - totalItems
        countRemaining = Math.Round(countRemaining, My.Settings.default_dec_quantities)

        'new part (3_1_8_1_0), because changed quantity can be with decimals
        If Not Quantity_nud.Value > 1 Then
            Exit Sub
        End If

        Dim i As Int32 = 0
        Dim current_prod_id As Int64 = 0
        Dim current_in_prod_id As Int64 = 0
        Dim current_out_prod_id As Int64 = 0

        ' The product, stock and outgoing ids are read once before the loop, so the later adapter
        ' calls all use these captured values.
        Try
            current_prod_id = DataGridView1.SelectedRows(0).Cells("Prod_id").Value
        Catch ex As Exception
            Main.err.appendError(ex, "<Error reading current selected product id>")
            MessageBox.Show(mMessages.translateEntry("<Error reading current selected product id>"))
            errorUpdate()
            Exit Sub
        End Try
        Try
            current_in_prod_id = DataGridView1.SelectedRows(0).Cells("InProd_id").Value
        Catch ex As Exception
            Main.err.appendError(ex, "<Error reading current selected in product id>")
            MessageBox.Show(mMessages.translateEntry("<Error reading current selected in product id>"))
            errorUpdate()
            Exit Sub
        End Try
        Try
            current_out_prod_id = DataGridView1.SelectedRows(0).Cells("id").Value
        Catch ex As Exception
            Main.err.appendError(ex, "<Error reading current selected out product id>")
            MessageBox.Show(mMessages.translateEntry("<Error reading current selected out product id>"))
            errorUpdate()
            Exit Sub
        End Try

        For i = 1 To CInt(totalItems)
            ' The serial is reset on each pass. The prompt shows the position, such as "2 of 3",
            ' and offers a translated default. Cancelling InputBox returns an empty string, and
            ' that string is what gets inserted as the serial.
            Dim input_serial As String = "" 'Crucial
            input_serial = InputBox(mMessages.translateEntry("<Please provide the serial number for this product>") & " (" & i & " of " & totalItems & ")", mMessages.translateEntry("<New serial>"), mMessages.translateEntry("<s/n>"))

            ' Each new stock row has quantity 1 and copies the selected row's product, incoming
            ' invoice, incoming net price and tax (parsed from the formatted cell text), remark
            ' and manual flag.
            Try
                ' An insert failure leaves the method, like a missing id below, so the latest-id
                ' lookup never links the out line to whatever other row is newest.
                InProductsTableAdapter.Insert(current_prod_id, mc_lng(DataGridView1.SelectedRows(0).Cells("InProd_InvId").Value), 1, input_serial.ToString, mc_dbl(DataGridView1.SelectedRows(0).Cells("InProd_netinprice").FormattedValue), mc_dbl(DataGridView1.SelectedRows(0).Cells("InProd_intax").FormattedValue), mc_str(DataGridView1.SelectedRows(0).Cells("remark").Value), mc_bool(DataGridView1.SelectedRows(0).Cells("manual").Value))
            Catch ex As Exception
                Main.err.appendError(ex, "<Error while adding seperate in_product with serial>")
                MessageBox.Show(mMessages.translateEntry("<Error while adding seperate in_product with serial>"))
                errorUpdate()
                Exit Sub
            End Try
            Dim total_new_in_prod_id As Long = 0
            Try
                ' A lookup exception leaves the id at 0, and the check below then ends the method.
                ' Units already inserted on earlier passes stay, and the original rows are not
                ' reduced.
                total_new_in_prod_id = InProductsTableAdapter.SelectLatestIdQuery()
            Catch ex As Exception
            End Try
            If total_new_in_prod_id = 0 Then
                Exit Sub
            End If
            '22 feb 2011, discount
            Try
                ' The one-unit outgoing row takes its price and tax from the form's fields, not
                ' from the grid, plus the row's remark and both discounts. A failure here is only
                ' reported, and the loop goes on to the next unit.
                Out_ProductsTableAdapter.Insert(m_currentOutInvoiceId, total_new_in_prod_id, 1, nud_out_PricePerPiece.Value, nud_out_TaxRate.Value, mc_str(DataGridView1.SelectedRows(0).Cells("remark").Value), mc_dec(DataGridView1.SelectedRows(0).Cells("OutProd_discount_amount").Value), mc_dec(DataGridView1.SelectedRows(0).Cells("OutProd_discount_percent").Value))
            Catch ex As Exception
                Main.err.appendError(ex, "<Error while creating new product during serial split>")
                MessageBox.Show(mMessages.translateEntry("<Error while creating new product during serial split>") & vbNewLine & ex.ToString)
            End Try
        Next

        Try
            ' The full split count is subtracted in one step after the loop, regardless of
            ' outgoing inserts that failed. For example, a stock row of 5 split by 3 becomes 2.
            InProductsTableAdapter.AddQuantityQuery(-totalItems, current_in_prod_id)
        Catch ex As Exception
            Main.err.appendError(ex, "<Error while changing total available in products>")
            MessageBox.Show(mMessages.translateEntry("<Error while changing total available in products>") & vbNewLine & ex.ToString)
        End Try
        Dim total_in_quantity_in_product As Double = 0
        Try
            total_in_quantity_in_product = InProductsTableAdapter.SelectQuantityByIdQuery(current_in_prod_id)
        Catch ex As Exception
            Main.err.appendError(ex, "<Error while fetching total in products>")
            MessageBox.Show(mMessages.translateEntry("<Error while fetching total in products>") & vbNewLine & ex.ToString)
        End Try
        'Delete this in product if after splitting there is nothing remaining
        If total_in_quantity_in_product = 0 Then
            Try
                InProductsTableAdapter.DeleteByIdQuery(current_in_prod_id)
            Catch ex As Exception
                Main.err.appendError(ex, "<Error while deleting unused in product>")
                MessageBox.Show(mMessages.translateEntry("<Error while deleting unused in product>") & vbNewLine & ex.ToString)
            End Try
        End If
        Dim total_out_quantity_linked_to_current_id As Double = 0
        Try
            ' The outgoing quantity is read from the database rather than the grid, reduced by the
            ' split count and rounded to the configured decimals. Example: 3.5 minus 3 leaves a
            ' row of 0.5.
            total_out_quantity_linked_to_current_id = Out_ProductsTableAdapter.CountQuantityByIdQuery(current_out_prod_id)
        Catch ex As Exception
            Main.err.appendError(ex, "<Error while getting total out products by id>")
            MessageBox.Show(mMessages.translateEntry("<Error while getting total out products by id>") & vbNewLine & ex.ToString)
        End Try
        Dim new_total_out_quantity As Double = 0
        new_total_out_quantity = total_out_quantity_linked_to_current_id - totalItems
        new_total_out_quantity = Math.Round(new_total_out_quantity, My.Settings.default_dec_quantities)
        Try
            Out_ProductsTableAdapter.UpdateQuantityByIdQuery(new_total_out_quantity, current_out_prod_id)
        Catch ex As Exception
            Main.err.appendError(ex, "<Error while changing out product quantity>")
            MessageBox.Show(mMessages.translateEntry("<Error while changing out product quantity>") & vbNewLine & ex.ToString)
        End Try
        Try
            ' The quantity is read back after the update, so the delete decision rests on the
            ' stored value rather than the computed one.
            total_out_quantity_linked_to_current_id = Out_ProductsTableAdapter.CountQuantityByIdQuery(current_out_prod_id)
        Catch ex As Exception
            Main.err.appendError(ex, "<Error while getting total out products by id>")
            MessageBox.Show(mMessages.translateEntry("<Error while getting total out products by id>") & vbNewLine & ex.ToString)
        End Try
        'Delete this out product if after splitting there is nothing remaining
        If total_out_quantity_linked_to_current_id = 0 Then
            Try
                Out_ProductsTableAdapter.DeleteByIdQuery(current_out_prod_id)
            Catch ex As Exception
                Main.err.appendError(ex, "<Error while trying to remove unused out product row>")
                MessageBox.Show(mMessages.translateEntry("<Error while trying to remove unused out product row>") & vbNewLine & ex.ToString)
            End Try
        End If
        ' Called at the end whether every step succeeded or some were only reported.
        errorUpdate()
    End Sub

    ''' <summary>
    ''' Processes each selected row. A positive incoming invoice id opens that invoice in its own
    ''' form, centered, as a child of this form's MDI parent. An id of 0 and an id of -1 each get
    ''' their own message, and any other non-positive id gets a general message that includes the
    ''' id.
    ''' </summary>
    Private Sub OpenRelatedInInvoice_btn_Click(sender As System.Object, e As System.EventArgs) Handles OpenRelatedInInvoice_btn.Click
        For Each row As DataGridViewRow In DataGridView1.SelectedRows
            Try
                Dim currentInInvId As Int64 = 0
                currentInInvId = row.Cells("InProd_InvId").EditedFormattedValue
                If currentInInvId > 0 Then
                    Me.Cursor = Cursors.WaitCursor
                    Dim currInInv As New cIn_Invoice(currentInInvId)
                    currInInv.loadPropertiesById()
                    Dim f_in_inv As New f_In_Invoice(currInInv)
                    f_in_inv.WindowState = FormWindowState.Normal
                    f_in_inv.StartPosition = FormStartPosition.CenterScreen
                    f_in_inv.MdiParent = Me.MdiParent
                    f_in_inv.Show()
                    Me.Cursor = Cursors.Default
                Else
                    Select Case currentInInvId
                        Case 0
                            MessageBox.Show(mMessages.translateEntry("<No related incoming invoice found, product was entered directly into stock>"))
                        Case -1
                            MessageBox.Show(mMessages.translateEntry("<No related incoming invoice found, product was auto-created by a subscription>"))
                        Case Else
                            MessageBox.Show(mMessages.translateEntry("<No related incoming invoice found, either product was entered directly into stock or product was auto-created with a subscription>") & vbNewLine & "Id = " & currentInInvId)
                    End Select
                End If
            Catch ex As Exception
                MessageBox.Show(mMessages.translateEntry("<Error while trying to edit related incoming invoice>"))
                Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to edit related incoming invoice>"))
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Builds a FactObject for the current invoice as an outgoing document and hands it to cToPDF.
    ''' Of the eight flags, only the fourth is set here.
    ''' </summary>
    Private Sub print_unsorted_btn_Click(sender As System.Object, e As System.EventArgs) Handles print_unsorted_btn.Click
        Dim factObj As FactObject = New FactObject(m_currentOutInvoiceId, typeOfDoc.outgoing)
        Dim pdfMaker As cToPDF = New cToPDF(factObj)
        pdfMaker.pdfFunc(False, False, False, True, False, False, False, False)
        Return
    End Sub
    ''' <summary>
    ''' Uses the same FactObject and cToPDF setup as the unsorted print, but only the first of the
    ''' eight flags is set.
    ''' </summary>
    Private Sub print_preview_button_Click(sender As System.Object, e As System.EventArgs) Handles print_preview_button.Click
        Dim factObj As FactObject = New FactObject(m_currentOutInvoiceId, typeOfDoc.outgoing)
        Dim pdfMaker As cToPDF = New cToPDF(factObj)
        pdfMaker.pdfFunc(True, False, False, False, False, False, False, False)

        Return
    End Sub
    ''' <summary>
    ''' Starts the Windows scan program from a fixed system path and starts it again each time the
    ''' user answers Yes. A failure to start is only logged, with no message box, and the method
    ''' returns.
    ''' </summary>
    Private Sub AttScanItem_btn_Click(sender As System.Object, e As System.EventArgs) Handles AttScanItem_btn.Click
        Try
            Diagnostics.Process.Start("c:\windows\system32\wiaacmgr.exe")
            While MessageBox.Show("Scan another document?", "Scan Result", MessageBoxButtons.YesNo) = DialogResult.Yes
                Diagnostics.Process.Start("c:\windows\system32\wiaacmgr.exe")
            End While
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while opening default scan program>"))
            Return
        End Try
        Return
    End Sub
#End Region

End Class
