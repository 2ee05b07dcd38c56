' Builds a credit note page on an iTextSharp Document supplied by the caller, then closes it and
' hands the same object back. The single function reads all data from the shared m_myFactObject
' (company, bank, customer, credit note lines and totals), translates every label through
' mMessages, and takes its fonts from m_Css. After the document is opened, content is added in a
' fixed order: logo and company name, sender block, customer block, column headings, one row per
' product, the summary totals with optional discounts, the legal notice and an optional remark.
' The document is closed at the end, so nothing can be added to it once this function returns.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html

Imports System.IO
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop

Imports System.Globalization.CultureInfo

Partial Public Class template_Default

    ''' <summary>
    ''' Fills and closes whichDoc in one call. Only DocumentException and IOException are caught
    ''' here; any other exception leaves the function before the closing steps at the end run. Cells
    ''' are placed with Table.AddCell(cell, Point), where the point's first value is the row and the
    ''' second is the column. That is why the same column index repeats down each block below while
    ''' the row index changes.
    ''' </summary>
    Private Function generateCreditNoteDoc_Template_3(ByVal whichDoc As iTextSharp.text.Document) As iTextSharp.text.Document

        Try

            ' The logo is looked up beside the running assembly, not in the current working
            ' directory.
            Dim ePath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
            ' Splitting on both separators and rejoining with backslashes turns any forward
            ' slashes into backslashes and leaves one trailing backslash. For example, C:\App\bin
            ' splits into three parts and becomes C:\App\bin\. With two parts or fewer the path is
            ' only trimmed and given a single trailing backslash, so C:\bin becomes C:\bin\.
            Dim singleDir() As String = ePath.Split("\"c, "/"c)
            Dim pathAppExec As String = ""
            If singleDir.Length > 2 Then
                For l As Int32 = 0 To singleDir.GetUpperBound(0)
                    pathAppExec = pathAppExec & singleDir(l) & "\"
                Next
            Else
                pathAppExec = ePath.TrimEnd("\"c) & "\"
            End If

            ' logo.bmp must sit beside the executable. It is forced to 100 by 50 points whatever
            ' its own proportions are.
            Dim logo As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(pathAppExec & "logo.bmp")
            logo.ScaleAbsolute(100.0F, 50.0F)

            '''' CompanyLogo + name
            Dim logoChunk As Chunk = New iTextSharp.text.Chunk(logo, 15.0F, -15.0F)
            Dim paraContainer As Paragraph = New Paragraph()
            Dim paraContainer2 As Paragraph = New Paragraph()
            Dim paraContainer3 As Paragraph = New Paragraph()
            Dim NameChunck As Chunk = New Chunk(m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))
            paraContainer.Add(logoChunk)
            paraContainer2.Add(NameChunck)
            ' Alignment 1 centres the company name, while the logo paragraph keeps its default
            ' alignment.
            paraContainer2.Alignment = 1

            ' Margins are given as left, right, top and bottom in points. They are set before Open
            ' so that the first page already uses them, and the bottom margin of 120 is far larger
            ' than the others.
            whichDoc.SetMargins(20.0F, 20.0F, 40.0F, 120.0F)
            whichDoc.Open()

            whichDoc.Add(paraContainer)
            whichDoc.Add(paraContainer2)

            ' Four columns by four rows, filled column by column with explicit positions. Column 0
            ' holds the company address, column 1 the VAT, phone and fax numbers, column 2 the
            ' bank details, and column 3 the web and e-mail addresses.
            Dim tableHolderSender As Table = New Table(4, 4)

            ' With AutoFillEmptyCells off, grid positions that never receive a cell stay empty
            ' instead of being padded with generated cells.
            tableHolderSender.AutoFillEmptyCells = False
            tableHolderSender.Border = 0

            tableHolderSender.Alignment = 5

            Dim cellSname As Cell = New Cell(New Phrase(m_myFactObject.compName, m_Css.tSmall))
            Dim cellSstreet As Cell = New Cell(New Phrase(m_myFactObject.adressStreet, m_Css.tSmall))
            Dim cellSzipcity As Cell = New Cell(New Phrase(m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tSmall))
            Dim cellScountry As Cell = New Cell(New Phrase(m_myFactObject.adressCountry.name, m_Css.tSmall))

            Dim cellVatSender As Cell = New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.VatNr, m_Css.tSmall))
            ' Blank cells like this one occupy a grid position, so the phone and fax cells below
            ' it stay on their intended rows.
            Dim cellVatSpace As Cell = New Cell(New Phrase("", m_Css.tSmall))
            Dim cellTel As Cell = New Cell(New Phrase(mMessages.translateEntry("<Tel>") & " : " & m_myFactObject.telNr, m_Css.tSmall))
            Dim cellFax As Cell = New Cell(New Phrase(mMessages.translateEntry("<Fax>") & " : " & m_myFactObject.faxNr, m_Css.tSmall))

            Dim cellBbank As Cell = New Cell(New Phrase(m_myFactObject.bankBank.name, m_Css.tSmall))
            Dim cellBaccount As Cell = New Cell(New Phrase(m_myFactObject.bankAccount, m_Css.tSmall))
            Dim cellBBic As Cell = New Cell(New Phrase(mMessages.translateEntry("<BIC>") & " : " & m_myFactObject.bankBank.bic, m_Css.tSmall))
            Dim cellBIban As Cell = New Cell(New Phrase(mMessages.translateEntry("<Iban>") & " : " & m_myFactObject.bankIban, m_Css.tSmall))

            Dim cellWeb As Cell = New Cell(New Phrase(m_myFactObject.webAdress, m_Css.tSmall))
            Dim cellEmail As Cell = New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmall))

            Dim cellSpaceBank As Cell = New Cell(New Phrase("", m_Css.tSmall))
            Dim cellSpaceMail As Cell = New Cell(New Phrase("", m_Css.tSmall))

            ' Every sender cell is set borderless so the block prints as plain text with no grid
            ' lines.
            cellSname.Border = 0
            cellSstreet.Border = 0
            cellSzipcity.Border = 0
            cellScountry.Border = 0
            cellVatSender.Border = 0
            cellVatSpace.Border = 0
            cellTel.Border = 0
            cellFax.Border = 0
            cellBbank.Border = 0
            cellBaccount.Border = 0
            cellBBic.Border = 0
            cellBIban.Border = 0
            cellWeb.Border = 0
            cellEmail.Border = 0
            cellSpaceBank.Border = 0
            cellSpaceMail.Border = 0

            tableHolderSender.AddCell(cellSname, New System.Drawing.Point(0, 0))
            tableHolderSender.AddCell(cellSstreet, New System.Drawing.Point(1, 0))
            tableHolderSender.AddCell(cellSzipcity, New System.Drawing.Point(2, 0))
            tableHolderSender.AddCell(cellScountry, New System.Drawing.Point(3, 0))
            tableHolderSender.AddCell(cellVatSender, New System.Drawing.Point(0, 1))
            tableHolderSender.AddCell(cellVatSpace, New System.Drawing.Point(1, 1))
            tableHolderSender.AddCell(cellTel, New System.Drawing.Point(2, 1))
            tableHolderSender.AddCell(cellFax, New System.Drawing.Point(3, 1))
            tableHolderSender.AddCell(cellBbank, New System.Drawing.Point(0, 2))
            tableHolderSender.AddCell(cellBaccount, New System.Drawing.Point(1, 2))
            tableHolderSender.AddCell(cellBBic, New System.Drawing.Point(2, 2))
            tableHolderSender.AddCell(cellBIban, New System.Drawing.Point(3, 2))
            tableHolderSender.AddCell(cellWeb, New System.Drawing.Point(0, 3))
            tableHolderSender.AddCell(cellEmail, New System.Drawing.Point(1, 3))
            tableHolderSender.AddCell(cellSpaceBank, New System.Drawing.Point(2, 3))
            tableHolderSender.AddCell(cellSpaceMail, New System.Drawing.Point(3, 3))

            whichDoc.Add(tableHolderSender)

            ' Three columns by four rows. Column 0 carries the credit note date, customer id,
            ' customer VAT and credit note number. Column 2 carries the customer's name and
            ' address. Column 1 is never filled, which leaves a gap between the two blocks.
            Dim tableHolderSenderNinfo As Table = New Table(3, 4)

            tableHolderSenderNinfo.Alignment = 5
            tableHolderSenderNinfo.AutoFillEmptyCells = False
            tableHolderSenderNinfo.Border = 0

            Dim cellquoteDate As Cell = New Cell(New Phrase(mMessages.translateEntry("<Credit note date>") & " : " & m_myFactObject.creditnote.creditnote_date, m_Css.tMediumBold))
            Dim cellquoteCust As Cell = New Cell(New Phrase(mMessages.translateEntry("<Customer>") & " : " & m_myFactObject.creditnote.completeCustomer.id, m_Css.tMediumBold))
            Dim cellquoteVat As Cell = New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.creditnote.completeCustomer.vat, m_Css.tMediumBold))
            ' The credit note number is the only entry in this block printed with the big bold
            ' font.
            Dim cellquoteNr As Cell = New Cell(New Phrase(mMessages.translateEntry("<Credit note nr>") & " : " & m_myFactObject.creditnote.creditnote_nr, m_Css.tBigBold))

            Dim cellCustName As Cell = New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.name, m_Css.tMediumBold))
            Dim cellCustAdressStreet As Cell = New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.adressStreet, m_Css.tMedium))
            Dim cellCustAdressZipCity As Cell = New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.adressZip & " " & m_myFactObject.creditnote.completeCustomer.adressCity, m_Css.tMedium))
            Dim cellCustAdressCoun As Cell = New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.adressCountry.name, m_Css.tMedium))

            cellquoteDate.Border = 0
            cellquoteCust.Border = 0
            cellquoteVat.Border = 0
            cellquoteNr.Border = 0
            cellCustName.Border = 0
            cellCustAdressStreet.Border = 0
            cellCustAdressZipCity.Border = 0
            cellCustAdressCoun.Border = 0

            tableHolderSenderNinfo.AddCell(cellquoteDate, New System.Drawing.Point(0, 0))
            tableHolderSenderNinfo.AddCell(cellquoteCust, New System.Drawing.Point(1, 0))
            tableHolderSenderNinfo.AddCell(cellquoteVat, New System.Drawing.Point(2, 0))
            tableHolderSenderNinfo.AddCell(cellquoteNr, New System.Drawing.Point(3, 0))
            tableHolderSenderNinfo.AddCell(cellCustName, New System.Drawing.Point(0, 2))
            tableHolderSenderNinfo.AddCell(cellCustAdressStreet, New System.Drawing.Point(1, 2))
            tableHolderSenderNinfo.AddCell(cellCustAdressZipCity, New System.Drawing.Point(2, 2))
            tableHolderSenderNinfo.AddCell(cellCustAdressCoun, New System.Drawing.Point(3, 2))

            whichDoc.Add(tableHolderSenderNinfo)

            Dim paraLine_ As Paragraph = New Paragraph("  __________________________________________________", m_Css.tLineBold)
            paraLine_.Alignment = 5

            ' This separator paragraph object is added after the product rows and again before and
            ' after the remark.
            Dim paraLine As Paragraph = New Paragraph("_____________________________________", m_Css.tLineFix)
            paraLine.Alignment = 1

            ' The heading row has six columns and one row. The table border value 1 and the cell
            ' border value 2 are iTextSharp's top and bottom border flags, so the headings get a
            ' rule above and below.
            Dim tableDetails As Table = New Table(6, 1)
            tableDetails.Alignment = 5
            tableDetails.AutoFillEmptyCells = False
            tableDetails.Border = 1

            ' Relative widths that add up to 100: article 10, quantity 10, description 45, price
            ' 15, VAT 10 and total 10. The same array is given to the product table, so its
            ' columns line up under these headings.
            Dim colWidthFloatDetail(5) As Single
            colWidthFloatDetail(0) = 10.0F
            colWidthFloatDetail(1) = 10.0F
            colWidthFloatDetail(2) = 45.0F
            colWidthFloatDetail(3) = 15.0F
            colWidthFloatDetail(4) = 10.0F
            colWidthFloatDetail(5) = 10.0F
            Dim colWidths() As Single = colWidthFloatDetail

            tableDetails.Widths = colWidths

            ' Each heading ends with a line break followed by a space, which makes every heading
            ' cell two text lines high.
            Dim cellArticle As Cell = New Cell(New Phrase(mMessages.translateEntry("<Article>") & " : " & vbCrLf & " ", m_Css.tSmall))
            Dim cellQuant As Cell = New Cell(New Phrase(mMessages.translateEntry("<#>") & " : " & vbCrLf & " ", m_Css.tSmall))
            Dim cellDescription As Cell = New Cell(New Phrase(mMessages.translateEntry("<Description>") & " : " & vbCrLf & " ", m_Css.tSmall))
            Dim cellPrice As Cell = New Cell(New Phrase(mMessages.translateEntry("<Price>") & " : " & vbCrLf & " ", m_Css.tSmall))
            Dim cellTotalV As Cell = New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & vbCrLf & " ", m_Css.tSmall))
            Dim cellTotalH As Cell = New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : " & vbCrLf & " ", m_Css.tSmall))

            cellArticle.Border = 2
            cellQuant.Border = 2
            cellDescription.Border = 2
            cellPrice.Border = 2
            cellTotalV.Border = 2
            cellTotalH.Border = 2

            tableDetails.AddCell(cellArticle, New System.Drawing.Point(0, 0))
            tableDetails.AddCell(cellQuant, New System.Drawing.Point(0, 1))
            tableDetails.AddCell(cellDescription, New System.Drawing.Point(0, 2))
            tableDetails.AddCell(cellPrice, New System.Drawing.Point(0, 3))
            tableDetails.AddCell(cellTotalV, New System.Drawing.Point(0, 4))
            tableDetails.AddCell(cellTotalH, New System.Drawing.Point(0, 5))

            whichDoc.Add(tableDetails)

            Dim IteratorPodMax As Integer = 0

            ' The product table gets exactly one row per credit note line; its row count is fixed
            ' from the list before the loop fills it.
            IteratorPodMax = m_myFactObject.creditnote.listOfCreditNotesProducts.Count

            Dim tableDetailsProduct As Table = New Table(6, IteratorPodMax)
            tableDetailsProduct.Alignment = 5

            tableDetailsProduct.AutoFillEmptyCells = False
            tableDetailsProduct.Border = 0
            tableDetailsProduct.Widths = colWidths

            ' linecount is the row index of the current product, so the first item in the list
            ' goes to row 0, the second to row 1, and so on.
            Dim linecount As Integer = 0
            For Each itpr As cProduct_Creditnote In m_myFactObject.creditnote.listOfCreditNotesProducts
                ' The line total includes tax, with tax taken as a percentage. For example,
                ' quantity 2 at a net price of 10.00 with tax 21 gives 2 * 10 * 1.21 = 24.20.
                Dim totalWtax As Double = itpr.quantity * itpr.netprice * (1.0 + itpr.tax / 100.0)

                Dim celSarticle As Cell = New Cell(New Phrase(itpr.prodOutDetails.prodDetails.code, m_Css.tSmall))
                Dim celSquantite As Cell = New Cell(New Phrase(CStr(itpr.quantity), m_Css.tSmall))
                Dim celSdescription As Cell = New Cell(New Phrase(itpr.prodOutDetails.prodDetails.description, m_Css.tSmall))
                ' The price and line total go through returnToCurrencyDbl with 2 as its second
                ' argument. The summary amounts further down pass 4, except for the VAT total.
                Dim celSprice As Cell = New Cell(New Phrase(returnToCurrencyDbl(itpr.netprice, 2), m_Css.tSmall))
                ' The tax rate is printed as the raw number from CStr, with no formatting and no
                ' percent sign.
                Dim celStax As Cell = New Cell(New Phrase(CStr(itpr.tax), m_Css.tSmall))
                Dim celStotal As Cell = New Cell(New Phrase(returnToCurrencyDbl(totalWtax, 2), m_Css.tSmall))

                celSarticle.Border = 0
                celSquantite.Border = 0
                celSdescription.Border = 0
                celSprice.Border = 0
                celStax.Border = 0
                celStotal.Border = 0


                tableDetailsProduct.AddCell(celSarticle, New System.Drawing.Point(linecount, 0))
                tableDetailsProduct.AddCell(celSquantite, New System.Drawing.Point(linecount, 1))
                tableDetailsProduct.AddCell(celSdescription, New System.Drawing.Point(linecount, 2))
                tableDetailsProduct.AddCell(celSprice, New System.Drawing.Point(linecount, 3))
                tableDetailsProduct.AddCell(celStax, New System.Drawing.Point(linecount, 4))
                tableDetailsProduct.AddCell(celStotal, New System.Drawing.Point(linecount, 5))

                linecount += 1
            Next

            whichDoc.Add(tableDetailsProduct)
            whichDoc.Add(paraLine)

            ' Summary column weights are 65, 15, 15 and 5. Column 0 is a wide spacer that later
            ' holds the legal notice, column 1 holds the labels, and column 2 holds the matching
            ' amounts.
            Dim colWidthFloatDetailsProduct_(3) As Single
            colWidthFloatDetailsProduct_(0) = 65.0F
            colWidthFloatDetailsProduct_(1) = 15.0F
            colWidthFloatDetailsProduct_(2) = 15.0F
            colWidthFloatDetailsProduct_(3) = 5.0F
            Dim colWidths_() As Single = colWidthFloatDetailsProduct_

            ' Six rows fit exactly when no discount applies: net total in row 0, VAT in row 1, the
            ' rule in row 2, the grand total in row 3, a spacer in row 4 and the legal notice in
            ' row 5. Each discount that is shown moves the rows from VAT onward down by one.
            Dim tableDetailsSumm As Table = New Table(4, 6)
            tableDetailsSumm.Alignment = 5
            tableDetailsSumm.AutoFillEmptyCells = False
            tableDetailsSumm.Border = 0

            tableDetailsSumm.Widths = colWidths_

            ' The cells in column 0, rows 0 to 3, are empty placeholders that keep the labels and
            ' amounts pushed to the right.
            Dim congratulationHolder As Cell = New Cell(New Phrase("", m_Css.tMediumBold))
            Dim cellTotalDh As Cell = New Cell(New Phrase("", m_Css.tSmall))
            Dim cellTotalDv As Cell = New Cell(New Phrase("", m_Css.tMediumBold))
            Dim cellTotalDhEuro As Cell = New Cell(New Phrase("", m_Css.tSmall))
            ' The Total net label sits in row 0, column 1; its amount is placed separately at row
            ' 0, column 2.
            Dim cellTotalDh_ As Cell = New Cell(New Phrase(mMessages.translateEntry("<Total net>") & " : ", m_Css.tMediumBold))

            congratulationHolder.Border = 0
            cellTotalDh.Border = 0
            cellTotalDv.Border = 0
            cellTotalDhEuro.Border = 0
            cellTotalDh_.Border = 0

            cellTotalDv.HorizontalAlignment = 2
            cellTotalDh_.HorizontalAlignment = 2

            tableDetailsSumm.AddCell(congratulationHolder, New System.Drawing.Point(0, 0))
            tableDetailsSumm.AddCell(cellTotalDh, New System.Drawing.Point(1, 0))
            tableDetailsSumm.AddCell(cellTotalDv, New System.Drawing.Point(2, 0))
            tableDetailsSumm.AddCell(cellTotalDhEuro, New System.Drawing.Point(3, 0))
            tableDetailsSumm.AddCell(cellTotalDh_, New System.Drawing.Point(0, 1))

            ' RowCorrector is the next free row. Each discount that is present pushes the VAT and
            ' total rows one row down, so labels and their amounts stay on the same row.
            Dim RowCorrector As Integer = 1
            Dim cellTotalDiscount As Cell
            Dim cellLineDiscount_ As Cell
            ' A fixed-amount discount takes the first free label row, which is row 1.
            If m_myFactObject.creditnote.amount_discount > 0 Then
                cellTotalDiscount = New Cell(New Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                cellTotalDiscount.Border = 0
                cellTotalDiscount.HorizontalAlignment = 2
                tableDetailsSumm.AddCell(cellTotalDiscount, New System.Drawing.Point(RowCorrector, 1))
                RowCorrector += 1
            End If

            ' A percentage discount gets its own row, directly under the fixed-amount discount
            ' when both are present. Both rows use the same translated label.
            If m_myFactObject.creditnote.percent_discount > 0 Then
                cellLineDiscount_ = New Cell(New Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                cellLineDiscount_.Border = 0
                cellLineDiscount_.HorizontalAlignment = 2
                tableDetailsSumm.AddCell(cellLineDiscount_, New System.Drawing.Point(RowCorrector, 1))
                RowCorrector += 1
            End If

            ' The VAT label, the short rule and the Total label fill the three rows that follow
            ' the last discount row.
            Dim cellTotalTVAH As Cell = New Cell(New Phrase(mMessages.translateEntry("<Total vat>") & " : ", m_Css.tMediumBold))
            Dim cellTotalTVAV As Cell = New Cell(New Phrase("__________", m_Css.tLineFixSmall))
            Dim cellTotalTTCH As Cell = New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : ", m_Css.tMediumBold))
            ' This amount belongs to the Total net row, so it goes to row 0, column 2 whether or
            ' not any discounts are present.
            Dim cellTotalTTCV As Cell = New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.creditnote.TotalNet, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))

            cellTotalTVAH.Border = 0
            cellTotalTVAV.Border = 0
            cellTotalTTCH.Border = 0
            cellTotalTTCV.Border = 0

            cellTotalTVAH.HorizontalAlignment = 2
            cellTotalTVAV.HorizontalAlignment = 2
            cellTotalTTCH.HorizontalAlignment = 2
            cellTotalTTCV.HorizontalAlignment = 2

            tableDetailsSumm.AddCell(cellTotalTVAH, New System.Drawing.Point(RowCorrector, 1))
            tableDetailsSumm.AddCell(cellTotalTVAV, New System.Drawing.Point(RowCorrector + 1, 1))
            tableDetailsSumm.AddCell(cellTotalTTCH, New System.Drawing.Point(RowCorrector + 2, 1))
            tableDetailsSumm.AddCell(cellTotalTTCV, New System.Drawing.Point(0, 2))

            ' The counter restarts at 1 so the amount column is filled with the same conditions,
            ' in the same order, as the label column. Changing one of the discount If blocks
            ' without the other would put amounts beside the wrong labels.
            RowCorrector = 1
            Dim cellLineTotalDiscount_ As Cell
            Dim cellTotalDiscount_ As Cell
            If m_myFactObject.creditnote.amount_discount > 0 Then
                ' The fixed discount is printed as a negative figure by prefixing " - " to the
                ' formatted amount.
                cellTotalDiscount_ = New Cell(New Phrase(" - " & returnToCurrencyDbl(m_myFactObject.creditnote.amount_discount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                cellTotalDiscount_.Border = 0
                cellTotalDiscount_.HorizontalAlignment = 2
                tableDetailsSumm.AddCell(cellTotalDiscount_, New System.Drawing.Point(RowCorrector, 2))
                RowCorrector += 1
            End If
            If m_myFactObject.creditnote.percent_discount > 0 Then
                ' For a percentage discount the printed figure is DiscountAmount, not
                ' percent_discount itself.
                cellLineTotalDiscount_ = New Cell(New Phrase(" - " & returnToCurrencyDbl(m_myFactObject.creditnote.DiscountAmount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                cellLineTotalDiscount_.Border = 0
                cellLineTotalDiscount_.HorizontalAlignment = 2
                tableDetailsSumm.AddCell(cellLineTotalDiscount_, New System.Drawing.Point(RowCorrector, 2))
                RowCorrector += 1
            End If

            ' The VAT total lands on the same row as its label because both use the current
            ' RowCorrector value.
            Dim cellTotalTVAy1_Euro As Cell = New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.creditnote.TotalVat, 2) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            Dim cellTotalTVAy2_Euro As Cell = New Cell(New Phrase("___________", m_Css.tLineFixSmall))
            ' The grand total TotalAll is also printed with a leading " - ", like the discount
            ' amounts.
            Dim cellTotalTTCy1_Euro As Cell = New Cell(New Phrase(" - " & returnToCurrencyDbl(m_myFactObject.creditnote.TotalAll, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))

            cellTotalTVAy1_Euro.Border = 0
            cellTotalTVAy2_Euro.Border = 0
            cellTotalTTCy1_Euro.Border = 0

            cellTotalTVAy1_Euro.HorizontalAlignment = 2
            cellTotalTVAy2_Euro.HorizontalAlignment = 2
            cellTotalTTCy1_Euro.HorizontalAlignment = 2

            tableDetailsSumm.AddCell(cellTotalTVAy1_Euro, New System.Drawing.Point(RowCorrector, 2))
            tableDetailsSumm.AddCell(cellTotalTVAy2_Euro, New System.Drawing.Point(RowCorrector + 1, 2))
            tableDetailsSumm.AddCell(cellTotalTTCy1_Euro, New System.Drawing.Point(RowCorrector + 2, 2))

            ' One blank cell object is placed at several positions to form spacer rows; its
            ' leading of 8 keeps those rows low.
            Dim cellTotalTVAy_Euro As Cell = New Cell(New Phrase(" ", m_Css.tTenBold))
            cellTotalTVAy_Euro.Leading = 8
            cellTotalTVAy_Euro.VerticalAlignment = 5
            cellTotalTVAy_Euro.Border = 0

            ' A spacer row follows the grand total across columns 0 to 2.
            tableDetailsSumm.AddCell(cellTotalTVAy_Euro, New System.Drawing.Point(RowCorrector + 3, 0))
            tableDetailsSumm.AddCell(cellTotalTVAy_Euro, New System.Drawing.Point(RowCorrector + 3, 1))
            tableDetailsSumm.AddCell(cellTotalTVAy_Euro, New System.Drawing.Point(RowCorrector + 3, 2))

            ' The legal notice text comes from the application settings and goes into the wide
            ' column 0 of the last row.
            Dim cellTotalLegal As Cell = New Cell(New Phrase(My.Settings.myCreditnote_Legalnotice, m_Css.tSmall))
            cellTotalLegal.Leading = 8
            cellTotalLegal.HorizontalAlignment = 0
            cellTotalLegal.Border = 0
            cellTotalLegal.UseVariableBorders = True

            '''''' Paiement
            tableDetailsSumm.AddCell(cellTotalLegal, New System.Drawing.Point(RowCorrector + 4, 0))
            tableDetailsSumm.AddCell(cellTotalTVAy_Euro, New System.Drawing.Point(RowCorrector + 4, 1))
            tableDetailsSumm.AddCell(cellTotalTVAy_Euro, New System.Drawing.Point(RowCorrector + 4, 2))

            whichDoc.Add(tableDetailsSumm)

            ' The remark is added only when useRemark is set. It is framed above and below by the
            ' same separator paragraph object.
            If m_myFactObject.creditnote.useRemark Then
                Dim paraFin As Paragraph = New Paragraph()
                paraFin.Alignment = 1
                Dim chuFin As Chunk = New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                paraFin.Add(chuFin)

                Dim paraFin2 As Paragraph = New Paragraph()
                paraFin2.Alignment = 1
                Dim chuFin2 As Chunk = New Chunk(m_myFactObject.creditnote.remark, m_Css.tMedium)
                paraFin2.Add(chuFin2)

                whichDoc.Add(paraLine)
                whichDoc.Add(paraFin)
                whichDoc.Add(paraFin2)
                whichDoc.Add(paraLine)
            End If

        Catch doce As iTextSharp.text.DocumentException

            ' The error is logged with a translated context text and its message is shown to the
            ' user. Execution then continues to the closing steps below, keeping whatever content
            ' had already been added.
            Main.err.appendError(doce, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(doce.Message)

        Catch ioe As System.IO.IOException

            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)

        End Try

        ' When duplex printing is set, a new page is requested just before closing.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()
        End If

        ' Closing finishes the document, so the returned object can no longer take any content.
        whichDoc.Close()

        ' The same Document instance that was passed in is returned.
        Return whichDoc

    End Function

End Class
