' Lists the current offerts in a grid and manages them: totals for the entered row, currency
' display, customer filter, column layout, printing, PDF and e-mail output, conversion to an
' order, and deletion. Load fills the dataset tables, applies the saved column layout and then
' saves it again, and only after that clears m_isFirstLoad, which the currency and column-width
' handlers check before doing any work. Entering a row recomputes the totals from that offert's
' products into the m_ fields, and setConvertedTotals divides them by m_changingFactor for
' display. Changing the currency updates that factor and re-converts both the totals and every
' row's amount discount. The customer filter, Refresh and Delete all end in filterCurrentView,
' which refills the view and converts the discounts again.
Imports System.IO

Public Class f_CurrentOfferts

    ''' <summary>
    ''' Captions are loaded only after InitializeComponent, because the controls they are written to
    ''' must already exist.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)
    End Sub

    ''' <summary>
    ''' Both language files come from cGeneral: mLang sets the control captions, and mMessages
    ''' translates messages and column headers.
    ''' </summary>
    Private mMessages As languageFile = cGeneral.mMessages
    Private mLang As languageFile = cGeneral.languagefile
    Private Printer As printDataGridClass
    Private m_currentColumnHeaders As List(Of s_ColumnAndState)
    Private m_printInvisibleRows As Boolean = False
    Private m_selectedCurrencyId As Long
    ''' <summary>
    ''' Starts at 1, so amounts show as stored until a currency with a nonzero id is chosen. Every
    ''' displayed amount is divided by it.
    ''' </summary>
    Private m_changingFactor As Double = 1
    ''' <summary>
    ''' These running totals are rebuilt from zero on each RowEnter. They stay in the stored
    ''' currency and are divided by m_changingFactor only when shown.
    ''' </summary>
    Private m_helpSubTotalNet As Double
    Private m_subTotalWithVat As Double
    Private m_totalNet As Double
    Private m_totalVat As Double
    Private m_Discount As Double
    Private m_finalTotal As Double
    Private m_helpSubTotalNetWithDiscount As Double
    Private m_totalNetNoDiscount As Double
    ''' <summary>
    ''' Is "%" when the entered offert has a positive percent discount, otherwise "". It decides
    ''' whether m_Discount holds a percentage or an amount.
    ''' </summary>
    Private m_discountType As String
    Private m_bookyearToFilter As Long
    Private m_customerToFilter As Long
    ''' <summary>
    ''' Stays True from construction until the end of Load. While it is True, the currency and
    ''' column-width handlers do nothing and the column headers are translated.
    ''' </summary>
    Private m_isFirstLoad As Boolean = True
    ''' <summary>
    ''' Shared by createHelpDataTable, which fills it, and Delete_button_Click, which reads it.
    ''' </summary>
    Private helpDataTable As DataTable
    ''' <summary>
    ''' Base folder for offert attachments. It is set in Load, so it is empty until the form has
    ''' loaded.
    ''' </summary>
    Private dezeDir As String

    ''' <summary>
    ''' Fills every table the form's handlers read. The column layout is handled only after the grid
    ''' has its columns and data.
    ''' </summary>
    Private Sub f_CurrentOfferts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.OffertTableAdapter.Fill(Me.SimplyfactDBDataSet.Offert)
        Me.Offert_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Offert_Products)
        Me.Offerts_CompleteViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Offerts_CompleteView)
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        Me.Order_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Order_Products)
        Me.OrderTableAdapter.Fill(Me.SimplyfactDBDataSet.Order)
        dezeDir = Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\SimplyFact"
        ' The stored layout is applied first, and createCurrentColumnTitles then saves the
        ' resulting state back under the same key.
        deserializeCurrent()
        createCurrentColumnTitles()
        m_isFirstLoad = False
        ClearFilterCustomer_button.Enabled = False
    End Sub

    Private Sub Currency_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
        ' The load's fill of the currencies raises this while the fill's reader is still open on the
        ' currencies adapter's connection; a query on it then would be a second reader there (the
        ' connection string has no MARS). The amounts start as stored, as in the product list.
        If m_isFirstLoad Then Exit Sub
        Try
            ' An id that cannot be converted is logged and stops the handler. A 0 id leaves the
            ' factor and the grid untouched.
            m_selectedCurrencyId = CType(Currency_combo.SelectedValue, Long)
        Catch ex As Exception
            Main.err.appendError(ex, "Error while setting selected currency id, possibly no default currency set / selected")
            Exit Sub
        End Try
        If m_selectedCurrencyId <> 0 Then
            'fetch new value out of db
            Try
                m_changingFactor = CType(CurrenciesTableAdapter.SelectValueByIdQuery(m_selectedCurrencyId), Double)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Exit Sub
            End Try
            'temp solution
            If m_changingFactor = 0 Then m_changingFactor = 1
            'end tempsolution
            If m_totalNet <> 0 Then
                setConvertedTotals()
            End If
            'change amount discount for every row
            Dim dRow As DataGridViewRow
            ' The discount is read again from the database for each row instead of from the cell,
            ' so switching currency several times never divides an already converted value.
            For Each dRow In DataGridView1.Rows
                Dim tempDb As Double = 0
                Try
                    tempDb = CType(Offerts_CompleteViewTableAdapter.SelectAmountDiscountById(CType(dRow.Cells.Item("theId").Value, Long)), Double)
                Catch ex As Exception
                    Main.err.appendError(ex, "Row current db value = 0")
                    tempDb = 0
                End Try
                'correct value
                dRow.Cells.Item("amount_discount").Value = Math.Round((tempDb / m_changingFactor), 2)
            Next
        End If
    End Sub

    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        Dim listOfIds As New List(Of Long)
        ' Every total is reset because the loop below only adds to them. Without the reset, the
        ' previous row's amounts would carry over.
        m_subTotalWithVat = 0
        m_totalNet = 0
        m_totalNetNoDiscount = 0
        m_totalVat = 0
        m_helpSubTotalNet = 0
        m_finalTotal = 0
        m_helpSubTotalNetWithDiscount = 0
        'discount currency
        If DataGridView1.Rows(e.RowIndex).Cells.Item("percent_discount").Value > 0 Then
            ' A positive percent_discount is applied to each line. In every other case the stored
            ' amount discount is read after the loop and taken off the net total.
            m_discountType = "%"
            m_Discount = DataGridView1.Rows(e.RowIndex).Cells.Item("percent_discount").Value
        Else
            m_discountType = ""
            m_Discount = 0
        End If
        Dim productsTable As New DataTable
        Try
            productsTable = Offert_ProductsTableAdapter.GetDataByOffertId(DataGridView1.Rows(e.RowIndex).Cells.Item("theId").Value)
        Catch ex As Exception
            ' Up to four retries run one after another. If all of them fail, the error is reported,
            ' productsTable stays empty and every total shows 0.
            Dim attempt As Integer
            For attempt = 0 To 3
                Try
                    productsTable = Offert_ProductsTableAdapter.GetDataByOffertId(DataGridView1.Rows(e.RowIndex).Cells.Item("theId").Value)
                    Exit For
                Catch retryEx As Exception
                    If attempt = 3 Then
                        Main.err.appendError(retryEx, mMessages.translateEntry("<Error while fetching offert products>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while fetching offert products>"))
                    End If
                End Try
            Next
        End Try
        ' Example: one product with quantity 2, net_out_price 50 and out_tax 21 at a 10 percent
        ' discount gives 100 net without discount, 90 net after discount, and 18.9 VAT.
        For Each row As DataRow In productsTable.Rows
            listOfIds.Add(CType(row.Item("id"), Long))
            m_helpSubTotalNet = row.Item("quantity") * (row.Item("net_out_price"))
            m_totalNetNoDiscount = m_totalNetNoDiscount + m_helpSubTotalNet
            ' A line's discounted net is quantity times price, less the percentage of it. With the
            ' amount-discount type m_Discount is 0 here, so the line is not reduced.
            m_helpSubTotalNetWithDiscount = (row.Item("quantity") * (row.Item("net_out_price"))) - ((row.Item("quantity") * (row.Item("net_out_price"))) * (m_Discount / 100))
            m_totalNet = m_totalNet + m_helpSubTotalNetWithDiscount
            ' VAT is computed per line on the discounted net and then summed, so each line's own
            ' out_tax rate applies.
            m_totalVat = m_totalVat + ((m_helpSubTotalNetWithDiscount * row.Item("out_tax")) / 100)
        Next
        ' m_subTotalWithVat and m_finalTotal include VAT. In the example above both are 108.9, while
        ' SubTotal_tb shows m_totalNet (90).
        If m_discountType = "" Then
            Try
                ' An adapter of its own: the row is also entered while the view's fill still reads
                ' on the form's adapter connection.
                Using amountAdapter As New ZensaTo.simplyfactDBDataSetTableAdapters.Offerts_CompleteViewTableAdapter
                    ' mc_dbl turns the stored value into a Double before it is used as the amount
                    ' discount.
                    m_Discount = mc_general.mc_dbl(amountAdapter.SelectAmountDiscountById(CType(DataGridView1.Rows(e.RowIndex).Cells.Item("theId").Value, Long)))
                End Using
            Catch ex As Exception
                Main.err.appendError(ex, "Error while fetching amount discount, discount set to 0")
                m_Discount = 0
            End Try
            ' Example: products worth 100 net with 21 VAT and an amount discount of 10 give a net
            ' of 90, while the VAT stays 21 because it was taken from the undiscounted lines. The
            ' total with VAT is then 111.
            m_totalNet = m_totalNet - m_Discount
        End If
        m_subTotalWithVat = m_totalNet + m_totalVat
        m_finalTotal = m_subTotalWithVat
        ' Both discount types end here, so the text boxes always show the totals of the row just
        ' entered.
        setConvertedTotals()
    End Sub

    Private Sub ColumnTitlesCollection_CB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColumnTitlesCollection_CB.SelectedIndexChanged
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then
            Exit Sub
        End If
        ' Shows the chosen column's stored state in EnOrDisabled_CB. applyFilter_button_Click
        ' reads that value back.
        EnOrDisabled_CB.SelectedItem = CType(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).returnState.ToString
    End Sub

    Private Sub PrintHiddenColumns_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintHiddenColumns_cb.CheckedChanged
        ' The flag is read only when a printDataGridClass is created, so it takes effect on the
        ' next print or preview.
        m_printInvisibleRows = CBool(PrintHiddenColumns_cb.Checked)
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Edit_button_Click works on the first selected row, not on the cell's own event data.
        Edit_button_Click(Me, e)
    End Sub

    Private Sub DataGridView1_ColumnWidthChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        ' Every width change after load saves the whole layout again. During Load it is skipped,
        ' so the stored widths being applied are not saved half-finished.
        If Not m_isFirstLoad Then
            createCurrentColumnTitles()
        End If
    End Sub

    ''' <summary>
    ''' Applies the layout saved under the same serializer key that createCurrentColumnTitles
    ''' writes. Each stored title must name an existing grid column.
    ''' </summary>
    Private Sub deserializeCurrent()
        Dim theSerialized() As s_ColumnAndState
        Try
            Dim mSerializer As New mc_serializer("CurrentOffertsView")
            theSerialized = mSerializer.deSerializeToColAndState
        Catch ex As Exception
            MessageBox.Show("error while trying to serialize" & vbNewLine & ex.ToString)
        End Try
        ' theSerialized stays Nothing when reading failed or nothing was stored, and the designer
        ' layout is then kept.
        If Not theSerialized Is Nothing Then
            Dim i As Integer = 0
            For i = 0 To theSerialized.GetUpperBound(0)
                Select Case theSerialized(i).state
                    Case ColumnState.visible
                        DataGridView1.Columns.Item(theSerialized(i).title).Visible = True
                        ' Visible columns get a fixed size mode so that the stored width set below
                        ' is not replaced by auto-sizing. The width is applied to hidden columns
                        ' too.
                        DataGridView1.Columns.Item(theSerialized(i).title).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    Case Else
                        DataGridView1.Columns.Item(theSerialized(i).title).Visible = False
                End Select
                DataGridView1.Columns.Item(theSerialized(i).title).Width = theSerialized(i).width
            Next
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the column chooser and the saved layout from the grid's current state: names,
    ''' headers, visibility and widths, in the grid's column order.
    ''' </summary>
    Private Sub createCurrentColumnTitles()
        Dim mySerialized() As s_ColumnAndState
        ColumnTitlesCollection_CB.Items.Clear()
        m_currentColumnHeaders = New List(Of s_ColumnAndState)
        Dim i As Integer = 0
        For Each column As DataGridViewColumn In DataGridView1.Columns
            i += 1
            ' On first load each designer header is translated once, as the key "<header>". Later
            ' calls keep the translated text.
            If m_isFirstLoad = True Then
                DataGridView1.Columns(column.Name).HeaderText = mMessages.translateEntry("<" & column.HeaderText & ">")
            End If
            Dim tempState As ColumnState
            If column.Visible = True Then
                tempState = ColumnState.visible
            Else
                tempState = ColumnState.hidden
            End If
            Dim temp As New s_ColumnAndState
            temp.title = column.Name
            temp.header = column.HeaderText
            temp.state = tempState
            temp.width = column.Width
            m_currentColumnHeaders.Add(temp)
            ColumnTitlesCollection_CB.Items.Add(temp)
            ' Both members are set on each pass. The chooser shows the header and returns the
            ' state.
            ColumnTitlesCollection_CB.ValueMember = "returnState"
            ColumnTitlesCollection_CB.DisplayMember = "header"
            ' The array grows by one slot per column. It stays Nothing when the grid has no
            ' columns, and nothing is saved then.
            ReDim Preserve mySerialized(i - 1)
            mySerialized(i - 1) = temp
        Next
        If Not mySerialized Is Nothing Then
            Try
                Dim mSerializer As New mc_serializer("CurrentOffertsView")
                mSerializer.SerializeMe(mySerialized)
            Catch ex As Exception
                MessageBox.Show("error while trying to serialize" & vbNewLine & ex.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides one column by its name, then saves the layout through
    ''' createCurrentColumnTitles.
    ''' </summary>
    Private Sub setVisible(ByVal columnName As String, ByVal visible As Boolean)
        Dim myState As ColumnState
        Select Case visible
            Case False
                myState = ColumnState.hidden
            Case True
                myState = ColumnState.visible
        End Select
        DataGridView1.Columns.Item(columnName).Visible = visible
        If visible = True Then
            DataGridView1.Columns.Item(columnName).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            ' A column that is shown again always starts 50 pixels wide, whatever width it had
            ' before.
            DataGridView1.Columns.Item(columnName).Width = CInt("50")
        End If
        createCurrentColumnTitles()
    End Sub

    ''' <summary>
    ''' Writes the current totals to the text boxes in the chosen currency. Net totals are rounded
    ''' to 4 decimals and the VAT to 2.
    ''' </summary>
    Private Sub setConvertedTotals()
        totalExclVat_tb.Text = Math.Round((m_totalNetNoDiscount / m_changingFactor), 4)
        totalVat_tb.Text = Math.Round((m_totalVat / m_changingFactor), 2)
        SubTotal_tb.Text = Math.Round((m_totalNet / m_changingFactor), 4)
        ' An amount discount is converted like the other amounts. A percentage is shown
        ' unconverted and rounded to a whole number, with DiscountSymbol_tb showing "%".
        If m_discountType = "" AndAlso m_Discount > 0 Then
            Discount_tb.Text = Math.Round((m_Discount / m_changingFactor), 4)
        Else
            Discount_tb.Text = Math.Round(m_Discount, 0)
        End If
        totalInclVat_tb.Text = Math.Round((m_finalTotal / m_changingFactor), 4)
        DiscountSymbol_tb.Text = m_discountType
    End Sub

    ''' <summary>
    ''' Builds a mailto URI and hands it to the shell. The function returns False only when
    ''' Process.Start throws.
    ''' </summary>
    Public Function OpenEmail(ByVal EmailAddress As String, Optional ByVal Subject As String = "", Optional ByVal Body As String = "") As Boolean
        OpenEmail = True
        Dim theProper As String = EmailAddress
        ' The prefix check ignores case, so an address that already starts with "MAILTO:" is not
        ' prefixed a second time.
        If LCase(Strings.Left(theProper, 7)) <> "mailto:" Then
            theProper = "mailto:" & theProper
        End If
        If Subject <> "" Then
            theProper = theProper & "?subject=" & Uri.EscapeDataString(Subject)
        End If
        If Body <> "" Then
            ' Example: address x with subject "Hi there" and body "B" gives
            ' mailto:x?subject=Hi%20there&body=B. With no subject, the body follows a "?".
            theProper = theProper & IIf(Subject = "", "?", "&")
            theProper = theProper & "body=" & Uri.EscapeDataString(Body)
        End If
        Try
            Process.Start(theProper)
        Catch ex As Exception
            Main.err.appendError(ex, "Error while opening default email program")
            OpenEmail = False
        End Try
    End Function

    ''' <summary>
    ''' Loads the products of one offert into helpDataTable. A negative id leaves helpDataTable as
    ''' it was.
    ''' </summary>
    Private Sub createHelpDataTable(ByVal rowId As Integer)
        If rowId < 0 Then
            Exit Sub
        End If
        helpDataTable = New DataTable()
        helpDataTable = Offert_ProductsTableAdapter.GetDataByOffertId(rowId)
    End Sub


    Private Sub applyFilterCustomer_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilterCustomer_button.Click
        ' The chosen customer id becomes the filter. The two buttons toggle so that only one of
        ' them is available at a time.
        m_customerToFilter = CType(Customers_CB.SelectedValue, Long)
        applyFilterCustomer_button.Enabled = False
        ClearFilterCustomer_button.Enabled = True
        filterCurrentView()
    End Sub

    Private Sub ClearFilterCustomer_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFilterCustomer_button.Click
        m_customerToFilter = CType(0, Long)
        applyFilterCustomer_button.Enabled = True
        ClearFilterCustomer_button.Enabled = False
        filterCurrentView()
    End Sub

    ''' <summary>
    ''' Refills the view from the database, then filters the binding source on the customer column.
    ''' A customer id of 0 or less shows every offert.
    ''' </summary>
    Private Sub filterCurrentView()
        Me.OffertsCompleteViewBindingSource.RemoveFilter()
        Me.Offerts_CompleteViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Offerts_CompleteView)
        Dim theFilter As String = ""
        If m_customerToFilter <= 0 Then
            'no filter
        Else
            If m_customerToFilter > 0 Then
                theFilter = "customer = " & m_customerToFilter
            End If
            OffertsCompleteViewBindingSource.Filter = theFilter
        End If
        ' The refilled discounts are converted to the chosen currency again.
        Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Makes one PDF per selected row, each from an offert-type FactObject. The wait cursor covers
    ''' the whole loop.
    ''' </summary>
    Private Sub print_preview_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print_preview_button.Click
        'checking
        If Me.DataGridView1.SelectedRows.Count <= 0 Then
            Exit Sub
        End If
        Dim dRow As DataGridViewRow
        Dim offert_id As Long
        Dim theFact As FactObject
        Dim thePdf As cToPDF
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        For Each dRow In DataGridView1.SelectedRows
            offert_id = CType(dRow.Cells.Item("theId").Value, Long)
            theFact = New FactObject(offert_id, typeOfDoc.offert)
            thePdf = New cToPDF(theFact)
            thePdf.pdfFunc(True)
        Next
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub applyFilter_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilter_button.Click
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim visib As Boolean = False
        ' Only the exact string "visible" shows the column. Any other choice, or no choice, hides
        ' it.
        If EnOrDisabled_CB.SelectedItem = "visible" Then
            visib = True
        End If
        setVisible(CType(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).title, visib)
    End Sub

    ''' <summary>
    ''' A new printer object is built on each click, so the current title, hidden-column flag and
    ''' selected-rows option are always used.
    ''' </summary>
    Private Sub PrintPreview_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreview_button.Click
        Printer = New printDataGridClass(DataGridView1, mMessages.translateEntry("<Current offerts>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.ShowPrintPreviewDialog()
    End Sub

    Private Sub Print_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print_button.Click
        Printer = New printDataGridClass(DataGridView1, mMessages.translateEntry("<Current offerts>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.Print()
    End Sub

    ''' <summary>
    ''' Same loop as the PDF preview button, but each selected offert goes through pdfFunc with a
    ''' different set of flags.
    ''' </summary>
    Private Sub print_invoice_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print_invoice_button.Click
        If Me.DataGridView1.SelectedRows.Count <= 0 Then
            Exit Sub
        End If
        Dim dRow As DataGridViewRow
        Dim offert_id As Long
        Dim theFact As FactObject
        Dim thePdf As cToPDF
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        For Each dRow In DataGridView1.SelectedRows
            offert_id = CType(dRow.Cells.Item("theId").Value, Long)
            theFact = New FactObject(offert_id, typeOfDoc.offert)
            thePdf = New cToPDF(theFact)
            thePdf.pdfFunc(False, False, False, True)
        Next
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Only the first selected row is opened. Its cOffert is loaded before either editor form
    ''' receives it.
    ''' </summary>
    Private Sub Edit_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit_button.Click
        If DataGridView1.SelectedRows.Count < 1 Then Exit Sub
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim mOffert As New cOffert(DataGridView1.SelectedRows(0).Cells("theId").Value)
        mOffert.loadPropertiesById()
        ' The smaller f86_Offert form is used when the screen check fails or the MDI parent is
        ' under 1025 by 1001 pixels. Otherwise f_Offert opens.
        If mc_general.checkScreenResolution(1024, 1000) = False Or (Me.MdiParent.Width < 1025 OrElse Me.MdiParent.Height < 1001) Then
            Dim frm86 As New f86_Offert(mOffert)
            frm86.WindowState = FormWindowState.Normal
            frm86.StartPosition = FormStartPosition.CenterScreen
            frm86.MdiParent = Me.MdiParent
            frm86.Show()
        Else
            Dim frmO As New f_Offert(mOffert)
            frmO.WindowState = FormWindowState.Normal
            frmO.StartPosition = FormStartPosition.CenterScreen
            frmO.MdiParent = Me.MdiParent
            frmO.Show()
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Refills the view and then reapplies the current customer filter and the currency conversion
    ''' through filterCurrentView.
    ''' </summary>
    Private Sub Refresh_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_button.Click
        Me.Offerts_CompleteViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Offerts_CompleteView)
        filterCurrentView()
    End Sub

    Private Sub mail_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mail_button.Click
        'select cust
        'check the default Email contact type and get the list of cntacts of that type
        'open email new window with the contacts email address as attachments
        If DataGridView1.SelectedRows.Count <= 0 Then Exit Sub
        'select the active rows customer AS Id and if parameters = true also companyname, contact, email address, Afwijk. Del adres
        Dim offerttId As Long = CType(DataGridView1.SelectedRows(0).Cells("theId").Value, Long)
        ' Takes the first row of the view for the offert id and reads the customer id and name
        ' from it.
        Dim theRow As System.Data.DataRow = Offerts_CompleteViewTableAdapter.GetDataByOffertId(offerttId).Rows(0)
        Dim CustId As Long = mc_general.mc_lng(theRow.Item("customer"))
        Dim CustName As String = mc_general.mc_str(theRow.Item("name"))
        ' The contact type comes from the default e-mail type in settings. A failed load is
        ' reported, and the handler still goes on.
        Dim emailCont As New cContactType(My.Settings.myDefaultEmailType)
        Try
            emailCont.loadPropertiesById()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading properties>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading properties>"))
        End Try
        Dim emailContList As New cContact(CustId, emailCont)
        Try
            emailContList.loadContactListByCustIdAndContactType()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading contact list>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading contact list>"))
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim theFact As New FactObject(offerttId, typeOfDoc.offert)
        Dim thePDF As New cToPDF(theFact)
        ' The PDF is built before the mail branch is chosen. Its location is read afterwards for
        ' the built-in mail window.
        thePDF.pdfFunc(False)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Dim pdfLoc As String = thePDF.pdfLocation
        Dim theMessage As String = My.Settings.MyEmailTemplate_Offert
        Select Case My.Settings.myEmailUseBuiltinEmail
            Case False
                Dim emailString As String = ""
                ' Each contact's name is added with a trailing ";", for example "a;b;", and the
                ' result is passed to OpenEmail as the address.
                For Each contact As cContact In emailContList.listOfContact
                    emailString = emailString & contact.name & ";"
                Next
                OpenEmail(emailString, mMessages.translateEntry("<New offert>") & " : " & offerttId, "")
            Case True
                Dim newoffertMail As New m_Mail(theFact, theMessage)
                newoffertMail.lstAttachment.Items.Add(pdfLoc)
                Dim tempBestemming As String = ""
                ' Each recipient is written as customer name followed by the contact in angle
                ' brackets, separated by ";".
                For Each contact As cContact In emailContList.listOfContact
                    tempBestemming = tempBestemming & CustName & "<" & contact.name & ">;"
                Next
                newoffertMail.TextBoxAan.Text = tempBestemming
                newoffertMail.TextBoxOnderwerp.Text = mMessages.translateEntry("<New offert>") & " : " & offerttId
                newoffertMail.RadHigh.Checked = True
                newoffertMail.RadStyleHtml.Checked = True
                newoffertMail.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Turns the first selected offert into a new order. It inserts the order, reads its id, links
    ''' the offert to it and copies each product line.
    ''' </summary>
    Private Sub Convert_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Convert_btn.Click
        If DataGridView1.SelectedRows.Count <= 0 Then Exit Sub
        'setting values
        Dim new_order_id As Long = 0
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            ' Insert's return value is overwritten below; the new id is instead read back with
            ' SelectLatestIdQuery. That only finds this order if no other order is inserted
            ' between the two calls. The amount_discount passed here is read from the database,
            ' not from the grid cell that the currency handler converts.
            new_order_id = OrderTableAdapter.Insert(CType(DataGridView1.SelectedRows(0).Cells.Item("CustomerId").Value, Long), Now.Date, Now.Date, DataGridView1.SelectedRows(0).Cells.Item("percent_discount").Value, Offerts_CompleteViewTableAdapter.SelectAmountDiscountById(CType(DataGridView1.SelectedRows(0).Cells.Item("theId").Value, Long)), DataGridView1.SelectedRows(0).Cells.Item("taxfree").Value, DataGridView1.SelectedRows(0).Cells.Item("use_remark").Value, CStr(DataGridView1.SelectedRows(0).Cells.Item("remark").Value), False, 0, 0, 0, False, Now.Date, My.Settings.defaultPaymentType)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error converting to Order while making new order>"))
            MessageBox.Show(mMessages.translateEntry("<Error converting to Order while making new order>"))
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End Try
        Try
            ' The id read here is the one used for linking the offert and for the product lines
            ' below.
            new_order_id = CType(OrderTableAdapter.SelectLatestIdQuery, Long)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching last id>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching last id>"))
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End Try
        Try
            ' The offert now points to the new order. A failure here stops the copy, and the order
            ' row inserted above stays.
            OffertTableAdapter.UpdateOrderIdByIdQuery(new_order_id, CType(DataGridView1.SelectedRows(0).Cells.Item("theId").Value, Long))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while changing offert to new order id>"))
            MessageBox.Show(mMessages.translateEntry("<Error while changing offert to new order id>"))
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End Try
        Dim tempDataTable As New DataTable
        Try
            tempDataTable = Offert_ProductsTableAdapter.GetDataByOffertId(CType(DataGridView1.SelectedRows(0).Cells.Item("theId").Value, Long))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching offert products>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching offert products>"))
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End Try
        'reading out all the products of that offert
        Dim row As DataRow
        ' Each product line is copied with the same quantity, price, tax and remark. The first
        ' failed insert stops the loop, and lines already inserted stay.
        For Each row In tempDataTable.Rows
            'adding products
            Try
                Order_ProductsTableAdapter.Insert(CType(row("prod_id"), Long), row("in_prod_id"), new_order_id, row("quantity"), row("net_out_price"), row("out_tax"), CStr(row("remark")))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while adding new order product>"))
                MessageBox.Show(mMessages.translateEntry("<Error while adding new order product>"))
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End Try
        Next
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MessageBox.Show(mMessages.translateEntry("<Order>") & " : " & new_order_id & " " & mMessages.translateEntry("<has been created>"))
        tempDataTable.Dispose()
        new_order_id = 0
    End Sub

    Private Sub Delete_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_button.Click
        ' Only Yes goes on. No and Cancel both leave everything unchanged.
        If MsgBox(mMessages.translateEntry("<Are you sure, this action cannot be reversed !>"), MsgBoxStyle.YesNoCancel, mMessages.translateEntry("<Delete invoice>")) <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        For Each dRow As DataGridViewRow In DataGridView1.SelectedRows
            Try
                ' The products of each offert are deleted one by one before the offert row is. A
                ' failed product delete exits the whole handler, so that offert, the rows after it
                ' and the refresh are all skipped.
                createHelpDataTable(dRow.Cells.Item("theId").Value)
                If Not helpDataTable Is Nothing AndAlso helpDataTable.Rows.Count > 0 Then
                    For Each row As DataRow In helpDataTable.Rows
                        Try
                            Offert_ProductsTableAdapter.DeleteByIdQuery(CType(row.Item("id"), Long))
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete related products>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while trying to delete related products>"))
                            Exit Sub
                        End Try
                    Next
                End If
                ' Attachments sit in a subfolder named after the offert id. A failed folder delete
                ' is only logged, and the offert is still deleted.
                Dim atDir As String = Me.dezeDir & "\offert_attachments\"
                Dim dir As New DirectoryInfo(atDir & dRow.Cells.Item("theId").Value.ToString)
                If dir.Exists = True Then
                    Try
                        Directory.Delete(dir.FullName, True)
                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete related attachments>"))
                    End Try
                End If
                Try
                    ' The offert row is deleted last, so an early exit during the product deletes
                    ' leaves it in place.
                    OffertTableAdapter.DeleteByIdQuery(CType(dRow.Cells.Item("theId").Value, Long))
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete selected offert>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while trying to delete selected offert>"))
                End Try
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete selected offert>"))
                MessageBox.Show(mMessages.translateEntry("<Error while trying to delete selected offert>"))
            End Try
        Next
        ' Refreshes the grid so that deleted offerts disappear, keeping the customer filter and
        ' the currency conversion.
        filterCurrentView()
    End Sub

    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        Me.Close()
    End Sub

End Class
