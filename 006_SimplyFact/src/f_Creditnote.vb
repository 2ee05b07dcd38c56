''' <summary>
''' Creates or changes a credit note. Its lines credit lines of the customer's outgoing invoices:
''' they are stored as soon as they are added, under the credit note's id (0 while the credit note
''' is new), and a new credit note takes over the lines stored under 0 when it is saved.
''' </summary>
Public Class f_Creditnote
    Private mLang As languageFile
    Private mMessages As languageFile
    'this is the object used by the form to change. If "Nothing" he's adding new.
    Private m_changingCreditnote As cCreditnote
    Private m_currentCreditnoteId As Long = 0

    ''' <summary>
    ''' Captions are loaded only after InitializeComponent, because LoadCaptions is passed the form
    ''' and its controls must exist by then.
    ''' </summary>
    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        mLang.LoadCaptions(Me)
    End Sub

    ''' <summary>
    ''' Chaining to New() keeps the language files and captions set up. The credit note's id then
    ''' becomes the key under which lines are read and added, so lines added while editing go
    ''' straight to this credit note.
    ''' </summary>
    Public Sub New(ByVal which_changingCreditnote As cCreditnote)
        Me.New()
        m_changingCreditnote = which_changingCreditnote
        m_currentCreditnoteId = which_changingCreditnote.id
    End Sub

    ''' <summary>
    ''' Customers are filled first so that setting Customer_combo.SelectedValue below can find its
    ''' row. Setting it raises SelectedIndexChanged, which already calls fillInvoices. Exactly one
    ''' of Save_btn and Change_Button is enabled, which decides whether the header is inserted or
    ''' updated.
    ''' </summary>
    Private Sub f_Creditnote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CustomersTableAdapter.Fill(SimplyfactDBDataSet.Customers)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading customers>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading customers>"))
        End Try

        If m_changingCreditnote Is Nothing Then
            CreditnoteDate_dtp.Value = Now.Date
            ' A new credit note starts on today's date with a number proposed from today's year.
            ' The number is not proposed again if the user changes the date.
            CreditnoteNr_nud.Value = proposeCreditnoteNr(Now.Date)
            Save_btn.Enabled = True
            Change_Button.Enabled = False
        Else
            With m_changingCreditnote
                Customer_combo.SelectedValue = .customer
                CreditnoteDate_dtp.Value = .creditnote_date
                CreditnoteNr_nud.Value = .creditnote_nr
                IsTaxFree_cb.Checked = .taxFree
                UseRemark_cb.Checked = .useRemark
                Remark_tb.Text = .remark
                DiscountPercent_nud.Value = .percent_discount
                DiscountAmount_nud.Value = CDec(.amount_discount)
            End With
            Save_btn.Enabled = False
            Change_Button.Enabled = True
        End If
        ' fillLines comes last so that computeTotals reads the discount and tax-free values set
        ' above.
        fillInvoices()
        fillLines()
    End Sub

    ''' <summary>
    ''' The next number after the last credit note of the date's year.
    ''' </summary>
    Private Function proposeCreditnoteNr(ByVal whichDate As Date) As Long
        Try
            ' The year is bounded from 1 January to 31 December 23:59:59, so a credit note dated
            ' late on the last day still counts. For example, if the query returns 7 for the year,
            ' the proposal is 8.
            Return mc_lng(CreditnotesTableAdapter.SelectLatestCreditIdByMinAndMaxDateQuery(New Date(whichDate.Year, 1, 1), New Date(whichDate.Year, 12, 31, 23, 59, 59))) + 1
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while generating next credit note number>"))
            ' On a failed query the error is logged without a message box, and numbering falls
            ' back to 1.
            Return 1
        End Try
    End Function

    Private Sub Customer_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Customer_combo.SelectedIndexChanged
        fillInvoices()
    End Sub

    ''' <summary>
    ''' Lists the outgoing invoices of the selected customer.
    ''' </summary>
    Private Sub fillInvoices()
        ' While the customers are being bound, SelectedValue can still be Nothing. In that case
        ' the invoice list is left as it is.
        If Customer_combo.SelectedValue Is Nothing Then Exit Sub
        Try
            Out_CompleteInvoicesViewTableAdapter.FillByCustomer(SimplyfactDBDataSet.Out_CompleteInvoicesView, CLng(Customer_combo.SelectedValue))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading invoices>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading invoices>"))
        End Try
        ' The combo is bound anew: one that held an empty list does not show the rows filled in
        ' later.
        OutInvoice_combo.DataSource = Nothing
        OutInvoice_combo.DataSource = OutCompleteInvoicesViewBindingSource
        OutInvoice_combo.DisplayMember = "inv_nr"
        OutInvoice_combo.ValueMember = "OutInvId"
        ' The invoice lines follow the newly bound invoice selection.
        fillInvoiceLines()
    End Sub

    Private Sub OutInvoice_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutInvoice_combo.SelectedIndexChanged
        fillInvoiceLines()
    End Sub

    Private Sub fillInvoiceLines()
        ' With no invoice selected, the query still runs with id 0 instead of being skipped.
        Dim invoiceId As Long = 0
        If OutInvoice_combo.SelectedValue IsNot Nothing Then invoiceId = CLng(OutInvoice_combo.SelectedValue)
        Try
            Out_CompleteProductsViewTableAdapter.FillByInv(SimplyfactDBDataSet.Out_CompleteProductsView, invoiceId)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading invoice products>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading invoice products>"))
        End Try
    End Sub

    ''' <summary>
    ''' Shows the credit note's lines with the name of the product each one credits, and their
    ''' totals.
    ''' </summary>
    Private Sub fillLines()
        Try
            Creditnote_productsTableAdapter.FillByCreditnoteId(SimplyfactDBDataSet.Creditnote_products, m_currentCreditnoteId)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading credit note products>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading credit note products>"))
        End Try
        ' The grid's bound rows carry only out_prod_id. Each row loads its credited invoice line
        ' to fill the theName cell, one lookup per row. The name stays unchanged when no product
        ' details come back.
        For Each lineRow As DataGridViewRow In DataGridView1.Rows
            Dim creditedLine As New cProduct_Out(mc_lng(CType(lineRow.DataBoundItem, DataRowView)("out_prod_id")))
            creditedLine.loadPropertiesById()
            If creditedLine.prodDetails IsNot Nothing Then lineRow.Cells("theName").Value = creditedLine.prodDetails.name
        Next
        computeTotals()
    End Sub

    Private Sub computeTotals()
        ' The same sums as cCreditnote.countTotals.
        Dim totalNet As Double = 0
        Dim totalVat As Double = 0
        Dim totalNetWithDiscount As Double = 0
        For Each lineRow As DataRowView In CreditnoteproductsBindingSource
            Dim lineNet As Double = mc_dbl(lineRow("quantity")) * mc_dbl(lineRow("net_price"))
            Dim lineNetWithDiscount As Double = lineNet - lineNet * Convert.ToDouble(DiscountPercent_nud.Value / 100)
            totalNet += lineNet
            totalNetWithDiscount += lineNetWithDiscount
            If Not IsTaxFree_cb.Checked Then totalVat += lineNetWithDiscount * (mc_dbl(lineRow("tax")) / 100)
        Next
        ' The check on totalNetWithDiscount keeps the division away from zero when there are no
        ' lines or the discount is 100 %.
        If DiscountAmount_nud.Value <> 0 AndAlso totalNetWithDiscount <> 0 Then
            totalVat = totalVat * (totalNetWithDiscount - DiscountAmount_nud.Value) / totalNetWithDiscount
            totalNetWithDiscount -= DiscountAmount_nud.Value
        End If
        TotalNet_tb.Text = Math.Round(totalNet, My.Settings.default_dec_price).ToString
        ' VAT is rounded to 2 decimals, while both net totals use the configured price decimals.
        TotalVat_tb.Text = Math.Round(totalVat, 2).ToString
        TotalAll_tb.Text = Math.Round(totalNetWithDiscount + totalVat, My.Settings.default_dec_price).ToString
    End Sub

    ''' <summary>
    ''' Any change to either discount or to the tax-free box recalculates the totals without
    ''' reloading the lines.
    ''' </summary>
    Private Sub DiscountPercent_nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscountPercent_nud.ValueChanged, DiscountAmount_nud.ValueChanged, IsTaxFree_cb.CheckedChanged
        computeTotals()
    End Sub

    Private Sub AddItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddItem_btn.Click
        ' The line to credit is the current row of the selected invoice's products, and its id is
        ' what the credit line refers to.
        Dim invoiceLine As DataRowView = TryCast(OutCompleteProductsViewBindingSource.Current, DataRowView)
        If invoiceLine Is Nothing Then Exit Sub
        Dim outProdId As Long = mc_lng(invoiceLine("id"))

        ' A line can be credited up to the quantity sold, over all credit notes together.
        Dim alreadyCredited As Double = 0
        Try
            alreadyCredited = mc_dbl(Creditnote_productsTableAdapter.GetTotalQuantityByOutProdIdQuery(outProdId))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while checking credited quantity>"))
        End Try
        If alreadyCredited + Quantity_nud.Value > mc_dbl(invoiceLine("quantity")) Then
            MessageBox.Show(mMessages.translateEntry("<Quantity larger than the quantity not yet credited>") & " (" & (mc_dbl(invoiceLine("quantity")) - alreadyCredited) & ")")
            Exit Sub
        End If

        Try
            ' The price, tax and remark are copied from the invoice line. The line is stored at
            ' once, under 0 for a new credit note.
            Creditnote_productsTableAdapter.Insert(m_currentCreditnoteId, outProdId, Quantity_nud.Value, CDec(mc_dbl(invoiceLine("out_price"))), mc_dbl(invoiceLine("out_tax")), mc_str(invoiceLine("OutProd_remark")))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
            MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
            Exit Sub
        End Try
        fillLines()
    End Sub

    Private Sub DeleteItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteItem_btn.Click
        ' Only the first selected row is deleted, using its theId cell, and the delete takes
        ' effect in the database immediately.
        If DataGridView1.SelectedRows.Count < 1 Then Exit Sub
        Try
            Creditnote_productsTableAdapter.DeleteByIdQuery(CLng(DataGridView1.SelectedRows(0).Cells("theId").Value))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while deleting product>"))
            MessageBox.Show(mMessages.translateEntry("<Error while deleting product>"))
            Exit Sub
        End Try
        fillLines()
    End Sub

    Private Sub Save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_btn.Click
        If Customer_combo.SelectedValue Is Nothing Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub
        End If
        Dim newCreditnoteId As Long
        Try
            ' The new credit note's id is read back as the latest id right after the insert. The
            ' line moves below depend on that id.
            CreditnotesTableAdapter.Insert(CLng(Customer_combo.SelectedValue), CreditnoteDate_dtp.Value.Date, UseRemark_cb.Checked, Remark_tb.Text, IsTaxFree_cb.Checked, CLng(CreditnoteNr_nud.Value), DiscountAmount_nud.Value, DiscountPercent_nud.Value)
            newCreditnoteId = mc_lng(CreditnotesTableAdapter.SelectLatestIdQuery())
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while saving credit note>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving credit note>"))
            Exit Sub
        End Try

        ' The lines stored under 0 move to the new credit note.
        For Each lineRow As DataRowView In CreditnoteproductsBindingSource
            Try
                Creditnote_productsTableAdapter.UpdateByIdQuery(newCreditnoteId, mc_lng(lineRow("id")))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while updating credit note product id = >") & mc_lng(lineRow("id")))
                MessageBox.Show(mMessages.translateEntry("<Error while updating credit note product id = >") & mc_lng(lineRow("id")))
            End Try
        Next

        MessageBox.Show(mMessages.translateEntry("<Successfully saved>"))
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Change_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Button.Click
        If Customer_combo.SelectedValue Is Nothing Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub
        End If
        Try
            ' Only the header is written here, because lines were already stored under this id as
            ' they were added or deleted.
            CreditnotesTableAdapter.UpdateByIdQuery(CLng(Customer_combo.SelectedValue), CreditnoteDate_dtp.Value.Date, UseRemark_cb.Checked, Remark_tb.Text, IsTaxFree_cb.Checked, CLng(CreditnoteNr_nud.Value), DiscountAmount_nud.Value, DiscountPercent_nud.Value, m_currentCreditnoteId)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while saving credit note>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving credit note>"))
            Exit Sub
        End Try

        MessageBox.Show(mMessages.translateEntry("<Successfully updated>"))
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        ' Closing without saving leaves any lines already added in the database, under 0 for a new
        ' credit note, which a later new credit note takes over when saved.
        Me.Close()
    End Sub

End Class
