''' <summary>
''' Dialog that records the incoming price, tax rate and quantity of one product, optionally with
''' one serial number per unit. On load it reads the product's net in-price and in-tax rate into the
''' inputs. When a currency id is given, it then divides the price by that currency's value, so the
''' user edits it in that currency. On OK it multiplies the price back by the same factor and
''' appends cProduct_In entries to listOfProductsIn, which the caller reads after the dialog closes
''' with OK.
''' </summary>
Public Class p_ProductDetails

    'languages
    Private mMessages As languageFile
    Private mLang As languageFile
    Private m_prodid As Long
    Private m_listOfProductsIn As List(Of cProduct_In)
    Private m_usedCurrencyId As Long

    'used for nonoriginal currency
    Private changingFactor As Double = 1.0

    Public Sub New(ByVal whichProdid As Long, ByVal whichCurrencyId As Long)

        m_prodid = whichProdid
        m_usedCurrencyId = whichCurrencyId
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)

    End Sub

    Private Sub p_ProductDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        Try
            Me.ProductsTableAdapter.FillSmallById(Me.SimplyfactDBDataSet.Products, m_prodid)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current small products table by id>"))
            MessageBox.Show(ex.ToString)
        End Try

        ' Must run before convertToCurrency, which divides whatever price is already in the box.
        loadCurrentValues()

        convertToCurrency()

    End Sub

    Public ReadOnly Property prodId() As Long
        Get
            Return m_prodid
        End Get
    End Property

    ''' <summary>
    ''' Entries from OK are appended, so a list set by the caller beforehand keeps its earlier
    ''' items.
    ''' </summary>
    Public Property listOfProductsIn() As List(Of cProduct_In)
        Get
            Return m_listOfProductsIn
        End Get
        Set(ByVal value As List(Of cProduct_In))
            m_listOfProductsIn = value
        End Set
    End Property

    Public ReadOnly Property usedCurrencyId() As Long
        Get
            Return m_usedCurrencyId
        End Get
    End Property

    Private Sub loadCurrentValues()

        Dim SmallProdsToAdd As New DataTable

        SmallProdsToAdd = Me.ProductsTableAdapter.GetSmallDataById(m_prodid)

        ' If several rows come back, the last one's values remain; with none, the boxes keep their
        ' current values.
        For Each Row As DataRow In SmallProdsToAdd.Rows
            nud_in_PricePerPiece.Value = CDec(Row.Item("netinprice"))
            nud_in_TaxRate.Value = CDec(Row.Item("intaxrate"))
        Next

    End Sub

    Private Sub convertToCurrency()
        ' Currency id 0 means the product's own currency, so no factor is fetched.
        If m_usedCurrencyId = 0 Or m_usedCurrencyId = 0 Then
            Exit Sub
        End If

        'get factor
        Try
            changingFactor = CDbl(Me.CurrenciesTableAdapter.SelectValueByIdQuery(m_usedCurrencyId))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
            Exit Sub
        End Try
        ' Example: in-price 10 and currency value 2 show 5 here; OK then stores 5 * 2 = 10 again.
        nud_in_PricePerPiece.Value = New Decimal(CDbl(nud_in_PricePerPiece.Value) / changingFactor)

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim serial As String
        Dim addedQty As Double
        Dim usedLoopStart As Long = 1

        ' The list is created on first use, so OK works even when the caller never set it.
        If listOfProductsIn Is Nothing Then
            listOfProductsIn = New List(Of cProduct_In)
        End If

        addedQty = 0.0
        If UseSerial_cb.Checked = False Then
            'first whether a serial is used
            'normal creation
            addedQty = CDbl(Quantity_nud.Value)

            listOfProductsIn.Add(New cProduct_In(m_prodid, CDbl(nud_in_PricePerPiece.Value) * changingFactor, CDbl(nud_in_TaxRate.Value), addedQty, "", Comment_tb.Text))
        Else
            If UseSerial_cb.Checked = True Then
                ' The quantity is rounded to whole units, and each unit gets its own prompt. For
                ' example, 3 asks three times, and each non-empty serial adds an entry of quantity
                ' 1.
                addedQty = CDbl(Math.Round(Quantity_nud.Value, 0))

                For usedLoopStart = 1 To CLng(Math.Round(addedQty))
                    serial = ""
                    serial = InputBox("Please provide the serial number for this product (" & usedLoopStart & " of " & addedQty & ")", "New serial", "s/n")
                    ' An empty answer, as InputBox gives on Cancel, skips only that unit, so fewer
                    ' entries than the quantity may be added.
                    If serial.Length <= 0 Then
                        MessageBox.Show(mMessages.translateEntry("<Invalid or no serial provided, ignoring this product>"))
                    Else
                        listOfProductsIn.Add(New cProduct_In(m_prodid, CDbl(nud_in_PricePerPiece.Value) * changingFactor, CDbl(nud_in_TaxRate.Value), 1.0, serial, Comment_tb.Text))
                    End If
                Next
            End If
        End If

        ' Returns OK even when every serial was skipped and nothing was added.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub UseSerial_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseSerial_cb.CheckedChanged

        If UseSerial_cb.Checked = False Then
            ' Serial mode counts whole units, so decimals are allowed only without serials.
            Quantity_nud.DecimalPlaces = 4
        Else
            If UseSerial_cb.Checked = True Then
                Quantity_nud.DecimalPlaces = 0
            End If
        End If

    End Sub
End Class
