' Implements the outgoing-invoices overview form: a grid of invoices, filtered by bookyear and
' optionally by customer, whose discount amounts can be shown in another currency. The Load
' handler fills every table the form binds to, restores saved state, builds the column titles and
' markable items, and then shows either the current bookyear or every invoice. m_isFirstLoad links
' loading to the currency handler: until loading has built the form, currency selection changes
' are ignored. After that, each currency change recomputes the discount column from the stored
' amounts.
Imports SimplyFact.Utility
Imports SimplyFact.Utility.formatText

Partial Public Class f_CurrentOutgoingInvoices
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrintUnsortedBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ProductDiscount_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cb_isduplicate As System.Windows.Forms.CheckBox
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents inv_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents inv_nr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents inv_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents exp_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents payed As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents payed_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paytype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PayTypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents percent_discount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amount_discount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prepaid As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents prepaid_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prepaid_amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prepaid_paytype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrepaidPaymentName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taxfree As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents use_remark As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents created_datetime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents altered_datetime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customerid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnabledDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dutable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents contact As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_street As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_zip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_city As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_country As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents del_adress_street As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents del_adress_zip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents del_adress_city As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents del_adress_country As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customersince As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sector As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bankaccount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bankiban As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bankbank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paymentmethod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paymentterm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paymentdiscount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paymenttax As System.Windows.Forms.DataGridViewTextBoxColumn

    Dim m_printInvisibleRows As Boolean = False
    ''' <summary>
    ''' Divisor applied to stored discount amounts. It starts at 1, so amounts show as stored until
    ''' a currency is chosen.
    ''' </summary>
    Dim m_changingFactor As Double = 1
    Dim m_selectedCurrencyId As Long
    ''' <summary>
    ''' True only while the Load handler runs, up to the point where the markable items are built.
    ''' The currency handler exits while it is set.
    ''' </summary>
    Dim m_isFirstLoad As Boolean = True

    Dim sortIsFinished As Boolean = False
    Dim pdfIsPrinted As Boolean = False
    Dim ButtonsOverride As Boolean = False

    Dim cancelPrinting As Boolean = False
    Dim printIsCancelled As Boolean = False

    Dim selectedInvId As Long = 0
    Dim selectionFreezed As Boolean = False
    ''' <summary>
    ''' Captions and messages come from shared language files. mLang relabels this form's controls
    ''' in New; mMessages translates the error texts shown in the currency handler.
    ''' </summary>
    Private mLang As languageFile = SimplyFact.cGeneral.languagefile
    Private mMessages As languageFile = SimplyFact.cGeneral.mMessages

    ''' <summary>
    ''' Per-user application data folder with a SimplyFact subfolder, set during Load.
    ''' </summary>
    Dim dezeDir As String
    ''' <summary>
    ''' LoadCaptions runs after InitializeComponent because it needs the controls that
    ''' InitializeComponent creates.
    ''' </summary>
    Sub New()

        ' Deze aanroep is vereist door de Windows Form Designer.
        InitializeComponent()
        ' Voeg eventuele initialisaties na de InitializeComponent() aanroep toe.
        mLang.LoadCaptions(Me)

    End Sub

    ''' <summary>
    ''' Handles the form's own Load event. All lookup and invoice tables are filled first, so the
    ''' later steps work on populated data sets.
    ''' </summary>
    Private Sub CustomerName_tb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        In_ProductsTableAdapter.Fill(SimplyfactDBDataSet.In_Products)
        Out_CompleteProductsViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_CompleteProductsView)
        InvoiceRemindersTableAdapter.Fill(Me.SimplyfactDBDataSet.InvoiceReminders)
        Creditnote_productsTableAdapter.Fill(Me.SimplyfactDBDataSet1.Creditnote_products)
        Out_InvoiceTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_Invoice)
        PaymentTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.PaymentTypes)
        Out_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_Products)
        CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
        BookyearsTableAdapter.Fill(SimplyfactDBDataSet.Bookyears)

        ' Resolves to the roaming application data folder of the current user, with "\SimplyFact"
        ' appended.
        dezeDir = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SimplyFact"

        Me.deserializeCurrent()
        Me.deserializeMarked()


        Me.createCurrentColumnTitles()
        Me.createMarkableItems()
        ' From here on, currency selection changes convert the discount column.
        m_isFirstLoad = False

        Me.setDefaults()
        Me.ClearFilterCustomer_button.Enabled = False

        'filterBookyear
        Dim bookyearToFilter As cBookyear = Me.fetchBookyear(Now.Date)
        ' Nothing, or an Id of 0 or less, means no bookyear covers today's date. Then every
        ' invoice is loaded unfiltered, and clearing the bookyear filter is disabled because no
        ' filter is set.
        If bookyearToFilter IsNot Nothing AndAlso bookyearToFilter.Id > 0 Then
            Bookyears_CB.SelectedValue = bookyearToFilter.Id
            ' The filter id is read back from the combo after selecting it, so the stored filter
            ' matches what the combo shows.
            m_bookyearToFilter = CLng(Bookyears_CB.SelectedValue)
            applyFilterBookyear_button.Enabled = False
            ClearFilterBookyear_button.Enabled = True
            ' In this branch the complete invoices view is not filled here; loading is left to
            ' filterCurrentView.
            filterCurrentView()
        Else
            Me.Out_CompleteInvoicesViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_CompleteInvoicesView)
            ClearFilterBookyear_button.Enabled = False
        End If


    End Sub


    Private Sub Currency_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
        ' The load's fill of the currencies raises this while the fill's reader is still open on the
        ' currencies adapter's connection; a query on it then would be a second reader there (the
        ' connection string has no MARS). The amounts start as stored, as in the product list.
        If m_isFirstLoad Then Exit Sub
        Try
            ' If the selected value can't be converted to a Long, the error is logged and the
            ' displayed amounts stay as they are.
            m_selectedCurrencyId = CLng(Currency_combo.SelectedValue)
        Catch ex As Exception
            Main.err.appendError(ex, "Error while setting selected currency id, possibly not set / selected")
            Return
        End Try

        ' A currency id of 0 means nothing is selected, so the conversion is skipped.
        If m_selectedCurrencyId <> 0 Then

            Try
                ' The currency's value is read from the database each time, not cached. If the
                ' read fails, the user is told and the amounts are left unconverted.
                m_changingFactor = CDbl(CurrenciesTableAdapter.SelectValueByIdQuery(m_selectedCurrencyId))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Return
            End Try
            ' A stored value of 0 would divide every amount to Infinity. Falling back to 1 shows
            ' the stored amounts instead.
            If m_changingFactor = 0 Then m_changingFactor = 1

            ' Runs one database query per visible grid row.
            For Each row As DataGridViewRow In DataGridView1.Rows
                Dim val As Double = 0
                Try
                    ' The amount is read again from the database, not from the cell, so
                    ' conversions never compound. For example, a stored 100 with factor 2 shows
                    ' 50; switching to factor 4 then shows 25, not 12.5. A failed read shows 0 for
                    ' that row.
                    val = CDbl(Out_CompleteInvoicesViewTableAdapter.SelectDiscountAmountByIdQuery(CLng(row.Cells("inv_id").Value)))
                Catch ex As Exception
                    Main.err.appendError(ex, "Row current db value = 0")
                    val = 0
                End Try
                ' Divides by the factor and rounds to two decimals. For example, 100 / 3 gives
                ' 33.33.
                row.Cells("amount_discount").Value = Math.Round(val / m_changingFactor, 2)
            Next

        End If
    End Sub


End Class
