' Handles the save and item-entry parts of the offer form: it converts the product grid into the
' selected currency, recomputes totals, stores the offer and adds products to it. Each item
' handler inserts rows under m_currentOffertId and refills the grid from the complete products
' view. It then calls changeTableToCurrency, computeTotals and setChangingFactor in that order, so
' totals are summed from converted prices and m_changingFactor matches the currency used by later
' duplicate checks. Saving creates the offer record and moves grid rows whose offer id is still 0
' onto the new id. It then copies temporary attachments and reopens a fresh form.
Partial Public Class f_Offert
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds every grid row's net_out_price from the stored net price divided by the selected
    ''' currency's factor. It also rescales the discount amount from the previous currency to the
    ''' new one. An error fetching either factor aborts before anything changes, and a factor of
    ''' zero is treated as 1.
    ''' </summary>
    Private Sub changeTableToCurrency()
        Dim cId As Long = 0
        If Currency_combo.SelectedValue IsNot Nothing Then cId = CLng(Currency_combo.SelectedValue)

        If cId <> 0 Then
            'first restore previous entries to default
            Dim oldCount As Double = 1.0
            Try
                ' The previous factor is needed only to rescale the discount amount; grid prices
                ' are rebuilt from the database each time, so repeated switches don't compound
                ' rounding.
                oldCount = CDbl(CurrenciesTableAdapter.SelectValueByIdQuery(m_previousCurrencyId))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                Exit Sub
            End Try
            If oldCount = 0 Then oldCount = 1
            'now get new factor
            m_currencyFactor = 1.0
            Try
                m_currencyFactor = CDbl(CurrenciesTableAdapter.SelectValueByIdQuery(cId))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Exit Sub
            End Try
            If m_currencyFactor = 0 Then m_currencyFactor = 1.0

            For Each Row As DataGridViewRow In DataGridView1.Rows
                Dim cValue As Double = 0
                Try
                    ' Reads the net price from the database by row id rather than from the cell,
                    ' so every switch starts from the same source value. A failed read is logged
                    ' and the row shows 0.
                    cValue = CType(Offert_CompleteProductsViewTableAdapter.SelectNetOutByIdQuery(CLng(Row.Cells("theId").Value)), Double)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Row current db value = 0>"))
                    cValue = 0
                End Try
                ' Example: a stored 120 with factor 1.2 shows as 100, rounded to 4 decimals.
                Row.Cells("net_out_price").Value = Math.Round((cValue / m_currencyFactor), 4)
            Next
            ' Remembered so the next switch knows which currency the discount amount is currently
            ' expressed in.
            m_previousCurrencyId = cId
            ' Rescales by old factor over new factor. Example: 50 under factor 2, switched to
            ' factor 4, becomes 50*2/4 = 25.
            DiscountAmount_nud.Value = Math.Round(Convert.ToDouble(DiscountAmount_nud.Value) * oldCount / m_currencyFactor, 4)
        End If
    End Sub

    ''' <summary>
    ''' Sums quantity times grid net price over all rows and applies the percentage discount unless
    ''' NoDiscount is chosen. It adds each row's VAT on its discounted price, then writes five
    ''' totals rounded to 2 decimals. With no rows the text boxes keep their previous values.
    ''' </summary>
    Private Sub computeTotals()
        Dim currDisc As Double = 0.0
        If NoDiscount_rb.Checked Then
            currDisc = 0.0
        Else
            ' The percentage is read whenever NoDiscount is not checked, including when the amount
            ' option is selected.
            currDisc = Convert.ToDouble(DiscountPercent_nud.Value)
        End If

        Dim cPrice As Double = 0
        Dim cDiscount As Double = 0.0
        Dim cNet As Double = 0.0
        Dim cVat As Double = 0.0
        Dim cTotal As Double = 0.0

        If DataGridView1.Rows.Count > 0 Then
            For Each Row As DataGridViewRow In DataGridView1.Rows
                Try
                    Dim cQuant As Double = 1
                    ' Late-bound conversion of the cell value replaces the default of 1.
                    cQuant = Row.Cells("quantity").Value()
                    cPrice += cQuant * CDbl(Row.Cells("net_out_price").Value)
                    cDiscount += cQuant * CDbl(Row.Cells("net_out_price").Value) * (currDisc / 100.0)
                    cNet = cPrice - cDiscount
                    ' VAT is taken on the discounted line price. Example: quantity 2, price 10,
                    ' discount 5%, tax 21% gives price 20, discount 1, net 19, VAT 3.99, total
                    ' 22.99.
                    cVat += (cQuant * CDbl(Row.Cells("net_out_price").Value) - (cQuant * CDbl(Row.Cells("net_out_price").Value) * (currDisc / 100.0))) * (CDbl(Row.Cells("out_tax").Value) / 100.0)
                    cTotal = cNet + cVat
                Catch ex As Exception
                    ' A row whose cells can't be converted is logged and the loop continues; any
                    ' sums already added for that row remain.
                    Main.err.appendError(ex, "")
                End Try
            Next
            'Total Price
            cPrice = Math.Round(cPrice, 2)
            'DiscPrice
            cDiscount = Math.Round(cDiscount, 2)
            'BasePrice
            cNet = Math.Round(cNet, 2)
            'VatPrice
            cVat = Math.Round(cVat, 2)
            'Total
            cTotal = Math.Round(cTotal, 2)

            ' Doubles are assigned to Text through implicit conversion, so they are formatted with
            ' the current culture.
            totalExclVat_tb.Text = cPrice
            TotalDiscount_tb.Text = cDiscount
            SubTotal_tb.Text = cNet
            totalInclVat_tb.Text = cTotal
            totalVat_tb.Text = cVat
        End If
    End Sub

    ''' <summary>
    ''' Stores the factor of the currently selected currency for the duplicate checks in the
    ''' add-existing handlers. Those checks multiply a grid price by it to compare with a product's
    ''' stored price. On a fetch error the previous value is kept; zero becomes 1.
    ''' </summary>
    Private Sub setChangingFactor()
        Try
            m_changingFactor = CDbl(CurrenciesTableAdapter.SelectValueByIdQuery(CLng(Currency_combo.SelectedValue)))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            Exit Sub
        End Try
        If m_changingFactor = 0 Then
            m_changingFactor = 1.0
        End If
    End Sub

    Private Sub Save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_btn.Click
        ' A customer is required; without one nothing is written.
        If Me.Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
        Else
            Dim newPerc As Decimal = 0.0
            Dim newAmount As Decimal = 0.0
            If Me.DiscountPercent_rb.Checked Then
                newPerc = Me.DiscountPercent_nud.Value
                newAmount = 0.0
            End If
            If Me.DiscountAmount_rb.Checked Then
                newAmount = Me.DiscountAmount_nud.Value
                ' Reverses the division done in changeTableToCurrency so the amount is stored
                ' unconverted. Example: 25 shown at factor 4 is stored as 100.
                newAmount = Convert.ToDouble(newAmount) * m_currencyFactor
                newPerc = 0.0
            End If
            ' Checked last, so it overrides any values set by the two checks above.
            If Me.NoDiscount_rb.Checked Then
                newAmount = 0.0
                newPerc = 0.0
            End If

            Try
                ' Only the date part of both pickers is stored; the second argument is passed as
                ' 0.
                OffertTableAdapter.Insert(CLng(Customer_combo.SelectedValue), 0, OffertDate_dtp.Value.Date, OffertExpirationDate_dtp.Value.Date, newPerc, newAmount, IsTaxFree_cb.Checked, UseRemark_cb.Checked, Remark_tb.Text)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while saving current general offert settings>"))
                MessageBox.Show(mMessages.translateEntry("<Error while saving current general offert settings>"))
                Exit Sub
            End Try
            Dim new_created_id As Long = 0
            Try
                ' The new record's id is read back as the latest id after the insert, not returned
                ' by the insert itself.
                new_created_id = CLng(OffertTableAdapter.SelectLatestIdQuery())
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching last id>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching last id>"))
                Exit Sub
            End Try
            ' With an id of 0 the rows would point at no offer, so saving stops here; the offer
            ' record itself is already stored.
            If new_created_id = 0 Then
                MessageBox.Show(mMessages.translateEntry("<Invalid id (0)>"))
                Exit Sub
            End If

            'If there are products in the list:
            For Each Row As DataGridViewRow In DataGridView1.Rows
                ' Only rows still at offer id 0 are moved to the new offer. A failed update is
                ' reported and the loop goes on to the next row.
                If CLng(Row.Cells("offert_id").Value) = 0 Then
                    Try
                        Offert_ProductsTableAdapter.UpdateByIdQuery(new_created_id, CLng(Row.Cells("theId").Value))
                    Catch ex As Exception
                        Main.err.appendError(ex, (mMessages.translateEntry("<Error while updating offertproduct id = >") & Row.Cells("theId").Value.ToString))
                        MessageBox.Show(mMessages.translateEntry("<Error while updating offertproduct id = >") & Row.Cells("theId").Value.ToString)
                    End Try
                End If
            Next  'For every row in the DataGridView that represents a offert row (every product belonging to the offert)

            'Add internal attachments:
            '------------------------------
            Dim dirPath As String = dezeDir & "\offert_attachments\" & Me.m_currentOffertId & "\"

            ' Attachments gathered while editing sit in a temporary subfolder under the current
            ' offer id; they are copied into a folder named after the new id.
            Dim tempFilePath As String = dezeDir & "\offert_attachments\" & Me.m_currentOffertId & "\" & sTempFN
            Dim targetPath As String = dezeDir & "\offert_attachments\" & new_created_id

            If My.Computer.FileSystem.DirectoryExists(tempFilePath) Then
                For Each FileName As String In My.Computer.FileSystem.GetFiles(tempFilePath)
                    Dim baseFileName As String
                    Dim lastIndex As Integer = FileName.LastIndexOf("\")
                    ' The substring keeps the leading backslash, which supplies the separator when
                    ' appended to targetPath. Files with the same name in the target are
                    ' overwritten.
                    baseFileName = FileName.Substring(lastIndex)
                    My.Computer.FileSystem.CopyFile(FileName, String.Concat(targetPath, baseFileName), True)
                Next
            End If

            MessageBox.Show(mMessages.translateEntry("<New offert saved>"))
            Me.Cursor = Cursors.WaitCursor
            'Open a new screen.
            If Not mc_general.checkScreenResolution(1024, 1000) Or (Me.MdiParent.Width < 1025 OrElse Me.MdiParent.Height < 1001) Then
                Dim fF As New f86_Offert
                fF.MdiParent = Me.MdiParent
                fF.WindowState = FormWindowState.Normal
                fF.StartPosition = FormStartPosition.CenterScreen
                fF.Show()
            Else
                Dim fF As New f_Offert
                fF.MdiParent = Me.MdiParent
                fF.WindowState = FormWindowState.Normal
                fF.StartPosition = FormStartPosition.CenterScreen
                fF.Show()
            End If
            ' The cursor reset runs on this form after Close.
            Me.Close()
            Me.Cursor = Cursors.Default

        End If
    End Sub

#Region "Items"
    ''' <summary>
    ''' The IC_useIcecat setting chooses the extended product editor over the normal one; both then
    ''' follow the same insert path.
    ''' </summary>
    Private Sub AddNewItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewItem_btn.Click
        Dim useIcecat As Boolean = My.Settings.IC_useIcecat
        Select Case useIcecat
            Case True
                addExtendedProduct()
            Case Else
                addNormalProduct()
        End Select
    End Sub

    ''' <summary>
    ''' Lets the user create a product in a dialog whose own save button and currency choice are
    ''' disabled, with the currency preset to this form's. It then asks for sale details in
    ''' p_ProdSellItem. A row is inserted only when both dialogs return OK and savedId is nonzero.
    ''' </summary>
    Private Sub addNormalProduct()
        Dim fNewProd As New f_Product
        fNewProd.Save_Btn.Enabled = False
        fNewProd.Currency_combo.Enabled = False
        fNewProd.selectedCurrencyId = CLng(Me.Currency_combo.SelectedValue)

        If fNewProd.ShowDialog() = DialogResult.OK Then
            Dim thisId As Long = 0
            thisId = fNewProd.savedId
            If thisId <> 0 Then
                Dim tempProd As New cProduct(thisId)
                tempProd.loadPropertiesById()
                Dim fNewProdSell As New p_ProdSellItem(tempProd)
                If fNewProdSell.ShowDialog() = DialogResult.OK Then
                    Try
                        ' Quantity and remark come from the product-in part of the sell dialog;
                        ' price and tax rate come from its product part.
                        Me.Offert_ProductsTableAdapter.Insert(thisId, 0, m_currentOffertId, fNewProdSell.MyProductIn.quantity, fNewProdSell.MyProduct.price_out_net, fNewProdSell.MyProduct.out_taxrate, fNewProdSell.MyProductIn.remark)
                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                        Exit Sub
                    End Try
                    ' Refill, convert, total, then refresh the factor. changeTableToCurrency must
                    ' run before computeTotals because the totals read converted grid prices.
                    Me.Offert_CompleteProductsViewTableAdapter.FillByOffertId(SimplyfactDBDataSet.Offert_CompleteProductsView, m_currentOffertId)
                    changeTableToCurrency()
                    computeTotals()
                    setChangingFactor()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as addNormalProduct, but it uses the extended product editor.
    ''' </summary>
    Private Sub addExtendedProduct()
        Dim fNewProd As New f_ExtendedProduct
        fNewProd.Save_Btn.Enabled = False
        fNewProd.Currency_combo.Enabled = False
        fNewProd.selectedCurrencyId = CLng(Me.Currency_combo.SelectedValue)

        If fNewProd.ShowDialog() = DialogResult.OK Then
            Dim thisId As Long = 0
            thisId = fNewProd.savedId
            If thisId <> 0 Then

                Dim tempProd As New cProduct(thisId)
                tempProd.loadPropertiesById()
                Dim fNewProdSell As New p_ProdSellItem(tempProd)

                If fNewProdSell.ShowDialog() = DialogResult.OK Then
                    Try
                        Me.Offert_ProductsTableAdapter.Insert(thisId, 0, m_currentOffertId, fNewProdSell.MyProductIn.quantity, fNewProdSell.MyProduct.price_out_net, fNewProdSell.MyProduct.out_taxrate, fNewProdSell.MyProductIn.remark)
                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                        Exit Sub
                    End Try
                    Me.Offert_CompleteProductsViewTableAdapter.FillByOffertId(SimplyfactDBDataSet.Offert_CompleteProductsView, m_currentOffertId)
                    changeTableToCurrency()
                    computeTotals()
                    setChangingFactor()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds products chosen in f_SelectProduct, with a sale-details dialog for each one. A product
    ''' merges into an existing row when product id, product-in id, price, tax rate and remark all
    ''' match, and its quantity is added to that row. Otherwise a new row is inserted.
    ''' </summary>
    Private Sub AddExistingProduct_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddExistingProduct_btn.Click
        Me.Cursor = Cursors.WaitCursor
        Dim fSelectP As New f_SelectProduct(False)
        fSelectP.UseSerial_cb.Enabled = False
        fSelectP.selectedCurrencyId = CLng(Me.Currency_combo.SelectedValue)
        Me.Cursor = Cursors.Default

        If fSelectP.ShowDialog = DialogResult.OK Then
            If (Not fSelectP.listOfProductsIn Is Nothing) AndAlso (fSelectP.listOfProductsIn.Count > 0) Then
                Dim failed As Boolean = False
                For Each cProd As cProduct_In In fSelectP.listOfProductsIn
                    Dim fNewProd As New p_ProdSellItem(cProd)
                    If fNewProd.ShowDialog() = DialogResult.OK Then
                        Dim foundEquiv As Boolean = False
                        For Each Row As DataGridViewRow In DataGridView1.Rows
                            ' Grid prices are in the display currency, so multiplying by
                            ' m_changingFactor brings them back to the units of price_out_net
                            ' before comparing to 4 decimals. Example: a grid price of 25 at
                            ' factor 4 compares as 100.
                            If cProd.prodid = mc_lng(Row.Cells("prod_id").Value) AndAlso cProd.id = mc_str(Row.Cells("in_prod_id").Value) AndAlso Math.Round(fNewProd.MyProduct.price_out_net, 4) = Math.Round(mc_dbl(Row.Cells("net_out_price").Value * m_changingFactor), 4) AndAlso fNewProd.MyProduct.out_taxrate = mc_dbl(Row.Cells("out_tax").Value) AndAlso fNewProd.MyProductIn.remark = mc_str(Row.Cells("remark").Value) Then
                                'update quantity
                                Try
                                    ' The added quantity is converted to Long for the update,
                                    ' while an inserted row passes the quantity unchanged.
                                    Me.Offert_ProductsTableAdapter.AddQuantityQuery(CLng(cProd.quantity), CLng(Row.Cells("theId").Value))
                                Catch ex As Exception
                                    Main.err.appendError(ex, mMessages.translateEntry("<Error while updating selected product quantity>"))
                                    MessageBox.Show(mMessages.translateEntry("<Error while updating selected product quantity>"))
                                    failed = True
                                    Exit For
                                End Try
                                foundEquiv = True
                                Exit For
                            End If
                        Next
                        ' A failed quantity update ends the whole batch, and the Exit For after a
                        ' failed insert below does the same.
                        If failed Then Exit For

                        If Not foundEquiv Then
                            Try
                                Me.Offert_ProductsTableAdapter.Insert(cProd.prodid, 0, m_currentOffertId, cProd.quantity, fNewProd.MyProduct.price_out_net, fNewProd.MyProduct.out_taxrate, fNewProd.MyProductIn.remark)
                            Catch ex As Exception
                                Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                                MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>") & vbNewLine & ex.ToString)
                                Exit For
                            End Try
                        End If
                    Else
                        ' Cancelling one item's dialog ends the whole batch. Items handled before
                        ' it are already stored, and the grid refill below still runs.
                        Exit For
                    End If
                Next
                ' Runs even after a failure or a cancelled dialog, so the grid shows whatever was
                ' stored before the batch stopped.
                Me.Offert_CompleteProductsViewTableAdapter.FillByOffertId(SimplyfactDBDataSet.Offert_CompleteProductsView, Me.m_currentOffertId)
                changeTableToCurrency()
                computeTotals()
                setChangingFactor()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds sale items chosen in f_NewSelectOutProduct, without a per-item dialog. An item merges
    ''' into a row with the same product-in id, price and tax rate, comparing neither remark nor
    ''' product id. Otherwise it is inserted as a new row.
    ''' </summary>
    Private Sub AddExistingItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddExistingItem_btn.Click
        Me.Cursor = Cursors.WaitCursor
        Dim fSelec As New f_NewSelectOutProduct(CLng(Me.Currency_combo.SelectedValue))
        Me.Cursor = Cursors.Default
        If fSelec.ShowDialog = DialogResult.OK Then
            If (Not fSelec.listOfProductsOut Is Nothing) AndAlso (fSelec.listOfProductsOut.Count > 0) Then
                Dim failed As Boolean = False
                For Each cProdOut As cProduct_Out In fSelec.listOfProductsOut
                    Dim foundEquiv As Boolean = False
                    For Each Row As DataGridViewRow In DataGridView1.Rows
                        ' The grid price is multiplied by m_changingFactor before the 4-decimal
                        ' comparison, as in AddExistingProduct_btn_Click.
                        If cProdOut.inProdId = mc_lng(Row.Cells("in_prod_id").Value) AndAlso Math.Round(cProdOut.netprice, 4) = Math.Round(mc_dbl(Row.Cells("net_out_price").Value * m_changingFactor), 4) AndAlso cProdOut.outtax = mc_dbl(Row.Cells("out_tax").Value) Then
                            'update quantity
                            Try
                                Me.Offert_ProductsTableAdapter.AddQuantityQuery(CLng(cProdOut.quantity), mc_lng(Row.Cells("theId").Value))
                            Catch ex As Exception
                                Main.err.appendError(ex, mMessages.translateEntry("<Error while updating selected product quantity>"))
                                MessageBox.Show(mMessages.translateEntry("<Error while updating selected product quantity>"))
                                failed = True
                                Exit For
                            End Try
                            foundEquiv = True
                            Exit For
                        End If
                    Next
                    If failed Then Exit For

                    If Not foundEquiv Then
                        Try
                            ' Unlike the other inserts, this one passes the product-in id as the
                            ' second argument instead of 0.
                            Offert_ProductsTableAdapter.Insert(cProdOut.prodDetails.id, cProdOut.inProdId, m_currentOffertId, cProdOut.quantity, cProdOut.netprice, cProdOut.outtax, cProdOut.remark)
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                            Exit For
                        End Try
                    End If
                Next
                ' Refreshes the grid, converted prices, totals and factor in the same order as the
                ' other handlers, even if the batch stopped early.
                Me.Offert_CompleteProductsViewTableAdapter.FillByOffertId(SimplyfactDBDataSet.Offert_CompleteProductsView, m_currentOffertId)
                changeTableToCurrency()
                computeTotals()
                setChangingFactor()
            End If
        End If
    End Sub

#End Region


End Class
