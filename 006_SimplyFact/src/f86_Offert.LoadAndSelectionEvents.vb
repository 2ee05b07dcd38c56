' Sets up the offer form and keeps its controls in step. The constructors choose between a new
' offer and an existing one. The Load handler fills the dataset tables and applies the default
' currency. For an existing offer it also copies the offer's header values and attachment list
' into the controls, then computes totals. The customer combo and the customer code box select
' each other, currency and discount changes recompute totals, and entering a product row loads
' that row into the editors and caps its quantity by remaining stock.
Option Explicit On

Imports System.IO
Imports ZensaTo
Imports SimplyTemplateInterface

Partial Public Class f86_Offert
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Only a random name is produced here; Path.GetRandomFileName creates no file.
  ''' </summary>
  Private sTempFN As String = Path.GetRandomFileName
  Private m_checkedCustomerAlready As Boolean = False

  Private m_changingFactor As Double = 1

  ''' <summary>
  ''' Zero while a new offer is being made. The editing constructor sets it to the offer's id, and
  ''' Load filters the product view by it.
  ''' </summary>
  Private m_currentOffertId As Long = 0
  Private m_currencyFactor As Double = 1

  ''' <summary>
  ''' Both language objects come from cGeneral when the form is constructed and serve for captions
  ''' and translated messages.
  ''' </summary>
  Private mLang As languageFile = cGeneral.languagefile
  Private mMessages As languageFile = cGeneral.mMessages

  Public Sub New()
    InitializeComponent()
    mLang.LoadCaptions(Me)
  End Sub
  Public Sub New(ByVal which_changingOffert As cOffert)
    ' Storing the offer before InitializeComponent lets setNewOrUpdate, run from Load, find it set
    ' and switch the form to edit mode.
    m_changingOffert = which_changingOffert
    m_currentOffertId = which_changingOffert.id
    InitializeComponent()
    mLang.LoadCaptions(Me)
  End Sub

  Private Sub f_Offert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' The customer lists are taken from Main rather than read again; loadCurrentCustomers is the
    ' path that rebuilds them from the database.
    m_CurrentCustomers = Main.CurrentCustomers
    m_customerCodeList = Main.customerCodeList
    Me.Offert_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Offert_Products)
    Me.OffertTableAdapter.Fill(Me.SimplyfactDBDataSet.Offert)
    Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
    Me.Offert_CompleteProductsViewTableAdapter.FillByOffertId(Me.SimplyfactDBDataSet.Offert_CompleteProductsView, m_currentOffertId)
    Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
    CustomerCode_tb.AutoCompleteCustomSource = m_customerCodeList
    ' Currencies were filled just above, so the combo has items when the default is applied.
    loadDefaultCurrency()
    ' This must come before setNewOrUpdate, which builds the attachment folder path from dezeDir.
    dezeDir = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "SimplyFact")
    setNewOrUpdate()
    ' A failure in the totals is logged so the form still opens.
    Try
      computeTotals()
    Catch ex As Exception
      Main.err.appendError(ex, mMessages.translateEntry("<Error while computing totals>"))
    End Try
  End Sub

  Private Sub UseRemark_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseRemark_cb.CheckedChanged
    Remark_tb.Enabled = UseRemark_cb.Checked
  End Sub

  Private Sub Customer_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Customer_combo.SelectedIndexChanged
    ' A value below 1 is treated as no real customer, so the first entry is selected instead, if
    ' the list has one.
    If Customer_combo.SelectedValue < 1 Then
      If Customer_combo.Items.Count > 0 Then
        Customer_combo.SelectedIndex = 0
      End If
    End If
    If Not (Customer_combo.SelectedValue < 1) Then
      For Each oTinyCustomer As cTinyCustomer In m_CurrentCustomers
        If oTinyCustomer.mId = Customer_combo.SelectedValue Then
          CustomerCode_tb.Text = oTinyCustomer.mCode
          Exit For
        End If
      Next
    End If
  End Sub
  Private Sub CustomerCode_tb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerCode_tb.TextChanged
    ' Red marks an unknown code until a case-insensitive match selects the customer and turns the
    ' box green. Selecting the customer runs Customer_combo_SelectedIndexChanged, which writes the
    ' stored code back into the box, so a lower-case entry is replaced by the stored form.
    CustomerCode_tb.BackColor = Color.OrangeRed
    For Each oTinyCustomer As cTinyCustomer In m_CurrentCustomers
      If oTinyCustomer.mCode.ToUpper = CustomerCode_tb.Text.ToUpper Then 'Because within DB it's automatically upper
        Customer_combo.SelectedValue = oTinyCustomer.mId ' Select this customer
        CustomerCode_tb.BackColor = Color.LightGreen
        Exit For
      End If
    Next
  End Sub


  Private Sub Currency_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
    ' The currency change goes through setSelectedCurrency, which calls changeTableToCurrency,
    ' before the totals are recomputed.
    setSelectedCurrency()
    computeTotals()
  End Sub

  ' Selection events
  Private Sub DiscountPercent_nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscountPercent_nud.ValueChanged
    computeTotals()
  End Sub
  Private Sub DiscountPercent_rb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscountPercent_rb.CheckedChanged
    DiscountPercent_nud.Enabled = DiscountPercent_rb.Checked
    computeTotals()
  End Sub

  Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
    ' The cap is reset for every row so a row without stock tracking does not keep the previous
    ' row's limit.
    Quantity_nud.Maximum = 999999999999D

    Dim isMan As Boolean = mc_general.mc_bool(DataGridView1.Rows(e.RowIndex).Cells("nostockcount").Value)
    Dim inprod As Long = mc_general.mc_lng(DataGridView1.Rows(e.RowIndex).Cells("in_prod_id").Value)
    ' Only rows whose stock is counted and that are linked to an incoming product get a cap.
    If Not (isMan) AndAlso inprod > 0 Then
      ' Check stock

      'TotalIn
      Dim TotalIn As Double = 0
      ' TotalIn sums this offer's quantities for the same incoming product, the current row
      ' included.
      For Each row As DataGridViewRow In DataGridView1.Rows
        If inprod = mc_general.mc_lng(row.Cells("in_prod_id").Value) Then
          TotalIn += mc_general.mc_dbl(row.Cells("quantity").EditedFormattedValue)
        End If
      Next

      ' Total Out
      Dim TotalOut As Double = mc_general.mc_dbl(DataGridView1.Rows(e.RowIndex).Cells("In_Quantity").EditedFormattedValue)
      ' With 100 incoming, 30 already sold, 5 on this row and 10 on another row of the same
      ' product, TotalIn is 15 and the cap is 100 - 30 - (15 - 5) = 60.
      Dim difference As Double = 0
      difference = mc_general.mc_dbl(Out_ProductsTableAdapter.SelectTotalQuantityByProdInQuery(mc_general.mc_lng(DataGridView1.Rows(e.RowIndex).Cells("in_prod_id").Value)))
      ' Remaining stock, less the other lines of this offer: an incoming quantity of 100 with 30
      ' already sold gives a maximum of 70.
      Quantity_nud.Maximum = TotalOut - difference - (TotalIn - mc_general.mc_dbl(DataGridView1.Rows(e.RowIndex).Cells("quantity").EditedFormattedValue))
    End If


    ' A cell value outside a NumericUpDown's range makes the assignment throw. The error is logged
    ' and shown, and the fields after the failing one keep their previous values.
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
  ' END Selection Events  

  Private Sub setNewOrUpdate()
    ' Only an existing offer changes the form here; a new offer keeps the designer defaults.
    If Not (m_changingOffert Is Nothing) Then
      ' Updating exited offert !
      Save_btn.Enabled = False
      ' Edits are written through Change_Button, while Save stays disabled.
      Change_Button.Enabled = True
      Change_Button.Visible = True
      m_currentOffertId = m_changingOffert.id

      Customer_combo.SelectedValue = m_changingOffert.customer
      OffertDate_dtp.Value = m_changingOffert.offert_date
      OffertDate_dtp.Enabled = False
      OffertExpirationDate_dtp.Value = m_changingOffert.exp_date
      Currency_combo.SelectedValue = My.Settings.defaultCurrency
      ' A percent discount takes precedence over an amount. With percent 0 and amount 15 the
      ' amount option is chosen; with both at 0, no discount is chosen.
      If (m_changingOffert.percent_discount > 0) Then
        DiscountPercent_rb.Checked = True
        DiscountPercent_nud.Value = m_changingOffert.percent_discount
      ElseIf (m_changingOffert.amount_discount > 0) Then
        DiscountAmount_rb.Checked = True
        DiscountAmount_nud.Value = m_changingOffert.amount_discount
      Else
        NoDiscount_rb.Checked = True
      End If
      IsTaxFree_cb.Checked = m_changingOffert.taxFree
      UseRemark_cb.Checked = m_changingOffert.useRemark
      Remark_tb.Text = m_changingOffert.remark

      ' Refills the product view with the id just taken from the offer.
      Me.Offert_CompleteProductsViewTableAdapter.FillByOffertId(Me.SimplyfactDBDataSet.Offert_CompleteProductsView, m_currentOffertId)

      ' Load attachments:
      Dim dirFiles As String = IO.Path.Combine(dezeDir, "offert_attachments", m_currentOffertId)
      ' Attachments are kept under dezeDir\offert_attachments\<id>. If the folder is missing, the
      ' list stays empty; otherwise each file is listed with its full path.
      If (My.Computer.FileSystem.DirectoryExists(dirFiles)) Then
        For Each file As String In My.Computer.FileSystem.GetFiles(dirFiles)
          ListBox1.Items.Add(file)
        Next
      End If

    End If
  End Sub

#Region "CloneMethod"
  ''' <summary>
  ''' Rebuilds both customer lists from the Customers table, keeping enabled customers only.
  ''' </summary>
  Private Sub loadCurrentCustomers()
    m_CurrentCustomers = New List(Of cTinyCustomer)
    m_customerCodeList = New AutoCompleteStringCollection()
    Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
    Dim dt As New DataTable
    dt = CustomersTableAdapter.GetData
    For Each dr As DataRow In dt.Rows
      If (dr("enabled") = True) Then
        Try
          m_CurrentCustomers.Add(New cTinyCustomer(dr("id"), dr("code")))
          m_customerCodeList.Add(dr("code"))
        Catch ex As Exception
          ' On a bad row the error is logged and shown, and loading stops, keeping the customers
          ' read so far.
          Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current customers>"))
          MessageBox.Show(mMessages.translateEntry("<Error while loading current customers>"))
          Exit For
        End Try
      End If
    Next
    ' The autocomplete source is reassigned because the collection object was replaced above.
    CustomerCode_tb.AutoCompleteCustomSource = m_customerCodeList
  End Sub
  Private Sub loadDefaultCurrency()
    If Currency_combo.Items.Count > 0 Then
      ' A setting of zero means no default currency, so the combo and the label are left
      ' unchanged.
      If Not (My.Settings.defaultCurrency = 0) Then
        Currency_combo.SelectedValue = My.Settings.defaultCurrency
        setSelectedCurrency()
      End If
    End If
  End Sub
  Private Sub setSelectedCurrency()
    ' The label shows this placeholder unless a selected currency's symbol is found.
    Dim curStr As String = mMessages.translateEntry("<No default>")
    If Not (Currency_combo.SelectedIndex < 0) Then
      Try
        curStr = CurrenciesTableAdapter.SelectSymbolByIdQuery(Currency_combo.SelectedValue)
        changeTableToCurrency()
      Catch ex As Exception
        ' If the symbol lookup or changeTableToCurrency fails, the error is logged and the label
        ' falls back to the placeholder.
        Main.err.appendError(ex, mMessages.translateEntry("<No default currency found>"))
        curStr = mMessages.translateEntry("<No default>")
      End Try
    End If
    CurrentCurrency_label.Text = curStr
  End Sub
#End Region

End Class
