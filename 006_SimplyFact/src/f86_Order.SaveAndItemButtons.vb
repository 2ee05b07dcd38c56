' Handles the order form's save, change and line-item buttons. Save inserts a new order header,
' reads back the newest id, repoints grid rows whose order_id is 0 to that id, copies attachment
' files from a temporary subfolder, then opens a fresh order form and closes this one. Change
' updates the existing header under m_currentOrderId and keeps the delivery note and invoice ids
' held in m_changingOrder. The add and delete handlers write Order_Products rows, then reload the
' view and call changeTableToCurrency, computeTotals and setChangingFactor in that order so the
' grid, totals and price factor stay in step.
Imports System.IO

Partial Public Class f86_Order
    Inherits System.Windows.Forms.Form

#Region "Eventhandlers"

    ''' <summary>
    ''' Saves a brand-new order. All validation runs before the first database write, so an early
    ''' Exit Sub leaves nothing stored. The header insert, the id read-back and the row reassignment
    ''' are separate calls, so a failure after the insert leaves the header row in place.
    ''' </summary>
    Private Sub Save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_btn.Click

        ' A customer is required because the header insert takes Customer_combo.SelectedValue as
        ' its first argument.
        If Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub
        End If

        'settings
        Dim discShare As Decimal = 0
        Dim discMoney As Decimal = 0

        ' The three radio buttons each overwrite both discount values, so at most one of share and
        ' money ends up nonzero; if several were checked, the last block checked wins.
        If DiscountPercent_rb.Checked = True Then
            discShare = DiscountPercent_nud.Value
            discMoney = 0
        End If
        If DiscountAmount_rb.Checked Then
            discMoney = DiscountAmount_nud.Value
            ' The amount typed in the form is scaled by m_currencyFactor before storing, e.g. 10
            ' with a factor of 1.5 is stored as 15; the Double product is converted back to
            ' Decimal on assignment.
            discMoney = CDbl(discMoney) * m_currencyFactor
            discShare = 0
        End If

        If NoDiscount_rb.Checked Then
            discShare = 0
            discMoney = 0
        End If

        ' The advance stays 0 when the box is 0; otherwise it is rounded to 4 decimals, e.g.
        ' 12.345678 becomes 12.3457.
        Dim nPayed As Double = 0
        If AdvancePayed_nud.Value <> 0 Then
            nPayed = Math.Round(AdvancePayed_nud.Value, 4)
        End If

        'save current
        If isPayed_cb.Checked = True AndAlso isPayed_cb.Enabled Then
            ' A payment method is demanded only when the paid box is both checked and enabled; a
            ' selected value that is not above 0 blocks the save.
            If Not PrepaidPaymentType_combo.SelectedValue > 0 Then
                Windows.Forms.MessageBox.Show(mMessages.translateEntry("<No payment method selected>"))
                Exit Sub
            End If
        End If

        Try
            ' The two literal zeros sit where Change_Button_Click passes the delivery note id and
            ' invoice id, so a new order starts with neither.
            OrderTableAdapter.Insert(Customer_combo.SelectedValue, OrderDate_dtp.Value.Date, ExpectedDeliveryDate_dtp.Value, discShare, discMoney, IsTaxFree_cb.Checked, UseRemark_cb.Checked, Remark_tb.Text, IsDelivered_cb.Checked, 0, 0, nPayed, isPayed_cb.Checked, PrepaidDate_dtp.Value.Date, PrepaidPaymentType_combo.SelectedValue)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while saving current general order settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving current general order settings>"))
            Exit Sub
        End Try


        Dim tId As Long = 0
        Try
            ' The new order's id is not returned by Insert; it is read back with a separate query,
            ' and the row that query returns is treated as the order just inserted.
            tId = OrderTableAdapter.SelectLatestIdQuery()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching last id>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching last id>"))
            Exit Sub
        End Try

        ' An id of 0 stops the run before any item row is repointed or any file is copied, though
        ' the header row inserted above remains.
        If tId = 0 Then MessageBox.Show(mMessages.translateEntry("<Invalid id (0)>")) : Exit Sub


        For Each dr As DataGridViewRow In DataGridView1.Rows
            ' Rows still carrying order_id 0 are the lines added while this order was unsaved. A
            ' failed update is logged and shown, and the loop goes on with the remaining rows.
            If CLng(dr.Cells("order_id").Value) = 0 Then 'just update the new items
                Try
                    Order_ProductsTableAdapter.UpdateOrderIdByIdQuery(tId, CLng(dr.Cells("theId").Value))
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while updating orderproduct id = >") & dr.Cells("theId").Value.ToString)
                    MessageBox.Show(mMessages.translateEntry("<Error while updating orderproduct id = >") & dr.Cells("theId").Value.ToString)
                End Try
            End If
        Next

        'file movings
        Dim sourceDir As String = dezeDir & "\order_attachments\" & m_currentOrderId & "\"
        ' Pending attachments sit in a subfolder named by sTempFN under the current order's
        ' folder; they are copied into a folder named by the new id.
        Dim tempSource As String = dezeDir & "\order_attachments\" & m_currentOrderId & "\" & sTempFN
        Dim destinationDir As String = dezeDir & "\order_attachments\" & tId


        If My.Computer.FileSystem.DirectoryExists(tempSource) Then
            For Each sFile As String In My.Computer.FileSystem.GetFiles(tempSource)
                ' Substring from the last backslash keeps that backslash, so for "C:\a\x.pdf" it
                ' yields "\x.pdf", which appends directly to destinationDir.
                Dim pos As Integer = sFile.LastIndexOf("\")
                Dim sfilename As String = sFile.Substring(pos)
                ' The True argument overwrites any file of the same name already in the
                ' destination.
                My.Computer.FileSystem.CopyFile(sFile, destinationDir & sfilename, True)
            Next
        End If

        MessageBox.Show(mMessages.translateEntry("<New order saved>"))

        Me.Cursor = Cursors.WaitCursor
        ' Picks the form for the next order: f86_Order if the resolution check fails or the parent
        ' window is under 1025 by 1001, otherwise f_Order. Or evaluates both sides.
        If mc_general.checkScreenResolution(1024, 1000) = False Or (MdiParent.Width < 1025 OrElse MdiParent.Height < 1001) Then
            Dim f As New f86_Order
            f.MdiParent = Me.MdiParent
            f.WindowState = FormWindowState.Normal
            f.StartPosition = FormStartPosition.CenterScreen
            f.Show()
        Else
            Dim f As New f_Order
            f.MdiParent = Me.MdiParent
            f.WindowState = FormWindowState.Normal
            f.StartPosition = FormStartPosition.CenterScreen
            f.Show()
        End If


        ' This form closes only after the replacement form has been shown, so the MDI parent
        ' always has an order form open.
        Me.Close()
        Me.Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' The IC_useIcecat setting decides which product editor creates the new product; both paths
    ''' end in the same insert and refresh.
    ''' </summary>
    Private Sub AddNewItem_btn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewItem_btn.Click

        Select Case My.Settings.IC_useIcecat
            Case False
                addNormalProduct()
            Case True
                addExtendedproduct()
        End Select

    End Sub

    ''' <summary>
    ''' Creates a product in f_Product, with its own save button and currency choice disabled and
    ''' the currency preset to this order's. On OK with a nonzero savedId, the product is loaded by
    ''' id and p_ProdSellItem collects quantity, price and remark for the new line.
    ''' </summary>
    Private Sub addNormalProduct()
        Dim f As New f_Product
        f.Save_Btn.Enabled = False
        f.Currency_combo.Enabled = False
        f.selectedCurrencyId = Currency_combo.SelectedValue


        If f.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Dim id As Long = 0
            id = f.savedId
            If id <> 0 Then
                Dim NewProduct As New cProduct(id)
                NewProduct.loadPropertiesById()
                'start prodSell screen
                Dim F1 As New p_ProdSellItem(NewProduct)
                If F1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Net price and tax come from the sell dialog's MyProduct, quantity and remark
                    ' from its MyProductIn; out_prod_id is 0 because the line is not tied to an
                    ' existing out-product.
                    Try
                        'id, out_prod_id , order_id , quantity , netsellprice , tax, remark
                        Order_ProductsTableAdapter.Insert(id, 0, m_currentOrderId, F1.MyProductIn.quantity, F1.MyProduct.price_out_net, F1.MyProduct.out_taxrate, F1.MyProductIn.remark)
                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                        Exit Sub
                    End Try

                    ' Reloads only this order's lines, then re-applies currency, totals and factor
                    ' in the same order as the other handlers.
                    Order_CompleteProductsViewTableAdapter.FillByOrderId(Me.SimplyfactDBDataSet.Order_CompleteProductsView, m_currentOrderId)
                    changeTableToCurrency()
                    computeTotals()
                    setChangingFactor()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as addNormalProduct, but the product is created in f_ExtendedProduct.
    ''' </summary>
    Private Sub addExtendedproduct()
        Dim f As New f_ExtendedProduct
        f.Save_Btn.Enabled = False
        f.Currency_combo.Enabled = False
        f.selectedCurrencyId = Currency_combo.SelectedValue

        If f.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Dim id As Long = 0
            id = f.savedId
            If id <> 0 Then
                Dim NewProduct As New cProduct(id)
                NewProduct.loadPropertiesById()
                'start prodSell screen
                Dim F1 As New p_ProdSellItem(NewProduct)
                If F1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        'id, out_prod_id , order_id , quantity , netsellprice , tax, remark
                        Order_ProductsTableAdapter.Insert(id, 0, m_currentOrderId, F1.MyProductIn.quantity, F1.MyProduct.price_out_net, F1.MyProduct.out_taxrate, F1.MyProductIn.remark)
                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                        Exit Sub
                    End Try

                    Order_CompleteProductsViewTableAdapter.FillByOrderId(Me.SimplyfactDBDataSet.Order_CompleteProductsView, m_currentOrderId)
                    changeTableToCurrency()
                    computeTotals()
                    setChangingFactor()
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Adds existing products chosen in f_SelectProduct, with serial selection disabled. Each
    ''' chosen item gets its own sell dialog; a line matching an existing grid row has its quantity
    ''' increased, otherwise a new line is inserted.
    ''' </summary>
    Private Sub AddExistingProduct_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddExistingProduct_btn.Click
        Me.Cursor = Cursors.WaitCursor
        Dim selProducts As New f_SelectProduct(False)
        selProducts.UseSerial_cb.Enabled = False
        selProducts.selectedCurrencyId = Currency_combo.SelectedValue
        Me.Cursor = Cursors.Default
        If selProducts.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            'we have some item selected we'll check if it's a product or category and handle all the rest accordingly
            If selProducts.listOfProductsIn IsNot Nothing AndAlso selProducts.listOfProductsIn.Count > 0 Then

                Dim failed As Boolean = False
                For Each item As cProduct_In In selProducts.listOfProductsIn
                    Dim F1 As New p_ProdSellItem(item)
                    ' Cancelling any sell dialog ends the whole loop; lines merged or inserted for
                    ' earlier items stay in the table, and the reload below still runs.
                    If F1.ShowDialog <> Windows.Forms.DialogResult.OK Then
                        Exit For
                    Else

                        Dim productIsInList As Boolean = False
                        For Each dr As DataGridViewRow In DataGridView1.Rows
                            ' A row matches only if product id, in_prod_id (compared as strings),
                            ' tax, remark and price all agree. The grid price is scaled by
                            ' m_changingFactor before both sides are rounded to 4 places, e.g. a
                            ' grid price of 10 with a factor of 1.1 matches a dialog price of 11.
                            If item.prodid = mc_lng(dr.Cells("prod_id").Value) AndAlso item.id = mc_str(dr.Cells("in_prod_id").Value) AndAlso Math.Round(F1.MyProduct.price_out_net, 4) = Math.Round(mc_dbl(dr.Cells("net_out_price").Value * m_changingFactor), 4) AndAlso F1.MyProduct.out_taxrate = mc_dbl(dr.Cells("out_tax").Value) AndAlso F1.MyProductIn.remark = mc_str(dr.Cells("remark").Value) Then
                                Try
                                    ' The quantity added is the one on the selection item, not the
                                    ' quantity from the sell dialog; the insert below uses it too.
                                    Order_ProductsTableAdapter.AddQuantityQuery(item.quantity, dr.Cells("theId").Value)
                                Catch ex As Exception
                                    Main.err.appendError(ex, mMessages.translateEntry("<Error while updating selected product quantity>"))
                                    MessageBox.Show(mMessages.translateEntry("<Error while updating selected product quantity>"))
                                    ' Exit For leaves only the inner grid loop, so this flag
                                    ' carries the failure out to the outer item loop.
                                    failed = True
                                    Exit For
                                End Try

                                productIsInList = True
                                Exit For
                            End If
                        Next
                        If failed Then Exit For

                        If productIsInList = False Then
                            Try
                                'id, out_prod_id , order_id , quantity , netsellprice , tax, remark
                                Order_ProductsTableAdapter.Insert(item.prodid, 0, m_currentOrderId, item.quantity, F1.MyProduct.price_out_net, F1.MyProduct.out_taxrate, F1.MyProductIn.remark)
                            Catch ex As Exception
                                Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                                MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>") & vbCrLf & ex.ToString)
                                ' A failed insert ends the item loop, but the reload below still
                                ' runs, so lines stored before the failure appear in the grid.
                                Exit For
                            End Try
                        Else
                            Continue For
                        End If
                    End If

                Next

                ' One reload after all items avoids refreshing the grid while it is being scanned
                ' for matches.
                Order_CompleteProductsViewTableAdapter.FillByOrderId(Me.SimplyfactDBDataSet.Order_CompleteProductsView, m_currentOrderId)
                changeTableToCurrency()
                computeTotals()
                setChangingFactor()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds existing out-products chosen in f_NewSelectOutProduct for this order's currency. No
    ''' sell dialog is shown, and matching uses only in_prod_id, the factor-scaled price rounded to
    ''' 4 places, and tax, so remark and product id are not compared.
    ''' </summary>
    Private Sub AddExistingItem_btn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddExistingItem_btn.Click
        Me.Cursor = Cursors.WaitCursor
        Dim selItems As New f_NewSelectOutProduct(Currency_combo.SelectedValue)
        Me.Cursor = Cursors.Default
        If selItems.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            If selItems.listOfProductsOut IsNot Nothing AndAlso selItems.listOfProductsOut.Count > 0 Then
                Dim failed As Boolean = False
                For Each item As cProduct_Out In selItems.listOfProductsOut

                    Dim productIsInList As Boolean = False
                    For Each dr As DataGridViewRow In DataGridView1.Rows
                        If item.inProdId = mc_lng(dr.Cells("in_prod_id").Value) AndAlso Math.Round(item.netprice, 4) = Math.Round(mc_dbl(dr.Cells("net_out_price").Value * m_changingFactor), 4) AndAlso item.outtax = mc_dbl(dr.Cells("out_tax").Value) Then
                            Try
                                ' As in the product handler, the failed flag lets the outer loop
                                ' stop after the inner Exit For.
                                Order_ProductsTableAdapter.AddQuantityQuery(item.quantity, mc_lng(dr.Cells("theId").Value))
                            Catch ex As Exception
                                Main.err.appendError(ex, mMessages.translateEntry("<Error while updating selected product quantity>"))
                                MessageBox.Show(mMessages.translateEntry("<Error while updating selected product quantity>"))
                                failed = True
                                Exit For
                            End Try

                            productIsInList = True
                            Exit For
                        End If

                    Next
                    If failed Then Exit For

                    If productIsInList = False Then
                        ' Unlike the other inserts, the second argument is the item's inProdId
                        ' rather than 0, and the remark comes from the selection item.
                        Try
                            'id, out_prod_id , order_id , quantity , netsellprice , tax, remark
                            Order_ProductsTableAdapter.Insert(item.prodDetails.id, item.inProdId, m_currentOrderId, item.quantity, item.netprice, item.outtax, item.remark)
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                            Exit For
                        End Try
                    Else
                        Continue For
                    End If
                Next

                Order_CompleteProductsViewTableAdapter.FillByOrderId(Me.SimplyfactDBDataSet.Order_CompleteProductsView, m_currentOrderId)
                changeTableToCurrency()
                computeTotals()
                setChangingFactor()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Updates the open order under m_currentOrderId with the same validation and discount rules as
    ''' a save. Item rows are not repointed here, since lines added while editing are inserted under
    ''' m_currentOrderId.
    ''' </summary>
    Private Sub Change_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Change_Button.Click

        If Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub
        End If

        'settings
        Dim discShare As Decimal = 0
        Dim discMoney As Decimal = 0

        If DiscountPercent_rb.Checked = True Then
            discShare = DiscountPercent_nud.Value
            discMoney = 0
        End If
        If DiscountAmount_rb.Checked Then
            discMoney = DiscountAmount_nud.Value
            discMoney = CDbl(discMoney) * m_currencyFactor
            discShare = 0
        End If

        If NoDiscount_rb.Checked Then
            discShare = 0
            discMoney = 0
        End If

        Dim nPayed As Double = 0
        If AdvancePayed_nud.Value <> 0 Then
            nPayed = Math.Round(AdvancePayed_nud.Value, 4)
        End If

        If isPayed_cb.Checked = True AndAlso isPayed_cb.Enabled Then
            If Not PrepaidPaymentType_combo.SelectedValue > 0 Then
                Windows.Forms.MessageBox.Show(mMessages.translateEntry("<No payment method selected>"))
                Exit Sub
            End If
        End If

        Try
            ' Delivery note and invoice ids are passed back from m_changingOrder, so saving header
            ' changes does not detach the order from either.
            OrderTableAdapter.UpdateByIdQuery(Customer_combo.SelectedValue, OrderDate_dtp.Value.Date, ExpectedDeliveryDate_dtp.Value, discShare, discMoney, IsTaxFree_cb.Checked, UseRemark_cb.Checked, Remark_tb.Text, IsDelivered_cb.Checked, m_changingOrder.delnote_id, m_changingOrder.invoiceId, nPayed, isPayed_cb.Checked, PrepaidDate_dtp.Value.Date, PrepaidPaymentType_combo.SelectedValue, m_currentOrderId)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while saving current general order settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving current general order settings>"))
            Exit Sub
        End Try

        ' Pending attachments move from the temporary subfolder up into this order's own folder,
        ' overwriting same-named files.
        Dim tempSource As String = dezeDir & "\order_attachments\" & m_currentOrderId & "\" & sTempFN
        Dim destinationDir As String = dezeDir & "\order_attachments\" & m_currentOrderId


        If My.Computer.FileSystem.DirectoryExists(tempSource) Then
            For Each sFile As String In My.Computer.FileSystem.GetFiles(tempSource)
                Dim pos As Integer = sFile.LastIndexOf("\")
                Dim sfilename As String = sFile.Substring(pos)
                My.Computer.FileSystem.CopyFile(sFile, destinationDir & sfilename, True)
            Next
        End If


        ' The confirmation is shown and the form closes even when there were no attachments to
        ' copy.
        MessageBox.Show(mMessages.translateEntry("<Order changed>"))

        Me.Close()
    End Sub

    ''' <summary>
    ''' Works only when exactly one row is selected. No and Cancel both leave without deleting, and
    ''' the deleted row is identified by its theId cell.
    ''' </summary>
    Private Sub DeleteItem_btn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteItem_btn.Click
        If DataGridView1.SelectedRows.Count <> 1 Then
            Exit Sub
        End If

        Dim iResult As Integer = 0

        iResult = MessageBox.Show(mMessages.translateEntry("<Are you sure, this action cannot be reversed !>"), mMessages.translateEntry("<Attention required>"), MessageBoxButtons.YesNoCancel)
        If Not iResult = Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        Try
            Order_ProductsTableAdapter.DeleteByIdQuery(DataGridView1.SelectedRows(0).Cells("theId").Value)
            MessageBox.Show(mMessages.translateEntry("<Item deleted>"))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current entry>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
        End Try

        ' The reload runs even if the delete failed, so the grid always reflects what the database
        ' holds; Order_Products itself is refilled here as well as the view.
        Order_ProductsTableAdapter.Fill(SimplyfactDBDataSet.Order_Products)
        Order_CompleteProductsViewTableAdapter.FillByOrderId(Me.SimplyfactDBDataSet.Order_CompleteProductsView, m_currentOrderId)
        changeTableToCurrency()
        computeTotals()
        setChangingFactor()
    End Sub

#End Region

End Class
