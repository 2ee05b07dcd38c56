' Lists incoming invoices from a database view in a grid, shows the net, VAT, discount and gross
' totals of the entered row in a chosen currency, and lets the user filter, print, mail, edit and
' delete invoices. On load the table adapters fill the dataset, the saved column layout is
' applied, and the current layout is written back. After that, each column resize or visibility
' change saves the layout again. Entering a row recomputes the totals from the invoice's product
' lines into shared fields, and setConvertedTotals divides them by the currency factor. The filter
' handlers keep the bookyear and supplier ids in fields and rebuild the view through
' filterCurrentView, which refills the view and then applies the paid filter.
Imports System.ComponentModel
Imports ZensaTo
Public Class f_CurrentIncomingInvoices
    Dim mMessages As languageFile
    Dim mLang As languageFile 'language class with dictionaries
    Dim Printer As printDataGridClass
    Private m_currentColumnHeaders As List(Of s_ColumnAndState)
    Private m_printInvisibleRows As Boolean = False
    Private m_selectedCurrencyId As Long
    ''' <summary>
    ''' Stored amounts are divided by this factor. It starts at 1, so amounts are shown as stored
    ''' until a currency is chosen.
    ''' </summary>
    Private m_changingFactor As Double = 1
    Private m_helpSubTotalNet As Double
    Private m_subTotalWithVat As Double
    Private m_totalNet As Double
    Private m_totalVat As Double
    Private m_Discount As Double
    Private m_finalTotal As Double
    Private m_helpSubTotalNetWithDiscount As Double
    Private m_totalNetNoDiscount As Double
    Private m_discountType As String
    ''' <summary>
    ''' A value of 0 or less means no bookyear filter. The supplier field below uses the same rule.
    ''' </summary>
    Private m_bookyearToFilter As Long
    Private m_supplierToFilter As Long
    ''' <summary>
    ''' Stays True until the end of the Load handler. While it is True, the currency handler does
    ''' nothing, the width handler does not save the layout, and createCurrentColumnTitles
    ''' translates the headers.
    ''' </summary>
    Private m_isFirstLoad As Boolean = True


    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' Dit is verplicht voor de windows form designer.
        InitializeComponent()

        ' Laad captions en tooltips in geselecteerde taal
        mLang.LoadCaptions(Me)
        ' Voeg eventuele initialisaties toe na de InitializeComponent ().

    End Sub
    ''' <summary>
    ''' Every adapter is filled before the layout steps, because the grid columns must exist before
    ''' deserializeCurrent can look them up by name. m_isFirstLoad is cleared only after both layout
    ''' calls, so widths set from the saved layout are not saved back one column at a time.
    ''' </summary>
    Private Sub f_CurrentIncomingInvoices_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Offert_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Offert_Products)
        Me.In_InvoiceTableAdapter.Fill(Me.SimplyfactDBDataSet.In_Invoice)
        Me.Out_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_Products)
        Me.In_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.In_Products)
        Me.SuppliersTableAdapter.Fill(Me.SimplyfactDBDataSet.Suppliers)
        Me.BookyearsTableAdapter.Fill(Me.SimplyfactDBDataSet.Bookyears)
        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        Me.In_CompleteInvoicesViewTableAdapter.Fill(Me.SimplyfactDBDataSet.In_CompleteInvoicesView)

        'retrieve columns settings
        deserializeCurrent()
        'add a list of column titles to a combobox
        createCurrentColumnTitles()
        m_isFirstLoad = False
        ClearFilterSupplier_button.Enabled = False
        ClearFilterBookyear_button.Enabled = False
    End Sub
    'select currency
    Private Sub Currency_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
        ' The load's fill of the currencies raises this while the fill's reader is still open on the
        ' currencies adapter's connection; a query on it then would be a second reader there (the
        ' connection string has no MARS). The amounts start as stored, as in the product list.
        If m_isFirstLoad Then Exit Sub
        Try
            ' SelectedValue may be Nothing or not numeric before the combo is bound; that case is
            ' logged and the handler stops with the old factor.
            m_selectedCurrencyId = CLng(Currency_combo.SelectedValue)
        Catch ex As Exception
            Main.err.appendError(ex, "Error setting selected currency, possibly no currency set / selected")
            Exit Sub
        End Try
        ' An id of 0 leaves the factor and the grid cells unchanged.
        If m_selectedCurrencyId <> 0 Then
            Try
                m_changingFactor = CDbl(CurrenciesTableAdapter.SelectValueByIdQuery(m_selectedCurrencyId))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Exit Sub
            End Try
            ' A stored factor of 0 falls back to 1, so the divisions below and in
            ' setConvertedTotals never divide by zero.
            If (m_changingFactor = 0) Then
                m_changingFactor = 1
            End If
            ' Totals are zero until a row has been entered, and then there is nothing to convert
            ' yet.
            If m_totalNet <> 0 Then
                setConvertedTotals()
            End If
            For Each row As DataGridViewRow In Me.DataGridView1.Rows
                Dim discountEntry As Double = 0
                Try
                    ' The discount is read again from the database for each row instead of taken
                    ' from the cell, so choosing currencies one after another never compounds. For
                    ' example, a stored 10 with factor 2 shows 5, and switching to factor 4 shows
                    ' 2.5, not 1.25.
                    discountEntry = CDbl(In_CompleteInvoicesViewTableAdapter.SelectDiscountAmountByIdQuery(CLng(row.Cells("theId").Value)))
                Catch ex As Exception
                    Main.err.appendError(ex, "Current db value = 0")
                    discountEntry = 0
                End Try
                row.Cells("amount_discount").Value = Math.Round((discountEntry / m_changingFactor), My.Settings.default_dec_price)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Recomputes the totals of the entered invoice from its product lines. For example, with one
    ''' line of quantity 3, price 10, tax 21 and a 10 percent discount, the net without discount is
    ''' 30, the net is 27, the VAT is 5.67 and the final total is 32.67.
    ''' </summary>
    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        Dim lst_prodIds As New List(Of Long)

        'set all totals back to zero
        m_subTotalWithVat = 0
        m_totalNet = 0
        m_totalNetNoDiscount = 0
        m_totalVat = 0
        m_helpSubTotalNet = 0
        m_finalTotal = 0
        m_helpSubTotalNetWithDiscount = 0

        ' Only a positive percent discount counts here. Otherwise the type is empty and the
        ' discount is 0, so every line is taken at full price.
        If mc_general.mc_lng(DataGridView1.Rows(e.RowIndex).Cells("percent_discount").Value) > 0 Then
            m_discountType = "%"
            m_Discount = mc_general.mc_lng(DataGridView1.Rows(e.RowIndex).Cells("percent_discount").Value)
        Else
            m_discountType = ""
            m_Discount = 0
        End If

        Dim lDt_Product As New DataTable
        'make sure you try at least 3 times
        Try
            ' If the first query fails, the retry loop below runs four more attempts. Each attempt
            ' that succeeds overwrites the table. If all of them fail, the table stays empty and
            ' every total shows 0.
            lDt_Product = In_ProductsTableAdapter.GetDataByInvId(DataGridView1.Rows(e.RowIndex).Cells("theId").Value)
        Catch ex As Exception
            For x As Integer = 0 To 3
                Try
                    lDt_Product = In_ProductsTableAdapter.GetDataByInvId(DataGridView1.Rows(e.RowIndex).Cells("theId").Value)
                Catch ex2 As Exception

                End Try
            Next
        End Try

        For Each prodRow As DataRow In lDt_Product.Rows
            lst_prodIds.Add(CLng(prodRow("id")))

            ' The line's net before discount. It is added to the no-discount total, and the
            ' discounted net is worked out again from the same product.
            m_helpSubTotalNet = prodRow("quantity") * prodRow("net_in_price")

            'total
            m_totalNetNoDiscount = m_totalNetNoDiscount + m_helpSubTotalNet

            'calculate first 
            m_helpSubTotalNetWithDiscount = prodRow("quantity") * prodRow("net_in_price") - prodRow("quantity") * prodRow("net_in_price") * (m_Discount / 100)
            'total 
            m_totalNet = m_totalNet + m_helpSubTotalNetWithDiscount
            'calculate the vat amount of the subtotal prodRow by one
            m_totalVat = m_totalVat + ((m_helpSubTotalNetWithDiscount * prodRow("in_tax")) / 100)
        Next

        m_subTotalWithVat = m_totalNet + m_totalVat
        m_finalTotal = m_subTotalWithVat

        ' Shows the new totals divided by the current currency factor.
        setConvertedTotals()
    End Sub
    'when something is selected from the columntitles collection combobox
    Private Sub ColumnTitlesCollection_CB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColumnTitlesCollection_CB.SelectedIndexChanged
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then Exit Sub

        ' The state combo gets the string of the item's returnState, so its entries must match
        ' those strings for applyFilter_button_Click to find "visible".
        EnOrDisabled_CB.SelectedItem = CType(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).returnState.ToString
    End Sub
    'when the check box is changed change value
    Private Sub PrintHiddenColumns_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintHiddenColumns_cb.CheckedChanged
        m_printInvisibleRows = PrintHiddenColumns_cb.Checked
    End Sub
    'opens the selected in-invoice
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' A double click does the same as the Edit button and opens the selected row, which is not
        ' necessarily the cell that was clicked.
        Edit_button_Click(Me, e)
    End Sub

#Region "filters"
    Private Sub pFilter_none_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pFilter_none.CheckedChanged
        filterCurrentView()
    End Sub

    Private Sub pFilter_payed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pFilter_payed.CheckedChanged
        filterCurrentView()
    End Sub

    Private Sub pFilter_unpayed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pFilter_unpayed.CheckedChanged
        filterCurrentView()
    End Sub
#End Region
#Region "Show hidden/visible columns"
    ''' <summary>
    ''' During load, the widths set by deserializeCurrent also raise this event. The first-load
    ''' guard keeps those from being saved back one at a time.
    ''' </summary>
    Private Sub DataGridView1_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        'after the first load width changes are made by the user
        If Not m_isFirstLoad Then
            createCurrentColumnTitles()
        End If
    End Sub
    'deserializes the current column settings and loads them into the collection
    Private Sub deserializeCurrent()
        Dim m_colToAdapt As s_ColumnAndState()

        Try
            ' The layout is stored under the key "IncomingInvoicesView". createCurrentColumnTitles
            ' writes to the same key.
            Dim serializer As New mc_serializer("IncomingInvoicesView")
            m_colToAdapt = CType(serializer.deSerializeToColAndState, s_ColumnAndState())
        Catch ex As Exception
            MessageBox.Show("error while trying to serialize" + vbNewLine + ex.ToString)
        End Try

        ' The array stays Nothing if reading fails, and then the grid keeps its designer layout.
        If m_colToAdapt IsNot Nothing Then
            Dim cnt As Integer = 0
            For cnt = 0 To m_colToAdapt.GetUpperBound(0)
                Select Case CType(m_colToAdapt(cnt).state, ColumnState)
                    Case ColumnState.visible
                        ' Columns are looked up by name, so a saved name that no grid column has
                        ' raises an exception here.
                        DataGridView1.Columns(m_colToAdapt(cnt).title).Visible = True
                        ' Auto size is switched off for visible columns so that the saved width
                        ' below is kept.
                        DataGridView1.Columns(m_colToAdapt(cnt).title).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    Case Else
                        DataGridView1.Columns(m_colToAdapt(cnt).title).Visible = False
                End Select
                DataGridView1.Columns(m_colToAdapt(cnt).title).Width = m_colToAdapt(cnt).width
            Next
        End If

    End Sub
    'reads the current columns and creates a collection of type s_columnandstate (column name and visible/invisible)
    Private Sub createCurrentColumnTitles()
        ' Rebuilds the column list and the combo from the live grid, and then saves the layout.
        ' Every call overwrites the stored settings with the current visibility and widths.
        ColumnTitlesCollection_CB.Items.Clear()
        m_currentColumnHeaders = New List(Of s_ColumnAndState)
        Dim rowCounter As Integer = 0
        Dim theNewItem As s_ColumnAndState
        Dim m_columnToRowCollection() As s_ColumnAndState

        For Each column As DataGridViewColumn In DataGridView1.Columns
            rowCounter = rowCounter + 1

            ' Translation runs only on the first load. On later calls the header already holds the
            ' translated text, which would be wrapped and looked up again.
            If m_isFirstLoad Then
                'init
                DataGridView1.Columns(column.Name).HeaderText = mMessages.translateEntry("<" + column.HeaderText + ">")
            End If

            Dim currentVisibility As ColumnState
            'selects the correct enum
            If column.Visible Then
                currentVisibility = ColumnState.visible
            Else
                currentVisibility = ColumnState.hidden
            End If

            'create new item
            theNewItem = New s_ColumnAndState
            theNewItem.title = column.Name
            theNewItem.header = column.HeaderText
            theNewItem.state = currentVisibility
            theNewItem.width = column.Width
            'add to arraylist
            m_currentColumnHeaders.Add(theNewItem)
            'add to combo
            ColumnTitlesCollection_CB.Items.Add(theNewItem)
            ' Display and value members are set again on each pass of the loop. The combo shows
            ' the translated header, while the title holds the column name used by setVisible.
            ColumnTitlesCollection_CB.ValueMember = "returnState"
            ColumnTitlesCollection_CB.DisplayMember = "header"

            ' The array grows by one for each column. With no columns it stays Nothing and nothing
            ' is saved.
            ReDim Preserve m_columnToRowCollection(rowCounter - 1)
            m_columnToRowCollection(rowCounter - 1) = theNewItem
        Next

        If m_columnToRowCollection IsNot Nothing Then
            'serialize
            Try
                Dim serializer As New mc_serializer("IncomingInvoicesView")
                serializer.SerializeMe(m_columnToRowCollection)
            Catch ex As Exception
                MessageBox.Show("error while trying to serialize" + vbNewLine + ex.ToString)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides one column by name and then saves the whole layout through
    ''' createCurrentColumnTitles.
    ''' </summary>
    Private Sub setVisible(ByVal columnName As String, ByVal visible As Boolean)
        Dim tempState As ColumnState

        Select Case visible
            Case False
                tempState = ColumnState.hidden
            Case True
                tempState = ColumnState.visible
        End Select

        DataGridView1.Columns(columnName).Visible = visible

        If visible Then
            ' A column that is made visible gets a fixed width of 50, because auto size is
            ' switched off. Its earlier width is not restored.
            DataGridView1.Columns(columnName).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGridView1.Columns(columnName).Width = "50"
        End If

        createCurrentColumnTitles()
    End Sub
#End Region
#Region "calculate sums"
    ''' <summary>
    ''' Writes the shared totals into the text boxes, each divided by the currency factor. The net
    ''' without discount is rounded to 4 decimals, the VAT to 2 decimals, and the others to the
    ''' configured price decimals.
    ''' </summary>
    Private Sub setConvertedTotals()
        totalExclVat_tb.Text = CStr(Math.Round(m_totalNetNoDiscount / m_changingFactor, 4))
        totalVat_tb.Text = CStr(Math.Round(m_totalVat / m_changingFactor, 2))
        SubTotal_tb.Text = CStr(Math.Round(m_totalNet / m_changingFactor, My.Settings.default_dec_price))
        'if there is an amount discount
        If m_discountType = "" AndAlso m_Discount > 0 Then
            Discount_tb.Text = CStr(Math.Round(m_Discount / m_changingFactor, My.Settings.default_dec_price))
        Else
            ' For example, a 10 percent discount shows "10" in the text box and "%" as the symbol,
            ' whatever the factor.
            Discount_tb.Text = CStr(Math.Round(m_Discount, 0))
        End If
        totalInclVat_tb.Text = CStr(Math.Round(m_finalTotal / m_changingFactor, My.Settings.default_dec_price))
        DiscountSymbol_tb.Text = m_discountType
    End Sub
#End Region
#Region "Openmail"
    Public Function OpenEmail(ByVal EmailAddress As String, Optional ByVal Subject As String = "", Optional ByVal Body As String = "") As Boolean
        Dim mailTo As String = EmailAddress
        Dim Success As Boolean = True

        ' The prefix check ignores case. For example, ("", "Incoming invoice") becomes
        ' "mailto:?subject=Incoming%20invoice". A body goes after "?" or "&", depending on whether a
        ' subject came first. Subject and body are URL-encoded.
        If LCase(Strings.Left(mailTo, 7)) <> "mailto:" Then mailTo = "mailto:" & mailTo
        If Not Subject = "" Then mailTo = mailTo & "?subject=" & Uri.EscapeDataString(Subject)
        If Not Body = "" Then
            mailTo = mailTo & IIf(Subject = "", "?", "&")
            mailTo = mailTo & "body=" & Uri.EscapeDataString(Body)
        End If
        ' A failure to start the default mail program is logged, and the method returns False
        ' instead of throwing.
        Try
            System.Diagnostics.Process.Start(mailTo)
        Catch ex As Exception
            Main.err.appendError(ex, "Error opening default email program")
            Success = False
        End Try
        Return Success
    End Function
#End Region
#Region "deleting row"
    'deletes the row after checking if all sold
    Private Sub deleteRow(ByVal whichId As Long)
        Dim stillUsed As Boolean = False
        Dim rowText As String = mMessages.translateEntry("<Following products are still used:>") + vbNewLine
        Dim lst_prodIds As New List(Of Long)
        Dim lDt_Product As New DataTable
        lDt_Product = In_ProductsTableAdapter.GetDataByInvId(whichId)

        For Each prodRow As DataRow In lDt_Product.Rows
            lst_prodIds.Add(CLng(prodRow("id")))
        Next

        ' An invoice with no product lines skips every check and goes straight to deleting the
        ' invoice.
        If lst_prodIds.Count >= 1 Then
            'first run through all products and check if selling is finished
            For Each prodId As Long In lst_prodIds
                Try
                    'check outproducts
                    If CInt(Out_ProductsTableAdapter.TotalByInProdIdQuery(prodId)) > 0 Then
                        'true if already sold
                        stillUsed = True
                        rowText = rowText + CStr(prodId) + " (out) " + vbNewLine
                    End If
                    'check offert products
                    If (CInt(Offert_ProductsTableAdapter.SelectTotalQuantityByInProdIdQuery(prodId)) > 0) Then
                        'true if already sold in offer
                        stillUsed = True
                        rowText = rowText + CStr(prodId) + " (offert) " + vbNewLine
                    End If
                Catch ex As Exception
                    ' A failed count is treated as still in use, so a database error blocks the
                    ' deletion instead of letting it through.
                    stillUsed = True
                    Main.err.appendError(ex, mMessages.translateEntry("<Error during count current sold products>"))
                    MessageBox.Show(mMessages.translateEntry("<Error during count current sold products>"))
                End Try
            Next

            ' If any line is in use, nothing is deleted, neither lines nor invoice. The message
            ' lists each line id with (out) or (offert).
            If stillUsed Then
                MessageBox.Show(rowText)
                Exit Sub
            Else
                'if no product is used anymore then delete
                For Each prodId As Long In lst_prodIds
                    ' Each line is deleted on its own. A failed delete is reported, and the loop
                    ' and the invoice delete below still go on.
                    Try
                        In_ProductsTableAdapter.DeleteByIdQuery(prodId)
                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current incoming product entry>"))
                        MessageBox.Show(mMessages.translateEntry("<Error during deleting current incoming product entry>"))
                    End Try
                Next
            End If

        End If

        Try
            ' This runs when the products were deleted or there were none. It also runs when some
            ' product deletes failed.
            In_InvoiceTableAdapter.DeleteByIdQuery(whichId)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current invoice>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deleting current invoice>"))
        End Try


    End Sub

#End Region
#Region "Filtering"
    'filters on bookyear
    Private Sub applyFilterBookyear_button_Click(sender As System.Object, ByVal e As System.EventArgs) Handles applyFilterBookyear_button.Click
        ' A selected value of 0 or less is treated by filterCurrentView as no bookyear filter.
        m_bookyearToFilter = CLng(Bookyears_CB.SelectedValue)
        ' The apply button stays disabled until the filter is cleared, so only one bookyear filter
        ' is active at a time.
        applyFilterBookyear_button.Enabled = False
        ClearFilterBookyear_button.Enabled = True
        filterCurrentView()
    End Sub
    'filters on supplier
    Private Sub applyFilterCustomer_button_Click(sender As System.Object, ByVal e As System.EventArgs) Handles applyFilterCustomer_button.Click
        ' Sets the supplier filter and rebuilds the view.
        m_supplierToFilter = CLng(Suppliers_CB.SelectedValue)
        applyFilterCustomer_button.Enabled = False
        ClearFilterSupplier_button.Enabled = True
        filterCurrentView()
        ' The refilled discounts are converted to the chosen currency again.
        Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)
    End Sub
    'clear filter on bookyear
    Private Sub ClearFilterBookyear_button_Click(sender As System.Object, ByVal e As System.EventArgs) Handles ClearFilterBookyear_button.Click
        ' Setting the id to 0 turns the bookyear filter off in filterCurrentView.
        m_bookyearToFilter = 0
        applyFilterBookyear_button.Enabled = True
        ClearFilterBookyear_button.Enabled = False
        filterCurrentView()

    End Sub
    'clear filter on supplier
    Private Sub ClearFilterCustomer_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFilterSupplier_button.Click
        m_supplierToFilter = 0
        applyFilterCustomer_button.Enabled = True
        ClearFilterSupplier_button.Enabled = False
        filterCurrentView()
        Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)
    End Sub
    ''' <summary>
    ''' Rebuilds the view from both filter fields and the paid radio buttons. A bookyear is applied
    ''' by refilling the view by date range; a supplier alone is applied as a binding source filter;
    ''' both together refill by dates and supplier. For example, supplier 7 with only paid checked
    ''' gives the filter "supplier = 7 and payed = 'true'".
    ''' </summary>
    Private Sub filterCurrentView()
        'clear all filters & re-fill
        InCompleteInvoicesViewBindingSource.RemoveFilter()
        Me.In_CompleteInvoicesViewTableAdapter.Fill(Me.SimplyfactDBDataSet.In_CompleteInvoicesView)

        Dim m_filterString As String = ""

        'prepare filters
        If m_bookyearToFilter <= 0 AndAlso m_supplierToFilter <= 0 Then
            filterPayed()
        Else
            If m_bookyearToFilter > 0 AndAlso m_supplierToFilter <= 0 Then
                Dim m_billdateMin As New Date
                Dim m_billdateMax As New Date
                Dim m_billdates As List(Of Date) = returnMinAndMaxDates(m_bookyearToFilter)
                ' returnMinAndMaxDates either returns the start and end date or throws. The
                ' message shows only if a different count ever comes back.
                If m_billdates.Count = 2 Then
                    Me.In_CompleteInvoicesViewTableAdapter.FillByDates(Me.SimplyfactDBDataSet.In_CompleteInvoicesView, m_billdates(0), m_billdates(1))
                Else
                    MessageBox.Show(mMessages.translateEntry("<Error while generating view>"))
                    Exit Sub
                End If
            ElseIf m_bookyearToFilter <= 0 AndAlso m_supplierToFilter > 0 Then
                m_filterString = "supplier = " + CStr(m_supplierToFilter)
            ElseIf m_bookyearToFilter > 0 AndAlso m_supplierToFilter > 0 Then
                Dim m_billdateMin As New Date
                Dim m_billdateMax As New Date
                Dim m_billdates As List(Of Date) = returnMinAndMaxDates(m_bookyearToFilter)
                If m_billdates.Count = 2 Then
                    Me.In_CompleteInvoicesViewTableAdapter.FillByDateAndSupplier(Me.SimplyfactDBDataSet.In_CompleteInvoicesView, m_billdates(0), m_billdates(1), m_supplierToFilter)
                Else
                    MessageBox.Show(mMessages.translateEntry("<Error while generating view>"))
                    Exit Sub
                End If
            End If

            'apply filters
            InCompleteInvoicesViewBindingSource.Filter = m_filterString
            filterPayed()
        End If
    End Sub
    ''' <summary>
    ''' Adds the paid condition to whatever filter is already set, joining them with "and". The
    ''' "none" option adds nothing, so only the earlier filter remains.
    ''' </summary>
    Private Sub filterPayed()
        Dim m_filterString As String = ""

        If InCompleteInvoicesViewBindingSource.Filter IsNot Nothing Then m_filterString = InCompleteInvoicesViewBindingSource.Filter

        If pFilter_payed.Checked Then
            If m_filterString.Length > 0 Then
                m_filterString = m_filterString + " and payed = 'true'"
            Else
                m_filterString = "payed='true'"
            End If
        End If

        If pFilter_unpayed.Checked Then
            If m_filterString.Length > 0 Then
                m_filterString = m_filterString + " and payed = 'false'"
            Else
                m_filterString = "payed='false'"
            End If
        End If

        InCompleteInvoicesViewBindingSource.Filter = m_filterString
    End Sub
    ''' <summary>
    ''' Uses the first row of the bookyear with that id. An id with no row throws here, and the
    ''' exception goes to the filter handler.
    ''' </summary>
    Private Function returnMinAndMaxDates(ByVal bookYearId As Long) As List(Of Date)
        Dim m_dates As New List(Of Date)
        Dim m_returnTable As DataTable

        m_returnTable = CType(BookyearsTableAdapter.GetDataById(bookYearId), DataTable)

        m_dates.Add(CDate(m_returnTable.Rows(0)("startdate")))
        m_dates.Add(CDate(m_returnTable.Rows(0)("enddate")))

        Return m_dates

    End Function
#End Region
#Region "Printing"
    Private Sub print_preview_button_Click(sender As System.Object, ByVal e As System.EventArgs) Handles print_preview_button.Click
        ' Only the first selected row is previewed, even when several rows are selected.
        If DataGridView1.SelectedRows.Count <= 0 Then Exit Sub

        Dim invoiceId As Long = CLng(DataGridView1.SelectedRows(0).Cells("theId").Value)
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim invoice As FactObject
            invoice = New FactObject(CType(invoiceId, Decimal), typeOfDoc.incoming)
            Dim pdfmaken As New cToPDF(invoice)
            pdfmaken.pdfFunc(True, False, False, False, False, False, False, False)
        Catch ex As Exception
            Main.err.appendError(ex, "")
            ' Any failure while building or showing the PDF is logged and shown in full, and the
            ' cursor below is reset in both cases.
            MessageBox.Show(ex.ToString)
        End Try

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub applyFilter_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilter_button.Click
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then Exit Sub

        Dim m_visible As Boolean
        m_visible = False

        ' Any state other than the string "visible" hides the column.
        If EnOrDisabled_CB.SelectedItem = "visible" Then m_visible = True

        setVisible(CType(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).title, m_visible)

    End Sub

    Private Sub PrintPreview_button_Click(sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreview_button.Click
        ' A new print helper is made on each click, so the current print-hidden-columns and
        ' selected-rows-only choices are picked up. The button below does the same.
        Printer = New printDataGridClass(Me.DataGridView1, mMessages.translateEntry("<Current outgoing invoices>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.ShowPrintPreviewDialog()
    End Sub

    Private Sub Print_button_Click(sender As System.Object, ByVal e As System.EventArgs) Handles Print_button.Click
        Printer = New printDataGridClass(Me.DataGridView1, mMessages.translateEntry("<Current outgoing invoices>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.Print()
    End Sub

    Private Sub print_invoice_button_Click(sender As System.Object, ByVal e As System.EventArgs) Handles print_invoice_button.Click

    End Sub
#End Region
#Region "Editing / refresh / sending mail"
    'opens a edit screen
    Private Sub Edit_button_Click(sender As System.Object, e As System.EventArgs) Handles Edit_button.Click
        ' Opens the first selected invoice in its own editor as a child of the same MDI parent.
        ' The editor is not modal, so this grid is not updated after edits until Refresh is used.
        If DataGridView1.SelectedRows.Count < 1 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim CurrentInvoiceUpdate As New cIn_Invoice(CLng(DataGridView1.SelectedRows(0).Cells("theId").Value))
        ' The invoice properties are loaded by id before the editor form receives the object.
        CurrentInvoiceUpdate.loadPropertiesById()
        Dim infInvoiceEdit As New f_In_Invoice(CurrentInvoiceUpdate)
        infInvoiceEdit.WindowState = FormWindowState.Normal
        infInvoiceEdit.StartPosition = FormStartPosition.CenterScreen
        infInvoiceEdit.MdiParent = Me.MdiParent
        infInvoiceEdit.Show()

        Me.Cursor = Cursors.Default
    End Sub
    'refreshes current data
    Private Sub Refresh_button_Click(sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_button.Click
        Me.In_CompleteInvoicesViewTableAdapter.Fill(Me.SimplyfactDBDataSet.In_CompleteInvoicesView)
        ' filterCurrentView refills the view again and applies the bookyear, supplier and paid
        ' filters.
        filterCurrentView()
    End Sub
    'mails the selected row
    Private Sub mail_button_Click(sender As System.Object, ByVal e As System.EventArgs) Handles mail_button.Click
        Dim askAdvancedMail As Boolean = True
        If DataGridView1.SelectedRows.Count <= 0 Then Exit Sub
        Dim invoiceId As Long = CLng(DataGridView1.SelectedRows(0).Cells("theId").Value)

        Me.Cursor = Cursors.WaitCursor
        Dim invoice As New FactObject(CType(invoiceId, Decimal), typeOfDoc.incoming)
        Dim pdfmaken As New cToPDF(invoice)
        ' The PDF is built first, with the first flag False unlike the preview button, so that its
        ' path in pdfLocation can be attached to the built-in mail form.
        pdfmaken.pdfFunc(False, False, False, False, False, False, False, False)
        Me.Cursor = Cursors.Default
        Dim whichFile As String = pdfmaken.pdfLocation
        Dim EmailText As String = My.Settings.MyEmailTemplate_InInv

        ' With the external mail program, only the subject is passed, and the recipient, body and
        ' PDF are not added.
        If Not My.Settings.myEmailUseBuiltinEmail Then
            OpenEmail("", mMessages.translateEntry("<Incoming invoice>"))
        ElseIf My.Settings.myEmailUseBuiltinEmail = True Then

            Dim mailForm As New m_Mail(invoice, EmailText)
            mailForm.lstAttachment.Items.Add(whichFile)
            mailForm.TextBoxAan.Text = ""
            mailForm.TextBoxOnderwerp.Text = mMessages.translateEntry("<Incoming invoice>")
            mailForm.RadHigh.Checked = True
            mailForm.RadStyleHtml.Checked = True
            mailForm.ShowDialog()
        End If
    End Sub
#End Region
    'delete information on selected invoice
    Private Sub Delete_button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Delete_button.Click
        If DataGridView1.SelectedRows.Count < 1 Then Exit Sub


        ' Nothing is deleted unless the user answers Yes.
        If Not MessageBox.Show(mMessages.translateEntry("<Are you sure, this action can not be reversed !>"), mMessages.translateEntry("<Attention !>"), MessageBoxButtons.YesNo, MessageBoxIcon.Hand) = System.Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        ' Each selected invoice goes through deleteRow, which blocks invoices whose products are
        ' still in use. An exception on one row is logged, and the loop moves on to the next row.
        For Each row As DataGridViewRow In DataGridView1.SelectedRows
            Try
                deleteRow(CLng(row.Cells("theId").Value))
            Catch ex As Exception
                Main.err.appendError(ex, "")
            End Try
        Next

        ' This reloads the view with the current filters applied again.
        filterCurrentView()

    End Sub


    'background worker 
    Private Sub calculateTotalsVisibleRows(ByVal pWorker As BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs)

    End Sub
    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        Me.Close()
    End Sub

End Class
