' Saves a new incoming invoice or updates an existing one, and also deletes attachments and line
' items, pastes the invoice number and converts displayed prices between currencies.
' setNewOrUpdate picks the mode: when m_changingInvoice is set, it fills the controls, disables
' Save_btn and enables Change_Button; otherwise the form stays in new-invoice mode. Both save
' paths validate the controls, reduce the discount choice to a percent/amount pair, write the
' invoice row, link grid products whose inv_id is 0, and copy files from the temp attachment
' folder into the invoice's attachment folder. Displayed prices are database values divided by
' m_currencyFactor, and entered amounts are multiplied by it before storing.
Imports ZensaTo
Imports System.IO

Partial Public Class f_In_Invoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Currency whose factor the grid prices and discount amount currently reflect;
    ''' changeTableToCurrency reads its factor as the old one and then moves it to the new
    ''' selection. It starts at 0 until the first successful conversion.
    ''' </summary>
    Private m_previousCurrencyId As Long

#Region "Buttons"


    Private Sub Delete_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_Btn.Click
        ' Items are full file paths, because setNewOrUpdate fills the list from GetFiles, so the
        ' selected item can be passed straight to File.Delete.
        If ListBox1.SelectedItems.Count <> 1 Then
            Exit Sub
        End If
        Try 'verwijderen fysiek bestand
            File.Delete(ListBox1.SelectedItem)
        Catch ex As Exception
            ' The entry is still removed from the list below even when the file could not be
            ' deleted.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete attachment from folder, please try to delete manual>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to delete attachment from folder, please try to delete manual>"))
        End Try
        'en uit listbox
        ListBox1.Items.Remove(ListBox1.SelectedItem)
    End Sub

    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        ' The temp attachment folder is discarded on cancel; the form closes even if that removal
        ' fails, after only a message.
        If Not removeCurrentTempDir() Then
            MessageBox.Show(mMessages.translateEntry("<Couldn't delete temp folder>"))
        End If
        Me.Close()
    End Sub

    Private Sub Save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_btn.Click
        'checking all entries for validity
        If Supplier_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No supplier selected>"))
            Exit Sub
        End If
        If In_InvoiceNr_nud.Value <= 0 Then
            MessageBox.Show(mMessages.translateEntry("<Invalid invoice id supplied>"))
            Exit Sub
        End If
        If PaymentType_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No payment type selected>"))
            Exit Sub
        End If

        Dim decpercent As Decimal = 0
        Dim decamount As Decimal = 0

        ' Only one of the three radio buttons is expected to be checked, and it decides which of
        ' percent and amount is non-zero. For example, with DiscountAmount_rb checked, an entered
        ' 10 and a factor of 2, the stored amount becomes 20 and the percent 0.
        If DiscountPercent_rb.Checked Then
            decpercent = DiscountPercent_nud.Value
            decamount = 0
        End If

        If DiscountAmount_rb.Checked Then
            decamount = DiscountAmount_nud.Value
            ' The entered amount is in the displayed currency; multiplying by the factor brings it
            ' back to the stored value, the reverse of the division in changeTableToCurrency.
            decamount = decamount * m_currencyFactor
            decpercent = 0
        End If

        If NoDiscount_rb.Checked Then
            decamount = 0
            decpercent = 0
        End If

        'checks for nr - supplier combination :
        If invoiceNrTakenForSupplier() Then Exit Sub

        'Setting general invoice settings
        Try
            Me.In_InvoiceTableAdapter.Insert(In_InvoiceNr_nud.Value, Supplier_combo.SelectedValue, InvoiceDate_dtp.Value.Date, IsPayed_cb.Checked, InvoicePaymentDate_dtp.Value.Date, PaymentType_combo.SelectedValue, InvoiceExpirationDate_dtp.Value.Date, decpercent, decamount, IsTaxFree_cb.Checked, UseRemark_cb.Checked, Remark_tb.Text)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while saving current general invoice settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving current general invoice settings>"))
            Exit Sub
        End Try

        'Fetching id of inserted value
        Dim iId As Long = 0
        Try
            ' The latest id is taken as the row just inserted, so later steps depend on no other
            ' insert happening between the two calls.
            iId = Me.In_InvoiceTableAdapter.SelectLatestIdQuery
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching last id>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching last id>"))
            Exit Sub
        End Try
        ' An id of 0 would link products and attachments to no invoice, so the save stops here.
        If iId = 0 Then
            MessageBox.Show(mMessages.translateEntry("<Invalid id (0)>"))
            Exit Sub
        End If


        ' Only rows with inv_id 0 (products not yet tied to an invoice) are linked to the new id.
        ' A failure on one row is reported and the loop continues with the next.
        For Each oRow As DataGridViewRow In DataGridView1.Rows
            If CLng(oRow.Cells("inv_id").Value) = 0 Then
                'Update in db
                Try
                    Me.In_ProductsTableAdapter.UpdateByIdQuery(iId, oRow.Cells("id").Value)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while updating in_product id = >") & oRow.Cells("id").Value.ToString)
                    MessageBox.Show(mMessages.translateEntry("<Error while updating in_product id = >") & oRow.Cells("id").Value.ToString)
                End Try

            End If

        Next

        Dim sNewFolder As String = dezeDir & "\incoming_attachments\" & iId
        Dim sOldFolder As String = dezeDir & "\incoming_attachments\" & m_currentInInvoiceId & "\" & sTempFN
        If My.Computer.FileSystem.DirectoryExists(sOldFolder) Then  'kopiëren van temp-directory naar definitieve directory
            For Each sOrgFile As String In My.Computer.FileSystem.GetFiles(sOldFolder)
                Dim intIndex As Integer = sOrgFile.LastIndexOf("\")
                ' Substring from the last backslash keeps the separator. For example,
                ' "…\tmp\a.pdf" gives "\a.pdf", so sNewFolder & sFilename forms a valid path.
                Dim sFilename As String = sOrgFile.Substring(intIndex)
                ' Overwrite is True, so a file with the same name in the invoice folder is
                ' replaced.
                My.Computer.FileSystem.CopyFile(sOrgFile, sNewFolder & sFilename, True)
            Next
        End If

        MessageBox.Show(mMessages.translateEntry("<New invoice saved>"))
        Me.Cursor = Cursors.WaitCursor
        'Opening window to enter next blank inv
        Dim dlg As New f_In_Invoice
        dlg.MdiParent = Me.MdiParent
        dlg.WindowState = FormWindowState.Normal
        dlg.StartPosition = FormStartPosition.CenterScreen
        dlg.Show()

        Me.Close()
        Me.Cursor = Cursors.Default


    End Sub
    ''' <summary>
    ''' The invoice number must be unique per supplier. True, after a message, when the supplier
    ''' already has the number or the check itself fails: then nothing is saved.
    ''' </summary>
    Private Function invoiceNrTakenForSupplier() As Boolean
        Try
            ' The count query gets the number and supplier as typed; any count above 0 means the
            ' pair already exists.
            If mc_general.mc_int(In_InvoiceTableAdapter.CountWithInvnrAndSupplierQuery(In_InvoiceNr_nud.Value, Supplier_combo.SelectedValue)) > 0 Then 'ingave bestaat al -> bericht
                MessageBox.Show(mMessages.translateEntry("<Combination invoice number - supplier already exists, please choose another supplier and/or invoice number>"))
                Return True
            End If
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while checking combination supplier - invoice number>"))
            MessageBox.Show(mMessages.translateEntry("<Error while checking combination supplier - invoice number>"))
            ' A failed check also returns True, so callers treat an unknown result like a taken
            ' number and skip the save.
            Return True
        End Try
        Return False
    End Function
    Private Sub Change_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Button.Click
        'checking all entries for validity
        If Supplier_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No supplier selected>"))
            Exit Sub
        End If
        If In_InvoiceNr_nud.Value <= 0 Then
            MessageBox.Show(mMessages.translateEntry("<Invalid invoice id supplied>"))
            Exit Sub
        End If
        If PaymentType_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No payment type selected>"))
            Exit Sub
        End If

        Dim decpercent As Decimal = 0
        Dim decamount As Decimal = 0

        If DiscountPercent_rb.Checked Then
            decpercent = DiscountPercent_nud.Value
            decamount = 0
        End If

        If DiscountAmount_rb.Checked Then
            decamount = DiscountAmount_nud.Value
            decamount = decamount * m_currencyFactor
            decpercent = 0
        End If

        If NoDiscount_rb.Checked Then
            decamount = 0
            decpercent = 0
        End If


        'checks for nr - supplier combination when the supplier changes :
        If CLng(Supplier_combo.SelectedValue) <> m_changingInvoice.supplier AndAlso invoiceNrTakenForSupplier() Then Exit Sub

        Try
            ' The parameter order differs from the Insert call in Save_btn_Click: expiration date
            ' comes before the paid flag here.
            Me.In_InvoiceTableAdapter.UpdateByIdQuery(In_InvoiceNr_nud.Value, Supplier_combo.SelectedValue, InvoiceDate_dtp.Value.Date, InvoiceExpirationDate_dtp.Value.Date, IsPayed_cb.Checked, InvoicePaymentDate_dtp.Value.Date, PaymentType_combo.SelectedValue, decpercent, decamount, IsTaxFree_cb.Checked, UseRemark_cb.Checked, Remark_tb.Text, m_currentInInvoiceId)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while updating invoice>"))
            MessageBox.Show(mMessages.translateEntry("<Error while updating invoice>"))
            Exit Sub
        End Try

        For Each oRow As DataGridViewRow In DataGridView1.Rows
            If CLng(oRow.Cells("inv_id").Value) = 0 Then
                'Update in db
                Try
                    ' Products added during editing still have inv_id 0 and are linked to the
                    ' invoice being changed.
                    Me.In_ProductsTableAdapter.UpdateByIdQuery(m_currentInInvoiceId, oRow.Cells("id").Value)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while updating in_product id = >") & oRow.Cells("id").Value.ToString)
                    MessageBox.Show(mMessages.translateEntry("<Error while updating in_product id = >") & oRow.Cells("id").Value.ToString)
                End Try

            End If

        Next

        ' Both folders use the current id, so files move from the temp subfolder up into the
        ' invoice's own attachment folder.
        Dim sNewFolder As String = dezeDir & "\incoming_attachments\" & m_currentInInvoiceId
        Dim sOldFolder As String = dezeDir & "\incoming_attachments\" & m_currentInInvoiceId & "\" & sTempFN
        If My.Computer.FileSystem.DirectoryExists(sOldFolder) Then  'kopiëren van temp-directory naar definitieve directory
            For Each sOrgFile As String In My.Computer.FileSystem.GetFiles(sOldFolder)
                Dim intIndex As Integer = sOrgFile.LastIndexOf("\")
                Dim sFilename As String = sOrgFile.Substring(intIndex)
                My.Computer.FileSystem.CopyFile(sOrgFile, sNewFolder & sFilename, True)
            Next
        End If


        MessageBox.Show(mMessages.translateEntry("<Invoice updated>"))
        Me.Close()

    End Sub


#End Region

#Region "functions"

    Private Sub DeleteItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteItem_btn.Click
        If DataGridView1.SelectedRows.Count <> 1 Then
            Exit Sub
        End If

        'checking status
        Dim ioutqty As Integer = 0
        Try
            ' The total outgoing quantity for this product decides whether it may be deleted. A
            ' failed query counts as 0, which lets the deletion go on.
            ioutqty = Out_ProductsTableAdapter.SelectTotalQuantityByProdInQuery(DataGridView1.SelectedRows(0).Cells("id").Value)

        Catch ex As Exception
            ioutqty = 0
        End Try

        If ioutqty > 0 Then
            MessageBox.Show(mMessages.translateEntry("<Item is already used in an outgoing invoice, unable to delete>"))
            Exit Sub
        End If

        Dim iAnswer As Integer = 0
        iAnswer = MessageBox.Show(mMessages.translateEntry("<Are you sure, this action cannot be reversed !>"), mMessages.translateEntry("<Attention required>"), MessageBoxButtons.YesNoCancel)
        ' YesNoCancel is shown, but only Yes continues; both No and Cancel leave the item in
        ' place.
        If iAnswer <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        Try
            Me.In_ProductsTableAdapter.DeleteByIdQuery(DataGridView1.SelectedRows(0).Cells("id").Value)
            MessageBox.Show(mMessages.translateEntry("<Item deleted>"))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current entry>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
        End Try
        ' The refill runs whether or not the delete succeeded. changeTableToCurrency then rewrites
        ' net_in_price from database prices at the current factor, before totals and the changing
        ' factor are recomputed.
        Me.In_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.In_Products)
        Me.InCompleteProductsViewTableAdapter.FillByInvAndAuto(Me.SimplyfactDBDataSet.InCompleteProductsView, m_currentInInvoiceId)
        changeTableToCurrency()
        computeTotals()
        setChangingFactor()
    End Sub

    Private Sub Paste_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Paste_btn.Click
        Try
            ' The clipboard text is converted to Boolean for this test. Non-zero numeric text
            ' passes, "0" or no text skips the paste, and text that cannot convert throws into the
            ' outer handler.
            If Clipboard.GetDataObject().GetData(DataFormats.Text) Then
                Try
                    ' Text that cannot become a Decimal, or a value outside the control's
                    ' Minimum/Maximum, throws here and is reported by the inner handler.
                    In_InvoiceNr_nud.Value = Clipboard.GetDataObject().GetData(DataFormats.Text)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Tried to paste an illegal object into the inv nr field>"))
                    MessageBox.Show(mMessages.translateEntry("<Invalid number or format>"))
                End Try

            End If
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Tried to paste an illegal object into the inv nr field>"))
            MessageBox.Show(mMessages.translateEntry("<Invalid number or format>"))
        End Try
    End Sub
    Private Sub loadDefaultCurrency()
        ' Nothing happens until the combo has items and a non-zero default exists; then
        ' setSelectedCurrency runs on the newly selected value.
        If Me.Currency_combo.Items.Count > 0 Then
            'loading global settings
            'Currency_combo
            If My.Settings.defaultCurrency <> 0 Then
                Me.Currency_combo.SelectedValue = My.Settings.defaultCurrency
                setSelectedCurrency()
            End If
        End If

    End Sub
    Private Sub setNewOrUpdate()
        ' With no invoice to change, the form stays in new-invoice mode and all controls keep
        ' their defaults.
        If Not m_changingInvoice Is Nothing Then
            'toggling buttons :
            Save_btn.Enabled = False
            Change_Button.Enabled = True
            Change_Button.Visible = True
            'filling in existing info
            m_currentInInvoiceId = m_changingInvoice.id
            Supplier_combo.SelectedValue = m_changingInvoice.supplier
            InvoiceDate_dtp.Value = m_changingInvoice.invoice_date
            In_InvoiceNr_nud.Value = m_changingInvoice.invoice_nr
            ' The number cannot be edited on an existing invoice. Change_Button_Click therefore
            ' repeats the uniqueness check only when the supplier changes.
            In_InvoiceNr_nud.Enabled = False
            IsPayed_cb.Checked = m_changingInvoice.payed 'Betaald door klant
            InvoicePaymentDate_dtp.Value = m_changingInvoice.paydate 'Betaaaldatum
            PaymentType_combo.SelectedValue = m_changingInvoice.paymentType.Id 'betaaltype id
            InvoiceExpirationDate_dtp.Value = m_changingInvoice.exp_date 'Expdate
            ' The currency is reset to the default so that the stored values filled in below are
            ' shown at the default currency.
            Currency_combo.SelectedValue = My.Settings.defaultCurrency 'Basiscurrency
            ' A positive percent wins over a positive amount; when neither is positive, no
            ' discount is selected.
            If m_changingInvoice.percent_discount > 0 Then 'discpercent
                DiscountPercent_rb.Checked = True
                DiscountPercent_nud.Value = m_changingInvoice.percent_discount
            ElseIf m_changingInvoice.amount_discount > 0 Then 'discamount
                DiscountAmount_rb.Checked = True
                DiscountAmount_nud.Value = m_changingInvoice.amount_discount
            Else
                NoDiscount_rb.Checked = True
            End If
            IsTaxFree_cb.Checked = m_changingInvoice.taxFree
            UseRemark_cb.Checked = m_changingInvoice.useRemark 'Aanduiden
            Remark_tb.Text = m_changingInvoice.remark 'Aanduiding

            'Setting inproducts DataGrid :
            Me.InCompleteProductsViewTableAdapter.FillByInvId(Me.SimplyfactDBDataSet.InCompleteProductsView, m_currentInInvoiceId)

            'Filling in attachments
            Dim sAttachDir As String = dezeDir & "\incoming_attachments\" & m_currentInInvoiceId
            If My.Computer.FileSystem.DirectoryExists(sAttachDir) Then
                ' GetFiles returns full paths, which Delete_Btn_Click later uses directly.
                For Each file As String In My.Computer.FileSystem.GetFiles(sAttachDir)
                    ListBox1.Items.Add(file)
                Next
            End If

            'enhancing costumer
            In_InvoiceNr_nud.BackColor = Color.LightGreen
        End If
    End Sub

    Private Function removeCurrentTempDir() As Boolean
        ' Same temp path that both save handlers copy from, so a cancel discards exactly the files
        ' a save would have kept.
        Dim sTempFolder As String = dezeDir & "\incoming_attachments\" & m_currentInInvoiceId & "\" & sTempFN
        Dim tempInfo As New DirectoryInfo(sTempFolder)
        If tempInfo.Exists Then
            Try
                ' Files are deleted one by one before the recursive directory delete. Any failure
                ' is logged and yields False, and a missing folder counts as success.
                Dim alFiles() As String = Directory.GetFiles(sTempFolder)
                For i As Integer = 0 To alFiles.GetUpperBound(0)
                    File.Delete(alFiles(i))
                Next
                Directory.Delete(sTempFolder, True)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while deleting current temp dir>"))
                Return False
            End Try
        End If
        Return True
    End Function
    Private Sub removeAllDeletedAttachs()
        ' The loop walks a copy of the items because removing entries from ListBox1.Items while
        ' enumerating it directly would throw.
        For Each sRowValue As String In New ArrayList(ListBox1.Items)
            Dim inv As New FileInfo(sRowValue)
            ' Entries whose file no longer exists on disk are dropped from the list.
            If Not inv.Exists Then
                ListBox1.Items.Remove(sRowValue)
            End If
        Next sRowValue
    End Sub
    Private Sub changeTableToCurrency()
        Dim lSelectedCurrencyId As Long = 0
        If Not Currency_combo.SelectedValue Is Nothing Then
            lSelectedCurrencyId = Currency_combo.SelectedValue
        End If

        ' With no currency selected, nothing is converted and m_previousCurrencyId keeps its
        ' value.
        If lSelectedCurrencyId <> 0 Then
            Dim dOldFactor As Double = 1
            Try
                dOldFactor = CurrenciesTableAdapter.SelectValueByIdQuery(m_previousCurrencyId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                Exit Sub
            End Try
            ' A factor of 0 is replaced by 1 so the later divisions never divide by zero.
            If dOldFactor = 0 Then
                dOldFactor = 1
            End If

            'fetching new factor:
            m_currencyFactor = 1
            Try
                m_currencyFactor = CurrenciesTableAdapter.SelectValueByIdQuery(lSelectedCurrencyId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Exit Sub
            End Try
            If m_currencyFactor = 0 Then
                m_currencyFactor = 1
            End If

            'transfer values in grid
            For Each oRow As DataGridViewRow In DataGridView1.Rows
                Dim dCurrentDbValue As Double = 0
                Try
                    ' Each row is recomputed from its database price, not from its current cell
                    ' value, so repeated switches do not build up rounding. For example, 20 in the
                    ' database at factor 2 shows 10.
                    dCurrentDbValue = Me.InCompleteProductsViewTableAdapter.SelectPriceInByIdQuery(oRow.Cells("id").Value)
                Catch ex As Exception
                    Main.err.appendError(ex, "Row current db value = 0")
                    dCurrentDbValue = 0
                End Try
                ' Prices are rounded to 4 decimals for display only; the stored price is not
                ' changed.
                oRow.Cells("net_in_price").Value = Math.Round(CType(dCurrentDbValue / m_currencyFactor, Double), 4)

            Next


            'change previous id to dis id
            m_previousCurrencyId = lSelectedCurrencyId

            'transfer discountamount
            DiscountAmount_nud.Value = Math.Round((CType(DiscountAmount_nud.Value, Double) * dOldFactor / m_currencyFactor), 4)
        End If


    End Sub
#End Region


End Class
