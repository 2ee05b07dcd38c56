' Saves an order and edits its product lines from the order form's buttons. Save inserts a new
' order row, reads back the latest id, moves grid lines whose order_id is 0 onto that id, copies
' temporary attachments and opens a fresh order form. Change updates the existing row keyed by
' m_currentOrderId instead. The add handlers write lines under m_currentOrderId, adding quantity
' to a matching grid row rather than inserting a duplicate line. Every add or delete then refills
' the products view and calls changeTableToCurrency, computeTotals and setChangingFactor in that
' order, so the grid, totals and m_changingFactor stay in step.
Imports System.Resources


Partial Public Class f_Order
    Inherits System.Windows.Forms.Form


#Region "Handles"


    ''' <summary>
    ''' This handles saving of the order to db
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' always try to use .validate() before saving any object into db, so that it is consistent
    ''' </remarks>
    Private Sub Save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_btn.Click
        ' A negative SelectedIndex means no customer is chosen; nothing is written and the form
        ' stays open.
        If Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
        Else
            'first save general data into order table
            Dim m_discountPercent As Decimal = 0
            ' Only one of the two discount values is stored as nonzero; which one depends on the
            ' checked radio button, and both stay 0 if none is checked.
            Dim m_discountAmount As Decimal = 0


            If DiscountPercent_rb.Checked Then
                m_discountPercent = DiscountPercent_nud.Value

                m_discountAmount = 0
            End If

            ' A fixed amount is scaled by m_currencyFactor before it is stored, e.g. 10 entered
            ' with a factor of 1.5 is saved as 15; a percentage is stored unscaled.
            If DiscountAmount_rb.Checked Then
                m_discountAmount = DiscountAmount_nud.Value

                m_discountAmount *= m_currencyFactor

                m_discountPercent = 0
            End If

            If NoDiscount_rb.Checked Then
                m_discountAmount = 0
                m_discountPercent = 0
            End If


            ' The advance is rounded to four decimals, e.g. 12.345678 becomes 12.3457; a zero
            ' entry leaves it at 0.
            Dim local_advance_payed As Double = 0

            If AdvancePayed_nud.Value <> 0 Then
                local_advance_payed = Math.Round(AdvancePayed_nud.Value, 4)
            End If


            ' A payment type is required only when the paid box is both checked and enabled;
            ' otherwise the prepaid fields are passed through unchecked.
            If Me.isPayed_cb.Checked AndAlso Me.isPayed_cb.Enabled Then
                If Not PrepaidPaymentType_combo.SelectedValue > 0 Then
                    'If order is prepaid and no payment method selected
                    MessageBox.Show(mMessages.translateEntry("<No payment method selected>"))
                    Exit Sub
                End If
            End If


            Try
                ' The two zeros sit where the Change handler passes the delivery note id and
                ' invoice id, so a new order starts with neither. The prepaid date and payment
                ' type are written even when the order is not marked paid.
                OrderTableAdapter.Insert(Customer_combo.SelectedValue, _
                            OrderDate_dtp.Value.Date, _
                            ExpectedDeliveryDate_dtp.Value, _
                            CDec(m_discountPercent), _
                            m_discountAmount, _
                            IsTaxFree_cb.Checked, _
                            UseRemark_cb.Checked, _
                            Remark_tb.Text, _
                            IsDelivered_cb.Checked, _
                            0, _
                            0, _
                            local_advance_payed, _
                            Me.isPayed_cb.Checked, _
                            Me.PrepaidDate_dtp.Value.Date, CType(Me.PrepaidPaymentType_combo.SelectedValue, Long))

                'update all products with current order id, after getting order id

            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while saving current general order settings>"))
                MessageBox.Show(mMessages.translateEntry("<Error while saving current general order settings>"))
                Exit Sub
            End Try

            Dim id As Long = 0

            ' The new order's id is taken as the latest id the adapter reports right after the
            ' insert; if this read fails, the order row already exists but no lines are moved.
            Try
                'get last inserted row id
                id = OrderTableAdapter.SelectLatestIdQuery()
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching last id>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching last id>"))
                Exit Sub
            End Try

            ' An id of 0 is treated as a failed read. The inserted order row stays, and the lines
            ' keep order_id 0.
            If id = 0 Then
                MessageBox.Show(mMessages.translateEntry("<Invalid id (0)>"))
                Exit Sub
            End If

            ' Only lines still carrying order_id 0 are moved to the new id. Unlike the add
            ' handlers, a failure on one row is logged and the loop continues with the next row.
            For Each myRow As DataGridViewRow In DataGridView1.Rows
                If CLng(myRow.Cells("order_id").Value) = 0 Then
                    Try
                        Me.Order_ProductsTableAdapter.UpdateOrderIdByIdQuery(id, CType(myRow.Cells("theId").Value, Long))
                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while updating orderproduct id = >") & myRow.Cells("theId").Value.ToString)
                        MessageBox.Show(mMessages.translateEntry("<Error while updating orderproduct id = >") & myRow.Cells("theId").Value.ToString)
                    End Try
                End If
            Next


            'move all attachments to correct folder
            Dim fail As String = dezeDir & "\order_attachments\" & m_currentOrderId & "\" & sTempFN
            ' Files are read from the temporary folder under m_currentOrderId and sTempFN and
            ' copied into the folder named after the new id. The temporary files are copied, not
            ' moved.
            Dim newFail As String = dezeDir & "\order_attachments\" & id.ToString
            'find all files in temp order attachments and copy them
            If My.Computer.FileSystem.DirectoryExists(fail) Then
                For Each s As String In My.Computer.FileSystem.GetFiles(fail)
                    ' Substring from the last backslash keeps the backslash, e.g. "...\tmp\a.pdf"
                    ' gives "\a.pdf", so appending it to newFail forms a full path. Existing files
                    ' are overwritten.
                    Dim i As Integer = s.LastIndexOf("\")
                    Dim s2 As String = s.Substring(i)
                    My.Computer.FileSystem.CopyFile(s, newFail & s2, True)
                Next
            End If


            MessageBox.Show(mMessages.translateEntry("<New order saved>"))

            Me.Cursor = Cursors.WaitCursor

            ' The replacement form is the f86_Order variant when checkScreenResolution(1024, 1000)
            ' is false or the MDI parent is smaller than 1025 by 1001; otherwise it is another
            ' f_Order. Or evaluates both sides.
            If Not mc_general.checkScreenResolution(1024, 1000) Or (MdiParent.Width < 1025 OrElse MdiParent.Height < 1001) Then
                Dim frm As f86_Order = New f86_Order
                frm.MdiParent = Me.MdiParent
                frm.WindowState = FormWindowState.Normal
                frm.StartPosition = FormStartPosition.CenterScreen
                frm.Show()
            Else
                Dim frm1 As f_Order = New f_Order
                frm1.MdiParent = Me.MdiParent
                frm1.WindowState = FormWindowState.Normal
                frm1.StartPosition = FormStartPosition.CenterScreen
                frm1.Show()
            End If
            ' The form is closed before the cursor is reset, so the reset applies to this closing
            ' form.
            Me.Close()
            Me.Cursor = Cursors.Default


        End If
    End Sub


    ''' <summary>
    ''' Shows the form and then
    ''' adds the product in the db
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub AddNewItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewItem_btn.Click
        ' The IC_useIcecat setting picks which product editor creates the new product; both paths
        ' then add the line the same way.
        Select Case My.Settings.IC_useIcecat
            Case False
                addNormalProduct()
            Case True
                addExtendedproduct()
        End Select
    End Sub


    ''' <summary>
    ''' Opens the product editor with its own save disabled and its currency locked to the order's
    ''' currency. If it returns OK with a nonzero savedId, the product is loaded and p_ProdSellItem
    ''' collects quantity, price and remark. The line is then inserted under m_currentOrderId, and
    ''' the grid is refreshed.
    ''' </summary>
    Private Sub addNormalProduct()
        Dim f As New f_Product()

        f.Save_Btn.Enabled = False
        f.Currency_combo.Enabled = False
        f.selectedCurrencyId = Currency_combo.SelectedValue()
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim idNewProduct As Long = 0
            idNewProduct = f.savedId

            ' A savedId of 0 means no product was created, so no line is added.
            If Not idNewProduct = 0 Then
                Dim myProd As New cProduct(idNewProduct)
                myProd.loadPropertiesById()

                Dim p As New p_ProdSellItem(myProd)
                If p.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        ' The second argument, 0, is the in-product reference; a newly created
                        ' product is not linked to an incoming product.
                        Me.Order_ProductsTableAdapter.Insert(idNewProduct, 0, m_currentOrderId, p.MyProductIn.quantity, p.MyProduct.price_out_net, p.MyProduct.out_taxrate, p.MyProductIn.remark)

                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                        ' On an insert failure the grid is not refilled and the totals are not
                        ' recomputed.
                        Exit Sub
                    End Try
                    'after adding the product add it into the grid, refresh the grid
                    Me.Order_CompleteProductsViewTableAdapter.FillByOrderId(Me.SimplyfactDBDataSet.Order_CompleteProductsView, m_currentOrderId)

                    ' These run after the refill because they work on the freshly loaded view
                    ' rows.
                    changeTableToCurrency()
                    computeTotals()
                    setChangingFactor()

                End If

            End If
        End If
    End Sub


    ''' <summary>
    ''' Same flow as addNormalProduct, but the new product comes from the extended product editor.
    ''' </summary>
    Private Sub addExtendedproduct()
        'select product
        Dim f As New f_ExtendedProduct
        f.Save_Btn.Enabled = False
        f.Currency_combo.Enabled = False
        f.selectedCurrencyId = Currency_combo.SelectedValue
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim idNewProduct As Long = 0

            idNewProduct = f.savedId

            If Not idNewProduct = 0 Then
                Dim myProd As New cProduct(idNewProduct)
                myProd.loadPropertiesById()

                Dim p As New p_ProdSellItem(myProd)
                If p.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        ' The quantity, net price, tax and remark come from the sell-item dialog.
                        Me.Order_ProductsTableAdapter.Insert(idNewProduct, 0, m_currentOrderId, p.MyProductIn.quantity, p.MyProduct.price_out_net, p.MyProduct.out_taxrate, p.MyProductIn.remark)

                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                        Exit Sub
                    End Try
                    'after adding the product add it into the grid, refresh the grid
                    Me.Order_CompleteProductsViewTableAdapter.FillByOrderId(Me.SimplyfactDBDataSet.Order_CompleteProductsView, m_currentOrderId)

                    changeTableToCurrency()
                    computeTotals()
                    setChangingFactor()

                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Performs notpay add to db and updating the list of products selected
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub AddExistingProduct_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddExistingProduct_btn.Click


        'this should work the same for new order and exitsting order
        Cursor = Cursors.WaitCursor
        ' The selector gets the order's currency id, and its serial option is disabled.
        Dim f As New f_SelectProduct(False)
        f.UseSerial_cb.Enabled = False
        f.selectedCurrencyId = Currency_combo.SelectedValue
        Cursor = Cursors.Default


        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            'the list of products in


            If Not f.listOfProductsIn Is Nothing AndAlso f.listOfProductsIn.Count > 0 Then

                ' Set when a quantity update fails, so the outer loop stops as well as the inner
                ' one.
                Dim failed As Boolean = False
                ' Each selected incoming product gets its own sell-item dialog before it is merged
                ' or inserted.
                For Each a As cProduct_In In f.listOfProductsIn

                    'remark did not change so it goes directly to the sellitem

                    Dim px As New p_ProdSellItem(a)

                    ' Cancelling any one line's dialog stops the rest of the batch. Lines written
                    ' earlier stay in the database, and the grid refresh below still runs.
                    If px.ShowDialog <> Windows.Forms.DialogResult.OK Then
                        'skip if click the cancel button
                        Exit For

                    End If

                    'first check if there is a list with that product in_id and prod_id

                    Dim isAdded As Boolean = False


                    ' A grid row counts as the same line only if product id, in-product id, tax,
                    ' remark and the net price all match. The grid price is multiplied by
                    ' m_changingFactor and both prices are rounded to four decimals, e.g. grid 10
                    ' times 1.2 gives 12.0000, which equals a dialog price of 12.00004. The first
                    ' matching row wins.
                    For Each r As DataGridViewRow In Me.DataGridView1.Rows

                        If a.prodid <> mc_general.mc_lng(r.Cells("prod_id").Value) OrElse _
                            a.id <> mc_general.mc_str(r.Cells("in_prod_id").Value) OrElse _
                            Math.Round(px.MyProduct.price_out_net, 4) <> Math.Round(mc_general.mc_dbl(r.Cells("net_out_price").Value * m_changingFactor), 4) OrElse _
                            px.MyProduct.out_taxrate <> mc_general.mc_dbl(r.Cells("out_tax").Value) OrElse _
                            px.MyProductIn.remark <> mc_general.mc_str(r.Cells("remark").Value) _
                        Then
                            'skip to next item


                        Else
                            'add the quantity to the existing row
                            Try
                                ' The added amount is a.quantity, the quantity on the selected
                                ' incoming product.
                                Me.Order_ProductsTableAdapter.AddQuantityQuery(a.quantity, r.Cells("theId").Value)


                            Catch ex As Exception
                                Main.err.appendError(ex, mMessages.translateEntry("<Error while updating selected product quantity>"))
                                MessageBox.Show(mMessages.translateEntry("<Error while updating selected product quantity>"))
                                ' Any failure ends the whole batch; the grid is still refreshed below.
                                failed = True
                                Exit For
                            End Try
                            isAdded = True
                            'exit iteration
                            Exit For
                        End If
                    Next
                    ' Stops the batch after a failed quantity update; lines written earlier stay.
                    If failed Then Exit For

                    ' With no matching row a new line is inserted. It passes 0 in the in-product
                    ' position, while the price, tax and remark come from the dialog.
                    If Not isAdded Then
                        'insert new entry and update table


                        Try
                            Me.Order_ProductsTableAdapter.Insert(a.prodid, 0, m_currentOrderId, a.quantity, px.MyProduct.price_out_net, px.MyProduct.out_taxrate, px.MyProductIn.remark)

                        Catch ex As Exception

                            Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>") & vbCrLf & ex.ToString)
                            ' An insert failure also ends the batch, and its message shows the
                            ' full exception text.
                            Exit For
                        End Try
                    End If

                Next
                'after adding the product add it into the grid, refresh the grid
                Me.Order_CompleteProductsViewTableAdapter.FillByOrderId(Me.SimplyfactDBDataSet.Order_CompleteProductsView, m_currentOrderId)

                ' This refresh runs after any early exit from the loop, so the grid shows whatever
                ' was written.
                changeTableToCurrency()
                computeTotals()
                setChangingFactor() 'for this order
            End If
        End If

    End Sub

    ''' <summary>
    ''' Handles add of out-products
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub AddExistingItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddExistingItem_btn.Click


        'this should work the same for new order and exitsting order
        Cursor = Cursors.WaitCursor
        ' The selector receives the order's currency id directly through its constructor; no
        ' sell-item dialog follows, so each line uses the net price, tax and remark carried by the
        ' selected item.
        Dim f As New f_NewSelectOutProduct(Currency_combo.SelectedValue)
        Cursor = Cursors.Default

        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            'the list of products in


            If Not f.listOfProductsOut Is Nothing AndAlso f.listOfProductsOut.Count > 0 Then

                Dim failed As Boolean = False
                For Each a As cProduct_Out In f.listOfProductsOut


                    'first check if there is a list with that product in_id and prod_id

                    Dim isAdded As Boolean = False


                    ' Matching here compares only in-product id, the rounded net price (grid price
                    ' times m_changingFactor) and tax; product id and remark are not compared. So
                    ' two items differing only in remark merge into one row.
                    For Each r As DataGridViewRow In Me.DataGridView1.Rows

                        If a.inProdId <> mc_general.mc_lng(r.Cells("in_prod_id").Value) OrElse _
                            Math.Round(a.netprice, 4) <> Math.Round(mc_general.mc_dbl(r.Cells("net_out_price").Value * m_changingFactor), 4) OrElse _
                            a.outtax <> mc_general.mc_dbl(r.Cells("out_tax").Value) _
                        Then
                            'skip to next item


                        Else
                            'add the quantity to the existing row
                            Try
                                ' Quantity is added to the first matching row's id.
                                Me.Order_ProductsTableAdapter.AddQuantityQuery(a.quantity, mc_general.mc_lng(r.Cells("theId").Value))


                            Catch ex As Exception
                                Main.err.appendError(ex, mMessages.translateEntry("<Error while updating selected product quantity>"))
                                MessageBox.Show(mMessages.translateEntry("<Error while updating selected product quantity>"))
                                failed = True
                                Exit For
                            End Try
                            isAdded = True
                            'exit iteration
                            Exit For
                        End If
                    Next
                    ' Stops the batch after a failed quantity update, as in the incoming-product
                    ' handler.
                    If failed Then Exit For

                    If Not isAdded Then
                        'insert new entry and update table


                        Try

                            ' Unlike the incoming-product handler, the real in-product id is
                            ' stored with the line.
                            Me.Order_ProductsTableAdapter.Insert(a.prodDetails.id, a.inProdId, m_currentOrderId, a.quantity, a.netprice, a.outtax, a.remark)

                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                            ' An insert failure ends the batch; the grid refresh below still runs.
                            Exit For
                        End Try
                    End If

                Next
                'after adding the product add it into the grid, refresh the grid
                Me.Order_CompleteProductsViewTableAdapter.FillByOrderId(Me.SimplyfactDBDataSet.Order_CompleteProductsView, m_currentOrderId)

                ' Called in the same order as in the other handlers, after the view is refilled.
                changeTableToCurrency()
                computeTotals()
                setChangingFactor() 'for this order
            End If
        End If
    End Sub

    ''' <summary>
    ''' Used for changing properties of the order
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Change_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Button.Click


        'first save general data into order table

        If Customer_combo.SelectedIndex < 0 Then
            ' Same customer, discount, advance and payment checks as Save, but the existing order
            ' row is updated instead of a new one being inserted.
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
        Else
            Dim m_discountPercent As Decimal = 0
            Dim m_discountAmount As Decimal = 0

            If DiscountPercent_rb.Checked Then
                m_discountPercent = DiscountPercent_nud.Value

                m_discountAmount = 0
            End If

            If DiscountAmount_rb.Checked Then
                m_discountAmount = DiscountAmount_nud.Value

                ' As in Save, a fixed discount is stored after scaling by m_currencyFactor.
                m_discountAmount *= m_currencyFactor
                m_discountPercent = 0
            End If

            If NoDiscount_rb.Checked Then
                m_discountAmount = 0
                m_discountPercent = 0
            End If

            Dim local_advance_payed As Double = 0

            If AdvancePayed_nud.Value <> 0 Then
                local_advance_payed = Math.Round(AdvancePayed_nud.Value, 4)
            End If


            If Me.isPayed_cb.Checked AndAlso Me.isPayed_cb.Enabled Then
                If Not PrepaidPaymentType_combo.SelectedValue > 0 Then
                    'If order is prepaid and no payment method selected
                    MessageBox.Show(mMessages.translateEntry("<No payment method selected>"))
                    Exit Sub
                End If
            End If


            ' The delivery note and invoice ids are carried over from m_changingOrder so an edit
            ' keeps those links. Product lines are not touched, because the add handlers already
            ' wrote them under m_currentOrderId.
            Try
                'update data
                OrderTableAdapter.UpdateByIdQuery(Customer_combo.SelectedValue, _
                            OrderDate_dtp.Value.Date, _
                            ExpectedDeliveryDate_dtp.Value, _
                            CDec(m_discountPercent), _
                            m_discountAmount, _
                            IsTaxFree_cb.Checked, _
                            UseRemark_cb.Checked, _
                            Remark_tb.Text, _
                            IsDelivered_cb.Checked, _
                            m_changingOrder.delnote_id, _
                            m_changingOrder.invoiceId, _
                            local_advance_payed, _
                            Me.isPayed_cb.Checked, Me.PrepaidDate_dtp.Value.Date, Me.PrepaidPaymentType_combo.SelectedValue, _
                            m_currentOrderId)

            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while saving current general order settings>"))
                MessageBox.Show(mMessages.translateEntry("<Error while saving current general order settings>"))
                Exit Sub
            End Try


            'move all attachments to correct folder
            Dim fail As String = dezeDir & "\order_attachments\" & m_currentOrderId & "\" & sTempFN
            ' Source and destination are both under m_currentOrderId, so files are copied from the
            ' temporary subfolder up into the order's own folder, overwriting same-named files.
            Dim newFail As String = dezeDir & "\order_attachments\" & m_currentOrderId
            'find all files in temp order attachments and copy them
            If My.Computer.FileSystem.DirectoryExists(fail) Then
                For Each s As String In My.Computer.FileSystem.GetFiles(fail)
                    Dim i As Integer = s.LastIndexOf("\")
                    Dim s2 As String = s.Substring(i)
                    My.Computer.FileSystem.CopyFile(s, newFail & s2, True)
                Next
            End If

            ' Any open dialog state is discarded when the form closes; no new order form is
            ' opened, unlike Save.
            MessageBox.Show(mMessages.translateEntry("<Order changed>"))
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected product line from the order
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DeleteItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteItem_btn.Click
        ' Nothing happens unless exactly one row is selected.
        If DataGridView1.SelectedRows.Count = 1 Then
            Dim answer As Integer = 0
            answer = MessageBox.Show(mMessages.translateEntry("<Are you sure, this action cannot be reversed !>"), mMessages.translateEntry("<Attention required>"), MessageBoxButtons.YesNoCancel)
            ' Both No and Cancel leave the line in place.
            If Not answer = Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            Try
                ' The line is deleted by the grid row's theId value.
                Me.Order_ProductsTableAdapter.DeleteByIdQuery(CLng(DataGridView1.SelectedRows(0).Cells("theId").Value))
                MessageBox.Show(mMessages.translateEntry("<Item deleted>"))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current entry>"))
                MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
            End Try

            ' Both the full Order_Products table and the order's view are refilled even if the
            ' delete failed, so the grid reflects the database either way.
            Me.Order_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Order_Products)
            Me.Order_CompleteProductsViewTableAdapter.FillByOrderId(Me.SimplyfactDBDataSet.Order_CompleteProductsView, m_currentOrderId)

            ' Totals are recomputed after the refill so they no longer count the deleted line.
            changeTableToCurrency()
            computeTotals()
            setChangingFactor()
        End If
    End Sub

#End Region
End Class
