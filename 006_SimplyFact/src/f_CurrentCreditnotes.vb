' Lists credit notes from a dataset view in a grid and lets the user filter them by customer,
' choose which columns show, and preview, print, edit, mail or delete the selected note. Load
' fills the table adapters, restores the saved column layout, and then saves it again through
' createCurrentColumnTitles. m_isFirstLoad stays True until that has run, so the currency and
' column-width handlers do nothing while the form is being built. Entering a row loads that credit
' note's totals into fields, and setConvertedTotals shows them divided by m_changingFactor, which
' the currency combo sets. Each later change to column width or visibility rebuilds the column
' list and saves it again.
Imports System.IO

Public Class f_CurrentCreditnotes
    Dim mMessages As languageFile
    Dim mLang As languageFile

    Dim Printer As printDataGridClass

    ''' <summary>
    ''' Rebuilt from scratch by each createCurrentColumnTitles call, with one entry per grid column
    ''' in grid order.
    ''' </summary>
    Dim m_currentColumnHeaders As List(Of s_ColumnAndState)
    ''' <summary>
    ''' Set only by PrintHiddenColumns_cb and passed as the fourth argument to each
    ''' printDataGridClass created by the print buttons.
    ''' </summary>
    Dim m_printInvisibleRows As Boolean = False

    Dim m_selectedCurrencyId As Long
    ''' <summary>
    ''' Divisor for every displayed total. It starts at 1, so amounts show as stored until a
    ''' currency is chosen. The currency handler replaces a fetched 0 with 1.
    ''' </summary>
    Dim m_changingFactor As Double = 1

    Dim m_helpSubTotalNet As Double
    Dim m_subTotalNet As Double
    Dim m_totalNet As Double
    Dim m_totalVat As Double
    Dim m_Discount As Double
    Dim m_finalTotal As Double
    Dim m_DiscountAmount As Double

    ''' <summary>
    ''' Either "%" for a percentage discount or empty for any other kind. It is shown as is in
    ''' DiscountSymbol_tb.
    ''' </summary>
    Dim m_discountType As String

    Dim m_bookyearToFilter As Long
    ''' <summary>
    ''' Zero means no customer filter. filterCurrentView builds a filter only from values above
    ''' zero.
    ''' </summary>
    Dim m_customerToFilter As Long
    ''' <summary>
    ''' Besides gating the two handlers, it makes createCurrentColumnTitles translate the column
    ''' headers. That happens once, during Load.
    ''' </summary>
    Dim m_isFirstLoad As Boolean = True
    ''' <summary>
    ''' Set in Load to the user's application data folder plus "\SimplyFact". Delete uses it as the
    ''' root of the per-credit-note attachment folders.
    ''' </summary>
    Dim dezeDir As String

    Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()

        ' Captions can only be applied after InitializeComponent has created the controls.
        mLang.LoadCaptions(Me)

    End Sub

    Private Sub f_CurrentCreditnotes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The view must be filled before the column layout is restored, because columns are looked
        ' up by name in the bound grid.
        Creditnote_productsTableAdapter.Fill(SimplyfactDBDataSet.Creditnote_products)
        CustomersTableAdapter.Fill(SimplyfactDBDataSet.Customers)
        CurrenciesTableAdapter.Fill(SimplyfactDBDataSet.Currencies)
        Creditnotes_CompleteViewTableAdapter.Fill(SimplyfactDBDataSet.Creditnotes_CompleteView)

        ' Restoring widths raises ColumnWidthChanged. Because m_isFirstLoad is still True, that
        ' handler does not save a half-restored layout over the stored one.
        deserializeCurrent()
        dezeDir = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SimplyFact"
        ' Runs while m_isFirstLoad is still True, so headers are translated here and the restored
        ' layout is saved once.
        createCurrentColumnTitles()
        m_isFirstLoad = False
        ' No customer filter is active yet, so only the apply button starts enabled.
        ClearFilterCustomer_button.Enabled = False

    End Sub

    Private Sub Currency_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
        ' The load's fill of the currencies raises this while the fill's reader is still open on the
        ' currencies adapter's connection; a query on it then would be a second reader there (the
        ' connection string has no MARS). The amounts start as stored, as in the product list.
        If m_isFirstLoad Then Exit Sub
        ' If SelectedValue cannot be converted to Long, the error is logged and the previous
        ' factor and displayed totals stay.
        Try
            m_selectedCurrencyId = Currency_combo.SelectedValue
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, "Error setting selected currency id, possibly no default currency set/selected")
            Exit Sub
        End Try
        ' An id of 0 leaves the factor unchanged.
        If m_selectedCurrencyId <> 0 Then
            Try
                m_changingFactor = CurrenciesTableAdapter.SelectValueByIdQuery(m_selectedCurrencyId)
            Catch ex As Exception
                My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Exit Sub
            End Try
            ' A stored currency value of 0 would make the totals divide by zero, so the amounts
            ' are shown unconverted instead.
            If m_changingFactor = 0 Then m_changingFactor = 1
            ' Redraws only once a credit note with a nonzero net total is loaded. For example, a
            ' net of 121 with factor 1.1 then shows as 110.
            If m_totalNet <> 0 Then setConvertedTotals()

        End If



    End Sub

    Private Sub DataGridView1_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        Dim exclude As New List(Of Long)
        ' All totals are reset first. If loading the credit note throws, the text boxes are
        ' rewritten with the reset totals and the method exits.
        m_subTotalNet = 0
        m_totalNet = 0
        m_totalVat = 0
        m_helpSubTotalNet = 0
        m_finalTotal = 0
        m_Discount = 0
        m_DiscountAmount = 0
        m_discountType = ""


        Dim creditnote As cCreditnote
        ' Reads the id from the entered row's CreditnoteId cell, not from the selection, since
        ' RowEnter fires before the selection moves.
        Dim theCreditnoteId As Long = DataGridView1.Rows(e.RowIndex).Cells("CreditnoteId").Value
        creditnote = New cCreditnote(theCreditnoteId)
        Try
            creditnote.loadPropertiesById()
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while loading properties>"))
            setConvertedTotals()
            Exit Sub
        End Try

        ' Any discount that is not a percentage leaves the symbol box empty.
        If creditnote.percent_discount > 0 Then
            m_discountType = "%"
        End If

        ' The subtotal box shows the net after discount, while the excl. VAT box shows TotalNet.
        m_subTotalNet = creditnote.TotalNetWithDiscount
        m_totalNet = creditnote.TotalNet
        m_totalVat = creditnote.TotalVat
        m_helpSubTotalNet = 0
        m_finalTotal = creditnote.TotalAll
        m_DiscountAmount = creditnote.DiscountAmount

        setConvertedTotals()
        creditnote = Nothing
    End Sub


    Private Sub ColumnTitlesCollection_CB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColumnTitlesCollection_CB.SelectedIndexChanged
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then Exit Sub
        ' The state's string form (e.g. "visible") must match an item in EnOrDisabled_CB.
        ' applyFilter_button compares the chosen item with "visible".
        EnOrDisabled_CB.SelectedItem = DirectCast(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).returnState.ToString
    End Sub

    Private Sub PrintHiddenColumns_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintHiddenColumns_cb.CheckedChanged
        m_printInvisibleRows = PrintHiddenColumns_cb.Checked
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Editing acts on the selected row, not on the double-clicked cell passed in e.
        Edit_button_Click(Me, e)
    End Sub

    Private Sub DataGridView1_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        If m_isFirstLoad Then
            Exit Sub
        Else
            ' After loading, every width change rebuilds the column list and saves the layout, so
            ' user resizing persists.
            createCurrentColumnTitles()
        End If
    End Sub

    ''' <summary>
    ''' Applies the saved state of each column by its name. If reading fails, a message is shown and
    ''' the grid keeps its designed layout.
    ''' </summary>
    Private Sub deserializeCurrent()
        Dim ColumnsToSet() As s_ColumnAndState = Nothing
        Try
            Dim mserializer As New mc_serializer("CurrentCreditnotesView")
            ColumnsToSet = mserializer.deSerializeToColAndState
        Catch ex As Exception
            MessageBox.Show("error while trying to serialize" & vbCrLf & ex.ToString)
        End Try
        If ColumnsToSet IsNot Nothing Then
            For count As Integer = 0 To ColumnsToSet.GetUpperBound(0) Step 1
                Select Case ColumnsToSet(count).state
                    Case ColumnState.visible
                        DataGridView1.Columns.Item(ColumnsToSet(count).title).Visible = True
                        ' Autosizing is switched off for visible columns so the saved width set
                        ' below is not overridden.
                        DataGridView1.Columns.Item(ColumnsToSet(count).title).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    Case Else
                        DataGridView1.Columns.Item(ColumnsToSet(count).title).Visible = False
                End Select
                ' The width is applied to hidden columns as well, so they reappear at their saved
                ' width.
                DataGridView1.Columns.Item(ColumnsToSet(count).title).Width = ColumnsToSet(count).width
            Next
        End If


    End Sub

    ''' <summary>
    ''' Builds one s_ColumnAndState per grid column, recording its name, header, visibility and
    ''' width. It fills the column combo with them and serializes the same entries under
    ''' "CurrentCreditnotesView". deserializeCurrent reads them back.
    ''' </summary>
    Private Sub createCurrentColumnTitles()
        'ook titles in collection_CB

        'make collection and check
        ColumnTitlesCollection_CB.Items.Clear()
        m_currentColumnHeaders = New List(Of s_ColumnAndState)
        Dim count As Integer
        Dim temparray() As s_ColumnAndState = Nothing
        count = 0
        For Each dgrvscolumn As DataGridViewColumn In DataGridView1.Columns
            count += 1
            ' On first load, the designer header wrapped in angle brackets serves as the
            ' translation key, and the header is replaced by its translation.
            If m_isFirstLoad Then DataGridView1.Columns.Item(dgrvscolumn.Name).HeaderText = mMessages.translateEntry("<" & dgrvscolumn.HeaderText & ">")
            Dim templcState As ColumnState
            If dgrvscolumn.Visible Then
                templcState = ColumnState.visible
            Else
                templcState = ColumnState.hidden
            End If

            Dim tempcolstate As New s_ColumnAndState
            tempcolstate.title = dgrvscolumn.Name
            tempcolstate.header = dgrvscolumn.HeaderText
            tempcolstate.state = templcState
            tempcolstate.width = dgrvscolumn.Width

            m_currentColumnHeaders.Add(tempcolstate)
            ColumnTitlesCollection_CB.Items.Add(tempcolstate)
            ColumnTitlesCollection_CB.ValueMember = "returnState"
            ColumnTitlesCollection_CB.DisplayMember = "header"

            ' The array grows by one per column. With no columns it stays Nothing and nothing is
            ' saved.
            ReDim Preserve temparray(count - 1)
            temparray(count - 1) = tempcolstate
        Next

        'send message
        If temparray IsNot Nothing Then
            Try
                Dim mserializer As New mc_serializer("CurrentCreditnotesView")
                mserializer.SerializeMe(temparray)
            Catch ex As Exception
                MessageBox.Show("error while trying to serialize" & vbCrLf & ex.ToString)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides a grid column. A column made visible gets autosizing off and a fixed width of
    ''' 50, replacing any earlier width. The new layout is then saved.
    ''' </summary>
    Private Sub setVisible(ByVal columnName As String, ByVal visible As Boolean)
        Dim convertedState As ColumnState
        Select Case visible
            Case True
                convertedState = ColumnState.visible
            Case False
                convertedState = ColumnState.hidden
        End Select
        DataGridView1.Columns(columnName).Visible = visible
        If visible Then
            DataGridView1.Columns(columnName).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGridView1.Columns(columnName).Width = "50"
        End If

        createCurrentColumnTitles()
    End Sub

    ''' <summary>
    ''' Divides each stored total by m_changingFactor and rounds it. VAT is rounded to 2 decimals
    ''' and the other totals to the default_dec_price setting. For example, a net of 100 with factor
    ''' 2 and 2 decimals shows 50.
    ''' </summary>
    Private Sub setConvertedTotals()
        totalExclVat_tb.Text = Math.Round(m_totalNet / m_changingFactor, My.Settings.default_dec_price)
        totalVat_tb.Text = Math.Round(m_totalVat / m_changingFactor, 2)
        SubTotal_tb.Text = Math.Round(m_subTotalNet / m_changingFactor, My.Settings.default_dec_price)
        Discount_tb.Text = Math.Round(m_DiscountAmount / m_changingFactor, My.Settings.default_dec_price)
        totalInclVat_tb.Text = Math.Round(m_finalTotal / m_changingFactor, My.Settings.default_dec_price)
        DiscountSymbol_tb.Text = m_discountType
    End Sub
    ''' <summary>
    ''' Builds a mailto URI, e.g. "a@b", "X", "Y" gives "mailto:a@b?subject=X&amp;body=Y". The
    ''' values are URL-encoded. It returns False only when Process.Start throws.
    ''' </summary>
    Public Function OpenEmail(ByVal EmailAddress As String, Optional ByVal Subject As String = "", Optional ByVal Body As String = "") As Boolean
        OpenEmail = True
        Dim email As String = EmailAddress
        ' The prefix test is case-insensitive, so an address already starting with "MAILTO:" is
        ' left as is.
        If LCase(Microsoft.VisualBasic.Left(email, 7)) <> "mailto:" Then
            email = "mailto:" & email
        End If
        If Subject <> "" Then
            email = email & "?subject=" & Uri.EscapeDataString(Subject)
        End If
        If Body <> "" Then
            email = email & IIf(Subject = "", "?", "&")
            email = email & "body=" & Uri.EscapeDataString(Body)
        End If


        Try
            Process.Start(email)
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error opening default mail program>"))
            OpenEmail = False
        End Try
    End Function

    Private Sub applyFilterCustomer_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilterCustomer_button.Click
        ' The applied filter uses the customer selected in the combo at click time.
        m_customerToFilter = Customers_CB.SelectedValue
        ' Only one of apply and clear is enabled at a time, matching whether a filter is active.
        applyFilterCustomer_button.Enabled = False
        ClearFilterCustomer_button.Enabled = True
        filterCurrentView()
    End Sub
    Private Sub ClearFilterCustomer_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFilterCustomer_button.Click
        m_customerToFilter = 0
        applyFilterCustomer_button.Enabled = True
        ClearFilterCustomer_button.Enabled = False
        filterCurrentView()
    End Sub

    ''' <summary>
    ''' Drops the filter and refills the view from the database, so deletes and edits show up. It
    ''' then filters on the customer column only when a customer id above zero is set.
    ''' </summary>
    Private Sub filterCurrentView()
        CreditnotesCompleteViewBindingSource.RemoveFilter()
        Creditnotes_CompleteViewTableAdapter.Fill(SimplyfactDBDataSet.Creditnotes_CompleteView)
        Dim filter As String = ""
        If m_customerToFilter <= 0 Then
            'nothing
        Else
            If m_customerToFilter > 0 Then filter = "customer = " & m_customerToFilter
            CreditnotesCompleteViewBindingSource.Filter = filter
        End If
    End Sub

    Private Sub print_preview_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print_preview_button.Click
        If Me.DataGridView1.SelectedRows.Count <= 0 Then Exit Sub
        ' Only the first selected row is used.
        Dim mId As Long = DataGridView1.SelectedRows(0).Cells("CreditnoteId").Value
        Me.Cursor = Cursors.WaitCursor
        Dim fobj As New FactObject(mId, typeOfDoc.creditnote)

        Dim myTopdf As New cToPDF(fobj)
        ' Same PDF call as mail_button except that the first flag is True here.
        myTopdf.pdfFunc(True, False, False, False, False, False, False, False)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub applyFilter_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilter_button.Click
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then Exit Sub
        Dim makeVisible As Boolean = False
        If EnOrDisabled_CB.SelectedItem = "visible" Then makeVisible = True

        setVisible(DirectCast(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).title, makeVisible)


    End Sub

    Private Sub PrintPreview_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreview_button.Click
        ' A new printer object is created on each click, so it picks up the current hidden-column
        ' and selected-rows checkboxes.
        Printer = New printDataGridClass(Me.DataGridView1, mMessages.translateEntry("<Current credit notes>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.ShowPrintPreviewDialog()
    End Sub

    Private Sub Print_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print_button.Click
        Printer = New printDataGridClass(Me.DataGridView1, mMessages.translateEntry("<Current credit notes>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.Print()
    End Sub

    Private Sub print_invoice_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print_invoice_button.Click
    End Sub

    Private Sub Edit_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit_button.Click
        'edit
        If Me.DataGridView1.SelectedRows.Count < 1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' The note is loaded before a form is chosen, and both editor forms receive the same
        ' loaded object.
        Dim creditnoteToEdit As New cCreditnote(CLng(DataGridView1.SelectedRows(0).Cells("CreditnoteId").Value))
        creditnoteToEdit.loadPropertiesById()
        ' The f86_Creditnote form is used when the screen check fails or the MDI parent is at most
        ' 1024 wide or 1000 high. Otherwise f_Creditnote opens. Both open as centered MDI
        ' children.
        If (Not mc_general.checkScreenResolution(1024, 1000)) Or (MdiParent.Width < 1025 OrElse MdiParent.Height < 1001) Then

            Dim myform As New f86_Creditnote(creditnoteToEdit)

            myform.WindowState = FormWindowState.Normal
            myform.StartPosition = FormStartPosition.CenterScreen
            myform.MdiParent = MdiParent
            myform.Show()
        Else
            Dim myform As New f_Creditnote(creditnoteToEdit)


            myform.WindowState = FormWindowState.Normal
            myform.StartPosition = FormStartPosition.CenterScreen
            myform.MdiParent = MdiParent
            myform.Show()
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Refresh_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_button.Click
        Creditnotes_CompleteViewTableAdapter.Fill(SimplyfactDBDataSet.Creditnotes_CompleteView)
        filterCurrentView()
    End Sub
    Private Sub mail_button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mail_button.Click
        If Me.DataGridView1.SelectedRows.Count <= 0 Then Exit Sub
        ' The customer name is used only as the display name of each recipient for the built-in
        ' mailer.
        Dim theCustomerName As String = mc_general.mc_str(Me.DataGridView1.SelectedRows(0).Cells("theName").Value)
        Dim mId As Long = Me.DataGridView1.SelectedRows(0).Cells("CreditnoteId").Value
        Dim mContactType As New cContactType(My.Settings.myDefaultEmailType)
        Try
            ' A failure to load the contact type or contact list is reported but does not stop
            ' mailing. The PDF is still generated.
            mContactType.loadPropertiesById()
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while loading properties>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading properties>"))
        End Try
        Dim contactlist As New cContact(CLng(Me.DataGridView1.SelectedRows(0).Cells("customer").Value), mContactType)
        Try
            contactlist.loadContactListByCustIdAndContactType()
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while loading contact list>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading contact list>"))
        End Try
        Me.Cursor = Cursors.WaitCursor
        Dim fobj As New FactObject(mId, typeOfDoc.creditnote)

        Dim myTopdf As New cToPDF(fobj)
        ' The PDF is generated with every flag False. Its file path, read from pdfLocation below,
        ' is attached only in the built-in mailer.
        myTopdf.pdfFunc(False, False, False, False, False, False, False, False)
        Me.Cursor = Cursors.Default

        Dim path As String = myTopdf.pdfLocation
        Dim body As String = My.Settings.MyEmailTemplate_Creditnote
        ' With an external mail program, the addresses are joined with ";" and opened with only a
        ' subject. The PDF and the body template are not passed to it.
        If My.Settings.myEmailUseBuiltinEmail = False Then
            Dim conlist As String = ""
            For Each theContact As cContact In contactlist.listOfContact
                conlist &= theContact.name & ";"
            Next
            OpenEmail(conlist, mMessages.translateEntry("<New credit note>"), "")
        ElseIf My.Settings.myEmailUseBuiltinEmail = True Then
            Dim theMailer As New m_Mail(fobj, body)
            theMailer.lstAttachment.Items.Add(path)

            Dim conlist As String = ""
            For Each theContact As cContact In contactlist.listOfContact
                ' Each recipient becomes "Name<address>;", with a trailing separator after the
                ' last one.
                conlist &= theCustomerName & "<" & theContact.name & ">;"
            Next
            theMailer.TextBoxAan.Text = conlist
            theMailer.TextBoxOnderwerp.Text = mMessages.translateEntry("<New credit note>")
            theMailer.RadHigh.Checked = True
            theMailer.RadStyleHtml.Checked = True
            theMailer.ShowDialog()

        End If

    End Sub

    Private Sub Delete_button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Delete_button.Click
        If DataGridView1.SelectedRows.Count < 1 Then Exit Sub

        ' Only Yes continues. No and Cancel both leave the data untouched.
        If MsgBox(mMessages.translateEntry("<Are you sure, this action cannot be reversed !>"), MsgBoxStyle.YesNoCancel, mMessages.translateEntry("<Delete creditnote>")) <> MsgBoxResult.Yes Then Exit Sub

        Dim mId As Long = DataGridView1.SelectedRows(0).Cells("CreditnoteId").Value

        ' Products are deleted before the credit note row, and the attachments only after both.
        ' A failure here stops before the credit note itself is deleted.
        Try
            Creditnote_productsTableAdapter.DeleteByCreditnoteIdQuery(mId)
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete related products>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to delete related products>"))
            Exit Sub
        End Try


        Try
            ' The credit note row is deleted through the view adapter's own delete query.
            Creditnotes_CompleteViewTableAdapter.DeleteByIdQuery(mId)
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete creditnote>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to delete creditnote>"))
            Exit Sub
        End Try

        ' Attachments are kept in a folder named after the credit note id. Errors deleting single
        ' files are ignored.
        Dim attachFolder As String = dezeDir & "\creditnote_attachments\" & mId.ToString & "\"
        If My.Computer.FileSystem.DirectoryExists(attachFolder) Then
            For Each delFile As String In My.Computer.FileSystem.GetFiles(attachFolder)
                Try
                    File.Delete(delFile)
                Catch ex As Exception
                End Try
            Next
            Try
                ' Directory.Delete without recursion only succeeds if the folder is empty. Any
                ' failure here is ignored and the credit note stays deleted.
                Directory.Delete(dezeDir & "\creditnote_attachments\" & mId.ToString & "\")
            Catch ex As Exception

            End Try
        End If


        'refresh
        filterCurrentView()
    End Sub

    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        Me.Close()
    End Sub

End Class
