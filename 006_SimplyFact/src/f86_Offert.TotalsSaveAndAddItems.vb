' Totals, saving and product-adding logic for the offer form, all working on DataGridView1, whose
' rows are loaded from Offert_CompleteProductsView for m_currentOffertId. Row prices are read from
' the database and shown divided by the selected currency's factor. changeTableToCurrency rescales
' the grid and the discount amount, computeTotals sums the shown rows into the total boxes, and
' setChangingFactor keeps m_changingFactor so the duplicate checks can multiply grid prices back
' before comparing. Each add handler writes to Offert_Products, then reloads the grid and calls
' changeTableToCurrency, computeTotals and setChangingFactor in that order. Save_btn_Click inserts
' the offer header, links the rows that have offert_id 0 to the new id, copies temporary
' attachments, then opens a new offer form and closes this one.
Partial Public Class f86_Offert
    Inherits System.Windows.Forms.Form

    '///////////////////////////////////////////////////////////////////////////////
    '//////////////////////////// TEMPLATE OFFERTES ////////////////////////////////
    '///////////////////////////////////////////////////////////////////////////////
    ''' <summary>
    ''' Converts the grid prices and the discount amount into the currency now selected in
    ''' Currency_combo. Nothing happens when no currency is selected (id 0). If either factor lookup
    ''' fails, the method exits before any row changes, and m_previousCurrencyId keeps its old
    ''' value.
    ''' </summary>
    Private Sub changeTableToCurrency()
        Dim idCurrencyNew As Long = 0
        Dim oldFactor As Double
        If Not Me.Currency_combo.SelectedValue Is Nothing Then
            idCurrencyNew = CType(Me.Currency_combo.SelectedValue, Long)
        End If
        If Not idCurrencyNew = 0 Then
            oldFactor = 1
            Try
                ' The factor of the currency the grid was last converted to. It is needed only to
                ' rescale the discount amount, because the row prices are read again from the
                ' database below.
                oldFactor = CType(Me.CurrenciesTableAdapter.SelectValueByIdQuery(m_previousCurrencyId), Double)
            Catch ex As Exception
                main.err.appendError(ex, mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                Exit Sub
            End Try
            ' A zero factor is treated as 1 so the divisions below cannot divide by zero. The new
            ' factor gets the same guard.
            If oldFactor = 0 Then
                oldFactor = 1
            End If

            m_currencyFactor = 1
            Try
                m_currencyFactor = CType(Me.CurrenciesTableAdapter.SelectValueByIdQuery(idCurrencyNew), Double)
            Catch ex As Exception
                main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Exit Sub
            End Try
            If m_currencyFactor = 0 Then
                m_currencyFactor = 1
            End If


            ' Each row is recomputed from its stored net out price, not from the value now shown,
            ' so repeated currency switches do not compound conversion or rounding.
            For Each row As DataGridViewRow In Me.DataGridView1.Rows
                Dim prevPriceOut As Double = 0
                Try
                    ' A failed lookup is logged and the row is shown with price 0 instead of
                    ' stopping the loop.
                    prevPriceOut = CType(Me.Offert_CompleteProductsViewTableAdapter.SelectNetOutByIdQuery(CType(row.Cells("theId").Value, Long)), Double)
                Catch qEx As Exception
                    main.err.appendError(qEx, mMessages.translateEntry("<Row current db value = 0>"))
                    prevPriceOut = 0
                End Try
                ' Example: a stored price of 100 with a new factor of 2 shows 50. Switching back
                ' to factor 1 reads 100 from the database again.
                row.Cells("net_out_price").Value = Math.Round(prevPriceOut / m_currencyFactor, 4)
            Next
            ' Set only after every row is done. The next call uses this id to look up the old
            ' factor.
            m_previousCurrencyId = idCurrencyNew
            ' The discount amount has no stored copy, so it is multiplied back by the old factor
            ' and then divided by the new one. For example, 10 shown under factor 2 becomes 10*2/1
            ' = 20 under factor 1.
            Me.DiscountAmount_nud.Value = Math.Round((CType(Me.DiscountAmount_nud.Value, Double) * oldFactor) / m_currencyFactor, 4)
        End If
    End Sub
    ''' <summary>
    ''' Sums the rows as they are shown. The prices have already been converted by
    ''' changeTableToCurrency, so the totals come out in the selected currency.
    ''' </summary>
    Private Sub computeTotals()
        Dim discountPercent As Double = 0
        Dim totalExclVat As Double = 0
        Dim totalDiscount As Double = 0
        Dim subtotalExclVat As Double = 0
        Dim totalVat As Double = 0
        Dim totalInclVat As Double = 0
        ' When NoDiscount_rb is not checked, the percentage in DiscountPercent_nud is used as the
        ' rate for every row.
        If Me.NoDiscount_rb.Checked = True Then
            discountPercent = 0
        Else
            discountPercent = CType(Me.DiscountPercent_nud.Value, Double)
        End If
        ' With an empty grid nothing is recomputed, and the text boxes keep what they showed
        ' before.
        If Me.DataGridView1.Rows.Count > 0 Then
            For Each dgvRow As DataGridViewRow In Me.DataGridView1.Rows
                ' A row whose cells cannot be cast is logged and the loop moves on. Amounts added
                ' for that row before the failing cast stay in the sums.
                Try
                    Dim toV As Double = 1
                    toV = CType(dgvRow.Cells("quantity").Value, Double)
                    totalExclVat += toV * CType(dgvRow.Cells("net_out_price").Value, Double)
                    totalDiscount += toV * CType(dgvRow.Cells("net_out_price").Value, Double) * (discountPercent / 100)
                    subtotalExclVat = totalExclVat - totalDiscount
                    ' VAT is charged on each row's discounted amount at that row's own rate.
                    ' Example: quantity 2, price 50, 10% discount and 21% tax give 100 net, 10
                    ' discount, 90 subtotal, 18.9 VAT and 108.9 including VAT.
                    totalVat += (toV * CType(dgvRow.Cells("net_out_price").Value, Double) - (toV * CType(dgvRow.Cells("net_out_price").Value, Double) * (discountPercent / 100))) * (CType(dgvRow.Cells("out_tax").Value, Double) / 100)
                    totalInclVat = subtotalExclVat + totalVat
                Catch ex As Exception
                    main.err.appendError(ex, "")
                End Try
            Next

            ' Rounding to 2 decimals is applied once to the final sums, not to each row.
            totalExclVat = Math.Round(totalExclVat, 2)
            totalDiscount = Math.Round(totalDiscount, 2)
            subtotalExclVat = Math.Round(subtotalExclVat, 2)
            totalVat = Math.Round(totalVat, 2)
            totalInclVat = Math.Round(totalInclVat, 2)
            ' Doubles are assigned to Text by implicit conversion, so the number format follows
            ' the current culture.
            Me.totalExclVat_tb.Text = totalExclVat
            Me.TotalDiscount_tb.Text = totalDiscount
            Me.SubTotal_tb.Text = subtotalExclVat
            Me.totalInclVat_tb.Text = totalInclVat
            Me.totalVat_tb.Text = totalVat
        End If
    End Sub
    ''' <summary>
    ''' Stores the selected currency's factor for the duplicate checks in the add-existing handlers.
    ''' Those checks multiply grid prices by it so they can be compared with the prices the
    ''' selection dialogs return.
    ''' </summary>
    Private Sub setChangingFactor()
        'Add a changing factor (currency change)
        Try
            ' If the lookup fails, the previous m_changingFactor is kept. A zero factor becomes 1,
            ' the same as in changeTableToCurrency.
            m_changingFactor = CType(Me.CurrenciesTableAdapter.SelectValueByIdQuery(CType(Me.Currency_combo.SelectedValue, Long)), Double)
        Catch ex As Exception
            main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            Exit Sub
        End Try
        If m_changingFactor = 0 Then
            m_changingFactor = 1
        End If
    End Sub

    Private Sub Save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_btn.Click
        ' Nothing is written until a customer is chosen.
        If Me.Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub
        End If

        Dim percentageValue As Decimal = 0
        Dim absoluteValue As Decimal = 0
        'Calculation options: percentage and absolute value
        If Me.DiscountPercent_rb.Checked Then
            percentageValue = Me.DiscountPercent_nud.Value
            absoluteValue = 0
        End If
        If Me.DiscountAmount_rb.Checked Then
            absoluteValue = Me.DiscountAmount_nud.Value
            ' The amount field is shown in the selected currency, so it is multiplied by
            ' m_currencyFactor to undo the division done in changeTableToCurrency. For example, 5
            ' shown under factor 2 is saved as 10.
            absoluteValue *= m_currencyFactor
            percentageValue = 0
        End If
        If Me.NoDiscount_rb.Checked = True Then
            absoluteValue = 0
            percentageValue = 0
        End If

        Try
            ' Both dates are saved without their time part.
            Me.OffertTableAdapter.Insert(Me.Customer_combo.SelectedValue, 0, Me.OffertDate_dtp.Value.Date, Me.OffertExpirationDate_dtp.Value.Date, percentageValue, absoluteValue, Me.IsTaxFree_cb.Checked, Me.UseRemark_cb.Checked, Me.Remark_tb.Text)
        Catch ex As Exception
            main.err.appendError(ex, mMessages.translateEntry("<Error while saving current general offert settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving current general offert settings>"))
            Exit Sub
        End Try

        Dim latestOffertId As Long = 0
        Try
            ' The new offer's id is taken as the latest id in the table, so the code relies on the
            ' header just inserted being that row.
            latestOffertId = CType(Me.OffertTableAdapter.SelectLatestIdQuery(), Long)
        Catch ex As Exception
            main.err.appendError(ex, mMessages.translateEntry("<Error while fetching last id>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching last id>"))
            Exit Sub
        End Try
        ' An id of 0 stops the save before any product rows or attachments are touched. The header
        ' row inserted above stays in the database.
        If latestOffertId = 0 Then
            MessageBox.Show(mMessages.translateEntry("<Invalid id (0)>"))
            Exit Sub
        End If

            'Add Offert to OffertProducts
            For Each dgvRow As DataGridViewRow In Me.DataGridView1.Rows
                ' Rows still marked with offert_id 0 are linked to the new offer. If one row
                ' fails, it is reported and the loop carries on with the next row.
                If CType(dgvRow.Cells("offert_id").Value, Long) = 0 Then
                    Try
                        Me.Offert_ProductsTableAdapter.UpdateByIdQuery(latestOffertId, CLng(dgvRow.Cells("theId").Value))
                    Catch ex As Exception
                        main.err.appendError(ex, mMessages.translateEntry("<Error while updating offertproduct id = >") & dgvRow.Cells("theId").Value.ToString)
                        MessageBox.Show(mMessages.translateEntry("<Error while updating offertproduct id = >") & dgvRow.Cells("theId").Value.ToString)
                    End Try
                End If
            Next

            'COPY ATTACHMENTS FROM M_CURRENTOFFERTID to latestOffertId
            Dim tempSrc As String = dezeDir + "\offert_attachments\" + m_currentOffertId.ToString() + "\" + sTempFN
            ' Files gathered under the current offer's id in the sTempFN subfolder are copied into
            ' a folder named after the new id. A file with the same name is overwritten.
            Dim dst As String = dezeDir + "\offert_attachments\" + latestOffertId.ToString()

            If My.Computer.FileSystem.DirectoryExists(tempSrc) Then
                For Each sFile As String In My.Computer.FileSystem.GetFiles(tempSrc)
                    Dim posChar As Integer = sFile.LastIndexOf("\")
                    ' Substring keeps the leading backslash, so dst + sFilename forms a full path.
                    Dim sFilename As String = sFile.Substring(posChar)
                    My.Computer.FileSystem.CopyFile(sFile, dst + sFilename, True)
                Next
            End If

            MessageBox.Show(mMessages.translateEntry("<New offert saved>"))
            Me.Cursor = Cursors.WaitCursor
            ' f_Offert is opened only when the screen check passes and the MDI parent is at least
            ' 1025 by 1001. Because Or does not short-circuit, all three conditions are evaluated.
            If mc_general.checkScreenResolution(1024, 1000) = False Or Me.MdiParent.Width < 1025 Or Me.MdiParent.Height < 1001 Then
                Dim f As New f86_Offert()
                f.MdiParent = Me.MdiParent
                f.WindowState = FormWindowState.Normal
                f.StartPosition = FormStartPosition.CenterScreen
                f.Show()
            Else
                Dim f As New f_Offert()
                f.MdiParent = Me.MdiParent
                f.WindowState = FormWindowState.Normal
                f.StartPosition = FormStartPosition.CenterScreen
                f.Show()
            End If
            ' This form closes only after the new form has been shown.
            Me.Close()
            Me.Cursor = Cursors.Default
    End Sub
#Region "attachments for temp offerts"
#End Region

    Private Sub AddNewItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewItem_btn.Click
        ' The IC_useIcecat setting chooses which product dialog is used. Both paths end with the
        ' same insert and refresh steps.
        Select Case My.Settings.IC_useIcecat
            Case False
                'do it the old way and allow normal product input
                addNormalProduct()
            Case True
                addExtendedProduct()
        End Select
    End Sub
    Private Sub addNormalProduct()
        ' The product dialog cannot save on its own or change currency. It is given the offer's
        ' currency id.
        Dim newProd As New f_Product
        newProd.Save_Btn.Enabled = False
        newProd.Currency_combo.Enabled = False
        newProd.selectedCurrencyId = CType(Me.Currency_combo.SelectedValue, Long)
        If newProd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Load details for the new product with possible extra details gathered from db
            Dim newProdId As Long = 0
            newProdId = newProd.savedId
            ' A savedId of 0 ends the method without adding a row.
            If Not newProdId = 0 Then
                Dim newProdInst As New cProduct(newProdId)
                newProdInst.loadPropertiesById()
                Dim newPInst As New p_ProdSellItem(newProdInst)
                ' The sell-item dialog supplies the quantity, net price, tax rate and remark
                ' written to the new Offert_Products row, which is linked to m_currentOffertId.
                If newPInst.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try
                        Me.Offert_ProductsTableAdapter.Insert(newProdId, 0, m_currentOffertId, newPInst.MyProductIn.quantity, newPInst.MyProduct.price_out_net, newPInst.MyProduct.out_taxrate, newPInst.MyProductIn.remark)
                    Catch ex As Exception
                        main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                        Exit Sub
                    End Try
                    ' The grid is reloaded first because changeTableToCurrency reads each row's
                    ' theId from it. The totals then use the converted prices, and
                    ' m_changingFactor is refreshed last for later duplicate checks.
                    Me.Offert_CompleteProductsViewTableAdapter.FillByOffertId(Me.SimplyfactDBDataSet.Offert_CompleteProductsView, m_currentOffertId)
                    changeTableToCurrency()
                    computeTotals()
                    setChangingFactor()
                End If
            End If
        End If
    End Sub
    Private Sub addExtendedProduct()
        ' Same flow as addNormalProduct, but f_ExtendedProduct is used to pick the product.
        Dim selectUnknownProduct As New f_ExtendedProduct
        selectUnknownProduct.Save_Btn.Enabled = False
        selectUnknownProduct.Currency_combo.Enabled = False
        selectUnknownProduct.selectedCurrencyId = CType(Me.Currency_combo.SelectedValue, Long)
        If selectUnknownProduct.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Load details for the selected product with possible extra details gathered from db
            Dim newProdId As Long = 0
            newProdId = selectUnknownProduct.savedId
            If newProdId <> 0 Then
                Dim newProdInst As New cProduct(newProdId)
                newProdInst.loadPropertiesById()
                Dim newPInst As New p_ProdSellItem(newProdInst)
                If newPInst.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try
                        Me.Offert_ProductsTableAdapter.Insert(newProdId, 0, m_currentOffertId, newPInst.MyProductIn.quantity, newPInst.MyProduct.price_out_net, newPInst.MyProduct.out_taxrate, newPInst.MyProductIn.remark)
                    Catch ex As Exception
                        main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                        Exit Sub
                    End Try
                    ' Same refresh order as in addNormalProduct: reload, convert, total, then
                    ' update the changing factor.
                    Me.Offert_CompleteProductsViewTableAdapter.FillByOffertId(Me.SimplyfactDBDataSet.Offert_CompleteProductsView, m_currentOffertId)
                    changeTableToCurrency()
                    computeTotals()
                    setChangingFactor()
                End If
            End If
        End If
    End Sub

    Private Sub AddExistingProduct_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddExistingProduct_btn.Click
        ' The wait cursor covers only building the selection form, not the time the dialog is
        ' open.
        Me.Cursor = Cursors.WaitCursor
        Dim selectKnownProduct As New f_SelectProduct(False)
        selectKnownProduct.UseSerial_cb.Enabled = False
        selectKnownProduct.selectedCurrencyId = CType(Me.Currency_combo.SelectedValue, Long)
        Me.Cursor = Cursors.Default
        If selectKnownProduct.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A missing or empty selection leaves the grid untouched and skips the refresh.
            If Not (selectKnownProduct.listOfProductsIn Is Nothing OrElse selectKnownProduct.listOfProductsIn.Count <= 0) Then
                Dim failed As Boolean = False
                For Each newPIn As cProduct_In In selectKnownProduct.listOfProductsIn
                    Dim newPOut As New p_ProdSellItem(newPIn)
                    ' Cancelling any item stops the whole loop. Items handled before it are
                    ' already stored, and the grid is reloaded below.
                    If Not newPOut.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Exit For
                    Else
                        Dim foundAndUpdated As Boolean = False
                        'need to check per row if the outlinked id*price*tax and client remark is the same, then you can add and increase quant
                        For Each dgvRow As DataGridViewRow In Me.DataGridView1.Rows
                            ' An item is merged into an existing row only when the product,
                            ' incoming product, price, tax and remark all match. The grid price is
                            ' multiplied by m_changingFactor and both sides are rounded to 4
                            ' decimals, so a row showing 50 under factor 2 matches a dialog price
                            ' of 100.
                            If newPIn.prodid = mc_general.mc_lng(dgvRow.Cells("prod_id").Value) AndAlso _
                               newPIn.id = CType(mc_general.mc_str(dgvRow.Cells("in_prod_id").Value), Double) AndAlso _
                               Math.Round(newPOut.MyProduct.price_out_net, 4) = Math.Round(mc_general.mc_dbl(dgvRow.Cells("net_out_price").Value * m_changingFactor), 4) AndAlso _
                               newPOut.MyProduct.out_taxrate = mc_general.mc_dbl(dgvRow.Cells("out_tax").Value) AndAlso _
                               newPOut.MyProductIn.remark = mc_general.mc_str(dgvRow.Cells("remark").Value) Then
                                Try
                                    ' A match adds the new quantity to the existing row instead of
                                    ' inserting another row.
                                    Me.Offert_ProductsTableAdapter.AddQuantityQuery(CType(newPIn.quantity, Long), CType(dgvRow.Cells("theId").Value, Long))
                                Catch ex As Exception
                                    main.err.appendError(ex, mMessages.translateEntry("<Error while updating selected product quantity>"))
                                    MessageBox.Show(mMessages.translateEntry("<Error while updating selected product quantity>"))
                                    ' failed lets the outer loop stop as well, because Exit For
                                    ' only leaves the row loop.
                                    failed = True
                                    Exit For
                                End Try
                                foundAndUpdated = True
                                Exit For
                            End If
                        Next
                        If failed Then Exit For
                        ' Matching only looks at the grid as it was loaded before this loop. If
                        ' two identical items are chosen together and no row matches them, each
                        ' one is inserted as its own row.
                        If Not foundAndUpdated Then
                            Try
                                Me.Offert_ProductsTableAdapter.Insert(newPIn.prodid, 0, m_currentOffertId, newPIn.quantity, newPOut.MyProduct.price_out_net, newPOut.MyProduct.out_taxrate, newPOut.MyProductIn.remark)
                            Catch ex As Exception
                                main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                                MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>") + vbNewLine + ex.ToString)
                                Exit For
                            End Try
                        End If
                    End If
                Next
                ' This refresh runs after a stop as well, so any quantities already updated appear
                ' with the totals recomputed.
                Me.Offert_CompleteProductsViewTableAdapter.FillByOffertId(Me.SimplyfactDBDataSet.Offert_CompleteProductsView, m_currentOffertId)
                changeTableToCurrency()
                computeTotals()
                setChangingFactor()
            End If
        End If
    End Sub

    Private Sub AddExistingItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddExistingItem_btn.Click
        Me.Cursor = Cursors.WaitCursor
        ' The offer's currency id is passed to the selection dialog's constructor.
        Dim selectProductFromIn As New f_NewSelectOutProduct(CLng(Me.Currency_combo.SelectedValue))
        Me.Cursor = Cursors.Default
        If selectProductFromIn.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Not (selectProductFromIn.listOfProductsOut Is Nothing OrElse selectProductFromIn.listOfProductsOut.Count <= 0) Then
                Dim failed As Boolean = False
                ' No sell-item dialog is shown here. Quantity, price, tax and remark come straight
                ' from each selected cProduct_Out.
                For Each newPOut As cProduct_Out In selectProductFromIn.listOfProductsOut
                    Dim foundAndUpdated As Boolean = False
                    'need to check per row if the outlinked id*price*tax is the same, then you can add and increase quant
                    For Each dgvRow As DataGridViewRow In Me.DataGridView1.Rows
                        ' Matching uses only in_prod_id, price and tax, rounded and scaled as in
                        ' AddExistingProduct_btn_Click. Unlike that handler, remark and prod_id
                        ' are not compared.
                        If newPOut.inProdId = CType(mc_general.mc_lng(dgvRow.Cells("in_prod_id").Value), Long) AndAlso _
                           Math.Round(newPOut.netprice, 4) = Math.Round(mc_general.mc_dbl(dgvRow.Cells("net_out_price").Value * m_changingFactor), 4) AndAlso _
                           newPOut.outtax = mc_general.mc_dbl(dgvRow.Cells("out_tax").Value) Then
                            Try
                                Me.Offert_ProductsTableAdapter.AddQuantityQuery(CType(newPOut.quantity, Long), CType(mc_general.mc_lng(dgvRow.Cells("theId").Value), Long))
                            Catch ex As Exception
                                main.err.appendError(ex, mMessages.translateEntry("<Error while updating selected product quantity>"))
                                MessageBox.Show(mMessages.translateEntry("<Error while updating selected product quantity>"))
                                failed = True
                                Exit For
                            End Try
                            foundAndUpdated = True
                            Exit For
                        End If
                    Next
                    If failed Then Exit For
                    If Not foundAndUpdated Then
                        Try
                            ' New rows store both the product id from prodDetails and the incoming
                            ' product id.
                            Me.Offert_ProductsTableAdapter.Insert(newPOut.prodDetails.id, newPOut.inProdId, m_currentOffertId, newPOut.quantity, newPOut.netprice, newPOut.outtax, newPOut.remark)
                        Catch ex As Exception
                            main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                            Exit For
                        End Try
                    End If
                Next
                ' Same refresh order as the other add handlers, run even after an Exit For.
                Me.Offert_CompleteProductsViewTableAdapter.FillByOffertId(Me.SimplyfactDBDataSet.Offert_CompleteProductsView, m_currentOffertId)
                changeTableToCurrency()
                computeTotals()
                setChangingFactor()
            End If
        End If
    End Sub

End Class
