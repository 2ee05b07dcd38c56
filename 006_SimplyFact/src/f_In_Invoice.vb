' Edits the product lines and attachments of one incoming invoice whose id is held in
' m_currentInInvoiceId, which the parameterless constructor leaves at 0 and the other constructor
' takes from the invoice it receives. Load fills the dataset tables, sets dezeDir and computes
' totals. The add-product handlers write In_Products rows keyed to that id, then refill the grid
' view, call changeTableToCurrency and recompute totals. Attachments are copied into a per-invoice
' folder under dezeDir, inside a random subfolder named by sTempFN, and listed by full path in
' ListBox1 so they can be opened later.
Imports System.IO

Partial Public Class f_In_Invoice
    Inherits System.Windows.Forms.Form

    Friend WithEvents Remark_tb As System.Windows.Forms.TextBox
    Friend WithEvents CurrentCurrency_label As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents IsTaxFree_cb As System.Windows.Forms.CheckBox
    Friend WithEvents DiscountAmount_rb As System.Windows.Forms.RadioButton
    Friend WithEvents DiscountAmount_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DiscountPercent_rb As System.Windows.Forms.RadioButton
    Friend WithEvents DiscountPercent_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents SubTotal_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TotalDiscount_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents totalInclVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents totalVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents totalExclVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Paste_btn As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ChangeDetails_button As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents nud_in_TaxRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Quantity_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_in_PricePerPiece As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents in_serial_tb As System.Windows.Forms.TextBox
    Friend WithEvents SplitToSerial_btn As System.Windows.Forms.Button

    'Original invoice
    Private m_currentInInvoiceId As Int64 = 0
    ''' <summary>
    ''' Set only by the constructor that takes an invoice; with the parameterless constructor it
    ''' stays Nothing.
    ''' </summary>
    Private m_changingInvoice As cIn_Invoice
    ''' <summary>
    ''' Generated once per form instance, so every browse in this form copies into the same
    ''' subfolder, while two forms open on the same invoice use different subfolders.
    ''' </summary>
    Private sTempFN As String = Path.GetRandomFileName()
    ''' <summary>
    ''' Assigned in Load, and the attachment handlers build every path from it, so they depend on
    ''' Load having run first.
    ''' </summary>
    Dim dezeDir As String
    '''used in keydown in grid'''
    Private m_changingFactor As Double = 1
    Private m_currencyFactor As Double = 1
    'this factor is 1 if similar details is chosen, and it is the rate if a change in currency occured
    '''used to store products that are already sold inside a return (to check if the return is not larger than the original invoice)'''

    Dim soldProducts As Double = 0

    ''' <summary>
    ''' Tables are filled before loadDefaultCurrency and the later calls so those steps see loaded
    ''' data; the products view is filtered on the current invoice id, which is 0 when the form was
    ''' opened without an invoice.
    ''' </summary>
    Private Sub f_In_Invoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Out_ProductsTableAdapter.Fill(SimplyfactDBDataSet.Out_Products)
        CurrenciesTableAdapter.Fill(SimplyfactDBDataSet1.Currencies)
        In_InvoiceTableAdapter.Fill(SimplyfactDBDataSet.In_Invoice)
        In_ProductsTableAdapter.Fill(SimplyfactDBDataSet.In_Products)
        InCompleteProductsViewTableAdapter.FillByInvAndAuto(SimplyfactDBDataSet.InCompleteProductsView, m_currentInInvoiceId)
        PaymentTypesTableAdapter.Fill(SimplyfactDBDataSet.PaymentTypes)
        SuppliersTableAdapter.Fill(SimplyfactDBDataSet.Suppliers)
        loadDefaultCurrency()
        dezeDir = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SimplyFact"
        checkCombinationInvSupplier()
        setNewOrUpdate()
        ' A failure in computeTotals is logged and the form still finishes loading.
        Try
            computeTotals()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while computing totals>"))
        End Try
    End Sub

#Region "language"
    Private mLang As languageFile
    Private mMessages As languageFile
    ''' <summary>
    ''' The language files are read before InitializeComponent, and LoadCaptions runs after it
    ''' because it walks the controls that InitializeComponent creates.
    ''' </summary>
    Public Sub New()

        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()

        mLang.LoadCaptions(Me)


    End Sub

    ''' <summary>
    ''' The invoice and its id are stored before the controls are built, so Load filters the
    ''' products view on that id.
    ''' </summary>
    Public Sub New(ByVal which_changingInvoice As cIn_Invoice)

        m_changingInvoice = which_changingInvoice
        m_currentInInvoiceId = which_changingInvoice.id
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()

        mLang.LoadCaptions(Me)

    End Sub

#End Region

    ''' <summary>
    ''' Merges each product chosen in the selection dialog into the invoice: a matching grid row
    ''' gets its quantity increased, otherwise a new line is inserted. The wait cursor is reset
    ''' before ShowDialog so it is not shown while the user works in the dialog.
    ''' </summary>
    Private Sub AddExistingItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddExistingItem_btn.Click
        Me.Cursor = Cursors.WaitCursor
        Dim f As f_SelectProduct = New f_SelectProduct(False)
        f.selectedCurrencyId = Currency_combo.SelectedValue
        Me.Cursor = Cursors.Default
        If f.ShowDialog = DialogResult.OK Then
            If f.listOfProductsIn IsNot Nothing AndAlso f.listOfProductsIn.Count > 0 Then
                Dim failed As Boolean = False
                For Each pr As cProduct_In In f.listOfProductsIn
                    Dim exists As Boolean = False
                    For Each r As DataGridViewRow In DataGridView1.Rows
                        ' A row matches on product id, serial, input tax, and net price rounded to
                        ' 4 decimals after scaling the grid price by m_changingFactor. For
                        ' example, 12.34567 and 12.34566 × 1 both round to 12.3457, so the
                        ' quantity is added to that row instead of creating a duplicate line.
                        If pr.prodid = mc_general.mc_lng(r.Cells.Item("prod_id").Value) AndAlso pr.serial = mc_general.mc_str(r.Cells.Item("serial").Value) AndAlso Math.Round(pr.netprice, 4) = Math.Round(mc_general.mc_dbl(r.Cells.Item("net_in_price").Value * m_changingFactor), 4) AndAlso pr.intax = mc_general.mc_dbl(r.Cells.Item("in_tax").Value) Then
                            'add to quantity
                            Try
                                ' Adds the chosen quantity to the existing database row identified
                                ' by the grid row's id.
                                In_ProductsTableAdapter.AddQuantityQuery(pr.quantity, r.Cells.Item("id").Value)
                            Catch ex As Exception
                                Main.err.appendError(ex, mMessages.translateEntry("<Error while updating selected product quantity>"))
                                MessageBox.Show(mMessages.translateEntry("<Error while updating selected product quantity>"))
                                ' Leaving the loop here keeps products already written earlier in
                                ' this loop in the database; the grid is refilled and the totals
                                ' are recomputed below.
                                failed = True
                                Exit For
                            End Try
                            exists = True
                            ' Stops at the first matching row so the quantity is added only once,
                            ' even if several rows match.
                            Exit For
                        End If
                    Next
                    ' Carries the failure out of the product loop, so the products after the
                    ' failing one are skipped.
                    If failed Then Exit For
                    If exists = False Then
                        'add it to in_products and change quantity
                        Try
                            ' Stores the line with this form's invoice id, so it shows up when the
                            ' view is refilled for that id.
                            In_ProductsTableAdapter.Insert(pr.prodid, m_currentInInvoiceId, pr.quantity, pr.serial, pr.netprice, pr.intax, pr.remark, False)
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>") + vbCrLf + ex.ToString)
                            ' Leaves the product loop, so the products after the failing one are
                            ' not inserted; rows already inserted remain, and the refill below
                            ' still runs.
                            Exit For
                        End Try
                    End If
                Next
                'Display new added product
                InCompleteProductsViewTableAdapter.FillByInvAndAuto(SimplyfactDBDataSet.InCompleteProductsView, m_currentInInvoiceId)
                ' The view is refilled first, so the currency conversion, the totals and the
                ' changing factor that follow are based on the rows just written.
                changeTableToCurrency()
                'compute the new totals
                computeTotals()
                setChangingFactor()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The boolean setting decides whether products are created through the plain product form or
    ''' the extended one; both then follow the same flow.
    ''' </summary>
    Private Sub AddNewItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewItem_btn.Click
        If My.Settings.IC_useIcecat = False Then
            addNormalProduct()

        ElseIf My.Settings.IC_useIcecat = True Then
            addExtendedproduct()
        End If
    End Sub
    ''' <summary>
    ''' The product form receives this invoice's currency id, and its save button and currency combo
    ''' are disabled. A savedId of 0 means no product came back, and nothing is added. Every line
    ''' returned by the details dialog is inserted under the new product's id.
    ''' </summary>
    Private Sub addNormalProduct()
        Dim f As New f_Product()
        f.Save_Btn.Enabled = False
        f.Currency_combo.Enabled = False
        f.selectedCurrencyId = Currency_combo.SelectedValue
        If f.ShowDialog() = DialogResult.OK Then

            Dim newprodId As Long = 0
            newprodId = f.savedId
            If newprodId <> 0 Then
                Dim f1 As New p_ProductDetails(newprodId, Me.Currency_combo.SelectedValue)
                If f1.ShowDialog = DialogResult.OK Then
                    For Each lp As cProduct_In In f1.listOfProductsIn
                        Try
                            'add it to in_products and change quantity
                            In_ProductsTableAdapter.Insert(newprodId, m_currentInInvoiceId, lp.quantity, lp.serial, lp.netprice, lp.intax, lp.remark, False)
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                            ' Returns without refilling the grid or recomputing totals; lines
                            ' inserted before the failure remain in the database.
                            Exit Sub
                        End Try
                    Next
                    'Display new added product
                    InCompleteProductsViewTableAdapter.FillByInvAndAuto(SimplyfactDBDataSet.InCompleteProductsView, m_currentInInvoiceId)

                    changeTableToCurrency()
                    'compute the new totals
                    computeTotals()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow as addNormalProduct, but the product is created through the extended product form.
    ''' </summary>
    Private Sub addExtendedproduct()
        Dim f As New f_ExtendedProduct()
        f.Save_Btn.Enabled = False
        f.Currency_combo.Enabled = False
        f.selectedCurrencyId = Currency_combo.SelectedValue
        If f.ShowDialog() = DialogResult.OK Then

            Dim newprodId As Long = 0
            newprodId = f.savedId
            If newprodId <> 0 Then
                Dim f1 As New p_ProductDetails(newprodId, Me.Currency_combo.SelectedValue)
                If f1.ShowDialog = DialogResult.OK Then
                    For Each lp As cProduct_In In f1.listOfProductsIn
                        Try
                            'add it to in_products and change quantity
                            In_ProductsTableAdapter.Insert(newprodId, m_currentInInvoiceId, lp.quantity, lp.serial, lp.netprice, lp.intax, lp.remark, False)
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while adding product to current list>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while adding product to current list>"))
                            Exit Sub
                        End Try
                    Next
                    'Display new added product
                    InCompleteProductsViewTableAdapter.FillByInvAndAuto(SimplyfactDBDataSet.InCompleteProductsView, m_currentInInvoiceId)

                    changeTableToCurrency()
                    'compute the new totals
                    computeTotals()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts the program at that fixed path, then starts another instance each time the user
    ''' answers Yes. Errors are only logged, and the user gets no message.
    ''' </summary>
    Private Sub AttScanItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttScanItem_btn.Click
        Try

            Process.Start("c:\windows\system32\wiaacmgr.exe")
            While MessageBox.Show("Scan another document?", "Scan Result", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes
                Process.Start("c:\windows\system32\wiaacmgr.exe")

            End While


        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while opening default scan program>"))

        End Try

    End Sub
    ''' <summary>
    ''' Copies the chosen files into dezeDir\incoming_attachments\&lt;invoice
    ''' id&gt;\&lt;sTempFN&gt;; for id 42 that is ...\incoming_attachments\42\ followed by the
    ''' random name. CreateDirectory also creates missing parent folders, so both levels exist
    ''' before any copy.
    ''' </summary>
    Private Sub AttBrowse_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttBrowse_btn.Click
        Dim folder As String = dezeDir & "\incoming_attachments\"
        Dim currentInvoiceDir As New DirectoryInfo(folder & CStr(m_currentInInvoiceId))
        Dim currentOutInvoiceTmpDir As New DirectoryInfo(folder & CStr(m_currentInInvoiceId) & "\" & sTempFN)
        If Not currentInvoiceDir.Exists Then
            Directory.CreateDirectory(folder & CStr(m_currentInInvoiceId))
        End If
        If Not currentOutInvoiceTmpDir.Exists Then
            Directory.CreateDirectory(folder & CStr(m_currentInInvoiceId) & "\" & sTempFN)
        End If

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim strFiles As String() = OpenFileDialog1.FileNames
            'for every file chosen
            Dim Count As Integer = 0

            While Count <= strFiles.GetUpperBound(0)

                'get simple file path and name
                Dim strLastPart As String
                ' Keeps only the file name. For "C:\scans\bill.pdf" the last backslash is at index
                ' 8, so Substring(9) gives "bill.pdf", and the file is copied under that name.
                Dim intPostionLast As Integer = OpenFileDialog1.FileNames(Count).LastIndexOf("\")
                strLastPart = OpenFileDialog1.FileNames(Count).Substring(intPostionLast + 1)
                FileCopy(OpenFileDialog1.FileNames(Count), Path.Combine(folder & CStr(m_currentInInvoiceId) & "\" & sTempFN, strLastPart))
                ' The list keeps the full path of the copy, not of the original, and AttEdit opens
                ' that path.
                ListBox1.Items.Add(Path.Combine(folder & CStr(m_currentInInvoiceId) & "\" & sTempFN, strLastPart))
                Count += 1
            End While

        Else
            OpenFileDialog1.Dispose()

        End If
        OpenFileDialog1.Dispose()
        ' The file dialog can change the process's current directory, so it is set back to the
        ' application data folder.
        System.Environment.CurrentDirectory = dezeDir
    End Sub
    ''' <summary>
    ''' Acts only when exactly one item is selected. The stored path is opened through the shell, so
    ''' the program associated with the file's type handles it. If the file is gone or has no
    ''' associated program, the error is logged and also shown to the user.
    ''' </summary>
    Private Sub AttEdit_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttEdit_btn.Click
        If ListBox1.SelectedItems.Count <> 1 Then
            Exit Sub
        End If

        Dim psi As New ProcessStartInfo
        With psi
            .FileName = ListBox1.SelectedItem
            .UseShellExecute = True
        End With
        Try
            Process.Start(psi)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to edit. Possibly attachment has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to edit. Possibly attachment has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
        End Try


    End Sub

End Class
