' Shows the current orders in a grid and works on the selected ones: totals, currency display,
' column layout, printing, mailing, editing and conversion into an invoice. Load fills the dataset
' tables, restores the saved column layout and then clears m_isFirstLoad, which until then keeps
' the currency and column-width handlers from doing their work. Entering a row recomputes that
' order's net, VAT and discount totals into the m_ fields, and setConvertedTotals shows them
' divided by m_changingFactor, which the currency combo sets from the chosen currency. Column
' visibility and width changes are saved under the key CurrentOrdersView and read back on the next
' load. Converting first checks that no selected order already has a live invoice and that every
' line has an in-product, then inserts the invoice header, its out-product lines and the order
' links, in that order.
Imports SimplyFact.Mail
Imports System.Management
Imports Microsoft.Office.Interop
Imports ZensaTo

''' <summary>
''' Grid cells are read by column name (theId, CustomerId, percent_discount, amount_discount,
''' taxfree, remark, prepaid and others), so renaming a grid column breaks these reads at run time.
''' </summary>
Public Class f_CurrentOrders
#Region "Declarations"
    Private mMessages As languageFile
    Private mLang As languageFile
    Private Printer As printDataGridClass

    ''' <summary>
    ''' Rebuilt from scratch by each createCurrentColumnTitles call, with one entry per grid column
    ''' holding its name, header text, visibility and width.
    ''' </summary>
    Private m_currentColumnHeaders As List(Of s_ColumnAndState)
    ''' <summary>
    ''' Mirrors PrintHiddenColumns_cb and is handed to printDataGridClass when printing or
    ''' previewing the grid.
    ''' </summary>
    Private m_printInvisibleRows As Boolean = False
    Private m_selectedCurrencyId As Long
    ''' <summary>
    ''' Divisor for every displayed amount. Stored amounts are in the default currency, so 1.0
    ''' leaves them unchanged; the currency handler resets a zero factor to 1.0 so the divisions
    ''' never divide by zero.
    ''' </summary>
    Private m_changingFactor As Double = 1.0
    ''' <summary>
    ''' Scratch value for one order line's net amount before discount, overwritten on each line in
    ''' DataGridView1_RowEnter.
    ''' </summary>
    Private m_helpSubTotalNet As Double
    Private m_subTotalWithVat As Double
    ''' <summary>
    ''' Net total of the entered order after the percentage discount on each line, or after taking
    ''' off the amount discount.
    ''' </summary>
    Private m_totalNet As Double
    Private m_totalVat As Double
    ''' <summary>
    ''' Holds a percentage when m_discountType is "%" and a currency amount when it is "", so its
    ''' meaning depends on that field.
    ''' </summary>
    Private m_Discount As Double
    Private m_finalTotal As Double
    Private m_helpSubTotalNetWithDiscount As Double
    ''' <summary>
    ''' Net total of the entered order before any discount; setConvertedTotals shows it as the total
    ''' excluding VAT.
    ''' </summary>
    Private m_totalNetNoDiscount As Double
    ''' <summary>
    ''' Either "%" or ""; it picks how m_Discount is applied and displayed, and it is shown next to
    ''' the discount box.
    ''' </summary>
    Private m_discountType As String

    Private m_bookyearToFilter As Long

    ''' <summary>
    ''' Customer id used as the grid filter; 0 or less means no customer filter.
    ''' </summary>
    Private m_customerToFilter As Long
    ''' <summary>
    ''' True until Load finishes. While set, the currency handler does nothing, width changes are
    ''' not re-saved, and createCurrentColumnTitles translates the column headers.
    ''' </summary>
    Private m_isFirstLoad As Boolean = True
    Private helpDataTable As DataTable
    Private dezeDir As String
    ''' <summary>
    ''' Created fresh for each invoice conversion and set to Nothing again when a conversion
    ''' completes.
    ''' </summary>
    Private myInvoiceHelper As mc_invoicehelper

    ''' <summary>Set by Orders > Convert > Multiple orders to invoice: Convert_Invoice_btn makes one
    ''' invoice of all selected orders (of one customer) instead of the first selected.</summary>
    Public Property multipleOrders As Boolean
#End Region

#Region "Initialize"
    ''' <summary>
    ''' The language files are taken before InitializeComponent, and captions are loaded after it
    ''' because the controls must exist first.
    ''' </summary>
    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        mLang.LoadCaptions(Me)
    End Sub
#End Region

#Region "Loading"

    ''' <summary>
    ''' Fills the dataset tables the form reads, then restores and re-saves the column layout. The
    ''' restore must run before createCurrentColumnTitles, which translates headers only while
    ''' m_isFirstLoad is still True.
    ''' </summary>
    Private Sub f_CurrentOrders_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.In_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.In_Products)
        Me.Out_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_Products)
        Me.Out_InvoiceTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_Invoice)
        Me.Order_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Order_Products)
        Me.OrderTableAdapter.Fill(Me.SimplyfactDBDataSet.Order)
        Me.Orders_CompleteViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Orders_CompleteView)
        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
        ' Per-user application data folder with a SimplyFact subfolder appended.
        dezeDir = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\SimplyFact"

        deserializeCurrent()
        createCurrentColumnTitles()

        ' From here on, currency changes convert amounts and column width changes save the layout.
        m_isFirstLoad = False
        ' No customer filter is active at start, so only the apply button is usable.
        ClearFilterCustomer_button.Enabled = False
    End Sub
#End Region

#Region "Event Subs"

    ' gets the currency id of the selected currency, set to m_selectedCurrencyId
    Private Sub Currency_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
        ' The load's fill of the currencies raises this while the fill's reader is still open on the
        ' currencies adapter's connection; a query on it then would be a second reader there (the
        ' connection string has no MARS). The amounts start as stored, as in the product list.
        If m_isFirstLoad Then Exit Sub
        Try
            ' Fails when no currency is selected or the value cannot become a Long; that is logged
            ' and the grid is left unconverted.
            m_selectedCurrencyId = Currency_combo.SelectedValue
        Catch ex As Exception
            Main.err.appendError(ex, "Error while setting selected currency id, possibly no default currency set / selected")
            Exit Sub
        End Try
        ' A zero id is treated as no currency, so the factor and the displayed amounts keep their
        ' current values.
        If Not m_selectedCurrencyId = 0 Then
            Try
                ' Amounts are divided by this value. For example, a stored 100.00 with a factor of
                ' 2 is shown as 50.00.
                m_changingFactor = CurrenciesTableAdapter.SelectValueByIdQuery(m_selectedCurrencyId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Exit Sub
            End Try
            If m_changingFactor = 0 Then m_changingFactor = 1.0
            ' The total boxes are only redrawn when a row's totals are already present; before any
            ' row is entered they keep their current text.
            If Not m_totalNet = 0 Then setConvertedTotals()
            ' Each row's discount is read again from the database by its theId instead of from the
            ' cell, so switching currencies never divides an already converted value. For example,
            ' a stored 10 becomes 5 at factor 2 and then 2.5 at factor 4, not 1.25.
            For Each row As DataGridViewRow In DataGridView1.Rows
                Dim Discount As Double = 0.0
                Try
                    Discount = System.Convert.ToDouble(Orders_CompleteViewTableAdapter.SelectAmountDiscountById(row.Cells("theId").Value))
                Catch ex As Exception
                    ' A failed lookup shows the row's amount discount as 0.
                    Main.err.appendError(ex, "Row current db value = 0")
                    Discount = 0.0
                End Try
                ' The amount_discount cell now holds the converted value.
                ' Convert_Invoice_btn_Click reads the stored amount from the database instead.
                row.Cells("amount_discount").Value = Math.Round(Discount / m_changingFactor, 2)
            Next
        End If
    End Sub
    ' fills the subtotals when selecting a new row, calculates the totals
    Private Sub DataGridView1_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        Dim theIds As List(Of Long) = New List(Of Long)
        Dim helpInvoice As DataTable

        ' Every total starts at zero, so the values reflect only the row just entered.
        m_subTotalWithVat = 0.0
        m_totalNet = 0.0
        m_totalNetNoDiscount = 0.0
        m_totalVat = 0.0
        m_helpSubTotalNet = 0.0
        m_finalTotal = 0.0
        m_helpSubTotalNetWithDiscount = 0.0
        ' A percentage discount is applied to each line. With no percentage, the stored amount
        ' discount is read after the loop and taken off the net total.
        If DataGridView1.Rows(e.RowIndex).Cells("percent_discount").Value > 0 Then
            m_discountType = "%"
            m_Discount = DataGridView1.Rows(e.RowIndex).Cells("percent_discount").Value
        Else
            m_discountType = ""
            m_Discount = 0.0
        End If

        helpInvoice = New DataTable
        Try
            ' Loads the order lines of the entered row by its theId. On failure it is tried four
            ' more times with errors ignored; if every try fails, the table stays empty, the loop
            ' below runs zero times and the totals stay zero.
            helpInvoice = Order_ProductsTableAdapter.GetDataByOrderId(DataGridView1.Rows(e.RowIndex).Cells("theId").Value)
        Catch ex As Exception
            For i As Integer = 0 To 3
                Try
                    helpInvoice = Order_ProductsTableAdapter.GetDataByOrderId(DataGridView1.Rows(e.RowIndex).Cells("theId").Value)
                Catch inner As Exception
                End Try
            Next
        End Try
        ' Cleared when any line has no in-product (in_prod_id not above 0); the result enables the
        ' convert button, matching the check Convert_Invoice_btn_Click makes before writing.
        Dim allHaveInvoice As Boolean = True
        For Each row As DataRow In helpInvoice.Rows
            theIds.Add(row("id"))
            ' Worked example: quantity 3 at net 10 with a 10% discount gives a line net of 30, a
            ' discounted net of 30 - 3 = 27 and, at 21% out tax, a line VAT of 5.67.
            m_helpSubTotalNet = row("quantity") * row("net_out_price")
            m_totalNetNoDiscount = m_totalNetNoDiscount + m_helpSubTotalNet
            m_helpSubTotalNetWithDiscount = row("quantity") * row("net_out_price") - (row("quantity") * row("net_out_price") * (m_Discount / 100.0))
            m_totalNet += m_helpSubTotalNetWithDiscount
            ' VAT is taken on the discounted line amount, so a percentage discount also lowers the
            ' VAT.
            m_totalVat += (m_helpSubTotalNetWithDiscount * row("out_tax") / 100)
            If Not row("in_prod_id") > 0 Then
                allHaveInvoice = False
            End If
        Next

        ' The amount discount is subtracted after the VAT has been summed, so it does not lower
        ' the VAT. For example, lines with net 100 and VAT 21 and an amount discount of 5 give net
        ' 95 and a final total of 116.
        If m_discountType = "" Then
            Try
                ' An adapter of its own: the row is also entered while the view's fill still reads
                ' on the form's adapter connection.
                Using amountAdapter As New ZensaTo.simplyfactDBDataSetTableAdapters.Orders_CompleteViewTableAdapter
                    ' Reads the stored amount discount for this order, converted with mc_dbl; the
                    ' value is in the default currency.
                    m_Discount = mc_general.mc_dbl(amountAdapter.SelectAmountDiscountById(DataGridView1.Rows(e.RowIndex).Cells("theId").Value))
                End Using
            Catch ex As Exception
                Main.err.appendError(ex, "Error while fetching amount discount, discount set to 0")
                m_Discount = 0.0
            End Try
            m_totalNet = m_totalNet - m_Discount
        End If
        m_subTotalWithVat = m_totalNet + m_totalVat
        ' The final total is the discounted net plus VAT, with no further adjustment.
        m_finalTotal = m_subTotalWithVat

        Convert_Invoice_btn.Enabled = allHaveInvoice
        ' Shows the freshly computed totals converted with the current currency factor.
        setConvertedTotals()

    End Sub


    Private Sub ColumnTitlesCollection_CB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColumnTitlesCollection_CB.SelectedIndexChanged
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then Return

        ' Makes the state combo show the selected column's current state as text;
        ' applyFilter_button_Click compares that text with "visible".
        EnOrDisabled_CB.SelectedItem = CType(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).returnState.ToString
    End Sub

    Private Sub PrintHiddenColumns_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintHiddenColumns_cb.CheckedChanged
        m_printInvisibleRows = PrintHiddenColumns_cb.Checked
    End Sub

    ''' <summary>
    ''' A double-click opens the editor for the first selected row, like the Edit button.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Edit_button_Click(Me, e)
    End Sub

    Private Sub DataGridView1_ColumnWidthChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        ' A width change saves the whole layout again; this is skipped during load so restoring
        ' widths does not trigger saves.
        If m_isFirstLoad = False Then createCurrentColumnTitles()
    End Sub
#End Region

#Region "Helper stuff"

    ''' <summary>
    ''' Reads the layout saved under CurrentOrdersView, the same key createCurrentColumnTitles
    ''' writes, and applies each entry to the grid column with that name. Visible columns get
    ''' AutoSizeMode None so the saved width is kept.
    ''' </summary>
    Private Sub deserializeCurrent()
        Dim deSerialized As s_ColumnAndState() = Nothing
        Try
            Dim deserializer As mc_serializer = New mc_serializer("CurrentOrdersView")
            deSerialized = deserializer.deSerializeToColAndState
        Catch ex As Exception
            ' On a read error the message is shown and the grid keeps its designed layout.
            MessageBox.Show("error while trying to serialize" + vbNewLine + ex.ToString)
        End Try

        If deSerialized Is Nothing = False Then
            Dim i As Integer = 0
            For i = 0 To deSerialized.GetUpperBound(0)
                If deSerialized(i).state = ColumnState.visible Then
                    DataGridView1.Columns.Item(deSerialized(i).title).Visible = True
                    DataGridView1.Columns.Item(deSerialized(i).title).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Else
                    DataGridView1.Columns.Item(deSerialized(i).title).Visible = False
                End If
                DataGridView1.Columns.Item(deSerialized(i).title).Width = deSerialized(i).width
            Next
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the column list in ColumnTitlesCollection_CB and m_currentColumnHeaders from the
    ''' grid, then saves name, header, visibility and width of each column under CurrentOrdersView.
    ''' </summary>
    Private Sub createCurrentColumnTitles()
        ColumnTitlesCollection_CB.Items.Clear()
        m_currentColumnHeaders = New List(Of s_ColumnAndState)

        Dim toSerializeColAndState() As s_ColumnAndState
        Dim i As Integer = 0
        For Each col As DataGridViewColumn In DataGridView1.Columns
            i += 1
            ' Headers are looked up in the message file with the key "<" + header + ">" only on
            ' the first load, so an already translated header is not wrapped and translated again.
            If m_isFirstLoad = True Then DataGridView1.Columns.Item(col.Name).HeaderText = mMessages.translateEntry("<" + col.HeaderText + ">")
            Dim t_state As ColumnState

            If col.Visible = True Then
                t_state = ColumnState.visible
            Else
                t_state = ColumnState.hidden
            End If

            Dim t_colstate As New s_ColumnAndState
            t_colstate.title = col.Name
            t_colstate.header = col.HeaderText
            t_colstate.state = t_state
            t_colstate.width = col.Width

            m_currentColumnHeaders.Add(t_colstate)
            ColumnTitlesCollection_CB.Items.Add(t_colstate)
            ColumnTitlesCollection_CB.ValueMember = "returnState"
            ' The combo lists the header text, while applyFilter_button_Click takes the column
            ' name from the selected item.
            ColumnTitlesCollection_CB.DisplayMember = "header"

            ' The array grows by one slot per column, and i counts columns from 1, so the new
            ' entry goes at i - 1. With no columns it stays Nothing and nothing is saved.
            ReDim Preserve toSerializeColAndState(i - 1)
            toSerializeColAndState(i - 1) = t_colstate
        Next

        If toSerializeColAndState Is Nothing = False Then
            Try
                Dim serializer As mc_serializer = New mc_serializer("CurrentOrdersView")
                serializer.SerializeMe(toSerializeColAndState)
            Catch ex As Exception
                MessageBox.Show("error while trying to serialize" + vbNewLine + ex.ToString)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Shows or hides one grid column; a column made visible is switched to a fixed width of 50.
    ''' The layout is then rebuilt and saved.
    ''' </summary>
    Private Sub setVisible(ByVal columnName As String, ByVal visible As Boolean)
        Dim value As Boolean = True
        Dim newState As ColumnState
        Select Case visible
            Case Is = False
                newState = ColumnState.hidden

            Case Is = value
                newState = ColumnState.visible
        End Select
        DataGridView1.Columns(columnName).Visible = visible
        If visible = True Then
            DataGridView1.Columns(columnName).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGridView1.Columns(columnName).Width = "50"
        End If
        createCurrentColumnTitles()
    End Sub

    ' DataGridView1_RowEnter recalculates totalNet, totalVat and m_finalTotal, they are saved by default in te default currency, who's factor is 1.0 and the name = EURO
    Private Sub setConvertedTotals()
        ' Net before discount and the totals are rounded to 4 decimals and the VAT to 2, each
        ' after division by the currency factor.
        totalExclVat_tb.Text = Math.Round(m_totalNetNoDiscount / m_changingFactor, 4)
        totalVat_tb.Text = Math.Round(m_totalVat / m_changingFactor, 2)
        SubTotal_tb.Text = Math.Round(m_totalNet / m_changingFactor, 4)
        ' An amount discount is a currency value and is converted; a percentage is shown rounded
        ' to a whole number without conversion. For example, 12.5% appears as 12, since Math.Round
        ' rounds halves to even.
        If m_discountType = "" AndAlso m_Discount > 0 Then
            Discount_tb.Text = Math.Round(m_Discount / m_changingFactor, 4)
        Else
            Discount_tb.Text = Math.Round(m_Discount, 0)
        End If
        totalInclVat_tb.Text = Math.Round(m_finalTotal / m_changingFactor, 4)
        ' The symbol box shows "%" for a percentage discount and stays empty for an amount
        ' discount.
        DiscountSymbol_tb.Text = m_discountType

    End Sub

    ''' <summary>
    ''' Builds a mailto URL and hands it to the shell to open the default mail program. It returns
    ''' False when that start throws; the error is logged and not shown.
    ''' </summary>
    Public Function OpenEmail(ByVal EmailAddress As String, _
                          Optional ByVal Subject As String = "", _
                          Optional ByVal Body As String = "") As Boolean

        Dim Url As String
        Dim Success As Boolean = True
        ' Prepare URL
        Url = EmailAddress
        ' The prefix test ignores case, so an address that already starts with MAILTO: is not
        ' prefixed twice.
        If LCase(Strings.Left(Url, 7)) <> "mailto:" Then
            Url = "mailto:" & Url
        End If
        If Subject <> "" Then
            ' For example, the subject "New order : 5" is appended as
            ' "?subject=New%20order%20%3A%205".
            Url = Url & "?subject=" & Uri.EscapeDataString(Subject)
        End If
        If Body <> "" Then
            ' The first parameter takes "?" and any later one takes "&", giving
            ' "mailto:<to>?subject=<s>&body=<b>". The values are URL-encoded.
            Url = Url & IIf(Subject = "", "?", "&") _
            & "body=" & Uri.EscapeDataString(Body)
        End If

        ' Start default email program
        Try
            ' Starting a mailto URL opens whatever program the system has associated with mailto
            ' links.
            System.Diagnostics.Process.Start(Url)
        Catch ex As Exception
            Main.err.appendError(ex, "Error while opening default email program")
            Success = False
        End Try
        OpenEmail = Success
    End Function

    Private Sub createHelpDataTable(ByVal rowId As Integer)
        ' A negative id leaves the current helpDataTable unchanged.
        If rowId < 0 Then Exit Sub
        helpDataTable = New DataTable
        helpDataTable = Order_ProductsTableAdapter.GetDataByOrderId(rowId)
    End Sub

#End Region

#Region "Filter and view"
    Private Sub applyFilterCustomer_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilterCustomer_button.Click
        ' SelectedValue is converted to the customer id; only one of the apply and clear buttons
        ' is enabled at a time.
        m_customerToFilter = Customers_CB.SelectedValue
        applyFilterCustomer_button.Enabled = False
        ClearFilterCustomer_button.Enabled = True
        filterCurrentView()
    End Sub

    Private Sub ClearFilterCustomer_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFilterCustomer_button.Click
        ' A zero id makes filterCurrentView leave the grid unfiltered.
        m_customerToFilter = 0
        applyFilterCustomer_button.Enabled = True
        ClearFilterCustomer_button.Enabled = False
        filterCurrentView()
    End Sub


    ''' <summary>
    ''' Removes the filter, reloads the orders view and converts its discounts to the chosen
    ''' currency again, then applies the customer filter when one is set.
    ''' </summary>
    Private Sub filterCurrentView()
        OrdersCompleteViewBindingSource.RemoveFilter()
        Me.Orders_CompleteViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Orders_CompleteView)
        ' The refilled discounts are converted to the chosen currency again.
        Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)

        Dim filter As String = ""
        If m_customerToFilter <= 0 Then
            Exit Sub
        ElseIf m_customerToFilter > 0 Then
            ' DataView filter syntax on the customer column; for customer 17 this gives "customer
            ' = 17".
            filter = "customer = " & m_customerToFilter
        End If
        OrdersCompleteViewBindingSource.Filter = filter


    End Sub
#End Region

#Region "Buttons"
    Private Sub print_preview_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print_preview_button.Click
        ' Makes a PDF of each selected order with cToPDF, passing True to pdfFunc, and shows a
        ' wait cursor while that runs.
        If DataGridView1.SelectedRows.Count <= 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        For Each row As DataGridViewRow In Me.DataGridView1.SelectedRows
            Dim theId As Long = row.Cells("theId").Value
            Dim factObj As New FactObject(theId, typeOfDoc.order)
            Dim pdfManager As New cToPDF(factObj)
            pdfManager.pdfFunc(True)
        Next
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub applyFilter_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilter_button.Click
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then Exit Sub
        Dim setVisibleTo As Boolean = False
        ' Any state text other than "visible" hides the column.
        If EnOrDisabled_CB.SelectedItem = "visible" Then setVisibleTo = True
        setVisible(CType(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).title, setVisibleTo)
    End Sub

    Private Sub PrintPreview_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreview_button.Click
        ' A new printer object is built on each click, so the current hidden-column and
        ' selected-rows checkboxes apply.
        Printer = New printDataGridClass(Me.DataGridView1, mMessages.translateEntry("<Current orders>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.ShowPrintPreviewDialog()
    End Sub

    Private Sub Print_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print_button.Click
        Printer = New printDataGridClass(Me.DataGridView1, mMessages.translateEntry("<Current orders>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.Print()
    End Sub

    ''' <summary>
    ''' Runs the same PDF step as print_preview_button_Click for each selected order, but calls
    ''' pdfFunc with False, False, False, True.
    ''' </summary>
    Private Sub print_invoice_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print_invoice_button.Click
        If Me.DataGridView1.SelectedRows.Count <= 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        For Each row As DataGridViewRow In Me.DataGridView1.SelectedRows
            Dim theId As Long = row.Cells("theId").Value
            Dim factObj As New FactObject(theId, typeOfDoc.order)
            Dim pdfManager As New cToPDF(factObj)
            pdfManager.pdfFunc(False, False, False, True)
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the first selected order in an editor. When the screen check fails or the MDI parent
    ''' is under 1025 by 1001 pixels it uses f86_Order, otherwise f_Order.
    ''' </summary>
    Private Sub Edit_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit_button.Click
        If Me.DataGridView1.SelectedRows.Count < 1 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim order As New cOrder(Me.DataGridView1.SelectedRows(0).Cells("theId").Value)
        order.loadPropertiesById()

        ' Or evaluates both sides, so the form must have an MDI parent here even when the screen
        ' check alone fails.
        If mc_general.checkScreenResolution(1024, 1000) = False Or (Me.MdiParent.Width < 1025 OrElse Me.MdiParent.Height < 1001) Then
            Dim f86OrderEdit As New f86_Order(order)
            f86OrderEdit.MdiParent = Me.MdiParent
            f86OrderEdit.WindowState = FormWindowState.Normal
            f86OrderEdit.StartPosition = FormStartPosition.CenterScreen
            f86OrderEdit.Show()
        Else
            Dim fOrderEdit As New f_Order(order)
            fOrderEdit.MdiParent = Me.MdiParent
            fOrderEdit.WindowState = FormWindowState.Normal
            fOrderEdit.StartPosition = FormStartPosition.CenterScreen
            fOrderEdit.Show()
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Refresh_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_button.Click
        ' Reloads the orders view; filterCurrentView then reloads it once more while reapplying
        ' the customer filter and the currency conversion.
        Me.Orders_CompleteViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Orders_CompleteView)
        filterCurrentView()
    End Sub

    ''' <summary>
    ''' Mails the first selected order. It finds the customer from the orders view, loads that
    ''' customer's contacts of the default email contact type, writes the order PDF, and then opens
    ''' either the default mail program or the built-in mail dialog.
    ''' </summary>
    Private Sub mail_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mail_button.Click
        If DataGridView1.SelectedRows.Count <= 0 Then Exit Sub
        Dim builtIn As Boolean = True
        Dim theOrderId As Long = Me.DataGridView1.SelectedRows(0).Cells("theId").Value
        ' Takes the first row the view returns for this order id; customer id and name come from
        ' it.
        Dim orderdatarow As DataRow = Orders_CompleteViewTableAdapter.GetDataByOrderId(theOrderId)(0)
        Dim customerId As Long = mc_general.mc_lng(orderdatarow("customer"))
        Dim customerName As String = mc_general.mc_str(orderdatarow("name"))

        Dim contact As cContact
        ' The contact type id comes from the settings. A load failure is reported, but the method
        ' goes on with whatever was loaded.
        Dim ct As cContactType = New cContactType(My.Settings.myDefaultEmailType)
        Try
            ct.loadPropertiesById()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading properties>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading properties>"))
        End Try
        contact = New cContact(customerId, ct)

        Try
            contact.loadContactListByCustIdAndContactType()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading contact list>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading contact list>"))
        End Try

        Me.Cursor = Cursors.WaitCursor
        Dim factuur As New FactObject(theOrderId, typeOfDoc.order)

        Dim pdfManager As New cToPDF(factuur)
        ' Writes the order PDF; its path is read from pdfLocation afterwards and attached in the
        ' built-in dialog.
        pdfManager.pdfFunc(False)

        Me.Cursor = Cursors.Default

        Dim pdfLocation As String = pdfManager.pdfLocation

        Dim Subject As String = My.Settings.MyEmailTemplate_Order

        If My.Settings.myEmailUseBuiltinEmail = False Then
            Dim tmpString As String = ""
            ' The contact's name field is used as the address. Addresses are joined with ";", and
            ' only subject and recipients go into the mailto link, so the PDF is not attached on
            ' this path.
            For Each emailAdd As cContact In contact.listOfContact
                tmpString = tmpString & emailAdd.name & ";"
            Next
            OpenEmail(tmpString, mMessages.translateEntry("<New order>") & " : " & theOrderId, "")
        ElseIf My.Settings.myEmailUseBuiltinEmail = builtIn Then
            ' Subject is the order email template from the settings, passed to the mail dialog,
            ' while the subject box is set separately below.
            Dim iMailBuilder As New m_Mail(factuur, Subject)
            iMailBuilder.lstAttachment.Items.Add(pdfLocation)
            Dim tmpString As String = ""
            For Each emailAdd As cContact In contact.listOfContact
                ' Each recipient is written as customer name, then the address in angle brackets,
                ' then ";"; two addresses give "<name><a>;<name><b>;".
                tmpString += (customerName + "<" + emailAdd.name + ">" + ";")
            Next
            iMailBuilder.TextBoxAan.Text = tmpString
            iMailBuilder.TextBoxOnderwerp.Text = mMessages.translateEntry("<New order>") & " : " & theOrderId
            ' The dialog opens with high priority and HTML style chosen.
            iMailBuilder.RadHigh.Checked = True
            iMailBuilder.RadStyleHtml.Checked = True
            iMailBuilder.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Turns the first selected order, or with multipleOrders all selected orders of one customer,
    ''' into one invoice. Every check runs before the first insert, so a refused conversion writes
    ''' nothing.
    ''' </summary>
    Private Sub Convert_Invoice_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Convert_Invoice_btn.Click
        If Me.DataGridView1.SelectedRows.Count <= 0 Then Exit Sub

        ' The orders that become the invoice: the first selected, or every selected one of one customer.
        Dim orderRows As New List(Of DataGridViewRow)
        orderRows.Add(Me.DataGridView1.SelectedRows(0))
        If multipleOrders Then
            For Each row As DataGridViewRow In Me.DataGridView1.SelectedRows
                ' The first selected row is already in the list, so its index is skipped; a row of
                ' another customer stops the whole conversion.
                If row.Index = orderRows(0).Index Then Continue For
                If Not row.Cells("CustomerId").Value.Equals(orderRows(0).Cells("CustomerId").Value) Then
                    MessageBox.Show(mMessages.translateEntry("<Only orders of one customer can be converted to one invoice>"))
                    Exit Sub
                End If
                orderRows.Add(row)
            Next
        End If

        ' CHECK IF ORDER HAS ALREADY BEEN CONVERTED TO INVOICE, IF SO, PROMPT USER

        For Each orderRow As DataGridViewRow In orderRows
            ' An order counts as converted only if its linked invoice id is above 0 and that
            ' invoice row still exists, so an order whose invoice is gone can be converted again.
            Dim invId As Integer = 0
            Try
                invId = OrderTableAdapter.SelectInvoiceIdByIdQuery(orderRow.Cells("theId").Value)
            Catch ex As Exception
                ' A failed lookup is treated as no invoice.
                invId = 0
            End Try
            If invId > 0 Then
                Dim hasInvoice As Integer = 0
                Try
                    hasInvoice = Out_InvoiceTableAdapter.CountByIdQuery(invId)
                Catch ex As Exception
                    hasInvoice = 0
                End Try
                If hasInvoice > 0 Then
                    MessageBox.Show(mMessages.translateEntry("<Order has already been converted to invoice, present invoice id = >") & invId)
                    Exit Sub
                End If
            End If
        Next

        ' CONVERT TO INVOICE
        myInvoiceHelper = New mc_invoicehelper

        Me.Cursor = Cursors.WaitCursor

        ' The lines of all the orders are merged into one table, and this table is the source of
        ' the invoice lines.
        Dim dt As New DataTable
        Try
            ' the lines of all the orders
            For Each orderRow As DataGridViewRow In orderRows
                dt.Merge(Order_ProductsTableAdapter.GetDataByOrderId(orderRow.Cells("theId").Value))
            Next
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching order products>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching order products>"))
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try


        For Each row As DataRow In dt.Rows
            ' Every line must already have an in-product; one line without it refuses the whole
            ' conversion before anything is written.
            If Not row("in_prod_id") > 0 Then
                Main.err.appendError(Nothing, mMessages.translateEntry("<Unable to convert to invoice, 1 or more products aren't in stock>"))
                MessageBox.Show(mMessages.translateEntry("<Unable to convert to invoice, 1 or more products aren't in stock>"))
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Next


        Dim invoiveNr As Long = 0

        ' Gets the invoice number for today's date from the helper; 0 means no number, and the
        ' conversion stops without a message here.
        invoiveNr = myInvoiceHelper.setMinimumInvoiceValue(Now)
        If invoiveNr = 0 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Try
            ' The due date is 10 days after today. The amount discount is read from the database;
            ' the other discount, tax, remark and prepaid values are copied from the grid cells.
            Out_InvoiceTableAdapter.Insert(invoiveNr, _
                            Me.DataGridView1.SelectedRows(0).Cells("CustomerId").Value, _
                            Now.Date, _
                            Now.Date.AddDays(10), _
                            False, _
                            Now.Date, _
                            My.Settings.defaultPaymentType, _
                            Me.DataGridView1.SelectedRows(0).Cells("percent_discount").Value, _
                            System.Convert.ToDouble(Orders_CompleteViewTableAdapter.SelectAmountDiscountById(Me.DataGridView1.SelectedRows(0).Cells("theId").Value)), _
                            Me.DataGridView1.SelectedRows(0).Cells("taxfree").Value, _
                            Me.DataGridView1.SelectedRows(0).Cells("use_remark").Value, _
                            Me.DataGridView1.SelectedRows(0).Cells("remark").Value, _
                            Me.DataGridView1.SelectedRows(0).Cells("isprepaid").Value, _
                            Me.DataGridView1.SelectedRows(0).Cells("prepaid_date").Value, _
                            Me.DataGridView1.SelectedRows(0).Cells("prepaid").Value, _
                            Me.DataGridView1.SelectedRows(0).Cells("prepaid_paymenttype").Value)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error converting to invoice while making new invoice>"))
            MessageBox.Show(mMessages.translateEntry("<Error converting to invoice while making new invoice>"))
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        Dim latestInvId As Long = 0

        Try
            ' The new invoice's id is taken as the newest id in the invoice table right after the
            ' insert; any exit from here on keeps the header already inserted.
            latestInvId = Out_InvoiceTableAdapter.SelectLatestIdQuery
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching last id>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching last id>"))
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        If latestInvId = 0 Then
            MessageBox.Show(mMessages.translateEntry("<Invalid id (0)>"))
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Writes one out-product line per order line, linked to the new invoice and to the line's
        ' in-product.
        For Each row As DataRow In dt.Rows
            Dim inv_prod_id As Long = row("in_prod_id")
            ' A line without an in-product would first get an In_Products row with the product's
            ' net in price and in tax rate, and the newest in-product id is then used for the out
            ' line.
            If Not row("in_prod_id") > 0 Then
                Dim curr_prod As New cProduct(row("prod_id"))
                Try
                    curr_prod.loadPropertiesById()
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching product details>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while fetching product details>"))
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End Try

                Try
                    In_ProductsTableAdapter.Insert(row("prod_id"), -1, row("quantity"), "", curr_prod.price_in_net, curr_prod.in_taxrate, row("remark").ToString, False)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while adding new in product>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while adding new in product>"))
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End Try

                curr_prod = Nothing

                Try
                    inv_prod_id = In_ProductsTableAdapter.SelectLatestIdQuery
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching last in prod id>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while fetching last in prod id>"))
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End Try
            End If

            Try
                ' Quantity, net price, tax and remark are copied from the order line, and price
                ' and tax go through mc_dec; the last two values are written as 0.0.
                Out_ProductsTableAdapter.Insert(latestInvId, inv_prod_id, row("quantity"), mc_dec(row("net_out_price")), mc_dec(row("out_tax")), row("remark").ToString, 0.0, 0.0)

            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while adding new out product>"))
                MessageBox.Show(mMessages.translateEntry("<Error while adding new out product>"))
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try

        Next

        Try
            ' Links each order to the invoice. The already-converted check at the top reads this
            ' link.
            For Each orderRow As DataGridViewRow In orderRows
                OrderTableAdapter.UpdateInvIdByIdQuery(latestInvId, orderRow.Cells("theId").Value)
            Next
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while changing invoice id on current order>"))
            MessageBox.Show(mMessages.translateEntry("<Error while changing invoice id on current order>"))
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default

        ' Reports the invoice id with the invoice number in brackets, for example "42 ( 1007 )".
        MessageBox.Show(mMessages.translateEntry("<Invoice id (invoice nr)>") & " : " & latestInvId & " ( " & invoiveNr & " ) " & mMessages.translateEntry("<has been created>"))
        dt.Dispose()
        latestInvId = 0
        invoiveNr = 0
        ' Drops the helper so the next conversion starts with a new one.
        myInvoiceHelper = Nothing
    End Sub

    Private Sub Convert_DelNote_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Convert_DelNote_btn.Click

    End Sub

    Private Sub Delete_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_button.Click

    End Sub
#End Region
    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        ' Closes the form without saving anything itself.
        Me.Close()
    End Sub

End Class
