' Backs the outgoing-invoice form's buttons for saving a new invoice, updating an existing one,
' adding and deleting product lines, pasting an invoice number and cancelling. Saving validates
' the inputs, inserts the invoice header and gets its new id, links product rows with an inv_id of
' 0 to that id, and copies staged attachments into the new id's folder. The form then either
' closes and opens a fresh one, or reloads itself as the saved invoice. The handlers share
' m_currentOutInvoiceId, m_currencyFactor, dezeDir and sTempFN. Adding and deleting lines both
' refill the product view, convert it to the currency, recompute totals and refresh the factor, in
' that order.
Imports ZensaTo.simplyfactDBDataSetTableAdapters

Partial Public Class f86_Out_Invoice
    Inherits System.Windows.Forms.Form

    Private mMessages As languageFile
    ''' <summary>
    ''' Base directory under which the outgoing_attachments folders are built.
    ''' </summary>
    Private dezeDir As String
    ''' <summary>
    ''' Name of the staging subfolder inside an invoice's attachment folder; files in it are copied
    ''' out on save or change.
    ''' </summary>
    Private sTempFN As String

    ''' <summary>
    ''' When set, the lowest allowed invoice number comes from fetchMinValue for this book year;
    ''' otherwise it comes from My.Settings.myNumBookYear.
    ''' </summary>
    Private m_selectedBookyear As cBookyear
    Private mLang As languageFile
    Private m_CurrentCustomers As List(Of cTinyCustomer)
    Private m_customerCodeList As AutoCompleteStringCollection
    Private m_myCurrentBookyears As List(Of cBookyear)
    Private m_previousCurrencyId As Long
    Private m_changingFactor As Double = 1
    Private m_changedCustomer As cCustomer
    ''' <summary>
    ''' Id the form is working on: it names the attachment source folder and the product view
    ''' filter, and becomes the new id after a save that keeps the form open.
    ''' </summary>
    Private m_currentOutInvoiceId As Long
    ''' <summary>
    ''' Factor applied to a fixed discount amount before it is stored.
    ''' </summary>
    Private m_currencyFactor As Double
    ''' <summary>
    ''' Reloaded from the database after a save that keeps the form open.
    ''' </summary>
    Private m_changingInvoice As cOut_Invoice

    Private Sub Save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_btn.Click
        If Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub
        End If

        If Out_InvoiceNr_nud.Value <= 0 Then
            MessageBox.Show(mMessages.translateEntry("<Invalid invoice id supplied>"))
            Exit Sub
        End If

        If PaymentType_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No payment type selected>"))
            Exit Sub
        End If

        Dim lastNrBook As Long = 0
        If Not m_selectedBookyear Is Nothing Then
            lastNrBook = fetchMinValue(m_selectedBookyear)
        Else
            lastNrBook = My.Settings.myNumBookYear
        End If


        ' The number must be strictly greater than the limit: with a limit of 120, the value 120
        ' is rejected and 121 is accepted.
        If Out_InvoiceNr_nud.Value <= lastNrBook Then
            MessageBox.Show(mMessages.translateEntry("<Invalid invoice nr: a higher invoice nr has been found for the same bookyear>"))
            Exit Sub
        End If

        Dim perc_discount_value As Decimal = 0
        Dim amount_discount_value As Decimal = 0

        ' The three radio buttons are checked in turn, so if more than one were checked, the last
        ' one checked here would win and clear the other value.
        If DiscountPercent_rb.Checked = True Then
            perc_discount_value = DiscountPercent_nud.Value
            amount_discount_value = 0
        End If

        If DiscountAmount_rb.Checked = True Then
            amount_discount_value = DiscountAmount_nud.Value
            ' The amount is scaled before storage, so 50 with a factor of 2 is stored as 100; a
            ' percentage is stored unscaled.
            amount_discount_value = amount_discount_value * m_currencyFactor
            perc_discount_value = 0
        End If

        If NoDiscount_rb.Checked = True Then
            amount_discount_value = 0
            perc_discount_value = 0
        End If

        ' A False result stops the save before anything is written to the database.
        If checkNegativeMargin() = False Then
            Exit Sub
        End If

        Dim m_id As Long = 0
        Try

            ' Inserts the header and returns its identity, which is then used to link the product
            ' rows and to name the attachment folder.
            m_id = Out_InvoiceTableAdapter.InsertReturnScopeIdentityQuery(Out_InvoiceNr_nud.Value, Customer_combo.SelectedValue, _
                                                                          InvoiceDate_dtp.Value.Date, InvoiceExpirationDate_dtp.Value.Date, _
                                                                          IsPayed_cb.Checked, InvoicePaymentDate_dtp.Value.Date, PaymentType_combo.SelectedValue, perc_discount_value, _
                                                                          amount_discount_value, IsTaxFree_cb.Checked, _
                                                                          UseRemark_cb.Checked, Remark_tb.Text, _
                                                                          prepaid_cb.Checked, prepaid_date_dtp.Value.Date, prepaid_amount_nud.Value, prepaid_paymenttype_combo.SelectedValue)

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while saving current general invoice settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving current general invoice settings>"))
            Exit Sub
        End Try

        ' A zero id is treated as a failed insert, so no product rows are linked and no
        ' attachments are copied.
        If m_id = 0 Then
            MessageBox.Show(mMessages.translateEntry("<Invalid id (0)>"))
            Exit Sub
        Else

            ' update products
            For Each r As DataGridViewRow In DataGridView1.Rows
                ' Rows with an inv_id of 0 are attached to the new invoice; if one row fails, it
                ' is logged and shown, and the loop goes on to the next row.
                If CLng(r.Cells("inv_id").Value) = 0 Then
                    ' ok we found a new product
                    Try
                        Out_ProductsTableAdapter.UpdateByIdQuery(m_id, CInt(CLng(r.Cells("id").Value)))

                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while updating out_product id = >") & r.Cells("id").Value.ToString)
                        MessageBox.Show(mMessages.translateEntry("<Error while updating out_product id = >") & r.Cells("id").Value.ToString)
                    End Try

                End If
            Next

            Dim doneImportDir As String = ""

            ' The source is the staging folder under the id held before the save, and the
            ' destination is the folder named by the new id.
            Dim targetDir As String = dezeDir & "\outgoing_attachments\" & m_currentOutInvoiceId & "\" & sTempFN
            doneImportDir = dezeDir & "\outgoing_attachments\" & m_id

            If My.Computer.FileSystem.DirectoryExists(targetDir) Then
                For Each fileFound As String In My.Computer.FileSystem.GetFiles(targetDir)
                    ' Substring(x) keeps the leading backslash, so "C:\d\b.pdf" yields "\b.pdf",
                    ' which is appended straight to the destination path; passing True overwrites
                    ' a file of the same name.
                    Dim x As Integer = fileFound.LastIndexOf("\")
                    Dim sFileName As String = fileFound.Substring(x)
                    My.Computer.FileSystem.CopyFile(fileFound, doneImportDir & sFileName, True)
                Next
            End If

            Me.Cursor = Cursors.WaitCursor


            If cb_close_on_save.Checked = True Then
                ' The small layout of this form is opened when the screen check fails or the MDI
                ' parent is under 1025 by 1001 pixels; otherwise f_Out_Invoice is opened.
                If checkScreenResolution(1024, 1000) = False Or (Me.MdiParent.Width < 1025 OrElse Me.MdiParent.Height < 1001) Then
                    Dim new_SmallOutInvoice As New f86_Out_Invoice
                    new_SmallOutInvoice.MdiParent = Me.MdiParent
                    new_SmallOutInvoice.WindowState = FormWindowState.Normal
                    new_SmallOutInvoice.StartPosition = FormStartPosition.CenterScreen

                    new_SmallOutInvoice.Show()

                Else

                    Dim newBl As New f_Out_Invoice
                    newBl.MdiParent = Me.MdiParent
                    newBl.WindowState = FormWindowState.Normal
                    newBl.StartPosition = FormStartPosition.CenterScreen


                    newBl.Show()
                End If
                Me.Close()
                Me.Cursor = Cursors.Default

            Else

                ' Keeps the form open and switches it to editing the saved invoice: the id is
                ' replaced, the invoice is reloaded and setNewOrUpdate adjusts the form.
                m_currentOutInvoiceId = m_id
                m_changingInvoice = New cOut_Invoice(m_id)
                m_changingInvoice.loadPropertiesById()


                setNewOrUpdate()


                Me.Cursor = Cursors.Default
            End If

        End If


    End Sub

    ''' <summary>
    ''' Opens the product selector for the chosen currency and adds each picked product to the
    ''' current invoice.
    ''' </summary>
    Private Sub AddExistingItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddExistingItem_btn.Click

        Me.Cursor = Cursors.WaitCursor

        Dim newForm_SelectOutProduct As f_NewSelectOutProduct

        Try
            ' A failure while building the selector resets the cursor and aborts before any dialog
            ' is shown.
            newForm_SelectOutProduct = New f_NewSelectOutProduct(Currency_combo.SelectedValue)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show("Unable to load the product selector: " & ex.ToString)
            Exit Sub
        End Try


        Me.Cursor = Cursors.Default

        Try

            If newForm_SelectOutProduct.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Not newForm_SelectOutProduct.listOfProductsOut Is Nothing AndAlso newForm_SelectOutProduct.listOfProductsOut.Count > 0 Then
                    For Each prod As cProduct_Out In newForm_SelectOutProduct.listOfProductsOut
                        ' The first product that addNewProduct rejects stops the loop, so the
                        ' remaining products are not added and the view is not refilled.
                        If addNewProduct(prod, False) = False Then
                            Exit Sub
                        End If
                    Next
                    Out_CompleteProductsViewTableAdapter.FillByInv(Me.SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)
                    changeTableToCurrency()
                    computeTotals()
                    ' get factor
                    setChangingFactor()


                End If

            End If

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while opening select outgoing product dialog>"))
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Updates the invoice held in m_currentOutInvoiceId using the same customer, payment-type and
    ''' discount handling as saving, but skips the invoice-number, book-year and margin checks, then
    ''' closes the form.
    ''' </summary>
    Private Sub Change_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Button.Click

        If Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub
        End If

        If PaymentType_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No payment type selected>"))
            Exit Sub
        End If

        Dim perc_discount_value As Decimal = 0
        Dim amount_discount_value As Decimal = 0

        If DiscountPercent_rb.Checked = True Then
            perc_discount_value = DiscountPercent_nud.Value
            amount_discount_value = 0
        End If

        If DiscountAmount_rb.Checked = True Then
            amount_discount_value = DiscountAmount_nud.Value
            amount_discount_value = amount_discount_value * m_currencyFactor
            perc_discount_value = 0
        End If

        If NoDiscount_rb.Checked = True Then
            amount_discount_value = 0
            perc_discount_value = 0
        End If


        Try

            Out_InvoiceTableAdapter.UpdateByIdQuery(Out_InvoiceNr_nud.Value, Customer_combo.SelectedValue, _
                                                    InvoiceDate_dtp.Value.Date, InvoiceExpirationDate_dtp.Value.Date, _
                                                    IsPayed_cb.Checked, InvoicePaymentDate_dtp.Value.Date, PaymentType_combo.SelectedValue, perc_discount_value, _
                                                    amount_discount_value, IsTaxFree_cb.Checked, _
                                                    UseRemark_cb.Checked, Remark_tb.Text, _
                                                    prepaid_cb.Checked, prepaid_date_dtp.Value.Date, prepaid_amount_nud.Value, prepaid_paymenttype_combo.SelectedValue, _
                                                    m_currentOutInvoiceId)

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while saving current general invoice settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving current general invoice settings>"))
            Exit Sub
        End Try


        Dim doneImportDir As String = ""

        ' Source and destination are both under the current id, so staged files are copied up one
        ' level into the invoice's own attachment folder.
        Dim targetDir As String = dezeDir & "\outgoing_attachments\" & m_currentOutInvoiceId & "\" & sTempFN
        doneImportDir = dezeDir & "\outgoing_attachments\" & m_currentOutInvoiceId

        If My.Computer.FileSystem.DirectoryExists(targetDir) Then
            For Each fileFound As String In My.Computer.FileSystem.GetFiles(targetDir)
                Dim x As Integer = fileFound.LastIndexOf("\")
                Dim sFileName As String = fileFound.Substring(x)
                My.Computer.FileSystem.CopyFile(fileFound, doneImportDir & sFileName, True)
            Next
        End If

        Me.Close()

    End Sub


    Private Sub DeleteItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteItem_btn.Click
        ' Acts only when exactly one row is selected.
        If Me.DataGridView1.SelectedRows.Count <> 1 Then Exit Sub

        Dim nrFound As Integer = 0
        ' Deletion is refused while any credit-note line refers to this product line.
        nrFound = Me.Creditnote_productsTableAdapter.CountByOutProdIdQuery(DataGridView1.SelectedRows(0).Cells("id").Value)

        If nrFound > 0 Then
            MessageBox.Show(mMessages.translateEntry("<Item is already used in a credit note, unable to delete>"))
            Exit Sub
        End If

        Dim i As Integer = 0

        i = MessageBox.Show(mMessages.translateEntry("<Are you sure, this action cannot be reversed !>"), mMessages.translateEntry("<Attention required>"), MessageBoxButtons.YesNoCancel)

        ' 6 is the value of DialogResult.Yes, so No and Cancel both leave the line in place.
        If i <> 6 Then Exit Sub

        Try
            Out_ProductsTableAdapter.DeleteByIdQuery(DataGridView1.SelectedRows(0).Cells("id").Value)
            MessageBox.Show(mMessages.translateEntry("<Item deleted>"))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during delting current entry>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
        End Try

        ' refill view
        Out_CompleteProductsViewTableAdapter.FillByInv(Me.SimplyfactDBDataSet.Out_CompleteProductsView, m_currentOutInvoiceId)
        changeTableToCurrency()
        computeTotals()
        ' get factor
        setChangingFactor()

    End Sub


    Private Sub PasteBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Paste_btn.Click
        Try
            ' CBool turns the clipboard text into a Boolean, so "0" skips the paste, numeric text
            ' other than zero goes ahead, and text that cannot be converted throws and is caught
            ' by the outer handler.
            If CBool(Clipboard.GetDataObject().GetData(DataFormats.Text)) Then
                Try
                    ' only one box here
                    Out_InvoiceNr_nud.Value = Clipboard.GetDataObject().GetData(DataFormats.Text)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Tried to paste an illegal object into the inv nr field>"))
                    MessageBox.Show(mMessages.translateEntry("<Invalid number or format>"))
                    Exit Sub
                End Try
            End If

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Tried to paste an illegal object into the inv nr field>"))
            MessageBox.Show(mMessages.translateEntry("<Invalid number or format>"))
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Closes the form without writing anything.
    ''' </summary>
    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        Me.Close()
    End Sub
End Class
