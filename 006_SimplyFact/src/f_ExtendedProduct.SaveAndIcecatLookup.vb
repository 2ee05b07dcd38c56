' Saves or updates an extended product from this form, and fills its fields from product data
' fetched from the Icecat XML service. After doSave succeeds, both save buttons look up the new
' product id. They then copy any product sheet downloaded before the product existed from its
' temporary file to a file named after that id, and rename an image folder named 0 to the same id.
' The change button writes every field back by id and can push the new selling price to
' subscription products linked to this product. Icecat lookups by EAN, or by SKU and manufacturer,
' download the XML to a file named by createXmlSaveName, read it back, deserialize it with
' parseXml and copy the result into the controls. The _tmpXmlFile path recorded during a lookup on
' a product with no id yet is what the save handlers later copy, so the lookup must happen before
' the save for that sheet to be kept.
Imports System.IO
Imports ZensaTo

Partial Public Class f_ExtendedProduct
    Inherits System.Windows.Forms.Form

    Private Sub Save_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Btn.Click
        ' Nothing below runs unless doSave reports success, so a failed save leaves the form open
        ' with its input intact.
        Dim _doNext = doSave()

        If _doNext = True Then
            Try
                ' The id returned by SelectLatestIdQuery is taken as the id of the product just
                ' saved; if the query throws, the error is logged and the id becomes 0, which
                ' skips the sheet and image steps below.
                m_savedId = Me.ProductsTableAdapter.SelectLatestIdQuery()
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Saved product id set to 0>"))
                m_savedId = 0
            End Try

            If Not m_savedId = 0 Then
                'Save xml file if any
                Try
                    ' _tmpXmlFile is only set when a lookup ran while no existing product was
                    ' loaded, so for an existing product nothing is copied here.
                    If Not _tmpXmlFile Is Nothing AndAlso Not _tmpXmlFile = String.Empty Then
                        Dim xmlSaveName = Me.createXmlSaveName(m_savedId)
                        ' File.Copy without the overwrite flag throws if a sheet with this id
                        ' already exists; that exception, like any other here, is swallowed so the
                        ' save still completes.
                        File.Copy(_tmpXmlFile, xmlSaveName)
                    End If
                Catch ex As Exception

                End Try

                'Saving images if any
                Try
                    If My.Settings.IC_saveimages = True Then
                        Dim _ImageLocation = My.Settings.IC_productImageLocation

                        ' The setting may be stored with or without a trailing backslash, so one
                        ' is added before the folder name is appended, for example "D:\Images"
                        ' becomes "D:\Images\0".
                        If Not _ImageLocation.EndsWith("\") Then _ImageLocation += "\"

                        'Check directory '0' exists --> means images were dowloaded without sales documnet
                        'In this case, the dir must be renamed to the productId
                        If Directory.Exists(_ImageLocation + "0") = True Then
                            ' RenameDirectory takes only the new folder name, so the folder stays
                            ' in the same location and is renamed from 0 to the saved id, for
                            ' example 0 becomes 57; any failure, such as a folder 57 already
                            ' existing, is ignored.
                            FileIO.FileSystem.RenameDirectory(_ImageLocation + "0", CStr(m_savedId))
                        End If
                    End If
                Catch ex As Exception

                End Try
            End If

            ' A fresh blank form is opened in the same MDI parent so the next product can be
            ' entered straight away, and then this form closes.
            Me.Cursor = Cursors.WaitCursor
            Dim f_ep As New f_ExtendedProduct

            f_ep.MdiParent = MdiParent
            f_ep.WindowState = FormWindowState.Normal
            f_ep.StartPosition = FormStartPosition.CenterScreen
            f_ep.Show()

            Me.Close()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub SaveAndClose_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAndClose_btn.Click
        ' Same sequence as the save button, but instead of opening a new blank form it closes this
        ' one with an OK result for the caller.
        Dim _doNext = doSave()

        If _doNext = True Then
            Try
                m_savedId = Me.ProductsTableAdapter.SelectLatestIdQuery()
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Saved product id set to 0>"))
                m_savedId = 0
            End Try

            If Not m_savedId = 0 Then
                'Save xml file if any
                Try
                    If Not _tmpXmlFile Is Nothing AndAlso Not _tmpXmlFile = String.Empty Then
                        Dim xmlSaveName = Me.createXmlSaveName(m_savedId)
                        File.Copy(_tmpXmlFile, xmlSaveName)
                    End If
                Catch ex As Exception

                End Try

                'Saving images if any
                Try
                    If My.Settings.IC_saveimages = True Then
                        Dim _ImageLocation = My.Settings.IC_productImageLocation

                        If Not _ImageLocation.EndsWith("\") Then _ImageLocation += "\"

                        'Check directory '0' exists --> means images were dowloaded without sales documnet
                        'In this case, the dir must be renamed to the productId
                        If Directory.Exists(_ImageLocation + "0") = True Then

                            FileIO.FileSystem.RenameDirectory(_ImageLocation + "0", CStr(m_savedId))
                        End If
                    End If
                Catch ex As Exception

                End Try
            End If

            ' Setting DialogResult before Close lets a caller that opened this form with
            ' ShowDialog see that the product was saved.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Updates the product currently loaded in changingExtendedProduct; the name and code validity
    ''' flags must be true before anything is written, and focus moves to the first invalid field.
    ''' </summary>
    Private Sub Change_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Button.Click
        If m_isValidName = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"))
            Me.in_CompanyName.Focus()
        ElseIf m_isValidCode = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid code>"))
            Me.in_Code.Focus()
        Else
            ' Both prices are rounded to 4 decimals before they are stored and before the output
            ' price is compared with the stored one.
            Dim inp As Double = Convert.ToDouble(Math.Round(nud_in_PricePerPiece.Value, 4))
            Dim outp As Double = Convert.ToDouble(Math.Round(nud_out_PricePerPiece.Value, 4))

            ' An id of 0 or less means no stored product is loaded, so there is nothing to update.
            If changingExtendedProduct.id <= 0 Then
                MessageBox.Show(mMessages.translateEntry("<No current item found, exiting>"))
            Else
                Dim _askToUpdatePriceSub As Boolean = False
                Dim intToCompare As Integer = 0

                ' The comparison yields a plain Boolean, so the Nullable is never Nothing here;
                ' any related subscription row makes it true.
                Dim hasRelatedProducts As Nullable(Of Boolean) = Me.Subscription_ProductsTableAdapter1.CountByProductIdQuery(changingExtendedProduct.id) > intToCompare
                If hasRelatedProducts = True Then
                    'May suggest to change all products as well as this one
                    'First get the selling price currently in stock
                    Dim newOutput As Double = 0
                    ' The stored selling price is read before the update runs, so the comparison
                    ' below is old price against new price, with the old one rounded to the
                    ' configured price decimals.
                    newOutput = CDbl(Me.ProductsTableAdapter.SelectPriceOutByIdQuery(changingExtendedProduct.id))
                    newOutput = Math.Round(newOutput, My.Settings.default_dec_price)

                    ' For example, a stored price of 12.50 and a new price of 13.00 with at least
                    ' one related subscription sets the flag, and the user is asked after the
                    ' update whether to change those prices too.
                    If newOutput <> outp Then
                        _askToUpdatePriceSub = True
                    End If
                End If

                Try
                    ' A failed update is logged and reported, and the form stays open.
                    Me.ExtendedProductsTableAdapter.UpdateByIdQuery(Me.in_Code.Text, Me.in_Ean.Text, Me.in_CompanyName.Text, Me.in_Description.Text, inp, Convert.ToDouble(Me.nud_in_TaxRate.Value), outp, Convert.ToDouble(Me.nud_out_TaxRate.Value), Me.nud_Years.Value, Me.nud_Months.Value, Me.nud_Days.Value, Me.NonStock_cb.Checked, Me.in_Sku.Text, Me.in_Manufacturer.Text, Me.in_ProductFamily.Text, Me.in_Category.Text, changingExtendedProduct.id)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error during update of product>"))
                    MessageBox.Show(mMessages.translateEntry("<Error during update of product>"))
                    Exit Sub
                End Try

                ' The question is only asked once the product update itself has succeeded, because
                ' a failed update leaves the method early.
                If _askToUpdatePriceSub = True Then
                    If MsgBox(mMessages.translateEntry("<Related subscription products found, do you want to change those selling prices as well?>"), MsgBoxStyle.YesNo, mMessages.translateEntry("<Related subscription products found>")) = MsgBoxResult.Yes Then
                        Dim _nPrice As Decimal = Convert.ToDecimal(outp)

                        Try
                            ' All subscription products for this product id receive the new
                            ' selling price as a Decimal; a failure is logged and shown, but the
                            ' success message and close still follow.
                            Me.Subscription_ProductsTableAdapter1.UpdateAllPriceByProductIdQuery(_nPrice, changingExtendedProduct.id)
                            MessageBox.Show(mMessages.translateEntry("<Successfully updated subscription products>"), mMessages.translateEntry("<Successfully updated products>"))
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while updating subscription product price>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while updating subscription product price>"))
                        End Try
                    End If
                End If

                MessageBox.Show(mMessages.translateEntry("<Successfully updated>"), mMessages.translateEntry("<Successfully updated>"))

                ' The OK result tells the caller the product was changed, and it is returned even
                ' when the subscription price update failed.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub DataGridView2_doubleclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView2.DoubleClick
        If (Me.DataGridView2.SelectedRows.Count <= 0) Then
            Exit Sub
        End If

        ' The invoice id is read from the first selected row's invoice id column; a value that
        ' cannot be converted to Long throws, because this handler has no catch around it.
        Dim selId As Long = CLng(Me.DataGridView2.SelectedRows(0).Cells("InvidDataGridViewTextBoxColumn").EditedFormattedValue)

        Dim selCustomer As New cOut_Invoice(selId)
        selCustomer.loadPropertiesById()

        Dim fcust As New f_Out_Invoice(selCustomer)
        Dim dres As DialogResult = fcust.ShowDialog()
        ' Unless the invoice dialog returns Ignore, the sold-out list for the loaded product is
        ' reloaded in case the invoice changed it, and any error during the reload is ignored.
        If (dres <> Windows.Forms.DialogResult.Ignore) Then

            Try
                Me.setSoldOutProducts(m_changingExtendedProduct.id)
            Catch ex As Exception

            End Try

        End If

    End Sub

    Private Sub btn_icecat_ean_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_icecat_ean.Click
        Try
            ' Every exception from the lookup is swallowed here, so a failed EAN lookup gives no
            ' message beyond those shown inside the lookup itself.
            icecat_ean_lookup(Me.in_Ean.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fetches Icecat XML for an EAN code, keeps the raw text in _prodXml, parses it and fills the
    ''' form and the Icecat tab pages; an empty or failed download ends the lookup silently.
    ''' </summary>
    Private Sub icecat_ean_lookup(ByVal eancode As String)
        Dim _product_xml As String
        Try
            _product_xml = GetXml_Ean(eancode)
            ' Both Nothing, which comes from an invalid EAN format, and an empty string, which
            ' comes from a failed download or read, end the lookup without touching _prodXml.
            If Not _product_xml Is Nothing AndAlso Not _product_xml = String.Empty Then
                _prodXml = _product_xml
            Else
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        Try

            Dim _product As MyIceCat.Product = parseXml(_prodXml)

            If _product Is Nothing Then
            Else
                If Not _product.ErrorMessage Is Nothing AndAlso _product.ErrorMessage.Length > 0 Then
                    ' This exact Icecat error text together with a 12-digit code triggers one
                    ' retry with a leading zero, for example 123456789012 becomes 0123456789012.
                    If _product.ErrorMessage = "No xml data for this product or product code incorrect" AndAlso eancode.Length = 12 Then
                        'Not found and the length of the ean code is 12 while only ean13 is supported --> try again with a zero in front
                        eancode = "0" + eancode
                        in_Ean.Text = eancode
                        ' The retry passes a 13-digit code, so the length test cannot match again
                        ' and the recursion stops after one extra call; the EAN box already shows
                        ' the padded code.
                        icecat_ean_lookup(eancode)
                    Else
                        'An error on the xml file
                        MessageBox.Show(mMessages.translateEntry("<" + _product.ErrorMessage + ">"))
                    End If
                Else
                    fillXmlProdDetails_EanBased(_product)
                    fillIcecat_TabPages(_product)
                End If

            End If
        Catch ex As Exception
            ' Parse and fill errors in this step are shown with the full exception text rather
            ' than a translated message.
            MessageBox.Show("Icecat error: " + ex.ToString)
        End Try
    End Sub

    Private Sub btn_icecat_sku_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_icecat_sku.Click
        ' An SKU lookup needs both the SKU and the manufacturer because both go into the request;
        ' unlike the EAN lookup there is no retry.
        If Me.in_Sku.TextLength <= 0 OrElse Me.in_Manufacturer.TextLength <= 0 Then
            MessageBox.Show(mMessages.translateEntry("<Both SKU and manufacturer needed... You can use EAN as an alternative>"))
        Else
            Dim _product_xml As String

            Try
                _product_xml = GetXml_Sku(Me.in_Sku.Text, Me.in_Manufacturer.Text)

                If Not _product_xml Is Nothing AndAlso Not _product_xml = String.Empty Then
                    _prodXml = _product_xml
                Else
                    Exit Sub
                End If
            Catch ex As Exception
                Exit Sub
            End Try

            ' This parse is not wrapped in a try block, so an exception that escapes parseXml or
            ' the fill methods reaches the click handler unhandled.
            Dim _product As MyIceCat.Product = parseXml(_prodXml)

            If _product Is Nothing Then
            Else
                If Not _product.ErrorMessage Is Nothing AndAlso _product.ErrorMessage.Length > 0 Then
                    MessageBox.Show(mMessages.translateEntry("<" + _product.ErrorMessage + ">"))
                    Exit Sub
                Else
                    fillXmlProdDetails_SkuBased(_product)
                    fillIcecat_TabPages(_product)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Builds the Icecat product request for an EAN, authenticates with the stored user name and
    ''' decrypted password, downloads the reply to a file and returns its text.
    ''' </summary>
    Private Function GetXml_Ean(ByVal _Ean As String, Optional ByVal _Language As String = "") As String
        ' Only a two-letter language passed in is kept as given; an empty or other-length value is
        ' replaced by the configured language in upper case, so "ENG" falls back to the setting.
        If _Language = "" OrElse Not _Language.Length = 2 Then _Language = My.Settings.IC_language.ToUpper()

        ' An invalid EAN returns Nothing after the message, which the caller treats the same way
        ' as an empty result.
        If Not checkEanFormat(_Ean) Then
            MessageBox.Show(mMessages.translateEntry("<Invalid EAN format>"))
            Return Nothing
        End If

        Dim userpasss As String = My.Settings.IC_username
        ' The password is kept encrypted in the settings and is decrypted only to build the
        ' credential for this request.
        Dim passwordpasss As String = cEncrypt.DecryptText(My.Settings.IC_password)

        Dim productUri As String = String.Empty
        Dim isWindowsAuthenticated As Boolean = My.Settings.IC_version

        If Not isWindowsAuthenticated Then
            productUri = "https://data.icecat.biz/xml_s3/xml_server3.cgi?ean_upc=" + _Ean + ";lang=" + _Language + ";output=productxml"
        Else
            productUri = "https://data.icecat.biz/xml_s3/xml_server3.cgi?ean_upc=" + _Ean + ";lang=" + _Language + ";output=productxml"
        End If

        Dim client As Net.WebClient = New Net.WebClient()
        Dim cache As Net.CredentialCache = New Net.CredentialCache
        ' The credential cache binds Basic authentication to this exact request URI, so the
        ' credentials are sent only for this download.
        cache.Add(New Uri(productUri), "Basic", New Net.NetworkCredential(userpasss, passwordpasss))
        client.Credentials = cache

        ' For a loaded product the reply is written straight to that product's sheet file;
        ' otherwise it goes to a new temporary file whose path is remembered in _tmpXmlFile for
        ' the later save.
        Dim newXmlFile = createXmlSaveName()

        Try
            ' DownloadFile replaces an existing file at that path, so a new lookup for a loaded
            ' product overwrites its stored sheet.
            client.DownloadFile(productUri, newXmlFile)
            Return readFile(newXmlFile)
        Catch ex As Exception
            ' Any network, authentication or file error becomes an empty string, which the callers
            ' treat as no result and exit without a message.
            Return String.Empty
        End Try
    End Function


    Private Function GetXml_Sku(ByVal _Sku As String, ByVal _Manufacturer As String, Optional ByVal _Language As String = "") As String

        If _Language = "" OrElse Not _Language.Length = 2 Then _Language = My.Settings.IC_language.ToUpper()

        Dim userpasss As String = My.Settings.IC_username
        Dim passwordpasss As String = cEncrypt.DecryptText(My.Settings.IC_password)

        Dim productUri As String = String.Empty
        Dim isWindowsAuthenticated As Boolean = My.Settings.IC_version

        If Not isWindowsAuthenticated Then
            productUri = "https://data.icecat.biz/xml_s3/xml_server3.cgi?prod_id=" + _Sku + ";vendor=" + _Manufacturer + ";lang=" + _Language + ";output=productxml"
        Else
            productUri = "https://data.icecat.biz/xml_s3/xml_server3.cgi?prod_id=" + _Sku + ";vendor=" + _Manufacturer + ";lang=" + _Language + ";output=productxml"
        End If

        Dim client As Net.WebClient = New Net.WebClient()
        Dim cache As Net.CredentialCache = New Net.CredentialCache
        cache.Add(New Uri(productUri), "Basic", New Net.NetworkCredential(userpasss, passwordpasss))
        client.Credentials = cache

        Dim newXmlFile = createXmlSaveName()

        Try
            client.DownloadFile(productUri, newXmlFile)
            Return readFile(newXmlFile)
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Accepts only numeric codes of 9 to 13 characters; for example, an 8-character code and a
    ''' 14-character code both return False.
    ''' </summary>
    Private Function checkEanFormat(ByVal _Ean As String) As Boolean
        If _Ean.Length <= 8 OrElse _Ean.Length >= 14 Then Return False
        Return IsNumeric(_Ean)
    End Function


    ''' <summary>
    ''' Decodes a byte array as UTF-8 text.
    ''' </summary>
    Private Function bitsTostring(ByVal whichByteArray() As Byte) As String
        Return System.Text.Encoding.UTF8.GetString(whichByteArray)
    End Function

    'Save file stuff
    Private Function createXmlSaveName() As String
        ' With a product loaded, the sheet file is named after its id in the configured sheet
        ' folder; without one, a new GUID-named file in the temp folder is created and stored in
        ' _tmpXmlFile, replacing any earlier temporary path.
        If Not m_changingExtendedProduct Is Nothing Then
            Dim _prodSheetLocation = My.Settings.IC_prodsheetlocation
            If Not _prodSheetLocation.EndsWith("\") Then _prodSheetLocation += "\"
            _prodSheetLocation += m_changingExtendedProduct.id.ToString + ".xml"

            Return _prodSheetLocation
        Else
            _tmpXmlFile = System.IO.Path.GetTempPath + Guid.NewGuid.ToString + ".xml"
            Return _tmpXmlFile
        End If
    End Function

    ''' <summary>
    ''' Builds the sheet path for a given id; for example, a folder setting "C:\Sheets" and id 42
    ''' give "C:\Sheets\42.xml".
    ''' </summary>
    Private Function createXmlSaveName(ByVal whichId As Long) As String
        Dim _prodSheetLocation = My.Settings.IC_prodsheetlocation
        If Not _prodSheetLocation.EndsWith("\") Then _prodSheetLocation += "\"
        _prodSheetLocation += whichId.ToString + ".xml"

        Return _prodSheetLocation
    End Function

    ''' <summary>
    ''' Reads the whole downloaded file as text; any failure to open or read it returns an empty
    ''' string instead of throwing.
    ''' </summary>
    Private Function readFile(ByVal whichFile As String) As String
        Dim _readText As String = String.Empty

        Try
            Dim sr As IO.StreamReader = IO.File.OpenText(whichFile)
            _readText = sr.ReadToEnd()
            FileClose()
            sr.Close()
        Catch ex As Exception
            Return String.Empty
        End Try

        Return _readText
    End Function

    ''' <summary>
    ''' Deserializes Icecat XML text into the interface object and returns its product item, or
    ''' Nothing after showing a message when deserialization or access to the item fails.
    ''' </summary>
    Private Function parseXml(ByVal whichXml As String) As MyIceCat.Product
        Dim _icecatInterface As New MyIceCat.ICECATinterface

        Try
            ' The exception variable starts as a new object, so the parse only counts as
            ' successful if Deserialize sets it back to Nothing.
            Dim deserializeException As New Exception
            MyIceCat.ICECATinterface.Deserialize(whichXml, _icecatInterface, deserializeException)

            ' A non-Nothing exception after the call is shown in full and the method returns
            ' Nothing, which the callers skip over without filling anything.
            If Not deserializeException Is Nothing Then
                MessageBox.Show(deserializeException.ToString())
                Return Nothing
            End If
        Catch e As Exception
            MessageBox.Show(mMessages.translateEntry("<Unable to parse xml file>"))
            Return Nothing
        End Try

        Try
            ' The product is taken from the Item property of the deserialized interface; if
            ' reading it fails, a translated message is shown and Nothing is returned.
            Dim _produc As MyIceCat.Product = _icecatInterface.Item
            Return _produc
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Error reading the xml structure>"))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies product data found by EAN into the form, overwriting the manufacturer, SKU, name,
    ''' family, category and, if enabled, the description, and cutting each text to 50 characters.
    ''' </summary>
    Private Sub fillXmlProdDetails_EanBased(ByVal xProd As MyIceCat.Product)
        Try
            Me.in_Manufacturer.Text = xProd.Supplier.Name

            ' Fields are cut to 50 characters after they are assigned, so longer Icecat values are
            ' stored truncated, for example a 60-character title keeps its first 50 characters.
            If in_Manufacturer.TextLength > 50 Then in_Manufacturer.Text = in_Manufacturer.Text.Substring(0, 50)

            Me.in_Sku.Text = xProd.Prod_id
            ' The product code is only filled when the user left it empty, so a code typed by the
            ' user is kept.
            If Me.in_Code.TextLength <= 0 Then
                Me.in_Code.Text = xProd.Prod_id

                If in_Code.TextLength > 50 Then in_Code.Text = in_Code.Text.Substring(0, 50)
            End If

            Me.in_CompanyName.Text = xProd.Title
            If in_CompanyName.TextLength > 50 Then in_CompanyName.Text = in_CompanyName.Text.Substring(0, 50)

            ' Only the first family name and the first category's first name are used, and a
            ' product without a category throws, which skips every later field including the
            ' description.
            If xProd.ProductFamily.Name.Count > 0 Then
                Me.in_ProductFamily.Text = xProd.ProductFamily.Name(0).Value

                If in_ProductFamily.TextLength > 50 Then in_ProductFamily.Text = in_ProductFamily.Text.Substring(0, 50)
            End If

            If xProd.Category(0).Name.Count > 0 Then
                Me.in_Category.Text = xProd.Category(0).Name(0).Value

                If in_Category.TextLength > 50 Then in_Category.Text = in_Category.Text.Substring(0, 50)
            End If

            If My.Settings.IC_usedescription Then
                ' The preference picks the source: 0 short description, 1 long description, 2
                ' short summary, 3 long summary; any other value, or a missing text, leaves the
                ' description unchanged.
                Select Case My.Settings.IC_descriptionpreference
                    Case 0
                        If xProd.ProductDescription.Count > 0 AndAlso Not xProd.ProductDescription(0).ShortDesc Is Nothing Then Me.in_Description.Text = xProd.ProductDescription(0).ShortDesc
                    Case 1
                        If xProd.ProductDescription.Count > 0 AndAlso Not xProd.ProductDescription(0).LongDesc Is Nothing Then Me.in_Description.Text = xProd.ProductDescription(0).LongDesc
                    Case 2
                        If xProd.SummaryDescription.Count > 0 AndAlso Not xProd.SummaryDescription(0).ShortSummaryDescription.Value Is Nothing Then Me.in_Description.Text = xProd.SummaryDescription(0).ShortSummaryDescription.Value
                    Case 3
                        If xProd.SummaryDescription.Count > 0 AndAlso Not xProd.SummaryDescription(0).LongSummaryDescription.Value Is Nothing Then Me.in_Description.Text = xProd.SummaryDescription(0).LongSummaryDescription.Value
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Error during IceCat product filling>") + " : " + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as the EAN-based fill but writes the EAN instead of the manufacturer and SKU,
    ''' since the user typed those to run the lookup.
    ''' </summary>
    Private Sub fillXmlProdDetails_SkuBased(ByVal xProd As MyIceCat.Product)
        Try
            ' The first EAN listed for the product is used; a product with no EAN entry throws
            ' here, so none of the other fields below are filled.
            Me.in_Ean.Text = xProd.EANCode(0).EAN
            If Me.in_Ean.TextLength > 50 Then Me.in_Ean.Text = Me.in_Ean.Text.Substring(0, 50)

            If Me.in_Code.TextLength <= 0 Then
                Me.in_Code.Text = xProd.Prod_id
                If Me.in_Code.TextLength > 50 Then Me.in_Code.Text = Me.in_Code.Text.Substring(0, 50)
            End If

            Me.in_CompanyName.Text = xProd.Title
            If in_CompanyName.TextLength > 50 Then in_CompanyName.Text = in_CompanyName.Text.Substring(0, 50)

            If xProd.ProductFamily.Name.Count > 0 Then
                Me.in_ProductFamily.Text = xProd.ProductFamily.Name(0).Value
                If in_ProductFamily.TextLength > 50 Then in_ProductFamily.Text = in_ProductFamily.Text.Substring(0, 50)
            End If

            If xProd.Category(0).Name.Count > 0 Then
                Me.in_Category.Text = xProd.Category(0).Name(0).Value

                If in_Category.TextLength > 50 Then in_Category.Text = in_Category.Text.Substring(0, 50)
            End If

            If My.Settings.IC_usedescription Then
                Select Case My.Settings.IC_descriptionpreference
                    Case 0
                        If xProd.ProductDescription.Count > 0 AndAlso Not xProd.ProductDescription(0).ShortDesc Is Nothing Then Me.in_Description.Text = xProd.ProductDescription(0).ShortDesc
                    Case 1
                        If xProd.ProductDescription.Count > 0 AndAlso Not xProd.ProductDescription(0).LongDesc Is Nothing Then Me.in_Description.Text = xProd.ProductDescription(0).LongDesc
                    Case 2
                        If xProd.SummaryDescription.Count > 0 AndAlso Not xProd.SummaryDescription(0).ShortSummaryDescription.Value Is Nothing Then Me.in_Description.Text = xProd.SummaryDescription(0).ShortSummaryDescription.Value
                    Case 3
                        If xProd.SummaryDescription.Count > 0 AndAlso Not xProd.SummaryDescription(0).LongSummaryDescription.Value Is Nothing Then Me.in_Description.Text = xProd.SummaryDescription(0).LongSummaryDescription.Value
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Error during IceCat product filling>") + " : " + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Overload for raw XML text: the argument is handed to parseXml as it is, and the result is
    ''' passed on with the local-file flag to the overload that takes a product.
    ''' </summary>
    Private Sub fillIcecat_TabPages(ByVal whichXmlFile As String, Optional ByVal islocalfile As Boolean = False)
        Try
            Dim _product As MyIceCat.Product = parseXml(whichXmlFile)

            ' parseXml returns Nothing after showing its own message when parsing fails, and that
            ' Nothing is passed on here unchanged.
            fillIcecat_TabPages(_product, islocalfile)
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Unable to parse xml file>"))
            Exit Sub
        End Try
    End Sub


End Class
