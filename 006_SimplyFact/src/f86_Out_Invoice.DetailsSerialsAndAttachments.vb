' Handles the outgoing invoice line editor: it saves edited price, tax, discount and quantity
' values, changes the serial of the selected line, splits a multi-unit line into single-unit
' serial lines, and manages attachment files for the invoice. Each outgoing product row points
' through InProd_id to an incoming product row that holds a stock quantity. The serial and split
' handlers keep that link and both quantities consistent by running separate table adapter queries
' one after another. A failing step is logged through Main.err.appendError and usually shown to
' the user, and this code does not undo any earlier write. Attachments are copied into a folder
' named after m_currentOutInvoiceId with an sTempFN subfolder, and ListBox1 keeps their full paths
' for the edit and delete buttons.
Imports System.IO

Partial Public Class f86_Out_Invoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the selected line's numeric values, then reconciles its serial with the linked
    ''' incoming row. It either renames that row, merges the unit into a matching row, or splits one
    ''' unit off into a new row, and finally reloads the grid.
    ''' </summary>
    Private Sub ChangeDetails_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeDetails_button.Click
        If (DataGridView1.SelectedRows Is Nothing) Then

        Else

            Try
                ' Runs before any serial handling, so the new price, tax and discount values stay
                ' saved even if a later serial step fails and exits. The quantity is converted to
                ' Double, while the other control values are passed as they are.
                Out_ProductsTableAdapter.UpdateOutProdSpecs( _
                        Convert.ToDouble(Quantity_nud.Value), nud_out_PricePerPiece.Value, nud_out_TaxRate.Value, nud_out_discount_amount.Value, nud_out_discount_percent.Value, _
                            DataGridView1.SelectedRows(0).Cells("id").Value)

            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to update outgoing product details>"))
                MessageBox.Show(mMessages.translateEntry("<Error while trying to update outgoing product details>"))
                errorUpdate()
                Exit Sub
            End Try

            Dim in_prod_id As Long = 0

            Try
                ' This is the incoming row the out line draws from now; every serial branch below
                ' either changes it, takes stock from it, or deletes it.
                in_prod_id = DataGridView1.SelectedRows(0).Cells("InProd_id").Value
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error reading current selected in product id>"))
                MessageBox.Show(mMessages.translateEntry("<Error reading current selected in product id>"))
                errorUpdate()
                Exit Sub
            End Try

            ' Serial work only happens when the text box differs from the grid cell.
            ' EditedFormattedValue is used so that an uncommitted edit in the cell also counts.
            If DataGridView1.SelectedRows(0).Cells("serial").EditedFormattedValue <> in_serial_tb.Text Then
                Dim existingmatch As Boolean = False
                Dim new_matching_id As Long = 0

                Try
                    ' An empty serial uses its own lookup query without a serial argument. Both
                    ' lookups pass the selected row's product id, incoming tax, net price and
                    ' incoming invoice id.
                    If in_serial_tb.Text = "" Then
                        new_matching_id = mc_lng(InProductsTableAdapter.SelectIdAlmostSameEmptySerial(mc_lng(DataGridView1.SelectedRows(0).Cells("Prod_id").Value), _
                                                                                                      mc_dbl(DataGridView1.SelectedRows(0).Cells("InProd_intax").Value), _
                                                                                                      mc_dbl(DataGridView1.SelectedRows(0).Cells("InProd_netinprice").Value), _
                                                                                                      mc_lng(DataGridView1.SelectedRows(0).Cells("InProd_InvId").Value)))
                    Else
                        new_matching_id = mc_lng(InProductsTableAdapter.SelectIdAlmostTheSameQuery(mc_lng(DataGridView1.SelectedRows(0).Cells("Prod_id").Value), _
                                                                                                   mc_str(in_serial_tb.Text), _
                                                                                                   mc_dbl(DataGridView1.SelectedRows(0).Cells("InProd_intax").Value), _
                                                                                                   mc_dbl(DataGridView1.SelectedRows(0).Cells("InProd_netinprice").Value), _
                                                                                                   mc_lng(DataGridView1.SelectedRows(0).Cells("InProd_InvId").Value)))
                    End If

                Catch ex As Exception
                    ' A failed lookup is treated the same as finding nothing, so the code goes on
                    ' to rename or split instead of stopping.
                    new_matching_id = 0
                End Try

                ' Zero is the no-match value, so only a nonzero id counts as an existing row to
                ' merge into.
                If new_matching_id <> 0 Then
                    existingmatch = True
                End If

                Dim total_qnt_curr_inprod_id As Double = 0

                Try
                    ' The stock left on the current incoming row decides the path: exactly 1 means
                    ' this out line owns the whole row, and more means one unit must be taken from
                    ' it.
                    total_qnt_curr_inprod_id = CDbl(InProductsTableAdapter.SelectQuantityByIdQuery(in_prod_id))
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to fetch current total incoming products with specific id>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while trying to fetch current total incoming products with specific id>"))
                    errorUpdate()
                    Exit Sub
                End Try

                If total_qnt_curr_inprod_id = 1 Then
                    ' A match is only used when the serial is being cleared. A non-empty new
                    ' serial with a match still goes to the plain rename in the Else branch.
                    If existingmatch = True AndAlso in_serial_tb.Text = "" Then
                        'move total quantity of old in product to new in product
                        Try
                            ' Merge order is add to the match, relink the out line, then delete
                            ' the old row, so the out line never points at a deleted row. Example:
                            ' old row 1 unit, match 2 units, giving match 3 and the old row
                            ' removed.
                            InProductsTableAdapter.AddQuantityQuery(1, new_matching_id)
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while changing original in products quantity>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while changing original in products quantity>"))
                            errorUpdate()
                            Exit Sub
                        End Try

                        'change in product id 
                        Try
                            Out_ProductsTableAdapter.UpdateInprodidByIdQuery(new_matching_id, DataGridView1.SelectedRows(0).Cells("id").Value)
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while changing in product id on out product>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while changing in product id on out product>"))
                            errorUpdate()
                            Exit Sub
                        End Try


                        'delete old in product
                        Try
                            InProductsTableAdapter.DeleteByIdQuery(in_prod_id)
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while deleting unused in product row>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while deleting unused in product row>"))
                            errorUpdate()
                            Exit Sub
                        End Try
                    Else
                        'update in prod serial
                        Try
                            ' With a single unit, the incoming row can simply take the new serial,
                            ' because no other out line draws stock from it.
                            InProductsTableAdapter.UpdateSerialByIdQuery(in_serial_tb.Text, in_prod_id)
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while updating serial>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while updating serial>"))
                            errorUpdate()
                            Exit Sub
                        End Try

                    End If
                Else

                    If existingmatch = True AndAlso in_serial_tb.Text = "" Then
                        'move total quantity of old in product to new in product
                        Try
                            ' Same merge as above, but the old row is kept and reduced by one.
                            ' Example: old row 5, match 2, giving old 4 and match 3, with the out
                            ' line now on the match.
                            InProductsTableAdapter.AddQuantityQuery(1, new_matching_id)
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while changing original in products quantity>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while changing original in products quantity>"))
                            errorUpdate()
                            Exit Sub
                        End Try

                        'change in product id 
                        Try
                            Out_ProductsTableAdapter.UpdateInprodidByIdQuery(new_matching_id, DataGridView1.SelectedRows(0).Cells("id").Value)
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while changing in product id on out product>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while changing in product id on out product>"))
                            errorUpdate()
                            Exit Sub
                        End Try


                        'take one from total for old in product
                        Try
                            InProductsTableAdapter.AddQuantityQuery(-1, in_prod_id)
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while changing original in products quantity>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while changing original in products quantity>"))
                            errorUpdate()
                            Exit Sub
                        End Try
                    Else
                        'take one from total for old in product
                        Dim temp_in_prod As New cProduct_In(in_prod_id)
                        ' Loads the original row's fields so the new single-unit row below can
                        ' copy its product, invoice, prices, tax, remark and manual flag.
                        temp_in_prod.loadPropertiesById()

                        Try
                            InProductsTableAdapter.AddQuantityQuery(-1, in_prod_id)
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while changing original in products quantity>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while changing original in products quantity>"))
                            errorUpdate()
                            Exit Sub
                        End Try


                        'add new in product with exactly the same values, insert it with the new serial and current quantity 1
                        Try
                            ' The copy gets quantity 1 and the new serial. Example: the old row
                            ' with 5 units and serial "" becomes 4 units, plus a new row with 1
                            ' unit and the typed serial.
                            InProductsTableAdapter.Insert(temp_in_prod.prodid, _
                                                                temp_in_prod.invid, _
                                                                1, _
                                                                in_serial_tb.Text, _
                                                                temp_in_prod.netprice, _
                                                                temp_in_prod.intax, _
                                                                temp_in_prod.remark, _
                                                                temp_in_prod.manual)

                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while adding seperate in_product with serial>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while adding seperate in_product with serial>"))
                            errorUpdate()
                            Exit Sub
                        End Try

                        'link the new in product id to the current out product by fetching the latest id and linking the current out product to it

                        Dim latest_seperated_in_product_id As Long = 0
                        Try
                            ' The id of the row just inserted is read back with
                            ' SelectLatestIdQuery, so this call must come directly after the
                            ' Insert above.
                            latest_seperated_in_product_id = InProductsTableAdapter.SelectLatestIdQuery
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching last new id>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while fetching last new id>"))
                            errorUpdate()
                            Exit Sub
                        End Try

                        Try
                            Out_ProductsTableAdapter.UpdateInprodidByIdQuery(latest_seperated_in_product_id, DataGridView1.SelectedRows(0).Cells("id").Value)
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while changing in product id on out product>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while changing in product id on out product>"))
                            errorUpdate()
                            Exit Sub
                        End Try

                    End If
                End If

            End If

            ' Refills the grid for the current invoice; the three calls after it run only after
            ' the refill, so they work on the updated rows.
            Out_CompleteProductsViewTableAdapter.FillByInv(Me.SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)

            changeTableToCurrency()
            computeTotals()
            setChangingFactor()
        End If
    End Sub

    ''' <summary>
    ''' Splits q units of the selected line into q new out lines of quantity 1, each with its own
    ''' new incoming row and a serial typed by the user. It then takes q off the original incoming
    ''' row and out line and deletes either one that reaches zero.
    ''' </summary>
    Private Sub SplitToSerial_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplitToSerial_btn.Click
        'split the out product from the in product into serial ones with quantity 1 if quantity is more than 1, provide new serials for the splitted ones

        'divide the total qnt by the out qnt and substract that rest from the total and qnt from the now seperated out product

        Dim q As Long = 0
        Dim rest_q As Double = 0

        ' q is the whole-number part of the control value, for example 3.7 becomes 3. Rounding a
        ' whole number afterwards leaves it unchanged.
        q = Math.Floor(Quantity_nud.Value)
        q = Math.Round(CDec(q), My.Settings.default_dec_quantities)

        ' With no selected row, nothing is split and errorUpdate is not called.
        If DataGridView1.SelectedRows.Count = 0 Then
            Exit Sub
        End If

        rest_q = DataGridView1.SelectedRows(0).Cells("quantity").EditedFormattedValue - q
        rest_q = Math.Round(rest_q, My.Settings.default_dec_quantities)

        ' The test uses the raw control value, so 1.5 passes with q = 1 and splits off one serial
        ' line.
        If Quantity_nud.Value > 1 Then
            Dim i As Integer = 0

            Dim orig_in_product_id As Long = 0
            Dim orig_out_product_id As Long = 0

            Try
                orig_in_product_id = DataGridView1.SelectedRows(0).Cells("InProd_id").Value
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error reading current selected in product id>"))
                MessageBox.Show(mMessages.translateEntry("<Error reading current selected in product id>"))
                errorUpdate()
                Exit Sub
            End Try

            Try
                orig_out_product_id = DataGridView1.SelectedRows(0).Cells("id").Value
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error reading current selected out product id>"))
                MessageBox.Show(mMessages.translateEntry("<Error reading current selected out product id>"))
                errorUpdate()
                Exit Sub
            End Try

            ' Each pass asks for one serial, with "s/n" as the default text, and creates one
            ' incoming row and one out line for it. After the loop, the originals are reduced once
            ' by the full q.
            For i = 1 To q
                'ask for each new serial and create a new in product and out product with quantity 1

                Dim new_serial As String = ""
                new_serial = InputBox("Please provide the serial number for this product (" & i & " of " & q & ")", "New serial", "s/n")

                Try
                    ' Net price and incoming tax are read from the cells' formatted values, while
                    ' the remark and manual flag are read from the raw values. A failed insert is
                    ' silently skipped.
                    InProductsTableAdapter.Insert(mc_lng(DataGridView1.SelectedRows(0).Cells("Prod_id").Value), mc_lng(DataGridView1.SelectedRows(0).Cells("InProd_InvId").Value), 1, _
                                                  new_serial.ToString, mc_dbl(DataGridView1.SelectedRows(0).Cells("InProd_netinprice").FormattedValue), mc_dbl(DataGridView1.SelectedRows(0).Cells("InProd_intax").FormattedValue), mc_str(DataGridView1.SelectedRows(0).Cells("remark").Value), _
                                                  mc_bool(DataGridView1.SelectedRows(0).Cells("manual").Value))
                Catch ex As Exception
                End Try

                Dim last_ser_in_prod_id As Long = 0

                Try
                    last_ser_in_prod_id = InProductsTableAdapter.SelectLatestIdQuery()
                Catch ex As Exception
                End Try

                ' If no latest id could be read, the handler stops here. Units already split stay
                ' created, and the original rows are not reduced.
                If last_ser_in_prod_id = 0 Then
                    Exit Sub
                End If

                Try
                    ' The new out line takes its price and tax from the current controls, not from
                    ' the grid, but copies the remark and both discounts from the selected row.
                    Out_ProductsTableAdapter.Insert(m_currentOutInvoiceId, last_ser_in_prod_id, 1, nud_out_PricePerPiece.Value, nud_out_TaxRate.Value, mc_str(DataGridView1.SelectedRows(0).Cells("remark").Value), _
                                                mc_dec(DataGridView1.SelectedRows(0).Cells("OutProd_discount_amount").Value), mc_dec(DataGridView1.SelectedRows(0).Cells("OutProd_discount_percent").Value))
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while creating new product during serial split>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while creating new product during serial split>") & vbNewLine & ex.ToString)
                End Try

            Next

            Try
                ' Example: the original incoming row has 5 units and q is 3, leaving 2. The row is
                ' deleted further down only if exactly 0 remains.
                InProductsTableAdapter.AddQuantityQuery(-q, orig_in_product_id)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while changing total available in products>"))
                MessageBox.Show(mMessages.translateEntry("<Error while changing total available in products>") & vbNewLine & ex.ToString)
            End Try

            Dim total As Double = 0
            Try
                total = CDbl(InProductsTableAdapter.SelectQuantityByIdQuery(orig_in_product_id))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching total in products>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching total in products>") & vbNewLine & ex.ToString)
            End Try

            If total = 0 Then
                'delete orig in product
                Try
                    InProductsTableAdapter.DeleteByIdQuery(orig_in_product_id)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while deleting unused in product>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while deleting unused in product>") & vbNewLine & ex.ToString)
                End Try
            End If

            Dim porig_out_product_id As Double = 0
            Dim rest_product_tot As Double = 0

            Try
                ' Despite its name, this variable holds the out line's stored quantity, used to
                ' compute what remains after the split.
                porig_out_product_id = CDbl(Out_ProductsTableAdapter.CountQuantityByIdQuery(orig_out_product_id))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while getting total out products by id>"))
                MessageBox.Show(mMessages.translateEntry("<Error while getting total out products by id>") & vbNewLine & ex.ToString)
            End Try

            ' Example: an out line with quantity 3 and q = 3 gives 0. The value is rounded to the
            ' configured quantity decimals so a tiny leftover does not block the delete.
            rest_product_tot = Math.Round(porig_out_product_id - q, My.Settings.default_dec_quantities)

            Try
                Out_ProductsTableAdapter.UpdateQuantityByIdQuery(rest_product_tot, orig_out_product_id)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while changing out product quantity>"))
                MessageBox.Show(mMessages.translateEntry("<Error while changing out product quantity>") & vbNewLine & ex.ToString)
            End Try

            Try
                ' Reads the quantity again after the update, so the delete decision uses the
                ' stored value and not the local one.
                porig_out_product_id = CDbl(Out_ProductsTableAdapter.CountQuantityByIdQuery(orig_out_product_id))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while getting total out products by id>"))
                MessageBox.Show(mMessages.translateEntry("<Error while getting total out products by id>") & vbNewLine & ex.ToString)
            End Try

            If porig_out_product_id = 0 Then
                'if totalremaining = 0 then remove outproduct row 
                Try
                    Out_ProductsTableAdapter.DeleteByIdQuery(orig_out_product_id)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to remove unused out product row>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while trying to remove unused out product row>") & vbNewLine & ex.ToString)
                End Try
            End If


        End If

        ' Runs after both a completed split and a skipped one (quantity of 1 or less), but not
        ' after the early exits above.
        errorUpdate()

    End Sub

    Private Sub AttScanItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttScanItem_btn.Click   'Scan Image
        Try


            ' Starts the Windows scanner wizard from a fixed system path. Process.Start does not
            ' wait, so the question box appears while the wizard may still be open, and each Yes
            ' starts another wizard.
            Process.Start("c:\windows\system32\wiaacmgr.exe")
            While MessageBox.Show("Scan another document?", "Scan Result", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes
                Process.Start("c:\windows\system32\wiaacmgr.exe")

            End While
        Catch ex As Exception
            ' Only logged; the user sees no message if the scanner program cannot be started.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while opening default scan program>"))
        End Try
    End Sub

    Private Sub AttBrowse_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttBrowse_btn.Click   'Browse Image From Files
        ' Attachments live under dezeDir in outgoing_attachments, then a folder named after the
        ' invoice id, then an sTempFN subfolder.
        Dim attachment_dir As String = dezeDir & "\outgoing_attachments\"

        Dim root_d As New IO.DirectoryInfo(attachment_dir & CStr(m_currentOutInvoiceId))
        Dim attachment_sub_dir As String = attachment_dir & CStr(m_currentOutInvoiceId) & "\" & sTempFN
        Dim TempFNInfo As New IO.DirectoryInfo(attachment_sub_dir)

        ' The per-invoice folder and the subfolder are created before the dialog opens, so the
        ' copy below always has a target folder.
        If root_d.Exists = False Then
            IO.Directory.CreateDirectory(attachment_dir & CStr(m_currentOutInvoiceId))
        End If

        If TempFNInfo.Exists = False Then
            IO.Directory.CreateDirectory(attachment_sub_dir)
        End If

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim i As Integer = 0

            ' Multiple files can be picked. Each one is copied under its own file name, taken from
            ' the text after the last backslash.
            For i = 0 To OpenFileDialog1.FileNames.GetUpperBound(0)
                Dim offset As Integer = OpenFileDialog1.FileNames(i).LastIndexOf("\")
                Dim newf As String = OpenFileDialog1.FileNames(i).Substring(offset + 1)
                FileCopy(OpenFileDialog1.FileNames(i), Path.Combine(attachment_sub_dir, newf))
                ' The list stores full copied paths, which AttEdit_btn_Click and Delete_Btn_Click
                ' use directly as file names.
                ListBox1.Items.Add(Path.Combine(attachment_sub_dir, newf))
            Next


        Else
            OpenFileDialog1.Dispose()
        End If

        OpenFileDialog1.Dispose()
        ' Sets the process working directory back to dezeDir, since a file dialog can change it
        ' while browsing.
        System.Environment.CurrentDirectory = dezeDir
    End Sub

    ''' <summary>
    ''' Opens the selected attachment with the program Windows associates with its file type.
    ''' Nothing happens unless exactly one item is selected.
    ''' </summary>
    Private Sub AttEdit_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttEdit_btn.Click 'Edit Image
        If Not ListBox1.SelectedItems.Count = 1 Then
            Exit Sub
        End If

        Dim Start As New ProcessStartInfo
        With Start
            .FileName = ListBox1.SelectedItem
            .UseShellExecute = True
        End With

        Try
            Process.Start(Start)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to edit. Possibly attachment has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to edit. Possibly attachment has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected attachment file from disk and from the list. Nothing happens unless
    ''' exactly one item is selected.
    ''' </summary>
    Private Sub Delete_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_Btn.Click 'Delete Image
        If Not ListBox1.SelectedItems.Count = 1 Then
            Exit Sub
        End If

        Try
            File.Delete(ListBox1.SelectedItem)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete attachment from folder, please try to delete manual>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to delete attachment from folder, please try to delete manual>"))
        End Try

        ' The list entry is removed even when the file delete failed, so the list can then show
        ' fewer files than the folder holds.
        ListBox1.Items.Remove(ListBox1.SelectedItem)
    End Sub


End Class
