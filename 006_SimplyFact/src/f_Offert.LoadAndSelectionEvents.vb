' Handles the offer form's loading, its constructors and the events that keep its selection
' controls in step. The editing constructor stores the offer in m_changingOffert and its id before
' InitializeComponent, and the parameterless one leaves both unset. On Load the table adapters
' fill the dataset, the default currency is picked, setNewOrUpdate copies a stored offer into the
' controls, and totals are computed. The customer combo and code textbox update each other through
' m_CurrentCustomers, while currency and discount changes recompute totals. Entering a grid row
' caps the quantity by remaining stock and copies that row into the edit controls.
Imports TemplateParser.GlobalStructures
Imports TemplateParser
Imports ZensaTo.SimplyfactDBDataSetTableAdapters
Imports SimplyFact.mc_Globals

Partial Public Class f_Offert
    Inherits System.Windows.Forms.Form

#Region "member variables"
    ''' <summary>
    ''' Path.GetRandomFileName only produces a name; no file is created here.
    ''' </summary>
    Private sTempFN As String = IO.Path.GetRandomFileName()
    Private m_checkedCustomerAlready As Boolean = False
    Private m_changingFactor As Double = 1
    ''' <summary>
    ''' Stays 0 for a new offer; the id selects the product view rows and names the attachment
    ''' folder.
    ''' </summary>
    Private m_currentOffertId As Long = 0
    Private m_currencyFactor As Double = 1
    Private mLang As languageFile = cGeneral.languagefile
    Private mMessages As languageFile = cGeneral.mMessages

#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        mLang.LoadCaptions(Me)

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' m_changingOffert is set before the form loads, so setNewOrUpdate can tell editing from
    ''' creating.
    ''' </summary>
    Public Sub New(ByVal which_changingOffert As cOffert)
        m_changingOffert = which_changingOffert
        m_currentOffertId = which_changingOffert.id

        InitializeComponent()
        mLang.LoadCaptions(Me)
    End Sub

#Region "form events"
    Private Sub f_Offert_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_CurrentCustomers = Main.CurrentCustomers
        m_customerCodeList = Main.customerCodeList
        Me.Offert_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Offert_Products)
        Me.OffertTableAdapter.Fill(Me.SimplyfactDBDataSet.Offert)
        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        ' Only the product lines of the current offer are loaded, selected by m_currentOffertId.
        Me.Offert_CompleteProductsViewTableAdapter.FillByOffertId(SimplyfactDBDataSet.Offert_CompleteProductsView, m_currentOffertId)
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)

        CustomerCode_tb.AutoCompleteCustomSource = m_customerCodeList
        Me.loadDefaultCurrency()

        ' dezeDir must be set before setNewOrUpdate, which builds the attachment folder path from
        ' it.
        dezeDir = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SimplyFact"
        Me.setNewOrUpdate()         ' setup the offert fields based on new or changed offert
        ' A failure in the totals is logged so the form still opens.
        Try
            computeTotals()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while computing totals>"))
        End Try

    End Sub

    Private Sub UseRemark_cb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UseRemark_cb.CheckedChanged
        Remark_tb.Enabled = UseRemark_cb.Checked
    End Sub

    Private Sub Customer_combo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Customer_combo.SelectedIndexChanged
        ' With nothing selected the first customer is chosen, and that assignment raises this
        ' event again.
        If Customer_combo.SelectedValue < 1 Then  'no selected value
            If Customer_combo.Items.Count > 0 Then
                Customer_combo.SelectedIndex = 0
            End If
        End If

        ' Writing the code into the textbox fires CustomerCode_tb_TextChanged, which finds the
        ' same customer by code.
        If Not Customer_combo.SelectedValue < 1 Then
            Dim current_customer As cTinyCustomer
            For Each current_customer In m_CurrentCustomers
                If current_customer.mId = Customer_combo.SelectedValue Then
                    CustomerCode_tb.Text = current_customer.mCode
                    Exit For
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' The box stays orange-red until the text matches a known code, ignoring case, so "abc"
    ''' matches "ABC" and turns green.
    ''' </summary>
    Private Sub CustomerCode_tb_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CustomerCode_tb.TextChanged
        ' Try to find the correspondig customercode
        CustomerCode_tb.BackColor = Color.OrangeRed

        ' find customer
        For Each current_customer As cTinyCustomer In m_CurrentCustomers
            If current_customer.mCode.ToUpper = CustomerCode_tb.Text.ToUpper Then
                Customer_combo.SelectedValue = current_customer.mId
                CustomerCode_tb.BackColor = Color.LightGreen
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' The currency symbol is updated before the totals are recomputed.
    ''' </summary>
    Private Sub Currency_combo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
        setSelectedCurrency()
        computeTotals()
    End Sub

    Private Sub DiscountPercent_nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DiscountPercent_nud.ValueChanged
        computeTotals()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so the percentage field is enabled
    ''' only while this option is chosen.
    ''' </summary>
    Private Sub DiscountPercent_rb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DiscountPercent_rb.CheckedChanged
        DiscountPercent_nud.Enabled = DiscountPercent_rb.Checked
        computeTotals()
    End Sub

    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' Resetting the cap first keeps a row without stock tracking from inheriting the previous
        ' row's limit.
        Quantity_nud.Maximum = 999999999999D

        'ter info haal de aantal op uit stock
        'bereken hoeveel reeds gebruikt zijn in andere regels (per product, niet per rijnummer)
        'zoek naar aantal reeds gebruikt van dit product
        If Not mc_bool(DataGridView1.Rows(e.RowIndex).Cells("nostockcount").Value) AndAlso mc_lng(DataGridView1.Rows(e.RowIndex).Cells("in_prod_id").Value) > 0 Then

            'huidige gebruikte aantal
            Dim cur_qu As Double = 0
            ' Sums the quantity of every row that uses the same incoming product, the entered row
            ' included; that row's own quantity is subtracted again below. With rows of 20 and 10
            ' and the 10 row entered, 30 minus 10 leaves 20, so 100 received and 30 used elsewhere
            ' caps it at 50.
            For Each r As DataGridViewRow In DataGridView1.Rows
                If mc_lng(DataGridView1.Rows(e.RowIndex).Cells("in_prod_id").Value) = mc_lng(r.Cells("in_prod_id").Value) Then
                    cur_qu += mc_dbl(r.Cells("quantity").EditedFormattedValue)
                End If
            Next

            'totaal aantal
            Dim tot_qu As Double = mc_dbl(DataGridView1.Rows(e.RowIndex).Cells("In_Quantity").EditedFormattedValue)

            'gebruikte aantal
            Dim gebr_qu As Double = 0
            ' Quantity of this incoming product already taken by outgoing products, read from the
            ' database.
            gebr_qu = mc_dbl(Out_ProductsTableAdapter.SelectTotalQuantityByProdInQuery(mc_lng(DataGridView1.Rows(e.RowIndex).Cells("in_prod_id").Value)))

            ' The cap is the incoming quantity minus what outgoing products and the other lines of
            ' this offer have already used. For example, 100 received and 30 used gives a maximum of 70.
            Quantity_nud.Maximum = tot_qu - gebr_qu - (cur_qu - mc_dbl(DataGridView1.Rows(e.RowIndex).Cells("quantity").EditedFormattedValue))

        End If

        ' If the row's quantity is above the new Maximum, setting Value throws, and the error is
        ' logged and shown instead.
        Try
            Quantity_nud.Value = DataGridView1.Rows(e.RowIndex).Cells("quantity").EditedFormattedValue
            nud_out_PricePerPiece.Value = DataGridView1.Rows(e.RowIndex).Cells("net_out_price").EditedFormattedValue
            nud_out_TaxRate.Value = DataGridView1.Rows(e.RowIndex).Cells("out_tax").EditedFormattedValue
            prod_spec_remark.Text = DataGridView1.Rows(e.RowIndex).Cells("remark").EditedFormattedValue
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current offert product values>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading current offert product values>"))
        End Try

    End Sub
#End Region

#Region "General subs and functions"
    ''' <summary>
    ''' Runs only when editing an existing offer; a new offer keeps the designer defaults.
    ''' </summary>
    Private Sub setNewOrUpdate()
        If Not m_changingOffert Is Nothing Then     ' this is a changing offert
            Save_btn.Enabled = False
            Change_Button.Enabled = True
            Change_Button.Visible = True
            m_currentOffertId = m_changingOffert.id

            ' The offer date is restored and then locked, while the expiry date stays editable.
            Customer_combo.SelectedValue = m_changingOffert.customer
            OffertDate_dtp.Value = m_changingOffert.offert_date
            OffertDate_dtp.Enabled = False
            OffertExpirationDate_dtp.Value = m_changingOffert.exp_date

            ' The currency comes from the default setting, not from the stored offer.
            Currency_combo.SelectedValue = My.Settings.defaultCurrency

            ' A percentage discount wins when both are positive; with neither, no discount is
            ' selected.
            If m_changingOffert.percent_discount > 0 Then
                DiscountPercent_rb.Checked = True
                DiscountPercent_nud.Value = m_changingOffert.percent_discount
            ElseIf m_changingOffert.amount_discount > 0 Then
                DiscountAmount_rb.Checked = True
                DiscountAmount_nud.Value = m_changingOffert.amount_discount
            Else
                NoDiscount_rb.Checked = True
            End If

            IsTaxFree_cb.Checked = m_changingOffert.taxFree
            UseRemark_cb.Checked = m_changingOffert.useRemark
            Remark_tb.Text = m_changingOffert.remark

            ' Reloads the offer's product lines now that m_currentOffertId is confirmed from the
            ' offer.
            Offert_CompleteProductsViewTableAdapter.FillByOffertId(SimplyfactDBDataSet.Offert_CompleteProductsView, m_currentOffertId)

            'bij verplaatste files, voeg deze toe onderaan het form
            Dim AttachmentPath As String = dezeDir & "\offert_attachments\" & m_currentOffertId
            ' Files in the offer's attachment folder under the user's application data are listed
            ' by full path.
            If My.Computer.FileSystem.DirectoryExists(AttachmentPath) Then
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(AttachmentPath)
                    ListBox1.Items.Add(foundFile)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the customer list and autocomplete codes from the database, keeping enabled
    ''' customers only.
    ''' </summary>
    Private Sub loadCurrentCustomers()
        m_CurrentCustomers = New List(Of cTinyCustomer)
        m_customerCodeList = New System.Windows.Forms.AutoCompleteStringCollection


        Me.CustomersTableAdapter.Fill(SimplyfactDBDataSet.Customers)

        Dim customer_datatable As New DataTable
        customer_datatable = CustomersTableAdapter.GetData()

        Dim customer_row As DataRow

        ' On the first row that fails, the error is logged and shown and the loop stops, keeping
        ' customers already added.
        For Each customer_row In customer_datatable.Rows
            If customer_row.Item("enabled") = True Then
                Try
                    m_CurrentCustomers.Add(New cTinyCustomer(customer_row.Item("id"), customer_row.Item("code")))
                    m_customerCodeList.Add(customer_row.Item("code"))
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current customers>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while loading current customers>"))
                    Exit For
                End Try
            End If
        Next

        CustomerCode_tb.AutoCompleteCustomSource = m_customerCodeList
    End Sub

    ''' <summary>
    ''' Nothing happens when the combo is empty or the default currency setting is 0.
    ''' </summary>
    Private Sub loadDefaultCurrency()
        If Currency_combo.Items.Count > 0 Then
            If Not My.Settings.defaultCurrency = 0 Then
                Currency_combo.SelectedValue = My.Settings.defaultCurrency
                setSelectedCurrency()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The label shows the translated "&lt;No default&gt;" when nothing is selected or the symbol
    ''' lookup fails.
    ''' </summary>
    Private Sub setSelectedCurrency()
        Dim cCurSymbol As String = mMessages.translateEntry("<No default>")
        If Not Currency_combo.SelectedIndex < 0 Then
            Try
                ' changeTableToCurrency runs only after the symbol query succeeds.
                cCurSymbol = CurrenciesTableAdapter.SelectSymbolByIdQuery(Currency_combo.SelectedValue)
                changeTableToCurrency()
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<No default currency found>"))
                cCurSymbol = mMessages.translateEntry("<No default>")
            End Try
        End If

        CurrentCurrency_label.Text = cCurSymbol
    End Sub

#End Region

End Class
