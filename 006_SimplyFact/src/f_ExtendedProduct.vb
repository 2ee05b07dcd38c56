' Lets the user enter and save an extended product: codes, names, in and out prices with tax,
' warranty and currency. On Load it fills the data set, builds the currency list and then either
' copies an existing product (changingExtendedProduct set) into the controls or applies defaults
' for a new one, so callers must set changingExtendedProduct and selectedCurrencyId before showing
' the form. ValueChanged handlers keep each net price and its end price in step with the tax rate
' and an optional fixed profit. A currency change rescales the shown prices and refreshes the
' stock grids through changingFactor and m_previousSelectedCurrency. doSave reads the validity
' flags kept by the TextChanged handlers and converts prices back to the default currency before
' inserting a row.
Imports ZensaTo
Imports HtmlParserLibrary
Imports TemplateParser
Imports Microsoft.Office.Interop

Partial Public Class f_ExtendedProduct
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_printsheet As System.Windows.Forms.Button
    Friend WithEvents cb_showPriceIncl As System.Windows.Forms.CheckBox
    Friend WithEvents cb_showPriceExcl As System.Windows.Forms.CheckBox
    Friend WithEvents cb_useOwnWarranty As System.Windows.Forms.CheckBox

#Region "Members and properties"

    ''' <summary>
    ''' When not Nothing the form is in update mode; setNewOrUpdate, checkIfValidCode, both profit
    ''' routines and the currency handler all branch on it.
    ''' </summary>
    Private m_changingExtendedProduct As cExtendedProduct
    Private m_savedId As Long

    Private m_toUseCurrency As cCurrency
    Private m_selectedCurrencyId As Long
    Private m_returnCurrencyCollection As List(Of cCurrency)
    ''' <summary>
    ''' Id of the currency the price boxes are currently shown in; the currency handler converts
    ''' from it to the new selection and then overwrites it, and 0 means no conversion source.
    ''' </summary>
    Private m_previousSelectedCurrency As Long

    ''' <summary>
    ''' Both flags start False and are changed only by the TextChanged handlers, so doSave refuses
    ''' to save until the name and code boxes have each changed at least once.
    ''' </summary>
    Private m_isValidName As Boolean = False
    Private m_isValidCode As Boolean = False

    ''' <summary>
    ''' Value of the selected currency, 1 meaning no conversion; passed to the available-stock query
    ''' and used as divisor for sold prices, so it is forced to 1 wherever it could be 0.
    ''' </summary>
    Private changingFactor As Double = 1

    Private _prodXml As String = System.String.Empty
    Private _tmpXmlFile As String = System.String.Empty
    Private ProdfeatureIDToFind As Integer = 0

    Private currentStartImage As Integer = 0

#End Region

    Private mLang As languageFile = cGeneral.languagefile
    Private mMessages As languageFile = cGeneral.mMessages


    Public Sub New()

        ' Deze aanroep is vereist door de "Windows Form-ontwerpfunctie".

        InitializeComponent()

        ' Captions are loaded after InitializeComponent because the controls must exist before
        ' their texts can be translated.
        mLang.LoadCaptions(Me)
    End Sub

#Region "Load of form"

    ''' <summary>
    ''' Order matters: the currency list must be bound before setNewOrUpdate sets
    ''' Currency_combo.SelectedValue, and the previous currency is read only afterwards so it
    ''' reflects what setNewOrUpdate selected.
    ''' </summary>
    Private Sub f_Product_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.ExtendedProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.ExtendedProducts)

        Me.Out_CompleteProductsViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_CompleteProductsView)

        Me.Out_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_Products)

        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)

        Me.ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Products)


        Me.ExtendedProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.ExtendedProducts)

        AddRTBIcecatContextMenu()

        Try
            loadAvailableCurrencies()

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading available currencies>"))
        End Try

        Try
            setNewOrUpdate()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading product>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading product>") + vbNewLine + ex.Message)
        End Try

        Try
            ' SelectedValue may come back as the cCurrency item itself or as its id, so both cases
            ' are reduced to an id; any failure leaves the previous currency at 0, which disables
            ' conversion on the next change.
            If TypeOf (Currency_combo.SelectedValue) Is cCurrency Then
                m_previousSelectedCurrency = Currency_combo.SelectedValue.id()
            Else
                m_previousSelectedCurrency = Currency_combo.SelectedValue
            End If
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Previous selected currency set to 0>"))
            m_previousSelectedCurrency = 0
        End Try

    End Sub

#End Region

#Region "Properties"


    ''' <summary>
    ''' On update, the product
    ''' </summary>
    Public Property changingExtendedProduct() As cExtendedProduct
        Get
            Return m_changingExtendedProduct
        End Get
        Set(ByVal value As cExtendedProduct)
            m_changingExtendedProduct = value
        End Set
    End Property

    Public Property savedId() As Long
        Get
            Return m_savedId
        End Get
        Set(ByVal value As Long)
            m_savedId = value
        End Set
    End Property

    Public Property toUseCurrency() As cCurrency
        Get
            Return m_toUseCurrency
        End Get
        Set(ByVal value As cCurrency)
            m_toUseCurrency = value
        End Set
    End Property

    Public Property selectedCurrencyId() As Long
        Get
            Return m_selectedCurrencyId
        End Get
        Set(ByVal value As Long)
            m_selectedCurrencyId = value
        End Set
    End Property

#End Region

#Region "Loading data"

    ''' <summary>
    ''' Fills Currency_combo with all available currencies known by Simplyfact.
    ''' </summary>
    ''' <remarks>If selectedCurrencyId has been set, the combo value will be set to this currency</remarks>
    Private Sub loadAvailableCurrencies()
        ' The list is rebuilt on every call and becomes the combo's data source, so each item is a
        ' cCurrency whose id is returned by SelectedValue and whose displayName is shown.
        m_returnCurrencyCollection = New List(Of cCurrency)
        CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        Dim currencies As New DataTable
        currencies = CurrenciesTableAdapter.GetData()

        For Each dr As DataRow In currencies.Rows
            m_returnCurrencyCollection.Add(New cCurrency(dr.Item("id"), dr.Item("name"), dr.Item("symbol"), dr.Item("value")))
        Next

        Currency_combo.DataSource = m_returnCurrencyCollection
        Currency_combo.DisplayMember = "displayName"
        Currency_combo.ValueMember = "id"

        ' A zero id means no preselection was requested, and the combo keeps whatever item binding
        ' selected.
        If selectedCurrencyId <> 0 Then
            Currency_combo.SelectedValue = selectedCurrencyId
        End If

        'Calling the Currency_combo.SelectedIndexChanged will update all price values and available/sold quantities
    End Sub

#End Region

#Region "Will the new product be saved or updated and all selected values"

    ''' <summary>
    ''' If changingExtendedProduct is not nothing, values are taken over in the form, otherwise default values are used
    ''' </summary>
    Private Sub setNewOrUpdate()
        ' Update mode: saving is disabled and the change button takes over, then every stored
        ' field is copied into its control.
        If changingExtendedProduct IsNot Nothing Then
            Save_Btn.Enabled = False
            SaveAndClose_btn.Enabled = False
            Change_Button.Enabled = True
            Change_Button.Visible = True

            in_Code.Text = changingExtendedProduct.code
            in_Ean.Text = changingExtendedProduct.eanCode
            in_Sku.Text = changingExtendedProduct.sku

            in_CompanyName.Text = changingExtendedProduct.name
            in_Manufacturer.Text = changingExtendedProduct.manufacturer
            in_ProductFamily.Text = changingExtendedProduct.productFamily
            in_Category.Text = changingExtendedProduct.category
            in_Description.Text = changingExtendedProduct.description
            NonStock_cb.Checked = changingExtendedProduct.nostockCount

            ' Each assignment raises the ValueChanged handlers, which recompute the end prices;
            ' setAutoProfit skips the profit step while the in price equals the stored
            ' price_in_net, so loading leaves the stored out price alone. A value outside the
            ' control's Minimum/Maximum throws, and the error is reported by the Load handler.
            nud_in_PricePerPiece.Value = Math.Round(changingExtendedProduct.price_in_net, 4)
            nud_in_TaxRate.Value = changingExtendedProduct.in_taxrate

            nud_out_PricePerPiece.Value = Math.Round(changingExtendedProduct.price_out_net, 4)
            nud_out_TaxRate.Value = changingExtendedProduct.out_taxrate

            nud_Years.Value = changingExtendedProduct.warranty_years
            nud_Months.Value = changingExtendedProduct.warranty_months
            nud_Days.Value = changingExtendedProduct.warranty_Days

            ' Setting the previous currency first means the handler fired by the combo converts
            ' from the default currency to itself; with value v, price * v / v leaves the loaded
            ' prices unchanged, since they are stored in the default currency.
            If My.Settings.defaultCurrency <> 0 Then
                m_previousSelectedCurrency = My.Settings.defaultCurrency
                Currency_combo.SelectedValue = My.Settings.defaultCurrency
            End If

            ' Failures while filling either stock grid are ignored here so the rest of the product
            ' still loads.
            Try
                setAvailableInProducts(changingExtendedProduct.id)
            Catch ex As Exception

            End Try

            Try
                setSoldOutProducts(changingExtendedProduct.id)
            Catch ex As Exception

            End Try

            ' A product XML saved earlier under a name built from the product id is read back and
            ' shown in the extra tab pages when that file exists.
            Dim fileToRetrieve As String = createXmlSaveName(changingExtendedProduct.id)
            If IO.File.Exists(fileToRetrieve) Then

                Dim prodXmlContent As String = readFile(fileToRetrieve)
                fillIcecat_TabPages(prodXmlContent, True)
            End If

        Else
            ' A new product has no id yet, so the sold and available tabs are removed and both tax
            ' rates start from the default VAT setting.
            TabControl1.TabPages.Remove(tab_sold)
            TabControl1.TabPages.Remove(tab_available)

            nud_in_TaxRate.Value = My.Settings.defaultVat
            nud_out_TaxRate.Value = My.Settings.defaultVat
        End If
    End Sub

#End Region

#Region "Checks and value setters"

    ''' <summary>
    ''' A name is valid when it has at least 3 characters
    ''' </summary>
    Private Function checkIfValidName(ByVal whichName As String) As Boolean
        ' Only the length counts: "AB" is invalid, "ABC" is valid.
        If whichName.Length < 3 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' A code is valid when it has at least 3 characters and is not used by another product
    ''' </summary>
    Private Function checkIfValidCode(ByVal whichCode As String) As Boolean

        ' Codes shorter than three characters fail before any database query is made.
        If whichCode.Length < 3 Then
            Return False
        End If

        ' In update mode the product's own unchanged code is accepted, though a row with that code
        ' already exists.
        If Not changingExtendedProduct Is Nothing Then
            If changingExtendedProduct.code = in_Code.Text Then
                Return True
            End If
        End If


        ' Any existing product whose code matches the upper-cased input makes the code invalid.
        If ProductsTableAdapter.CountWithCodeQuery(whichCode.ToUpper) > 0 Then
            Return False
        End If

        Return True
    End Function


    ''' <summary>
    ''' Set the background of the given textbox according to compareProperty: red if false, green if true
    ''' </summary>
    Private Sub setBackground(ByVal compareProperty As Boolean, ByVal whichTextBox As TextBox)
        ' OrangeRed marks an invalid entry and LightGreen a valid one; the colour is set on every
        ' check.
        Select Case compareProperty
            Case False
                whichTextBox.BackColor = Color.OrangeRed
            Case True
                whichTextBox.BackColor = Color.LightGreen
        End Select
    End Sub


    ''' <summary>
    ''' Calculates the price(net or end price) according to the given tax rate
    ''' </summary>
    Private Sub setPriceInValues()

        Dim calculatedPrice As Double


        ' In net-price mode the end price is derived: net 100 at 21 % gives 100 * 1.21 = 121.
        If in_useNetPrice.Checked = True Then

            calculatedPrice = Math.Round(nud_in_PricePerPiece.Value * (1 + (nud_in_TaxRate.Value / 100)), 4)

            ' Assigning only when the value differs stops the chain where the assignment raises
            ' ValueChanged, which calls this routine again.
            If nud_in_end_PricePerPiece.Value <> calculatedPrice Then
                nud_in_end_PricePerPiece.Value = calculatedPrice
            End If

        End If


        ' In end-price mode the net price is derived the other way: 121 / 1.21 = 100; with neither
        ' option checked nothing is recalculated.
        If in_useEndPrice.Checked = True Then
            calculatedPrice = Math.Round(nud_in_end_PricePerPiece.Value / (1 + (nud_in_TaxRate.Value / 100)), 4)

            If nud_in_PricePerPiece.Value <> calculatedPrice Then
                nud_in_PricePerPiece.Value = calculatedPrice
            End If
        End If

    End Sub

    ''' <summary>
    ''' Calculates the price(net or end price) according to the given tax rate
    ''' </summary>
    Private Sub setPriceOutValues()

        Dim calculatedPrice As Double

        ' Same net/end derivation as setPriceInValues, applied to the selling price and its own
        ' tax rate.
        If out_useNetPrice.Checked = True Then
            calculatedPrice = Math.Round(nud_out_PricePerPiece.Value * (1 + (nud_out_TaxRate.Value / 100)), 4)

            If nud_out_end_PricePerPiece.Value <> calculatedPrice Then
                nud_out_end_PricePerPiece.Value = calculatedPrice
            End If

        End If

        If out_useEndPrice.Checked = True Then

            calculatedPrice = Math.Round(nud_out_end_PricePerPiece.Value / (1 + (nud_out_TaxRate.Value / 100)), 4)
            If nud_out_PricePerPiece.Value <> calculatedPrice Then
                nud_out_PricePerPiece.Value = calculatedPrice
            End If

        End If
    End Sub

#End Region

#Region "Saving"

    Private Function doSave() As Boolean

        ' The flags are checked in order, name first, and the failing box gets focus so the user
        ' lands on the field to correct.
        If m_isValidName = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"))
            in_CompanyName.Focus()
            Return False
        End If

        If m_isValidCode = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid code>"))
            in_Code.Focus()
            Return False
        End If

        ' Prices are stored in the default currency, so the shown prices are converted only when
        ' another, non-zero currency is selected.
        Dim defaultCurrencyId As Long = My.Settings.defaultCurrency
        Dim toSaveCurrencyId As Long = 0

        If Currency_combo.SelectedValue IsNot Nothing Then

            toSaveCurrencyId = Currency_combo.SelectedValue
        End If

        Dim inPriceInDefault As Double
        Dim outPriceInDefault As Double

        If toSaveCurrencyId <> My.Settings.defaultCurrency AndAlso toSaveCurrencyId <> 0 Then

            ' The selected currency object is looked up in the list built by
            ' loadAvailableCurrencies to get its value.
            For Each cur As cCurrency In m_returnCurrencyCollection
                If cur.id = Currency_combo.SelectedValue Then
                    m_toUseCurrency = cur
                    Exit For
                End If
            Next

            ' Reached only when no list entry matched and m_toUseCurrency was not set earlier.
            If m_toUseCurrency Is Nothing Then
                MessageBox.Show(mMessages.translateEntry("<Currency not found>"))
                Return False
            End If

            ' Shown prices are multiplied by the currency value, undoing the currency handler's
            ' division: a default price of 110 shown as 100 in a currency worth 1.1 is stored as
            ' 100 * 1.1 = 110.
            inPriceInDefault = Math.Round(nud_in_PricePerPiece.Value * m_toUseCurrency.theValue, 4)
            outPriceInDefault = Math.Round(nud_out_PricePerPiece.Value * m_toUseCurrency.theValue, 4)

        Else
            inPriceInDefault = Math.Round(nud_in_PricePerPiece.Value, 4)
            outPriceInDefault = Math.Round(nud_out_PricePerPiece.Value, 4)

        End If


        Try
            ' Adds a new row; the argument order must match the adapter's Insert signature
            ' exactly, and any database failure is logged and turns into a False return.
            ExtendedProductsTableAdapter.Insert(in_Code.Text, in_Ean.Text, in_CompanyName.Text, in_Description.Text, inPriceInDefault, CDbl(nud_in_TaxRate.Value), outPriceInDefault, CDbl(nud_out_TaxRate.Value), nud_Years.Value, nud_Months.Value, nud_Days.Value, NonStock_cb.Checked, in_Sku.Text, in_Manufacturer.Text, in_ProductFamily.Text, in_Category.Text)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during save of new product>"))
            MessageBox.Show(mMessages.translateEntry("<Error during save of new product>"))
            Return False
        End Try

        ' Success is reported only after the insert returned without an exception.
        MessageBox.Show(mMessages.translateEntry("<Successfully saved>"), mMessages.translateEntry("<Successfully saved>"))

        Return True
    End Function


#End Region

#Region "Fill available and sold out products"

    Private Sub setAvailableInProducts(ByVal whichProdId As Long)

        Try
            ' changingFactor goes to the query with the product id so the available stock is
            ' listed for the currency now selected.
            StockOutViewTableAdapter.FillByProdIdAndAvailable(Me.SimplyfactDBDataSet.StockOutView, changingFactor, whichProdId)

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while filling available products>"))
            MessageBox.Show(mMessages.translateEntry("<Error while filling available products>") + vbNewLine + ex.ToString)
        End Try


        ' The id column is hidden after the fill attempt, even when the fill failed.
        DataGridView1.Columns("denId").Visible = False
    End Sub

    Private Sub setSoldOutProducts(ByVal whichProdId As Long)

        Try
            Out_CompleteProductsViewTableAdapter.FillByProdId(SimplyfactDBDataSet.Out_CompleteProductsView, whichProdId)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while filling sold products>"))
            MessageBox.Show(mMessages.translateEntry("<Error while filling sold products>") + vbNewLine + ex.ToString)
        End Try

        ' A zero factor is reset to 1 to avoid dividing by zero below.
        If changingFactor = 0 Then
            changingFactor = 1
        End If

        'Aanpassing van valuta op de table
        If changingFactor <> 1 Then
            Dim row As DataGridViewRow
            ' Sold prices are divided by the factor, so a stored 10 shows as 5 with factor 2; a
            ' row whose cell cannot be converted is skipped.
            For Each row In DataGridView2.Rows
                Try
                    row.Cells("OutpriceDataGridViewTextBoxColumn").Value = Math.Round(row.Cells("OutpriceDataGridViewTextBoxColumn").Value / changingFactor, 4)
                Catch ex As Exception

                End Try
            Next
        End If

        ' The id column stays in the grid but is hidden from the user.
        DataGridView2.Columns("compId").Visible = False
    End Sub

#End Region

#Region "Add profit to price"


    ''' <summary>
    ''' Applies the fixed profit to the in price to get the out price
    ''' </summary>
    Private Sub setAutoProfit()
        ' Applies only when fixed profit is enabled in the settings and not overridden by
        ' IgnoreProfit_cb.
        If My.Settings.myUseFixedProfit = True Then
            If IgnoreProfit_cb.Checked = False Then
                ' In update mode an unchanged in price leaves the stored out price alone.
                If changingExtendedProduct IsNot Nothing Then
                    If nud_in_PricePerPiece.Value = changingExtendedProduct.price_in_net Then
                        Exit Sub
                    End If
                End If
                ' Out price = in price plus the profit percentage: in 80 with 25 % profit gives 80
                ' * 1.25 = 100.
                nud_out_PricePerPiece.Value = nud_in_PricePerPiece.Value * (1 + (My.Settings.myFixedProfit / 100))
            End If
        End If

    End Sub

    Private Sub setOutAutoProfit()
        If My.Settings.myUseFixedProfit = True Then
            If IgnoreProfit_cb.Checked = False Then
                If changingExtendedProduct IsNot Nothing Then
                    If nud_in_PricePerPiece.Value = changingExtendedProduct.price_in_net Then
                        Exit Sub
                    End If
                End If


                ' Reverse of setAutoProfit: out 100 with 25 % gives 100 / 1.25 = 80; the handlers
                ' stop re-entering each other once a recomputed value equals the current one.
                nud_in_PricePerPiece.Value = nud_out_PricePerPiece.Value / (1 + (My.Settings.myFixedProfit / 100))
            End If
        End If
    End Sub


#End Region

#Region "Eventhandlers"


#Region "Checkvalues"

    ''' <summary>
    ''' Runs on every keystroke, so a code that is not the product's own unchanged code triggers a
    ''' database count each time, and the result feeds m_isValidCode for doSave.
    ''' </summary>
    Private Sub in_Code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_Code.TextChanged
        If checkIfValidCode(in_Code.Text.ToString) = False Then
            m_isValidCode = False
            Call setBackground(m_isValidCode, in_Code)
        Else
            m_isValidCode = True
            Call setBackground(m_isValidCode, in_Code)
        End If
    End Sub

    ''' <summary>
    ''' Keeps m_isValidName current for doSave and colours the box to match.
    ''' </summary>
    Private Sub in_CompanyName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_CompanyName.TextChanged
        If checkIfValidName(in_CompanyName.Text.ToString) = False Then

            m_isValidName = False
            Call setBackground(m_isValidName, in_CompanyName)
        Else
            m_isValidName = True
            Call setBackground(m_isValidName, in_CompanyName)
        End If
    End Sub

    ''' <summary>
    ''' Exactly one box of the pair can be edited; the other is derived by setPriceInValues.
    ''' </summary>
    Private Sub in_useNetPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_useNetPrice.CheckedChanged
        nud_in_PricePerPiece.Enabled = in_useNetPrice.Checked
        nud_in_end_PricePerPiece.Enabled = Not in_useNetPrice.Checked
    End Sub

    Private Sub out_useNetPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles out_useNetPrice.CheckedChanged
        nud_out_PricePerPiece.Enabled = out_useNetPrice.Checked
        nud_out_end_PricePerPiece.Enabled = Not out_useNetPrice.Checked
    End Sub

#End Region

#Region "Pricevalues"

    ''' <summary>
    ''' Profit runs before the tax step, so the out price is updated from the new in price before
    ''' the end price is recomputed.
    ''' </summary>
    Private Sub nud_in_PricePerPiece_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_in_PricePerPiece.ValueChanged
        setAutoProfit()
        setPriceInValues()
    End Sub

    Private Sub nud_in_end_PricePerPiece_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_in_end_PricePerPiece.ValueChanged
        setAutoProfit()
        setPriceInValues()
    End Sub

    ''' <summary>
    ''' A tax change only rederives the price pair; profit is not touched.
    ''' </summary>
    Private Sub nud_in_TaxRate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_in_TaxRate.ValueChanged
        setPriceInValues()
    End Sub

    Private Sub nud_out_PricePerPiece_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_out_PricePerPiece.ValueChanged
        setOutAutoProfit()
        setPriceOutValues()
    End Sub

    Private Sub nud_out_end_PricePerPiece_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_out_end_PricePerPiece.ValueChanged
        setOutAutoProfit()
        setPriceOutValues()
    End Sub

    Private Sub nud_out_TaxRate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_out_TaxRate.ValueChanged
        setPriceOutValues()
    End Sub

#End Region

#Region "Currency changes"

    ''' <summary>
    ''' Fired by binding and by user selection; a failure reading the id leaves the previous
    ''' currency unchanged so the next change still converts from the last good one.
    ''' </summary>
    Private Sub Currency_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
        Try
            If TypeOf (Currency_combo.SelectedValue) Is cCurrency Then
                m_selectedCurrencyId = Currency_combo.SelectedValue.id
            Else
                m_selectedCurrencyId = Currency_combo.SelectedValue
            End If
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while setting selected currency id, possibly not set>"))
            Return
        End Try

        ' A Long compared with Nothing is compared with 0, so prices are converted only for a real
        ' currency id.
        If m_selectedCurrencyId <> Nothing Then
            changingFactor = 1
            Try
                changingFactor = CurrenciesTableAdapter.SelectValueByIdQuery(m_selectedCurrencyId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Return

            End Try

            ' A zero currency value would divide by zero, so it is treated as 1 like a missing
            ' factor.
            If changingFactor = 0 Then changingFactor = 1

            Dim previousChangingFactor As Double = 1
            ' With no previous currency the factor stays 1 and prices are only divided by the new
            ' value.
            If m_previousSelectedCurrency <> Nothing Then

                Try
                    previousChangingFactor = CurrenciesTableAdapter.SelectValueByIdQuery(m_previousSelectedCurrency)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while fetching previous currency value, values not corrected>"))
                    Return
                End Try
            End If

            If previousChangingFactor = 0 Then previousChangingFactor = 1

            ' Prices move from the old currency to the new: 110 shown in a currency worth 1
            ' becomes 110 * 1 / 1.1 = 100 in one worth 1.1, rounded to 2 decimals here against 4
            ' elsewhere; these assignments in turn raise the price ValueChanged handlers.
            nud_in_PricePerPiece.Value = Math.Round(nud_in_PricePerPiece.Value * previousChangingFactor / changingFactor, 2)
            nud_out_PricePerPiece.Value = Math.Round(nud_out_PricePerPiece.Value * previousChangingFactor / changingFactor, 2)

            ' In update mode the stock grids are refilled so their prices use the new
            ' changingFactor.
            If changingExtendedProduct IsNot Nothing Then
                setAvailableInProducts(changingExtendedProduct.id)
                setSoldOutProducts(changingExtendedProduct.id)
            End If
        End If

        ' Reached after a successful conversion or when the id was 0, so the next change converts
        ' from this selection.
        m_previousSelectedCurrency = m_selectedCurrencyId


    End Sub

#End Region


#Region "NUD Stuff"

    ''' <summary>
    ''' Every numeric box shares this handler so that entering it selects its text from the start,
    ''' with a length taken from Len of the current value, and typing replaces the old number.
    ''' </summary>
    Private Sub nud_Entered(ByVal sender As Object, _
          ByVal e As System.EventArgs) Handles nud_in_PricePerPiece.Enter, _
          nud_in_end_PricePerPiece.Enter, _
          nud_in_TaxRate.Enter, _
          nud_out_PricePerPiece.Enter, _
          nud_out_end_PricePerPiece.Enter, _
          nud_out_TaxRate.Enter, _
          nud_Days.Enter, _
          nud_Months.Enter, _
          nud_Years.Enter

        ' sender is typed Object, so Select and Value are resolved late-bound at run time.
        sender.Select(0, Len(sender.Value))
    End Sub
    ''' <summary>
    ''' Repeats the selection on a mouse click, since the click would otherwise only place the
    ''' caret.
    ''' </summary>
    Private Sub nud_in_PricePerPiece_MouseDown(ByVal sender As Object, _
      ByVal e As System.Windows.Forms.MouseEventArgs) Handles nud_in_PricePerPiece.MouseDown, nud_in_end_PricePerPiece.MouseDown, nud_Days.MouseDown, nud_Months.MouseDown, nud_Years.MouseDown, nud_in_TaxRate.MouseDown, nud_out_PricePerPiece.MouseDown, nud_out_end_PricePerPiece.MouseDown, nud_out_TaxRate.MouseDown

        sender.Select(0, Len(sender.Value))
    End Sub

#End Region


#End Region

End Class
