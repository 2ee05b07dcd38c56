Imports ZensaTo

''' <summary>
''' The product editor without IceCat (My.Settings.IC_useIcecat = False): a new product, or the
''' product in changingProduct. Prices are shown in the selected currency and stored in the default
''' currency; savedId holds the id of the product saved with "Save and close".
''' </summary>
Public Class f_Product

#Region "Members and properties"

    ''' <summary>
    ''' The product being edited, or Nothing for a new one; setNewOrUpdate reads it during Load, so
    ''' a caller must set changingProduct before showing the form.
    ''' </summary>
    Private m_changingProduct As cProduct
    Private m_savedId As Long

    ''' <summary>
    ''' The currency found in m_returnCurrencyCollection when doSave converts prices; doSave is the
    ''' only place that sets it.
    ''' </summary>
    Private m_toUseCurrency As cCurrency
    Private m_selectedCurrencyId As Long
    ''' <summary>
    ''' The list bound to Currency_combo; doSave searches it for the selected id to get the
    ''' currency's rate.
    ''' </summary>
    Private m_returnCurrencyCollection As List(Of cCurrency)
    ''' <summary>
    ''' The id of the currency the shown prices are currently in. The conversion in
    ''' Currency_combo_SelectedIndexChanged divides out this rate, so it must follow every currency
    ''' change.
    ''' </summary>
    Private m_previousSelectedCurrency As Long

    ''' <summary>
    ''' Both flags start False and change only in the TextChanged handlers of in_CompanyName and
    ''' in_Code, so a new product cannot be saved until both fields have been typed into.
    ''' </summary>
    Private m_isValidName As Boolean = False
    Private m_isValidCode As Boolean = False

    Private mLang As languageFile = cGeneral.languagefile
    Private mMessages As languageFile = cGeneral.mMessages

#End Region

    Public Sub New()
        InitializeComponent()
        ' Captions are loaded after InitializeComponent, which is where the controls they label
        ' are created.
        mLang.LoadCaptions(Me)
    End Sub

    Private Sub f_Product_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Currencies load before setNewOrUpdate so that it can select the default currency in
            ' a combo that already has items.
            loadAvailableCurrencies()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading available currencies>"))
        End Try

        setNewOrUpdate()

        ' SelectedValue can be the whole cCurrency object rather than its id, for example if the
        ' value was read before ValueMember took effect; both cases give the id of the currency
        ' the prices start in.
        If TypeOf (Currency_combo.SelectedValue) Is cCurrency Then
            m_previousSelectedCurrency = Currency_combo.SelectedValue.id()
        ElseIf Currency_combo.SelectedValue IsNot Nothing Then
            m_previousSelectedCurrency = Currency_combo.SelectedValue
        End If
    End Sub

#Region "Properties"

    ''' <summary>
    ''' Set by the caller before Show; Nothing opens the form for a new product.
    ''' </summary>
    Public Property changingProduct() As cProduct
        Get
            Return m_changingProduct
        End Get
        Set(ByVal value As cProduct)
            m_changingProduct = value
        End Set
    End Property

    ''' <summary>
    ''' Filled by doSave after an insert; callers read it after the form returns DialogResult.OK.
    ''' </summary>
    Public Property savedId() As Long
        Get
            Return m_savedId
        End Get
        Set(ByVal value As Long)
            m_savedId = value
        End Set
    End Property

    ''' <summary>
    ''' A currency id the caller wants preselected; loadAvailableCurrencies applies it only when it
    ''' is not 0.
    ''' </summary>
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

    Private Sub loadAvailableCurrencies()
        m_returnCurrencyCollection = New List(Of cCurrency)
        For Each dr As DataRow In CurrenciesTableAdapter.GetData().Rows
            m_returnCurrencyCollection.Add(New cCurrency(dr.Item("id"), dr.Item("name"), dr.Item("symbol"), dr.Item("value")))
        Next

        ' DataSource is assigned before DisplayMember and ValueMember, so a SelectedIndexChanged
        ' raised here can see a cCurrency object as SelectedValue; the handler checks for that.
        Currency_combo.DataSource = m_returnCurrencyCollection
        Currency_combo.DisplayMember = "displayName"
        Currency_combo.ValueMember = "id"

        ' 0 means no currency was requested, so the combo keeps the selection the data binding
        ' gave it.
        If selectedCurrencyId <> 0 Then
            Currency_combo.SelectedValue = selectedCurrencyId
        End If
    End Sub

    ''' <summary>
    ''' If changingProduct is not nothing, values are taken over in the form, otherwise default values are used
    ''' </summary>
    Private Sub setNewOrUpdate()
        If changingProduct IsNot Nothing Then
            ' In edit mode the two save buttons, which insert a new row, are turned off, so the
            ' product can only be updated through Change_Button.
            Save_Btn.Enabled = False
            SaveAndClose_btn.Enabled = False
            Change_Button.Enabled = True
            Change_Button.Visible = True

            ' Setting these texts raises the TextChanged handlers, which compute m_isValidCode and
            ' m_isValidName for the loaded product.
            in_Code.Text = changingProduct.code
            in_Ean.Text = changingProduct.eanCode
            in_CompanyName.Text = changingProduct.name
            in_Description.Text = changingProduct.description
            NonStock_cb.Checked = changingProduct.nostockCount

            ' Assigning a price raises its ValueChanged handler, so the tax-inclusive price and,
            ' with fixed profit on, the other price are recalculated while the product loads.
            nud_in_PricePerPiece.Value = Math.Round(changingProduct.price_in_net, 4)
            nud_in_TaxRate.Value = changingProduct.in_taxrate
            nud_out_PricePerPiece.Value = Math.Round(changingProduct.price_out_net, 4)
            nud_out_TaxRate.Value = changingProduct.out_taxrate

            nud_Years.Value = changingProduct.warranty_years
            nud_Months.Value = changingProduct.warranty_months
            nud_Days.Value = changingProduct.warranty_Days

            ' The stored prices are in the default currency, so the combo is set to that currency
            ' for an existing product.
            If My.Settings.defaultCurrency <> 0 Then
                Currency_combo.SelectedValue = My.Settings.defaultCurrency
            End If
        Else
            ' A new product starts with the default VAT for both the purchase and the selling tax
            ' rate.
            nud_in_TaxRate.Value = My.Settings.defaultVat
            nud_out_TaxRate.Value = My.Settings.defaultVat
        End If
    End Sub

#End Region

#Region "Checks and value setters"

    Private Function checkIfValidName(ByVal whichName As String) As Boolean
        ' For example, "Box" is valid and "TV" is not.
        Return whichName.Length >= 3
    End Function

    ''' <summary>
    ''' A code is valid when it has at least 3 characters and is not used by another product
    ''' </summary>
    Private Function checkIfValidCode(ByVal whichCode As String) As Boolean
        ' Short codes are rejected before the database is queried.
        If whichCode.Length < 3 Then Return False

        ' Keeping an existing product's own code counts as valid, because the count query below
        ' would find that product and reject it.
        If changingProduct IsNot Nothing AndAlso changingProduct.code = in_Code.Text Then Return True

        ' The code is passed to the count query in upper case; any product already counted with it
        ' makes the code invalid.
        If ProductsTableAdapter.CountWithCodeQuery(whichCode.ToUpper) > 0 Then Return False

        Return True
    End Function

    Private Sub setBackground(ByVal compareProperty As Boolean, ByVal whichTextBox As TextBox)
        If compareProperty Then
            ' Green marks a valid field and orange-red an invalid one; the color is the user's
            ' only sign of validity before saving.
            whichTextBox.BackColor = Color.LightGreen
        Else
            whichTextBox.BackColor = Color.OrangeRed
        End If
    End Sub

    Private Sub setPriceInValues()
        Dim calculatedPrice As Double
        ' The radio button shows which price was entered, and the other one is derived. With net
        ' 100 and tax 21, the end price is 100 × 1.21 = 121.
        If in_useNetPrice.Checked = True Then
            calculatedPrice = Math.Round(nud_in_PricePerPiece.Value * (1 + (nud_in_TaxRate.Value / 100)), 4)
            ' The value is written only when it differs, because each write raises ValueChanged,
            ' which runs this method again.
            If nud_in_end_PricePerPiece.Value <> calculatedPrice Then nud_in_end_PricePerPiece.Value = calculatedPrice
        End If
        If in_useEndPrice.Checked = True Then
            ' The reverse direction: with end price 121 and tax 21, the net price is 121 / 1.21 =
            ' 100.
            calculatedPrice = Math.Round(nud_in_end_PricePerPiece.Value / (1 + (nud_in_TaxRate.Value / 100)), 4)
            If nud_in_PricePerPiece.Value <> calculatedPrice Then nud_in_PricePerPiece.Value = calculatedPrice
        End If
    End Sub

    Private Sub setPriceOutValues()
        Dim calculatedPrice As Double
        If out_useNetPrice.Checked = True Then
            ' The same calculation as setPriceInValues, applied to the selling prices.
            calculatedPrice = Math.Round(nud_out_PricePerPiece.Value * (1 + (nud_out_TaxRate.Value / 100)), 4)
            If nud_out_end_PricePerPiece.Value <> calculatedPrice Then nud_out_end_PricePerPiece.Value = calculatedPrice
        End If
        If out_useEndPrice.Checked = True Then
            calculatedPrice = Math.Round(nud_out_end_PricePerPiece.Value / (1 + (nud_out_TaxRate.Value / 100)), 4)
            If nud_out_PricePerPiece.Value <> calculatedPrice Then nud_out_PricePerPiece.Value = calculatedPrice
        End If
    End Sub

    Private Sub setAutoProfit()
        ' Fixed profit applies only when it is turned on in the settings and the user has not
        ' ticked IgnoreProfit_cb.
        If My.Settings.myUseFixedProfit = True AndAlso IgnoreProfit_cb.Checked = False Then
            ' While an existing product's purchase price still equals its stored one, for example
            ' while setNewOrUpdate loads it, the stored selling price is kept.
            If changingProduct IsNot Nothing AndAlso nud_in_PricePerPiece.Value = changingProduct.price_in_net Then Exit Sub
            ' With a fixed profit of 25, a purchase price of 80 gives a selling price of 80 × 1.25
            ' = 100.
            nud_out_PricePerPiece.Value = nud_in_PricePerPiece.Value * (1 + (My.Settings.myFixedProfit / 100))
        End If
    End Sub

    ''' <summary>
    ''' The inverse of setAutoProfit, run when a selling price changes: a selling price of 100 with
    ''' 25 profit gives a purchase price of 80.
    ''' </summary>
    Private Sub setOutAutoProfit()
        If My.Settings.myUseFixedProfit = True AndAlso IgnoreProfit_cb.Checked = False Then
            ' As in setAutoProfit, the check is against the purchase price, so when an existing
            ' product's purchase price is unchanged, editing its selling price leaves the purchase
            ' price alone.
            If changingProduct IsNot Nothing AndAlso nud_in_PricePerPiece.Value = changingProduct.price_in_net Then Exit Sub
            nud_in_PricePerPiece.Value = nud_out_PricePerPiece.Value / (1 + (My.Settings.myFixedProfit / 100))
        End If
    End Sub

#End Region

#Region "Saving"

    ''' <summary>
    ''' Inserts the new product with its prices in the default currency; True when it was stored.
    ''' </summary>
    Private Function doSave() As Boolean
        ' Name is checked before code, so the focus goes to the first invalid field on the form.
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

        ' 0 stands for no selection; in that case, and for the default currency, the prices are
        ' stored as shown.
        Dim toSaveCurrencyId As Long = 0
        If Currency_combo.SelectedValue IsNot Nothing Then toSaveCurrencyId = Currency_combo.SelectedValue

        Dim inPriceInDefault As Double = Math.Round(nud_in_PricePerPiece.Value, 4)
        Dim outPriceInDefault As Double = Math.Round(nud_out_PricePerPiece.Value, 4)

        If toSaveCurrencyId <> My.Settings.defaultCurrency AndAlso toSaveCurrencyId <> 0 Then
            m_toUseCurrency = m_returnCurrencyCollection.Find(Function(cur) cur.id = toSaveCurrencyId)
            If m_toUseCurrency Is Nothing Then
                MessageBox.Show(mMessages.translateEntry("<Currency not found>"))
                Return False
            End If
            ' theValue is the number of default-currency units per unit of the selected currency:
            ' a shown price of 50 with a rate of 2 is stored as 100.
            inPriceInDefault = Math.Round(nud_in_PricePerPiece.Value * m_toUseCurrency.theValue, 4)
            outPriceInDefault = Math.Round(nud_out_PricePerPiece.Value * m_toUseCurrency.theValue, 4)
        End If

        Try
            ' Only the net prices are stored; the tax-inclusive values are derived again from the
            ' net price and the tax rate.
            ProductsTableAdapter.Insert(in_Code.Text, in_Ean.Text, in_CompanyName.Text, in_Description.Text, inPriceInDefault, CDbl(nud_in_TaxRate.Value), outPriceInDefault, CDbl(nud_out_TaxRate.Value), nud_Years.Value, nud_Months.Value, nud_Days.Value, NonStock_cb.Checked)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during save of new product>"))
            MessageBox.Show(mMessages.translateEntry("<Error during save of new product>"))
            Return False
        End Try

        Try
            ' The id of the newest product is taken as the id of the row just inserted.
            m_savedId = ProductsTableAdapter.SelectLatestIdQuery()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Saved product id set to 0>"))
            ' If the id cannot be read, the save still counts as successful, and savedId is 0.
            m_savedId = 0
        End Try

        MessageBox.Show(mMessages.translateEntry("<Successfully saved>"), mMessages.translateEntry("<Successfully saved>"))
        Return True
    End Function

#End Region

#Region "Eventhandlers"

    Private Sub Save_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Btn.Click
        ' doSave shows its own messages on failure, so a False result only leaves the form open.
        If doSave() Then
            ' A blank form for the next product replaces this one.
            Dim nextProduct As New f_Product
            ' The new form takes this form's MDI parent, so it opens in the same main window.
            nextProduct.MdiParent = MdiParent
            nextProduct.StartPosition = FormStartPosition.CenterScreen
            nextProduct.Show()
            Me.Close()
        End If
    End Sub

    Private Sub SaveAndClose_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAndClose_btn.Click
        If doSave() Then
            ' OK tells the caller that a product was saved; savedId holds its id.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Change_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Button.Click
        ' These are the same validity checks as in doSave, but here they run before an existing
        ' row is updated.
        If m_isValidName = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"))
            in_CompanyName.Focus()
            Exit Sub
        ElseIf m_isValidCode = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid code>"))
            in_Code.Focus()
            Exit Sub
        End If

        ' An id of 0 or below means the product has no stored row to update.
        If changingProduct.id <= 0 Then
            MessageBox.Show(mMessages.translateEntry("<No current item found, exiting>"))
            Exit Sub
        End If

        ' Prices are rounded to four decimals, the precision used for prices throughout the form.
        Dim inp As Double = Convert.ToDouble(Math.Round(nud_in_PricePerPiece.Value, 4))
        Dim outp As Double = Convert.ToDouble(Math.Round(nud_out_PricePerPiece.Value, 4))

        ' The subscription prompt is asked for when the selling price changed and subscriptions use the product.
        Dim askToUpdatePriceSub As Boolean = False
        ' The stored selling price is read before the update below overwrites it. After the update
        ' it would already equal outp, and no prompt would be asked for.
        If Subscription_ProductsTableAdapter1.CountByProductIdQuery(changingProduct.id) > 0 Then
            Dim storedOutput As Double = Math.Round(CDbl(ProductsTableAdapter.SelectPriceOutByIdQuery(changingProduct.id)), My.Settings.default_dec_price)
            If storedOutput <> outp Then askToUpdatePriceSub = True
        End If

        Try
            ' The IceCat fields of the product are kept as they are.
            Dim storedProduct As New cExtendedProduct(changingProduct.id)
            storedProduct.loadPropertiesById()
            ExtendedProductsTableAdapter.UpdateByIdQuery(in_Code.Text, in_Ean.Text, in_CompanyName.Text, in_Description.Text, inp, Convert.ToDouble(nud_in_TaxRate.Value), outp, Convert.ToDouble(nud_out_TaxRate.Value), nud_Years.Value, nud_Months.Value, nud_Days.Value, NonStock_cb.Checked, storedProduct.sku, storedProduct.manufacturer, storedProduct.productFamily, storedProduct.category, changingProduct.id)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during update of product>"))
            MessageBox.Show(mMessages.translateEntry("<Error during update of product>"))
            ' A failed update leaves the form open and skips the subscription prompt.
            Exit Sub
        End Try

        If askToUpdatePriceSub Then
            If MsgBox(mMessages.translateEntry("<Related subscription products found, do you want to change those selling prices as well?>"), MsgBoxStyle.YesNo, mMessages.translateEntry("<Related subscription products found>")) = MsgBoxResult.Yes Then
                Try
                    ' Every subscription line of this product gets the new selling price.
                    Subscription_ProductsTableAdapter1.UpdateAllPriceByProductIdQuery(Convert.ToDecimal(outp), changingProduct.id)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while updating subscription product price>"))
                    ' A failure here is only reported: the product update has already been stored
                    ' and the form still closes with OK.
                    MessageBox.Show(mMessages.translateEntry("<Error while updating subscription product price>"))
                End Try
            End If
        End If

        MessageBox.Show(mMessages.translateEntry("<Successfully updated>"), mMessages.translateEntry("<Successfully updated>"))
        ' OK tells the caller that the product was changed and that any list showing it can be
        ' reloaded.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub in_Code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_Code.TextChanged
        ' The result is cached so that saving does not have to query the code again.
        m_isValidCode = checkIfValidCode(in_Code.Text)
        setBackground(m_isValidCode, in_Code)
    End Sub

    Private Sub in_CompanyName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_CompanyName.TextChanged
        m_isValidName = checkIfValidName(in_CompanyName.Text)
        setBackground(m_isValidName, in_CompanyName)
    End Sub

    Private Sub in_useNetPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_useNetPrice.CheckedChanged
        ' Exactly one of the two price fields can be edited at a time; the other is calculated by
        ' setPriceInValues.
        nud_in_PricePerPiece.Enabled = in_useNetPrice.Checked
        nud_in_end_PricePerPiece.Enabled = Not in_useNetPrice.Checked
    End Sub

    Private Sub out_useNetPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles out_useNetPrice.CheckedChanged
        nud_out_PricePerPiece.Enabled = out_useNetPrice.Checked
        nud_out_end_PricePerPiece.Enabled = Not out_useNetPrice.Checked
    End Sub

    ''' <summary>
    ''' One handler serves both the net and the end price, so a change to either one reruns the
    ''' profit and tax calculations.
    ''' </summary>
    Private Sub nud_in_PricePerPiece_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_in_PricePerPiece.ValueChanged, nud_in_end_PricePerPiece.ValueChanged
        ' Profit runs first, and setPriceInValues then derives the end price from the purchase
        ' price as it stands after the profit step.
        setAutoProfit()
        setPriceInValues()
    End Sub

    Private Sub nud_in_TaxRate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_in_TaxRate.ValueChanged
        ' A new tax rate recalculates whichever price is not being edited.
        setPriceInValues()
    End Sub

    Private Sub nud_out_PricePerPiece_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_out_PricePerPiece.ValueChanged, nud_out_end_PricePerPiece.ValueChanged
        setOutAutoProfit()
        setPriceOutValues()
    End Sub

    Private Sub nud_out_TaxRate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_out_TaxRate.ValueChanged
        setPriceOutValues()
    End Sub

    ''' <summary>
    ''' Converts the shown prices from the previous currency to the selected one.
    ''' </summary>
    Private Sub Currency_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
        If TypeOf (Currency_combo.SelectedValue) Is cCurrency Then
            ' The id is read the same way as in Load, whether SelectedValue is an object or an id.
            m_selectedCurrencyId = Currency_combo.SelectedValue.id
        ElseIf Currency_combo.SelectedValue IsNot Nothing Then
            m_selectedCurrencyId = Currency_combo.SelectedValue
        Else
            Exit Sub
        End If

        ' For a Long, Nothing is 0, so this runs for any real currency id.
        If m_selectedCurrencyId <> Nothing Then
            Dim changingFactor As Double = 1
            Dim previousChangingFactor As Double = 1
            Try
                changingFactor = CurrenciesTableAdapter.SelectValueByIdQuery(m_selectedCurrencyId)
                ' When m_previousSelectedCurrency is still 0, the shown prices count as default
                ' currency with a rate of 1.
                If m_previousSelectedCurrency <> Nothing Then previousChangingFactor = CurrenciesTableAdapter.SelectValueByIdQuery(m_previousSelectedCurrency)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                ' On failure the method returns before the last line, so the previous currency
                ' stays as it was and the prices are left unconverted.
                Return
            End Try
            ' A rate of 0 would divide by zero below, so it is treated as 1 and leaves the prices
            ' unchanged.
            If changingFactor = 0 Then changingFactor = 1
            If previousChangingFactor = 0 Then previousChangingFactor = 1

            ' Converting a price of 100 from a currency with rate 1 to one with rate 2 gives 100 ×
            ' 1 / 2 = 50, rounded here to two decimals.
            nud_in_PricePerPiece.Value = Math.Round(nud_in_PricePerPiece.Value * previousChangingFactor / changingFactor, 2)
            nud_out_PricePerPiece.Value = Math.Round(nud_out_PricePerPiece.Value * previousChangingFactor / changingFactor, 2)
        End If

        ' The next change converts from this currency, which the prices are now shown in.
        m_previousSelectedCurrency = m_selectedCurrencyId
    End Sub

#End Region

End Class
