' Builds a single-product A4 PDF sheet with iTextSharp from a product object, optional selling
' prices and an optional warranty override, then opens the saved file. createProdSheet derives the
' file name from the product title and creates the writer. generateDoc attaches a page event
' handler. generateProdSheet_Template then opens the document, adds the logo, company header,
' price, summary and specification tables in that order, and closes it. The writer is kept in a
' field so generateDoc can reach it after createProdSheet has made it. The specification loop
' shares the ProdfeatureIDToFind field with the FindAll predicate, so that field must be set
' before each search.
Imports iTextSharp
Imports iTextSharp.text.pdf

Public Class prodsheet
    Private _xProd As SimplyFact.MyIceCat.Product
    Private _mainImage As SimplyFact.MyIceCat.ProductGalleryProductPicture
    Private mMessages As languageFile
    Private mLang As languageFile
    Private m_Css As css_general
    ''' <summary>
    ''' A value of -1 marks a price as not supplied. The template prints a price line only when its
    ''' value is above -1, so a price of 0 is still printed.
    ''' </summary>
    Private givenSelpriceExcl As Double = -1
    Private givenSelpriceIncl As Double = -1
    Private currencySymbol As String
    ''' <summary>
    ''' -1 means no override. Only OverrideWarrantyYears decides whether the override text replaces
    ''' the product's own warranty info; the months and days are read only inside that branch, so
    ''' they are ignored while the years stay at -1.
    ''' </summary>
    Private OverrideWarrantyYears As Integer = -1
    Private OverrideWarrantyMonths As Integer = -1
    Private OverrideWarrantyDays As Integer = -1

    ''' <summary>
    ''' Created in createProdSheet and read by generateDoc, so generateDoc relies on createProdSheet
    ''' having run first.
    ''' </summary>
    Private myWriter As iTextSharp.text.pdf.PdfWriter = Nothing
    ''' <summary>
    ''' Full path of the generated PDF. It is used both to create the file stream and to open the
    ''' finished file.
    ''' </summary>
    Private m_pdfLocation As String
    ''' <summary>
    ''' Raised after the finished PDF has been handed to the shell to open. It is not raised when
    ''' the writer cannot be created or generation returns Nothing.
    ''' </summary>
    Public Event printPdfCalled()
    ''' <summary>
    ''' Only stores the inputs; nothing is generated until createProdSheet is called. The language
    ''' files are read from cGeneral here, so translations use whatever files it holds when this
    ''' object is built.
    ''' </summary>
    Public Sub New(ByVal xProd As SimplyFact.MyIceCat.Product, ByVal mainImage As SimplyFact.MyIceCat.ProductGalleryProductPicture, ByVal _currencySymbol As String, Optional ByVal SellingPriceExcl As Double = -1, Optional ByVal SellingPriceIncl As Double = -1, Optional ByVal _OverrideWarrantyYears As Integer = -1, Optional ByVal _OverrideWarrantyMonths As Integer = -1, Optional ByVal _OverrideWarrantyDays As Integer = -1)
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        _xProd = xProd
        _mainImage = mainImage
        givenSelpriceExcl = SellingPriceExcl
        givenSelpriceIncl = SellingPriceIncl
        currencySymbol = _currencySymbol
        OverrideWarrantyYears = _OverrideWarrantyYears
        OverrideWarrantyMonths = _OverrideWarrantyMonths
        OverrideWarrantyDays = _OverrideWarrantyDays
    End Sub
    Public Function createProdSheet(ByVal ShowPdf As Boolean) As Object
        Dim currentDoc As iTextSharp.text.Document = New iTextSharp.text.Document(iTextSharp.text.PageSize.A4)
        Dim tmpStr As String
        Dim filePath As String = My.Settings.IC_prodsheetlocation
        ' Guarantees a separator between the configured folder and the file name, e.g. C:\Sheets
        ' becomes C:\Sheets\.
        If Not (filePath.EndsWith("\")) Then filePath = filePath & "\"
        ' Builds a regex character class from every character the file system rejects in file
        ' names. Regex.Escape is applied first so that characters with a regex meaning are taken
        ' literally inside the brackets.
        Dim regexSearch As String = String.Format("[{0}]", System.Text.RegularExpressions.Regex.Escape(New String(System.IO.Path.GetInvalidFileNameChars())))
        Dim r As New System.Text.RegularExpressions.Regex(regexSearch, System.Text.RegularExpressions.RegexOptions.Compiled Or System.Text.RegularExpressions.RegexOptions.Singleline Or System.Text.RegularExpressions.RegexOptions.CultureInvariant)
        ' Each invalid character in the title becomes an underscore, so a title such as A/B: C
        ' gives the file name A_B_ C.pdf on Windows.
        tmpStr = r.Replace(_xProd.Title, "_")

        m_pdfLocation = filePath & tmpStr & ".pdf"

        Try
            ' FileMode.Create overwrites an earlier sheet with the same title. GetInstance binds
            ' the writer to the document, so everything added later goes into this stream.
            ' Creating the stream fails if another program holds the file open, which is the case
            ' the message describes.
            myWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(currentDoc, New System.IO.FileStream(m_pdfLocation, IO.FileMode.Create))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while creating pdf, please verify the file isn't already opened >"))
            MessageBox.Show(mMessages.translateEntry("<Error while creating pdf, please verify the file isn't already opened >"))
            ' On failure the error is logged and shown, and no content is generated and nothing is
            ' opened.
            Return True
        End Try
        ' generateDoc opens, fills and closes the document. Nothing coming back means a handled
        ' error occurred, so the file is neither opened nor announced.
        currentDoc = generateDoc(currentDoc)
        If currentDoc Is Nothing Then Return True
        currentDoc = Nothing
        ' Process.Start with a file path opens it in the program associated with .pdf files.
        System.Diagnostics.Process.Start(m_pdfLocation)
        RaiseEvent printPdfCalled()
        Return True
    End Function
    Private Function generateDoc(ByVal currentDoc As iTextSharp.text.Document) As iTextSharp.text.Document
        ' The page event handler receives the product and main image. It is attached before the
        ' template opens the document, so it already applies to the first page.
        Dim event_ As ProductSheetPageEvent = New ProductSheetPageEvent(_xProd, _mainImage)
        myWriter.PageEvent = event_
        currentDoc = generateProdSheet_Template(currentDoc)
        Return currentDoc
    End Function
    Private Function generateProdSheet_Template(ByVal whichDoc As iTextSharp.text.Document) As iTextSharp.text.Document
        ' Font styles are rebuilt on every call from the configured invoice font, so a changed
        ' setting shows up on the next sheet.
        m_Css = New css_general(My.Settings.InvoicesStylesFont)
        Dim generated As Boolean = False
        Try
            Dim logoimage As iTextSharp.text.Image
            ' The logo is read from logo.bmp in the application's current directory. Any failure
            ' here leaves the outer Try before anything has been added.
            logoimage = iTextSharp.text.Image.GetInstance(Main.currentDirectory & "logo.bmp")
            ' ScaleToFit keeps the aspect ratio, so the logo ends up at most 400 points wide and
            ' 75 high. The chunk's y offset of 20 shifts it relative to the text baseline.
            logoimage.ScaleToFit(400, 75)
            Dim logoChunk As New iTextSharp.text.Chunk(logoimage, 0, 20)
            Dim topSpacer As New iTextSharp.text.Chunk(" ", iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 5))
            Dim topTable As iTextSharp.text.Table
            Dim aCell As iTextSharp.text.Cell
            ' Two columns at 70 and 30 percent of the table width: the logo goes on the left, the
            ' product ID on the right.
            Dim topwidths() As Single = {70, 30}
            topTable = New iTextSharp.text.Table(2, 1)
            topTable.AutoFillEmptyCells = False
            topTable.Border = 0
            topTable.Widths = topwidths
            topTable.Alignment = 5
            ' Alignment codes in this method are iTextSharp Element constants: 0 left, 1 center, 2
            ' right, 4 top, 5 middle.
            aCell = New iTextSharp.text.Cell(logoChunk)
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 4
            aCell.Leading = 8
            topTable.AddCell(aCell, New Drawing.Point(0, 0))
            ' Without a product ID the right cell gets a dot in the tiny font instead of staying
            ' empty. The optional contact lines below use the same pattern.
            If _xProd.Prod_id.Length > 0 Then
                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Product ID>") & ": " & vbCrLf & _xProd.Prod_id, m_Css.tTen))
            Else
                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(".", m_Css.tTiny))
            End If
            aCell.Border = 0
            aCell.HorizontalAlignment = 2
            aCell.VerticalAlignment = 4
            aCell.Leading = 8
            topTable.AddCell(aCell, New Drawing.Point(0, 1))

            topTable.Offset = -30
            Dim topSpaceParagraph As New iTextSharp.text.Paragraph
            topSpaceParagraph.Add(topSpacer)
            ' The margins are left 0, right 0, top 40 and bottom 40. They are set before Open so
            ' the first page already uses them, and Open must come before the first Add.
            whichDoc.SetMargins(0, 0, 40, 40)
            whichDoc.Open()
            whichDoc.Add(topTable)
            Dim widths() As Single = {42, 8, 15, 15, 20}
            Dim headerTable As iTextSharp.text.Table
            ' Grid of 5 columns by 13 rows. Row 0 holds the title across all columns. Column 0,
            ' rows 2 to 11, holds the company details. Column 1 is a spacer over rows 2 to 8
            ' (rowspan 7). Columns 2 to 4, rows 2 to 12, hold the product image (rowspan 11).
            headerTable = New iTextSharp.text.Table(5, 13)
            headerTable.AutoFillEmptyCells = False
            headerTable.Border = 0
            headerTable.Widths = widths
            headerTable.Alignment = 5
            headerTable.Cellspacing = -1.5

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Product Sheet>").ToUpper, m_Css.tSixteenBold))
            aCell.Border = 0
            aCell.HorizontalAlignment = 2
            aCell.Colspan = 5
            headerTable.AddCell(aCell, New Drawing.Point(0, 0))

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", m_Css.tTiny))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            headerTable.AddCell(aCell, New Drawing.Point(1, 0))

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(My.Settings.myCompanyName, m_Css.tThirteenBold))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            headerTable.AddCell(aCell, New Drawing.Point(2, 0))

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", m_Css.tTen))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            aCell.Rowspan = 7
            headerTable.AddCell(aCell, New Drawing.Point(2, 1))

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(My.Settings.myStreet, m_Css.tTen))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            headerTable.AddCell(aCell, New Drawing.Point(3, 0))

            ' imageSize is the square bounding box, in points, for the chosen picture; it stays 0
            ' when no picture file is found.
            Dim imageURL As String = String.Empty
            Dim imageSize As Integer = 0

            ' Picks the first of Pic, LowPic and ThumbPic that is set and exists as a local file,
            ' with boxes of 150, 100 and 75. For example, if only LowPic exists the image is
            ' fitted into 100 by 100.
            If Not _mainImage.Pic Is Nothing AndAlso IO.File.Exists(_mainImage.Pic) Then
                imageURL = _mainImage.Pic
                imageSize = 150
            ElseIf Not _mainImage.LowPic Is Nothing AndAlso IO.File.Exists(_mainImage.LowPic) Then
                imageURL = _mainImage.LowPic
                imageSize = 100
            ElseIf Not _mainImage.ThumbPic Is Nothing AndAlso IO.File.Exists(_mainImage.ThumbPic) Then
                imageURL = _mainImage.ThumbPic
                imageSize = 75
            End If


            If Not imageURL = String.Empty Then
                ' A picture that exists but cannot be loaded falls back to a blank cell instead of
                ' ending generation.
                Try
                    Dim tmpImage As iTextSharp.text.Image
                    tmpImage = iTextSharp.text.Image.GetInstance(imageURL)
                    tmpImage.ScaleToFit(imageSize, imageSize)
                    Dim logoChunk2 As New iTextSharp.text.Chunk(tmpImage, 0, -20)
                    aCell = New iTextSharp.text.Cell(logoChunk2)
                Catch ex As Exception
                    aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", m_Css.tTen))

                End Try
            Else
                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", m_Css.tTen))
            End If

            aCell.Border = 0
            aCell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
            aCell.VerticalAlignment = 4
            aCell.Colspan = 3
            aCell.Rowspan = 11
            ' Anchored at row 2, column 2 and spanning to the last row and column, so the image
            ' sits beside the company details.
            headerTable.AddCell(aCell, New Drawing.Point(2, 2))

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(My.Settings.myZip & " " & My.Settings.myCity & " - " & My.Settings.myCountry, m_Css.tTen))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            headerTable.AddCell(aCell, New Drawing.Point(4, 0))

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(My.Settings.myEmail, m_Css.tSmallGrey))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            headerTable.AddCell(aCell, New Drawing.Point(5, 0))

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(My.Settings.myWebsite, m_Css.tSmallGrey))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            headerTable.AddCell(aCell, New Drawing.Point(6, 0))

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Tel>") & ": " & My.Settings.myPhone, m_Css.tSmallGrey))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            headerTable.AddCell(aCell, New Drawing.Point(7, 0))
            ' Mobile and fax lines are optional. An empty setting leaves a tiny dot in rows 8 and
            ' 9 so the rows below keep their positions.
            If My.Settings.myMobile.Length > 0 Then
                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Mobile>") & ": " & My.Settings.myMobile, m_Css.tSmallGrey))
            Else
                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(".", m_Css.tTiny))
            End If
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            headerTable.AddCell(aCell, New Drawing.Point(8, 0))
            If My.Settings.myFax.Length > 0 Then
                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Fax>") & ": " & My.Settings.myFax, m_Css.tSmallGrey))
            Else
                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(".", m_Css.tTiny))
            End If
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            headerTable.AddCell(aCell, New Drawing.Point(9, 0))

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<VAT>") & ": " & My.Settings.myVat.ToUpper, m_Css.tMedium))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            headerTable.AddCell(aCell, New Drawing.Point(10, 0))

            ' The RPR line is printed only when the invoice setting asks for it; otherwise the
            ' tiny dot fills row 11.
            If My.Settings.myInvoiceMentionRpr Then
                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<RPR>") & ": " & My.Settings.myRPR, m_Css.tMedium))
            Else
                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(".", m_Css.tTiny))
            End If
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            headerTable.AddCell(aCell, New Drawing.Point(11, 0))

            ' Empty filler for the last row, spanning columns 0 and 1 under the company details.
            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", m_Css.tSixteenBold))
            aCell.Border = 0
            aCell.HorizontalAlignment = 1
            aCell.VerticalAlignment = 5
            aCell.Colspan = 2
            headerTable.AddCell(aCell, New Drawing.Point(12, 0))

            whichDoc.Add(headerTable)


            'Product & price info
            Dim productTable As iTextSharp.text.Table
            Dim productcells As Integer = 0
            Dim productcellWidth() As Single = {10, 60, 30}
            ' Starts with one row for the title. productcells counts the rows used so far, and
            ' each optional line takes the next index. With both prices and the disclaimer, the
            ' excluding price goes to row 1, the including price to row 2 and the disclaimer to
            ' row 3. With only the including price, that price lands on row 1.
            productTable = New iTextSharp.text.Table(3, productcells + 1)
            productTable.Border = 0
            productTable.DefaultVerticalAlignment = 5
            productTable.Widths = productcellWidth

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(_xProd.Title, m_Css.tSixteenBold))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            aCell.Colspan = 2
            productTable.AddCell(aCell, New Drawing.Point(0, 0))

            If givenSelpriceExcl > -1 Then
                productcells += 1
                ' The price is rounded to 2 decimals and then converted with the default number
                ' format, so 19.999 prints as 20 and 12.5 stays 12.5 without padding zeros. The
                ' decimal separator follows the current culture.
                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(currencySymbol & " " & Math.Round(givenSelpriceExcl, 2) & " " & mMessages.translateEntry("<VAT Excl>"), m_Css.tTwelveBold))
                aCell.Border = 0
                aCell.HorizontalAlignment = 2
                aCell.VerticalAlignment = 5
                aCell.Colspan = 2
                ' Prices start in column 1 and span to the right edge, below the title, which
                ' covers columns 0 and 1.
                productTable.AddCell(aCell, New Drawing.Point(productcells, 1))
            End If

            If givenSelpriceIncl > -1 Then
                productcells += 1
                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(currencySymbol & " " & Math.Round(givenSelpriceIncl, 2) & " " & mMessages.translateEntry("<VAT Incl>"), m_Css.tTwelveBold))
                aCell.Border = 0
                aCell.HorizontalAlignment = 2
                aCell.VerticalAlignment = 5
                aCell.Colspan = 2
                productTable.AddCell(aCell, New Drawing.Point(productcells, 1))
            End If

            If My.Settings.IC_showProductDisclaimer Then
                productcells += 1
                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(My.Settings.IC_ProductDisclaimer, m_Css.tTen))
                aCell.Border = 0
                aCell.HorizontalAlignment = 1
                aCell.VerticalAlignment = 5
                aCell.Colspan = 3
                ' The disclaimer spans all three columns from column 0 and is centred.
                productTable.AddCell(aCell, New Drawing.Point(productcells, 0))
            End If

            productTable.Offset = 10
            whichDoc.Add(productTable)


            Dim subHeaderCellwidth() As Single = {20, 30, 20, 30}
            Dim subheaderTable As iTextSharp.text.Table
            ' Four columns for label, value, label, value at 20/30/20/30. Row 0 is blank, row 1
            ' holds manufacturer and EAN, row 2 family and category, row 3 model and warranty, row
            ' 5 the short description and row 7 the long summary. Dotted separators fill rows 4, 6
            ' and 8.
            subheaderTable = New iTextSharp.text.Table(4, 9)
            subheaderTable.Spacing = 0
            subheaderTable.Border = 0
            subheaderTable.DefaultVerticalAlignment = 5
            subheaderTable.Widths = subHeaderCellwidth

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", m_Css.tTen))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            aCell.Colspan = 4
            subheaderTable.AddCell(aCell, New Drawing.Point(0, 0))


            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Manufacturer>") & ": ", m_Css.tTenBold))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            subheaderTable.AddCell(aCell, New Drawing.Point(1, 0))

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(_xProd.Supplier.Name, m_Css.tTen))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            subheaderTable.AddCell(aCell, New Drawing.Point(1, 1))

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<EAN/UPC nr>") & ": ", m_Css.tTenBold))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            subheaderTable.AddCell(aCell, New Drawing.Point(1, 2))

            Dim ean As String = ""
            ' Only the first EAN code is shown. An empty list or a null code leaves the value cell
            ' blank.
            If _xProd.EANCode.Count > 0 AndAlso Not _xProd.EANCode(0).EAN Is Nothing Then ean = _xProd.EANCode(0).EAN
            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(ean, m_Css.tTen))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            subheaderTable.AddCell(aCell, New Drawing.Point(1, 3))


            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Product family>") & ": ", m_Css.tTenBold))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            subheaderTable.AddCell(aCell, New Drawing.Point(2, 0))

            Dim productFamily As String = ""
            ' Uses the first name entry of the product family, or leaves the value blank when the
            ' name list is empty.
            If _xProd.ProductFamily.Name.Count > 0 Then productFamily = _xProd.ProductFamily.Name(0).Value
            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(productFamily, m_Css.tTen))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            subheaderTable.AddCell(aCell, New Drawing.Point(2, 1))


            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Category>") & ": ", m_Css.tTenBold))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            subheaderTable.AddCell(aCell, New Drawing.Point(2, 2))

            Dim categoryText As String = ""
            ' Both the category list and the first category's name list must be non-empty before
            ' the first name is used.
            If _xProd.Category.Count > 0 AndAlso _xProd.Category(0).Name.Count > 0 Then categoryText = _xProd.Category(0).Name(0).Value
            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(categoryText, m_Css.tTen))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            subheaderTable.AddCell(aCell, New Drawing.Point(2, 3))


            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Model>") & ": ", m_Css.tTenBold))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            subheaderTable.AddCell(aCell, New Drawing.Point(3, 0))

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(_xProd.Name, m_Css.tTen))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5

            subheaderTable.AddCell(aCell, New Drawing.Point(3, 1))

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Warranty>") & ": ", m_Css.tTenBold))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5

            subheaderTable.AddCell(aCell, New Drawing.Point(3, 2))
            If OverrideWarrantyYears > -1 Then
                Dim retval As String = ""
                ' Singular and plural words are chosen separately for each unit, and a unit at 0
                ' or below is left out. With 2 years, 1 month and 0 days the text is "2 years 1
                ' month " in translated words. With 0 years and 6 months it is "6 months ".
                If OverrideWarrantyYears > 1 Then
                    retval &= OverrideWarrantyYears & " " & mMessages.translateEntry("<years>") & " "
                ElseIf OverrideWarrantyYears > 0 Then
                    retval &= OverrideWarrantyYears & " " & mMessages.translateEntry("<year>") & " "
                End If
                If OverrideWarrantyMonths > 1 Then
                    retval &= OverrideWarrantyMonths & " " & mMessages.translateEntry("<months>") & " "
                ElseIf OverrideWarrantyMonths > 0 Then
                    retval &= OverrideWarrantyMonths & " " & mMessages.translateEntry("<month>") & " "
                End If
                If OverrideWarrantyDays > 1 Then
                    retval &= OverrideWarrantyDays & " " & mMessages.translateEntry("<days>")
                ElseIf OverrideWarrantyDays > 0 Then
                    retval &= OverrideWarrantyDays & " " & mMessages.translateEntry("<day>")
                End If
                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(retval, m_Css.tTen))
                aCell.Border = 0
                aCell.HorizontalAlignment = 0
                aCell.VerticalAlignment = 5

                subheaderTable.AddCell(aCell, New Drawing.Point(3, 3))
            Else
                Dim warrantyTxt As String = ""
                ' Without an override, the first product description's warranty text is used, or a
                ' blank when there is none.
                If _xProd.ProductDescription.Count > 0 AndAlso Not _xProd.ProductDescription(0).WarrantyInfo Is Nothing Then warrantyTxt = _xProd.ProductDescription(0).WarrantyInfo
                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(warrantyTxt, m_Css.tTen))
                aCell.Border = 0
                aCell.HorizontalAlignment = 0
                aCell.VerticalAlignment = 5
                subheaderTable.AddCell(aCell, New Drawing.Point(3, 3))
            End If

            ' Dotted separator rows in the tiny font visually divide the summary blocks.
            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" . ", m_Css.tTiny))
            aCell.Border = 0
            aCell.HorizontalAlignment = 1
            aCell.VerticalAlignment = 5
            aCell.Colspan = 4
            subheaderTable.AddCell(aCell, New Drawing.Point(4, 0))


            ' The short description comes from the first product description, or stays empty if
            ' there is none.
            Dim shortDesc As String = ""
            If _xProd.ProductDescription.Count > 0 Then shortDesc = _xProd.ProductDescription(0).ShortDesc
            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(shortDesc & vbCrLf, m_Css.tTen))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            aCell.Colspan = 4
            subheaderTable.AddCell(aCell, New Drawing.Point(5, 0))

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" . ", m_Css.tTiny))
            aCell.Border = 0
            aCell.HorizontalAlignment = 1
            aCell.VerticalAlignment = 5
            aCell.Colspan = 4
            subheaderTable.AddCell(aCell, New Drawing.Point(6, 0))


            ' The long text comes from the first summary description and, like the short
            ' description, ends with a line break.
            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(_xProd.SummaryDescription(0).LongSummaryDescription.Value & vbCrLf, m_Css.tTen))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            aCell.Colspan = 4
            subheaderTable.AddCell(aCell, New Drawing.Point(7, 0))

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" . ", m_Css.tTiny))
            aCell.Border = 0
            aCell.HorizontalAlignment = 1
            aCell.VerticalAlignment = 5
            aCell.Colspan = 4
            subheaderTable.AddCell(aCell, New Drawing.Point(8, 0))

            subheaderTable.Offset = 10
            whichDoc.Add(subheaderTable)

            Dim boxTable2 As iTextSharp.text.Table
            ' One-row table that reuses the 10/60/30 widths, so the Specs heading lines up in the
            ' middle column as in the product table.
            boxTable2 = New iTextSharp.text.Table(3, 1)
            boxTable2.Border = 0
            boxTable2.DefaultVerticalAlignment = 5
            boxTable2.Widths = productcellWidth

            aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Specs>"), m_Css.tMediumBold))
            aCell.Border = 0
            aCell.HorizontalAlignment = 0
            aCell.VerticalAlignment = 5
            aCell.Colspan = 1
            boxTable2.AddCell(aCell, New Drawing.Point(0, 1))

            boxTable2.Offset = 10
            whichDoc.Add(boxTable2)


            ' pdfcurr holds the last row written. Starting at -1 puts the first group header on
            ' row 0, and the table is created with pdfcurr + 1 = 0 rows.
            Dim pdfcurr As Integer = -1
            Dim pdfCellwidth() As Single = {5, 40, 10, 40}

            Dim featuresTable As iTextSharp.text.Table
            featuresTable = New iTextSharp.text.Table(4, pdfcurr + 1)
            featuresTable.Spacing = 0
            featuresTable.DefaultCell.VerticalAlignment = 5
            featuresTable.Border = 0
            featuresTable.DefaultVerticalAlignment = 5
            featuresTable.DefaultHorizontalAlignment = 0
            featuresTable.Widths = pdfCellwidth

            ProdfeatureIDToFind = 0
            ' The yes and no bitmaps from resources are converted to encoded bytes with
            ' ImageConverter so iTextSharp can load them, then fitted into 8 by 8 points. Each is
            ' loaded once and reused for every row.
            Dim yesPic As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(CType(New ImageConverter().ConvertTo(My.Resources.yes, GetType(Byte())), Byte()))
            Dim noPic As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(CType(New ImageConverter().ConvertTo(My.Resources.no, GetType(Byte())), Byte()))
            yesPic.ScaleToFit(8, 8)
            noPic.ScaleToFit(8, 8)
            For Each iceCatfeat As MyIceCat.CategoryFeatureGroup In _xProd.CategoryFeatureGroup
                ' An exception in a group, for example a missing name entry, is swallowed so the
                ' remaining groups are still rendered.
                Try
                    ' Must be set before FindAll because the predicate reads this field. The
                    ' result holds every product feature whose CategoryFeatureGroup_ID equals this
                    ' group's ID.
                    ProdfeatureIDToFind = iceCatfeat.ID
                    Dim retFeatures As New List(Of MyIceCat.ProductFeature)
                    retFeatures = _xProd.ProductFeature.FindAll(AddressOf FindProductFeatureByCategoryID)
                    ' A group with no matching features adds no rows, not even a header.
                    If Not retFeatures.Count = 0 Then
                        pdfcurr += 1
                        ' The group header spans all four columns on a light tinted background.
                        aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(iceCatfeat.FeatureGroup(0).Name(0).Value, m_Css.tTenBold))
                        aCell.Border = 0
                        aCell.HorizontalAlignment = 0
                        aCell.VerticalAlignment = 5
                        aCell.Colspan = 4
                        aCell.BackgroundColor = New iTextSharp.text.BaseColor(238, 241, 250)
                        featuresTable.AddCell(aCell, New Drawing.Point(pdfcurr, 0))

                        For Each prodfeatures As MyIceCat.ProductFeature In retFeatures
                            ' The row index advances before the inner Try, so a feature that
                            ' throws partway still uses up its row, and the loop continues with
                            ' the next feature.
                            pdfcurr += 1
                            Try
                                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", m_Css.tTen))
                                aCell.Border = 0
                                aCell.HorizontalAlignment = 0
                                aCell.VerticalAlignment = 5
                                aCell.Colspan = 1
                                featuresTable.AddCell(aCell, New Drawing.Point(pdfcurr, 0))

                                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(prodfeatures.Feature(0).Name(0).Value, m_Css.tTen))
                                aCell.Border = 0
                                aCell.HorizontalAlignment = 0
                                aCell.VerticalAlignment = 5
                                aCell.Colspan = 1
                                featuresTable.AddCell(aCell, New Drawing.Point(pdfcurr, 1))
                                ' The comparison uses the upper-cased value, so yes, Yes and YES
                                ' all match. For example, "0" or "-" gets the no image, while a
                                ' value like "12 kg" gets an empty centred cell. The raw value is
                                ' printed in column 3 in every case.
                                If prodfeatures.Presentation_Value.ToUpper = "Y" OrElse prodfeatures.Presentation_Value.ToUpper = "YES" OrElse prodfeatures.Presentation_Value.ToUpper = "JA" Then
                                    Dim ref As New iTextSharp.text.Chunk(yesPic, 0, -4)
                                    aCell = New iTextSharp.text.Cell(ref)
                                    aCell.Border = 0
                                    aCell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                                    aCell.VerticalAlignment = 5
                                    aCell.Colspan = 1
                                    aCell.Rowspan = 1
                                    featuresTable.AddCell(aCell, New Drawing.Point(pdfcurr, 2))
                                ElseIf prodfeatures.Presentation_Value.ToUpper = "N" OrElse prodfeatures.Presentation_Value.ToUpper = "NO" OrElse prodfeatures.Presentation_Value.ToUpper = "NEEN" OrElse prodfeatures.Presentation_Value.ToUpper = "NEE" OrElse prodfeatures.Presentation_Value.ToUpper = "-" OrElse prodfeatures.Presentation_Value.ToUpper = "0" Then
                                    Dim ref As New iTextSharp.text.Chunk(noPic, 0, -4)
                                    aCell = New iTextSharp.text.Cell(ref)
                                    aCell.Border = 0
                                    aCell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                                    aCell.VerticalAlignment = 5
                                    aCell.Colspan = 1
                                    aCell.Rowspan = 1
                                    featuresTable.AddCell(aCell, New Drawing.Point(pdfcurr, 2))
                                Else
                                    aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", m_Css.tTen))
                                    aCell.Border = 0
                                    aCell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                                    aCell.VerticalAlignment = 5
                                    aCell.Colspan = 1
                                    aCell.Rowspan = 1
                                    featuresTable.AddCell(aCell, New Drawing.Point(pdfcurr, 2))
                                End If

                                aCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(prodfeatures.Presentation_Value, m_Css.tTen))
                                aCell.Border = 0
                                aCell.HorizontalAlignment = 0
                                aCell.VerticalAlignment = 5
                                aCell.Colspan = 1
                                featuresTable.AddCell(aCell, New Drawing.Point(pdfcurr, 3))

                            Catch ex As Exception
                            End Try
                        Next
                    End If
                Catch ex As Exception
                End Try
            Next

            featuresTable.Offset = 10

            whichDoc.Add(featuresTable)
            ' Reached only when every step above succeeded; this flag is how the method tells
            ' success from a handled error.
            generated = True


        Catch d As iTextSharp.text.DocumentException
            ' DocumentException, IOException and NullReferenceException are shown in a message box
            ' and generation counts as failed. Any other exception type propagates after the
            ' Finally block runs.
            MessageBox.Show(d.Message)
        Catch i As IO.IOException
            MessageBox.Show(i.Message)
        Catch n As NullReferenceException
            MessageBox.Show(n.Message)
        Finally
            ' Close runs on every path; it finishes the PDF and releases the file, so the viewer
            ' can open it afterwards.
            whichDoc.Close()
        End Try

        ' Nothing tells createProdSheet that a handled error occurred.
        If Not generated Then Return Nothing

        Return whichDoc

    End Function
    ''' <summary>
    ''' Search key shared with FindProductFeatureByCategoryID; the feature loop sets it before each
    ''' FindAll.
    ''' </summary>
    Dim ProdfeatureIDToFind As Long = 0
    ''' <summary>
    ''' Predicate for List.FindAll. It matches a feature when its CategoryFeatureGroup_ID equals the
    ''' current ProdfeatureIDToFind.
    ''' </summary>
    Private Function FindProductFeatureByCategoryID(ByVal pId As MyIceCat.ProductFeature) As Boolean
        If pId.CategoryFeatureGroup_ID = ProdfeatureIDToFind Then Return True
        Return False
    End Function

End Class
