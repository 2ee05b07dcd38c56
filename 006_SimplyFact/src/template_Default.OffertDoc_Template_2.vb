' Builds an offer PDF with iTextSharp into the document passed in, filling it from the shared
' m_myFactObject, with fonts from m_Css and labels translated through mMessages. Content is added
' top to bottom: logo and company name, a company contact and bank block, the offer and customer
' block, a column header table, one row per offered product, a totals block and an optional
' remark. Margins are set before the document is opened and it is closed at the end, so the caller
' gets back a finished, closed document. Document and I/O exceptions are logged and shown to the
' user rather than thrown, and the duplex page break and Close still run after them.
Imports ZensaTo
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports CarlosAg.ExcelXmlWriter
Partial Public Class template_Default

    ''' <summary>
    ''' Expects a document that has not been opened yet, because SetMargins and Open are called
    ''' here, and returns the same instance after closing it. Only DocumentException and IOException
    ''' are caught, so any other exception leaves the method before Close is reached.
    ''' </summary>
    Private Function generateOffertDoc_Template_2(ByVal whichDoc As iTextSharp.text.Document) As iTextSharp.text.Document

        Try
            ' The logo is looked up in the folder of the running assembly, not in the current
            ' working directory.
            Dim logoPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
            ' Splitting on both separators lets a path written with forward slashes be rebuilt
            ' with backslashes only.
            Dim destinationInstallBlank As String() = logoPath.Split("\"c, "/"c)
            Dim destinationInstall_path As String = ""
            ' With two parts or fewer, such as "C:\Fact", the assembly folder is used as it is,
            ' with a trailing backslash added when missing.
            If destinationInstallBlank.Length > 2 Then
                ' Each part is appended followed by a backslash, so both "C:\Prog\Fact" and
                ' "C:/Prog/Fact" become "C:\Prog\Fact\"; that trailing separator is what lets
                ' "logo.bmp" be appended directly below.
                For p As Integer = 0 To destinationInstallBlank.GetUpperBound(0)
                    destinationInstall_path += destinationInstallBlank(p) & "\"
                Next
            Else
                destinationInstall_path = logoPath
                If Not destinationInstall_path.EndsWith("\") Then
                    destinationInstall_path &= "\"
                End If

            End If
            Dim Logo As iTextSharp.text.Image
            ' The file name is fixed. If loading it raises an IOException, the catch below logs
            ' it, and since Open has not been called yet nothing is written to the document.
            Logo = iTextSharp.text.Image.GetInstance(destinationInstall_path & "logo.bmp")
            ' Forces the logo to 100 by 50 points, whatever the bitmap's own size or aspect ratio.
            Logo.ScaleAbsolute(100, 50)

            ' Wrapping the image in a chunk with offsets 15 and -15 shifts it right and down from
            ' the baseline, so it flows inside the paragraph like text rather than standing free.
            Dim moLogo As New iTextSharp.text.Chunk(Logo, 15, -15)
            Dim pgBlock As New iTextSharp.text.Paragraph
            Dim pgBlock2 As New iTextSharp.text.Paragraph
            Dim pgBlock3 As New iTextSharp.text.Paragraph
            Dim moCompName As New iTextSharp.text.Chunk(m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))
            pgBlock.Add(moLogo)
            pgBlock2.Add(moCompName)
            pgBlock2.Alignment = Element.ALIGN_CENTER
            ' Margins are left 20, right 20, top 40 and bottom 120 points. They must be set before
            ' Open to apply to the first page, and the large bottom margin keeps body content away
            ' from the lower part of each page.
            whichDoc.SetMargins(20, 20, 40, 120)
            whichDoc.Open()
            whichDoc.Add(pgBlock)
            whichDoc.Add(pgBlock2)

            'offert firm
            Dim commTab As New iTextSharp.text.Table(4, 4)
            ' With AutoFillEmptyCells False, grid positions that are never given a cell stay empty
            ' instead of being filled with default cells.
            commTab.AutoFillEmptyCells = False
            ' Border 0 here and on every cell below keeps the whole contact block free of lines.
            commTab.Border = 0
            commTab.Alignment = Element.ALIGN_MIDDLE

            Dim Cell1_0_0 As Cell
            ' Every cell in this block uses the small font, so only its grid position separates
            ' one entry from another.
            Cell1_0_0 = New Cell(New Phrase(m_myFactObject.compName, m_Css.tSmall))
            Cell1_0_0.Border = 0
            ' In this Table API the Point is (row, column). The four entries with column 0
            ' therefore stack name, street, zip and city, and country down the first column, and
            ' each later group of four fills the next column.
            commTab.AddCell(Cell1_0_0, New System.Drawing.Point(0, 0))

            Dim Cell1_1_0 As Cell
            Cell1_1_0 = New Cell(New Phrase(m_myFactObject.adressStreet, m_Css.tSmall))
            Cell1_1_0.Border = 0
            commTab.AddCell(Cell1_1_0, New System.Drawing.Point(1, 0))

            Dim Cell1_2_0 As Cell
            Cell1_2_0 = New Cell(New Phrase(m_myFactObject.adressZip + " " + m_myFactObject.adressCity, m_Css.tSmall))
            Cell1_2_0.Border = 0
            commTab.AddCell(Cell1_2_0, New System.Drawing.Point(2, 0))

            Dim Cell1_3_0 As Cell
            Cell1_3_0 = New Cell(New Phrase(m_myFactObject.adressCountry.name, m_Css.tSmall))
            Cell1_3_0.Border = 0
            commTab.AddCell(Cell1_3_0, New System.Drawing.Point(3, 0))

            Dim Cell2_0_0 As Cell
            ' Labels come from translateEntry with the key in angle brackets, and the value is
            ' joined after " : ".
            Cell2_0_0 = New Cell(New Phrase(mMessages.translateEntry("<Vat>") + " : " + m_myFactObject.VatNr, m_Css.tSmall))
            Cell2_0_0.Border = 0
            commTab.AddCell(Cell2_0_0, New System.Drawing.Point(0, 1))

            Dim Cell2_1_0 As Cell
            Cell2_1_0 = New Cell(New Phrase("", m_Css.tSmall))
            Cell2_1_0.Border = 0
            ' This blank cell pushes telephone and fax to rows 2 and 3, level with the zip/city
            ' and country lines of the first column.
            commTab.AddCell(Cell2_1_0, New System.Drawing.Point(1, 1))

            Dim Cell2_2_0 As Cell
            Cell2_2_0 = New Cell(New Phrase(mMessages.translateEntry("<Tel>") + " : " + m_myFactObject.telNr, m_Css.tSmall))
            Cell2_2_0.Border = 0
            commTab.AddCell(Cell2_2_0, New System.Drawing.Point(2, 1))

            Dim Cell2_3_0 As Cell
            Cell2_3_0 = New Cell(New Phrase(mMessages.translateEntry("<Fax>") + " : " + m_myFactObject.faxNr, m_Css.tSmall))
            Cell2_3_0.Border = 0
            commTab.AddCell(Cell2_3_0, New System.Drawing.Point(3, 1))

            Dim Cell3_0_0 As Cell
            ' bankBank is dereferenced directly for both its name and its BIC, so it must be set
            ' on m_myFactObject, as must adressCountry above; a null here raises an exception that
            ' neither catch handles.
            Cell3_0_0 = New Cell(New Phrase(m_myFactObject.bankBank.name, m_Css.tSmall))
            Cell3_0_0.Border = 0
            commTab.AddCell(Cell3_0_0, New System.Drawing.Point(0, 2))

            Dim Cell3_1_0 As Cell
            Cell3_1_0 = New Cell(New Phrase(m_myFactObject.bankAccount, m_Css.tSmall))
            Cell3_1_0.Border = 0
            commTab.AddCell(Cell3_1_0, New System.Drawing.Point(1, 2))

            Dim Cell3_2_0 As Cell
            Cell3_2_0 = New Cell(New Phrase(mMessages.translateEntry("<BIC>") + " : " + m_myFactObject.bankBank.bic, m_Css.tSmall))
            Cell3_2_0.Border = 0
            commTab.AddCell(Cell3_2_0, New System.Drawing.Point(2, 2))

            Dim Cell3_3_0 As Cell
            Cell3_3_0 = New Cell(New Phrase(mMessages.translateEntry("<Iban>") + " : " + m_myFactObject.bankIban, m_Css.tSmall))
            Cell3_3_0.Border = 0
            commTab.AddCell(Cell3_3_0, New System.Drawing.Point(3, 2))

            Dim Cell4_0_0 As Cell
            Cell4_0_0 = New Cell(New Phrase(m_myFactObject.webAdress, m_Css.tSmall))
            Cell4_0_0.Border = 0
            commTab.AddCell(Cell4_0_0, New System.Drawing.Point(0, 3))

            Dim Cell4_1_0 As Cell
            Cell4_1_0 = New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmall))
            Cell4_1_0.Border = 0
            commTab.AddCell(Cell4_1_0, New System.Drawing.Point(1, 3))

            Dim Cell4_2_0 As Cell
            Cell4_2_0 = New Cell(New Phrase("", m_Css.tSmall))
            Cell4_2_0.Border = 0
            ' The last two rows of the fourth column get blank cells to complete the 4 by 4 grid.
            commTab.AddCell(Cell4_2_0, New System.Drawing.Point(2, 3))

            Dim Cell4_3_0 As Cell
            Cell4_3_0 = New Cell(New Phrase("", m_Css.tSmall))
            Cell4_3_0.Border = 0
            commTab.AddCell(Cell4_3_0, New System.Drawing.Point(3, 3))
            whichDoc.Add(commTab)

            ' offert
            Dim offertId As New iTextSharp.text.Table(3, 4)
            ' Three columns by four rows. Column 0 holds date, customer id, customer VAT and offer
            ' number from top to bottom, column 2 holds the customer's name and address, and
            ' column 1 is never filled, which leaves a gap between the two.
            offertId.Alignment = Element.ALIGN_MIDDLE
            offertId.AutoFillEmptyCells = False
            offertId.Border = 0

            Dim Cell1_0_1 As Cell
            ' CStr formats the date with the current culture, so its appearance follows the
            ' machine's regional settings.
            Cell1_0_1 = New Cell(New Phrase(mMessages.translateEntry("<Offert date>") + " : " + CStr(m_myFactObject.offert.offert_date), m_Css.tMediumBold))
            Cell1_0_1.Border = 0
            offertId.AddCell(Cell1_0_1, New System.Drawing.Point(0, 0))

            Dim Cell1_1_1 As Cell
            Cell1_1_1 = New Cell(New Phrase(mMessages.translateEntry("<Customer>") + " : " + CStr(m_myFactObject.offert.completeCustomer.id), m_Css.tMediumBold))
            Cell1_1_1.Border = 0
            offertId.AddCell(Cell1_1_1, New System.Drawing.Point(1, 0))

            Dim Cell1_2_1 As Cell
            Cell1_2_1 = New Cell(New Phrase(mMessages.translateEntry("<Vat>") + " : " + m_myFactObject.offert.completeCustomer.vat, m_Css.tMediumBold))
            Cell1_2_1.Border = 0
            offertId.AddCell(Cell1_2_1, New System.Drawing.Point(2, 0))

            Dim Cell2_3_1 As Cell
            ' The offer number is the only entry set in the big bold font, which makes it the most
            ' prominent line of the block.
            Cell2_3_1 = New Cell(New Phrase(mMessages.translateEntry("<Offert nr>") + " : " + CStr(m_myFactObject.offert.id), m_Css.tBigBold))
            Cell2_3_1.Border = 0
            offertId.AddCell(Cell2_3_1, New System.Drawing.Point(3, 0))

            Dim Cell_1_0_2 As Cell
            ' completeCustomer and its adressCountry are dereferenced without checks, so the offer
            ' must carry a fully loaded customer.
            Cell_1_0_2 = New Cell(New Phrase(m_myFactObject.offert.completeCustomer.name, m_Css.tMediumBold))
            Cell_1_0_2.Border = 0
            offertId.AddCell(Cell_1_0_2, New System.Drawing.Point(0, 2))

            Dim Cell_1_1_2 As Cell
            Cell_1_1_2 = New Cell(New Phrase(m_myFactObject.offert.completeCustomer.adressStreet, m_Css.tMedium))
            Cell_1_1_2.Border = 0
            offertId.AddCell(Cell_1_1_2, New System.Drawing.Point(1, 2))

            Dim Cell_1_2_2 As Cell
            Cell_1_2_2 = New Cell(New Phrase(m_myFactObject.offert.completeCustomer.adressZip + " " + m_myFactObject.offert.completeCustomer.adressCity, m_Css.tMedium))
            Cell_1_2_2.Border = 0
            offertId.AddCell(Cell_1_2_2, New System.Drawing.Point(2, 2))

            Dim Cell2_3_2 As Cell
            Cell2_3_2 = New Cell(New Phrase(m_myFactObject.offert.completeCustomer.adressCountry.name, m_Css.tMedium))
            Cell2_3_2.Border = 0
            offertId.AddCell(Cell2_3_2, New System.Drawing.Point(3, 2))


            whichDoc.Add(offertId)

            Dim lineBold As New iTextSharp.text.Paragraph("  __________________________________________________", m_Css.tLineBold)
            lineBold.Alignment = Element.ALIGN_MIDDLE
            ' The same paragraph object is added several times below: as the separator under the
            ' product rows and as the rules around the remark.
            Dim line As New iTextSharp.text.Paragraph("_____________________________________", m_Css.tLineFix)
            line.Alignment = Element.ALIGN_CENTER

            ' Six columns in one row. Border 1 is the top edge in iTextSharp's Rectangle constants
            ' and each heading cell's Border 2 is its bottom edge, so the headings sit between two
            ' rules.
            Dim offertTitleTab As New iTextSharp.text.Table(6, 1)
            offertTitleTab.Alignment = Element.ALIGN_MIDDLE

            offertTitleTab.AutoFillEmptyCells = False
            offertTitleTab.Border = 1
            ' These are relative widths summing to 100, so the description gets 45 percent. The
            ' product table reuses this array so that its columns line up under these headings.
            Dim widths As Single() = New Single() {10, 10, 45, 15, 10, 10}
            offertTitleTab.Widths = widths

            Dim Cell_1_0_4 As Cell
            ' The trailing new line and space give each heading a second, blank line of height.
            Cell_1_0_4 = New Cell(New Phrase(mMessages.translateEntry("<Article>") + " : " + vbNewLine + " ", m_Css.tSmall))
            Cell_1_0_4.Border = 2
            ' The column order here (article, quantity, description, price, VAT, total) must match
            ' the column indexes used for the product cells in the loop.
            offertTitleTab.AddCell(Cell_1_0_4, New System.Drawing.Point(0, 0))

            Dim Cell_1_0_0_4 As Cell
            Cell_1_0_0_4 = New Cell(New Phrase(mMessages.translateEntry("<#>") + " : " + vbNewLine + " ", m_Css.tSmall))
            Cell_1_0_0_4.Border = 2
            offertTitleTab.AddCell(Cell_1_0_0_4, New System.Drawing.Point(0, 1))

            Dim Cell_1_2_4 As Cell
            Cell_1_2_4 = New Cell(New Phrase(mMessages.translateEntry("<Description>") + " : " + vbNewLine + " ", m_Css.tSmall))
            Cell_1_2_4.Border = 2
            offertTitleTab.AddCell(Cell_1_2_4, New System.Drawing.Point(0, 2))

            Dim Cell_1_3_4 As Cell
            Cell_1_3_4 = New Cell(New Phrase(mMessages.translateEntry("<Price>") + " : " + vbNewLine + " ", m_Css.tSmall))
            Cell_1_3_4.Border = 2
            offertTitleTab.AddCell(Cell_1_3_4, New System.Drawing.Point(0, 3))

            Dim Cell_1_4_4 As Cell
            Cell_1_4_4 = New Cell(New Phrase(mMessages.translateEntry("<Vat>") + " : " + vbNewLine + " ", m_Css.tSmall))
            Cell_1_4_4.Border = 2
            offertTitleTab.AddCell(Cell_1_4_4, New System.Drawing.Point(0, 4))

            Dim Cell_1_5_4 As Cell
            Cell_1_5_4 = New Cell(New Phrase(mMessages.translateEntry("<Total>") + " : " + vbNewLine + " ", m_Css.tSmall))
            Cell_1_5_4.Border = 2
            offertTitleTab.AddCell(Cell_1_5_4, New System.Drawing.Point(0, 5))
            whichDoc.Add(offertTitleTab)
            Dim RowCount As Integer = 0

            ' The product table gets exactly one row per list entry, and rowIndex runs from 0 to
            ' Count - 1 to fill those rows.
            RowCount = m_myFactObject.offert.listOfOffertProducts.Count
            Dim offertProdTab As New iTextSharp.text.Table(6, RowCount)
            offertProdTab.Alignment = Element.ALIGN_MIDDLE
            offertProdTab.AutoFillEmptyCells = False
            offertProdTab.Border = 0
            offertProdTab.Widths = widths
            Dim rowIndex As Integer = 0

            For Each myOffertProduct As cProduct_Offert In m_myFactObject.offert.listOfOffertProducts

                ' The line total is quantity times net price, raised by the tax percentage. VB's
                ' "/" always divides as floating point, so an outtax of 21 gives a factor of 1.21
                ' even for integer fields. Example: quantity 3, net price 10.00 and outtax 21 give
                ' 3 * 10 * 1.21 = 36.30.
                Dim totalNettoOff As Double = myOffertProduct.quantity * myOffertProduct.netprice * (1 + (myOffertProduct.outtax / 100))

                Dim Cell_3_0_5 As Cell
                Cell_3_0_5 = New Cell(New Phrase(myOffertProduct.prodDetails.code, m_Css.tSmall))
                Cell_3_0_5.Border = 0
                ' Point(rowIndex, column) puts each product on its own row, with column indexes
                ' matching the headings' order.
                offertProdTab.AddCell(Cell_3_0_5, New System.Drawing.Point(rowIndex, 0))

                Dim Cell_2_0_5 As Cell
                Cell_2_0_5 = New Cell(New Phrase(CStr(myOffertProduct.quantity), m_Css.tSmall))
                Cell_2_0_5.Border = 0
                offertProdTab.AddCell(Cell_2_0_5, New System.Drawing.Point(rowIndex, 1))

                Dim Cell_1_0_5 As Cell
                Cell_1_0_5 = New Cell(New Phrase(myOffertProduct.prodDetails.description, m_Css.tSmall))
                Cell_1_0_5.Border = 0
                offertProdTab.AddCell(Cell_1_0_5, New System.Drawing.Point(rowIndex, 2))

                Dim Cell_0_0_5 As Cell
                Cell_0_0_5 = New Cell(New Phrase(returnToCurrencyDbl(myOffertProduct.netprice, 2), m_Css.tSmall))
                Cell_0_0_5.Border = 0
                offertProdTab.AddCell(Cell_0_0_5, New System.Drawing.Point(rowIndex, 3))

                Dim Cell_1_1_5 As Cell
                ' The tax rate is printed as its raw number through CStr, with no percent sign or
                ' currency formatting.
                Cell_1_1_5 = New Cell(New Phrase(CStr(myOffertProduct.outtax), m_Css.tSmall))
                Cell_1_1_5.Border = 0
                offertProdTab.AddCell(Cell_1_1_5, New System.Drawing.Point(rowIndex, 4))

                Dim Cell_2_1_5 As Cell
                Cell_2_1_5 = New Cell(New Phrase(returnToCurrencyDbl(totalNettoOff, 2), m_Css.tSmall))
                Cell_2_1_5.Border = 0
                offertProdTab.AddCell(Cell_2_1_5, New System.Drawing.Point(rowIndex, 5))
                ' The index advances only after all six cells of the current row are placed.
                rowIndex += 1

            Next

            whichDoc.Add(offertProdTab)
            ' The separator rule marks the end of the product rows, before the totals.
            whichDoc.Add(line)

            ' Relative widths for the totals block: a wide first column for the validity date,
            ' label and amount columns of 15 each, and a narrow last column that never gets a
            ' cell.
            Dim widths2 As Single() = New Single() {65, 15, 15, 5}
            ' Four columns by six rows. Labels go in column 1 and amounts in column 2 on the same
            ' row index: 0 net, 1 VAT, 2 amount discount, 3 percent discount, 4 underline, 5 grand
            ' total.
            Dim offTotTable As New iTextSharp.text.Table(4, 6)
            offTotTable.Alignment = Element.ALIGN_MIDDLE
            offTotTable.AutoFillEmptyCells = False
            offTotTable.Border = 0
            offTotTable.Widths = widths2

            Dim Cell_1_0_6 As Cell
            ' Column 0 holds only the validity date, in row 0; rows 1 to 3 of that column get
            ' empty cells.
            Cell_1_0_6 = New Cell(New Phrase(mMessages.translateEntry("<Offert valid until>") + " : " + CStr(m_myFactObject.offert.exp_date), m_Css.tMediumBold))
            Cell_1_0_6.Border = 0
            offTotTable.AddCell(Cell_1_0_6, New System.Drawing.Point(0, 0))

            Dim Cell_1_1_6 As Cell
            Cell_1_1_6 = New Cell(New Phrase("", m_Css.tSmall))
            Cell_1_1_6.Border = 0
            offTotTable.AddCell(Cell_1_1_6, New System.Drawing.Point(1, 0))

            Dim Cell_1_2_6 As Cell
            Cell_1_2_6 = New Cell(New Phrase("", m_Css.tMediumBold))
            Cell_1_2_6.Border = 0
            Cell_1_2_6.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_1_2_6, New System.Drawing.Point(2, 0))

            Dim Cell_1_4_6 As Cell
            Cell_1_4_6 = New Cell(New Phrase("", m_Css.tSmall))
            Cell_1_4_6.Border = 0
            offTotTable.AddCell(Cell_1_4_6, New System.Drawing.Point(3, 0))


            Dim Cell_1_0_7 As Cell
            Cell_1_0_7 = New Cell(New Phrase(mMessages.translateEntry("<Total net>") + " : ", m_Css.tMediumBold))
            Cell_1_0_7.Border = 0
            Cell_1_0_7.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_1_0_7, New System.Drawing.Point(0, 1))

            Dim Cell_1_1_7 As Cell
            Cell_1_1_7 = New Cell(New Phrase(mMessages.translateEntry("<Total vat>") + " : ", m_Css.tMediumBold))
            Cell_1_1_7.Border = 0
            Cell_1_1_7.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_1_1_7, New System.Drawing.Point(1, 1))

            ' Discount rows appear only for a positive value; with zero or a negative value, rows
            ' 2 and 3 receive no cell. Example: amount_discount 0 and percent_discount 5 leave row
            ' 2 without cells and print " %: " and " - 5 %" on row 3.
            If m_myFactObject.offert.amount_discount > 0 Then
                Dim Cell_1_2_7 As Cell
                Cell_1_2_7 = New Cell(New Phrase(mMessages.translateEntry("<Discount>") + " : ", m_Css.tMediumBold))
                Cell_1_2_7.Border = 0
                Cell_1_2_7.HorizontalAlignment = Element.ALIGN_RIGHT
                offTotTable.AddCell(Cell_1_2_7, New System.Drawing.Point(2, 1))
            End If
            If m_myFactObject.offert.percent_discount > 0 Then
                Dim Cell_2_2_7 As Cell
                Cell_2_2_7 = New Cell(New Phrase(" %: ", m_Css.tMediumBold))
                Cell_2_2_7.Border = 0
                Cell_2_2_7.HorizontalAlignment = Element.ALIGN_RIGHT
                offTotTable.AddCell(Cell_2_2_7, New System.Drawing.Point(3, 1))
            End If

            Dim Cell_3_3_7 As Cell

            ' The underline cells in row 4 draw a short rule above the grand total in both the
            ' label column and the amount column.
            Cell_3_3_7 = New Cell(New Phrase("__________", m_Css.tLineFixSmall))

            Cell_3_3_7.Border = 0
            Cell_3_3_7.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_3_3_7, New System.Drawing.Point(4, 1))

            Dim Cell_3_1_7 As Cell
            Cell_3_1_7 = New Cell(New Phrase(mMessages.translateEntry("<Total>") + " : ", m_Css.tMediumBold))
            Cell_3_1_7.Border = 0
            Cell_3_1_7.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_3_1_7, New System.Drawing.Point(5, 1))

            Dim Cell_1_0_8 As Cell
            ' Net, discount and grand total pass 4 as returnToCurrencyDbl's second argument while
            ' VAT and the product rows pass 2, and each amount is followed by the currency symbol
            ' from m_myFactObject.
            Cell_1_0_8 = New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.offert.offertTotalNet, 4) + " " + m_myFactObject.currency.symbol, m_Css.tMediumBold))

            Cell_1_0_8.Border = 0
            Cell_1_0_8.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_1_0_8, New System.Drawing.Point(0, 2))

            Dim Cell_1_1_8 As Cell
            Cell_1_1_8 = New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.offert.offertTotalVat, 2) + " " + m_myFactObject.currency.symbol, m_Css.tMediumBold))
            Cell_1_1_8.Border = 0
            Cell_1_1_8.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_1_1_8, New System.Drawing.Point(1, 2))

            If m_myFactObject.offert.amount_discount > 0 Then
                Dim Cell_1_2_8 As Cell
                ' The discount amount is shown with a leading " - " but is not subtracted here.
                Cell_1_2_8 = New Cell(New Phrase(" - " + returnToCurrencyDbl(m_myFactObject.offert.amount_discount, 4) + " " + m_myFactObject.currency.symbol, m_Css.tMediumBold))
                Cell_1_2_8.Border = 0
                Cell_1_2_8.HorizontalAlignment = Element.ALIGN_RIGHT
                offTotTable.AddCell(Cell_1_2_8, New System.Drawing.Point(2, 2))
            End If

            If m_myFactObject.offert.percent_discount > 0 Then
                Dim Cell_2_2_8 As Cell
                Cell_2_2_8 = New Cell(New Phrase(" - " + CStr(m_myFactObject.offert.percent_discount) + " %", m_Css.tMediumBold))
                Cell_2_2_8.Border = 0
                Cell_2_2_8.HorizontalAlignment = Element.ALIGN_RIGHT
                offTotTable.AddCell(Cell_2_2_8, New System.Drawing.Point(3, 2))
            End If

            Dim Cell_3_3_8 As Cell

            Cell_3_3_8 = New Cell(New Phrase("___________", m_Css.tLineFixSmall))

            Cell_3_3_8.Border = 0
            Cell_3_3_8.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_3_3_8, New System.Drawing.Point(4, 2))

            Dim Cell_3_1_8 As Cell
            ' The grand total comes straight from offertTotalAll; nothing in this method sums the
            ' product rows or applies the discounts.
            Cell_3_1_8 = New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.offert.offertTotalAll, 4) + " " + m_myFactObject.currency.symbol, m_Css.tMediumBold))
            Cell_3_1_8.Border = 0
            Cell_3_1_8.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_3_1_8, New System.Drawing.Point(5, 2))

            whichDoc.Add(offTotTable)
            ' The remark block is drawn only when useRemark is set, as a rule, a centred title,
            ' the centred remark text and a second rule, with the same line paragraph used for
            ' both rules.
            If m_myFactObject.offert.useRemark Then
                Dim remarkTitlePg As New iTextSharp.text.Paragraph()
                remarkTitlePg.Alignment = Element.ALIGN_CENTER
                Dim remarkTitle As New iTextSharp.text.Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                remarkTitlePg.Add(remarkTitle)
                Dim remarkTextPg As New iTextSharp.text.Paragraph()
                remarkTextPg.Alignment = Element.ALIGN_CENTER
                Dim remarkText As New iTextSharp.text.Chunk(m_myFactObject.offert.remark, m_Css.tMedium)
                remarkTextPg.Add(remarkText)
                whichDoc.Add(line)
                whichDoc.Add(remarkTitlePg)
                whichDoc.Add(remarkTextPg)
                whichDoc.Add(line)
            End If

        Catch de As DocumentException
            ' appendError receives the exception together with a translated context text, and the
            ' message box shows the raw exception message. The exception is not rethrown, so
            ' execution continues to the page break and Close.
            Main.err.appendError(de, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(de.Message)
        Catch ioe As System.IO.IOException
            ' I/O failures, such as a failed logo load, take the same log-and-show path with their
            ' own context text.
            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        End Try
        ' The page break is requested only when duplex printing is set, and it has to come before
        ' Close because nothing can be added to a closed document.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()

        End If
        ' Closing finishes the document, so the caller receives an instance that accepts no
        ' further content.
        whichDoc.Close()
        Return whichDoc
    End Function

End Class
