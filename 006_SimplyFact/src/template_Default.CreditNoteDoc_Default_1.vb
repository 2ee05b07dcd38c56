' Lays out a credit note as a PDF on the iTextSharp Document passed in, using the library's older
' Table and Cell classes, then closes that document and returns it. The page is built top to
' bottom: a logo, a header table with the company's details beside a box holding the customer's
' address, a small table of number, date, customer and VAT, a product table grouped by original
' invoice and then by product, a totals table, an optional remark and a closing free text. All
' data comes from the shared m_myFactObject, fonts from m_Css, labels from
' mMessages.translateEntry and several switches and texts from My.Settings. The method opens the
' document itself after setting margins, so the caller passes one that is not yet open. Document,
' I/O and null-reference exceptions are logged and shown, after which the document is still
' closed; any other exception leaves the method without closing it.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html

Imports System.IO

Imports System.Data.SqlClient

Partial Public Class template_Default

    ''' <summary>
    ''' Builds every part of the credit note into whichDoc in one pass and returns that same
    ''' instance, already closed, so the caller cannot add further content to it.
    ''' </summary>
    Private Function generateCreditNoteDoc_Default_1(ByVal whichDoc As Document) As Document
        Try
            ' The logo is looked up next to the executing assembly, not in the working directory.
            Dim imgPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
            ' Both separator kinds are split on, so a path that mixes forward and back slashes
            ' still breaks into its directory names.
            Dim path() As String = imgPath.Split("\"c, "/"c)
            Dim pathString As String = ""

            ' Rejoining the split parts gives the same directory with a trailing backslash, so
            ' "logo.bmp" can be appended directly, e.g. "C:\Prog\App" becomes "C:\Prog\App\". A
            ' directory with at most one separator, such as "C:\App", splits into two parts and
            ' is used as it is, with a trailing backslash added when missing.
            If path.Length > 2 Then
                Dim pathCounter As Integer
                For pathCounter = 0 To path.GetUpperBound(0)
                    ' Each part gets a backslash appended, so any forward slashes become
                    ' backslashes in the result, e.g. "C:/Prog/App" gives "C:\Prog\App\".
                    pathString = pathString & path(pathCounter) & "\"
                Next
            Else
                ' A root such as "C:\" splits into "C:" and an empty part, two parts in all;
                ' trimming before appending keeps the result "C:\" instead of "C:\\".
                pathString = imgPath.TrimEnd("\"c) & "\"
            End If

            ' The logo is loaded before the document is opened, so a failure here happens before
            ' anything has been written to the page.
            Dim jpg As Image = Image.GetInstance(pathString & "logo.bmp")
            ' ScaleToFit keeps the image's proportions inside a 475 by 75 point box, e.g. a 950 by
            ' 100 image becomes 475 by 50.
            jpg.ScaleToFit(475, 75)
            ' Wrapping the image in a Chunk with offsets 60 and -40 places it relative to the text
            ' line instead of as a free-standing block.
            Dim Logo As New Chunk(jpg, 60, -40)
            ' This five-point blank chunk, through BlankParagraph, serves as a thin vertical
            ' spacer and is added again after the header, after the details table and after the
            ' totals.
            Dim blank As New Chunk(" ", FontFactory.GetFont("Helvetica-Bold", 5))
            Dim ImgParagraph As New Paragraph
            Dim BlankParagraph As New Paragraph

            ImgParagraph.Add(Logo)
            BlankParagraph.Add(blank)

            ' Margins are left, right, top and bottom; they are set before Open so they already
            ' apply to the first page, and the 120-point bottom margin keeps content well above
            ' the page foot.
            whichDoc.SetMargins(0, 0, 40, 120)
            whichDoc.Open()

            whichDoc.Add(ImgParagraph)
            whichDoc.Add(BlankParagraph)


            Dim _widthsHeaderTable() As Single = New Single() {42, 8, 50}
            ' Three columns and nine rows; every AddCell below passes a Point whose first value is
            ' the row and second the column, matching this 3-by-9 grid.
            Dim tableHeader As New iTextSharp.text.Table(3, 9)
            ' With AutoFillEmptyCells off, grid positions that get no cell stay empty, which is
            ' how row 5 of column 0 is left blank between the e-mail and bank lines.
            tableHeader.AutoFillEmptyCells = False
            tableHeader.Border = 0
            ' Relative widths 42, 8 and 50: company details on the left, a narrow gap, and the
            ' title and customer box on the right.
            tableHeader.Widths = _widthsHeaderTable
            tableHeader.Alignment = 5


            ' Column 0 lists the company: name in row 0, a blank in row 1, then address, phone and
            ' e-mail in rows 2 to 4, and bank, VAT and the RPR line in rows 6 to 8.
            Dim TextCompanyName As New Cell(New Phrase(m_myFactObject.compName, m_Css.tElevenBold))
            TextCompanyName.Border = 0
            TextCompanyName.HorizontalAlignment = 0
            TextCompanyName.VerticalAlignment = 6
            tableHeader.AddCell(TextCompanyName, New System.Drawing.Point(0, 0))

            Dim emptyCellTop As New Cell(New Phrase(" ", m_Css.tTiny))
            emptyCellTop.Border = 0
            emptyCellTop.HorizontalAlignment = 0
            tableHeader.AddCell(emptyCellTop, New System.Drawing.Point(1, 0))


            Dim TextCompanyAdress As New Cell(New Phrase(m_myFactObject.adressStreet & " - " & m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tTen))
            TextCompanyAdress.Border = 0
            TextCompanyAdress.VerticalAlignment = 5
            TextCompanyAdress.HorizontalAlignment = 0
            tableHeader.AddCell(TextCompanyAdress, New System.Drawing.Point(2, 0))

            Dim TextTel As New Cell(New Phrase(mMessages.translateEntry("<Tel>") & ": " & m_myFactObject.telNr, m_Css.tSmallGrey))
            TextTel.Border = 0
            TextTel.HorizontalAlignment = 0
            TextTel.VerticalAlignment = 5
            tableHeader.AddCell(TextTel, New System.Drawing.Point(3, 0))


            Dim TextEmail As New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmallGrey))
            TextEmail.Border = 0
            TextEmail.HorizontalAlignment = 0
            TextEmail.VerticalAlignment = 4
            tableHeader.AddCell(TextEmail, New System.Drawing.Point(4, 0))

            ' Reading name on bankBank throws a NullReferenceException when bankBank is Nothing;
            ' the handler at the end catches it and the rest of the layout is skipped.
            Dim TextBankName As New Cell(New Phrase(m_myFactObject.bankBank.name & " " & m_myFactObject.bankAccount, m_Css.tMedium))
            TextBankName.Border = 0
            TextBankName.HorizontalAlignment = 0
            TextBankName.VerticalAlignment = 6
            tableHeader.AddCell(TextBankName, New System.Drawing.Point(6, 0))

            Dim TextVAT As New Cell(New Phrase(mMessages.translateEntry("<VAT>") & ": " & m_myFactObject.VatNr, m_Css.tMedium))
            TextVAT.Border = 0
            TextVAT.HorizontalAlignment = 0
            tableHeader.AddCell(TextVAT, New System.Drawing.Point(7, 0))

            Dim TextRPR As Cell
            ' Row 8 of column 0 always receives a cell: the translated RPR label with the
            ' company's city when the setting is on, otherwise a dotted line to fill in by hand.
            If My.Settings.myInvoiceMentionRpr = True Then
                TextRPR = New Cell(New Phrase(mMessages.translateEntry("<RPR>") & ": " & m_myFactObject.adressCity, m_Css.tMedium))
                TextRPR.Border = 0
                TextRPR.HorizontalAlignment = 0
                tableHeader.AddCell(TextRPR, New System.Drawing.Point(8, 0))
            Else
                TextRPR = New Cell(New Phrase("...................................", m_Css.tMedium))
                TextRPR.Border = 0
                TextRPR.HorizontalAlignment = 0
                tableHeader.AddCell(TextRPR, New System.Drawing.Point(8, 0))
            End If


            ' Columns 1 and 2 in rows 1 to 8 contain no data of their own beyond the customer
            ' lines; their borders draw a box around the customer address: bottom borders in row 1
            ' make the top edge, left borders in column 1 and right borders in column 2 make the
            ' sides, and top borders in row 8 close it.
            Dim TextLineTop01 As New Cell(New Phrase(" ", m_Css.tTiny))
            TextLineTop01.Border = Rectangle.BOTTOM_BORDER
            TextLineTop01.HorizontalAlignment = 0
            tableHeader.AddCell(TextLineTop01, New System.Drawing.Point(1, 1))

            Dim TextLineTop02 As New Cell(New Phrase(" ", m_Css.tTen))
            TextLineTop02.Border = Rectangle.LEFT_BORDER
            TextLineTop02.HorizontalAlignment = 0
            TextLineTop02.VerticalAlignment = 5
            tableHeader.AddCell(TextLineTop02, New System.Drawing.Point(2, 1))


            Dim TextLineTop03 As New Cell(New Phrase(" ", m_Css.tTen))
            TextLineTop03.Border = Rectangle.LEFT_BORDER
            TextLineTop03.HorizontalAlignment = 0
            TextLineTop03.VerticalAlignment = 5
            tableHeader.AddCell(TextLineTop03, New System.Drawing.Point(3, 1))


            Dim TextLineTop04 As New Cell(New Phrase(" ", m_Css.tTen))
            TextLineTop04.Border = Rectangle.LEFT_BORDER
            TextLineTop04.HorizontalAlignment = 0
            TextLineTop04.VerticalAlignment = 5

            tableHeader.AddCell(TextLineTop04, New System.Drawing.Point(4, 1))

            Dim TextLineTop05 As New Cell(New Phrase(" ", m_Css.tTen))
            TextLineTop05.Border = Rectangle.LEFT_BORDER
            TextLineTop05.HorizontalAlignment = 0
            tableHeader.AddCell(TextLineTop05, New System.Drawing.Point(5, 1))

            Dim TextLineTop06 As New Cell(New Phrase(" ", m_Css.tTen))
            TextLineTop06.Border = Rectangle.LEFT_BORDER
            TextLineTop06.HorizontalAlignment = 0
            tableHeader.AddCell(TextLineTop06, New System.Drawing.Point(6, 1))

            ' An empty string instead of a blank gives this cell no text line, while its left
            ' border still continues the box edge.
            Dim TextLineTop07 As New Cell(New Phrase("", m_Css.tTen))
            TextLineTop07.Border = Rectangle.LEFT_BORDER
            TextLineTop07.HorizontalAlignment = 0

            tableHeader.AddCell(TextLineTop07, New System.Drawing.Point(7, 1))

            Dim TextLineTop08 As New Cell(New Phrase("", m_Css.tTen))
            TextLineTop08.Border = Rectangle.TOP_BORDER
            TextLineTop08.HorizontalAlignment = 0
            tableHeader.AddCell(TextLineTop08, New System.Drawing.Point(8, 1))


            ' The translated credit-note title, upper-cased, sits in row 0 above the customer box.
            Dim TextInvoice As New Cell(New Phrase(mMessages.translateEntry("<Creditnote>").ToUpper, m_Css.tSixteenBold))
            TextInvoice.Border = 0
            TextInvoice.HorizontalAlignment = 2
            tableHeader.AddCell(TextInvoice, New System.Drawing.Point(0, 2))


            ' The "-" in the tiny font gives this cell height so its bottom border draws the top
            ' edge of the box over column 2.
            Dim TextLineBottom01 As New Cell(New Phrase("-", m_Css.tTiny))
            TextLineBottom01.Border = Rectangle.BOTTOM_BORDER
            TextLineBottom01.HorizontalAlignment = 2
            tableHeader.AddCell(TextLineBottom01, New System.Drawing.Point(1, 2))

            Dim TextLineBottom02 As New Cell(New Phrase(" ", m_Css.tTiny))
            TextLineBottom02.Border = Rectangle.RIGHT_BORDER
            TextLineBottom02.HorizontalAlignment = 0
            TextLineBottom02.VerticalAlignment = 5
            tableHeader.AddCell(TextLineBottom02, New System.Drawing.Point(2, 2))

            ' Rows 3, 4 and 6 of column 2 carry the customer's name, street, and zip with city;
            ' rows 2, 5 and 7 stay blank to space the address inside the box.
            Dim TextLineBottom03 As New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.name, m_Css.tTwelve))
            TextLineBottom03.Border = Rectangle.RIGHT_BORDER
            TextLineBottom03.HorizontalAlignment = 0
            TextLineBottom03.VerticalAlignment = 5
            tableHeader.AddCell(TextLineBottom03, New System.Drawing.Point(3, 2))

            Dim TextLineBottom04 As New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.adressStreet, m_Css.tTwelve))
            TextLineBottom04.Border = Rectangle.RIGHT_BORDER
            TextLineBottom04.HorizontalAlignment = 0
            TextLineBottom04.VerticalAlignment = 5
            tableHeader.AddCell(TextLineBottom04, New System.Drawing.Point(4, 2))

            Dim TextLineBottom05 As New Cell(New Phrase("", m_Css.tTen))
            TextLineBottom05.Border = Rectangle.RIGHT_BORDER
            TextLineBottom05.HorizontalAlignment = 0

            tableHeader.AddCell(TextLineBottom05, New System.Drawing.Point(5, 2))

            Dim TextLineBottom06 As New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.adressZip & " " & m_myFactObject.creditnote.completeCustomer.adressCity, m_Css.tTwelve))
            TextLineBottom06.Border = Rectangle.RIGHT_BORDER
            TextLineBottom06.HorizontalAlignment = 0

            tableHeader.AddCell(TextLineBottom06, New System.Drawing.Point(6, 2))

            Dim TextLineBottom07 As New Cell(New Phrase("", m_Css.tTen))
            TextLineBottom07.Border = Rectangle.RIGHT_BORDER
            TextLineBottom07.HorizontalAlignment = 0
            tableHeader.AddCell(TextLineBottom07, New System.Drawing.Point(7, 2))

            Dim TextLineBottom08 As New Cell(New Phrase("", m_Css.tTen))
            TextLineBottom08.Border = Rectangle.TOP_BORDER
            TextLineBottom08.HorizontalAlignment = 0
            tableHeader.AddCell(TextLineBottom08, New System.Drawing.Point(8, 2))


            ' The header table is followed by two copies of the thin blank paragraph before the
            ' details table.
            whichDoc.Add(tableHeader)
            whichDoc.Add(BlankParagraph)
            whichDoc.Add(BlankParagraph)

            '' Invoice and customer info and recapitulative table.
            Dim _widthsInvTable() As Single = New Single() {16, 16, 50, 18}
            ' Cells go only into columns 0 and 1; AutoFillEmptyCells on fills the rest of each row
            ' with empty cells so the grid stays complete.
            Dim tableInvDetails As New iTextSharp.text.Table(4, 2)
            tableInvDetails.AutoFillEmptyCells = True
            tableInvDetails.BorderColor = iTextSharp.text.BaseColor.BLACK
            ' A black half-point border around the details table, unlike the borderless header
            ' table.
            tableInvDetails.BorderWidth = 0.5
            tableInvDetails.Cellpadding = 1.5
            tableInvDetails.Spacing = 0
            tableInvDetails.DefaultVerticalAlignment = 5
            tableInvDetails.Widths = _widthsInvTable


            ' Rows are filled from the bottom up but each cell is placed by its Point, so the
            ' printed order is number, date, customer, VAT from top to bottom; this row shows the
            ' customer's VAT number next to its grey label.
            Dim created As New Cell(New Phrase(mMessages.translateEntry("<Vat>"), m_Css.tTenBold))
            created.Leading = 8
            created.HorizontalAlignment = Element.ALIGN_CENTER
            created.VerticalAlignment = 5
            created.BackgroundColor = BaseColor.LightGray
            tableInvDetails.AddCell(created, New System.Drawing.Point(0, 3))

            Dim creadate As New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.vat, m_Css.tTenBold))
            creadate.Leading = 8
            creadate.HorizontalAlignment = Element.ALIGN_CENTER
            creadate.VerticalAlignment = 5
            tableInvDetails.AddCell(creadate, New System.Drawing.Point(1, 3))

            Dim imageText5 As New Cell(New Phrase(mMessages.translateEntry("<Customer>"), m_Css.tTenBold))
            imageText5.Leading = 8
            imageText5.HorizontalAlignment = Element.ALIGN_CENTER
            imageText5.VerticalAlignment = 5
            imageText5.BackgroundColor = BaseColor.LightGray
            tableInvDetails.AddCell(imageText5, New System.Drawing.Point(0, 2))

            Dim customerName As New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.name, m_Css.tTenBold))
            customerName.Leading = 8
            customerName.HorizontalAlignment = Element.ALIGN_CENTER
            customerName.VerticalAlignment = 5
            tableInvDetails.AddCell(customerName, New System.Drawing.Point(1, 2))


            Dim text3 As New Cell(New Phrase(mMessages.translateEntry("<Date>"), m_Css.tTenBold))
            text3.Leading = 8
            text3.HorizontalAlignment = Element.ALIGN_CENTER
            text3.VerticalAlignment = Element.ALIGN_MIDDLE
            text3.BackgroundColor = BaseColor.LightGray
            tableInvDetails.AddCell(text3, New System.Drawing.Point(0, 1))

            ' The credit-note date is turned into text with CStr, so its format comes from that
            ' conversion rather than from a pattern set here.
            Dim imageText6 As New Cell(New Phrase(CStr(m_myFactObject.creditnote.creditnote_date), m_Css.tTenBold))
            imageText6.Leading = 8
            imageText6.HorizontalAlignment = Element.ALIGN_CENTER
            imageText6.VerticalAlignment = Element.ALIGN_MIDDLE
            tableInvDetails.AddCell(imageText6, New System.Drawing.Point(1, 1))

            Dim text4 As New Cell(New Phrase(mMessages.translateEntry("<Nr>"), m_Css.tTenBold))
            text4.Leading = 8
            text4.HorizontalAlignment = Element.ALIGN_CENTER
            text4.VerticalAlignment = Element.ALIGN_MIDDLE
            text4.BackgroundColor = BaseColor.LightGray
            tableInvDetails.AddCell(text4, New System.Drawing.Point(0, 0))

            ' The number is left-padded with zeros when the fixed-count setting is on, e.g. number
            ' 42 with a count of 5 prints as "00042".
            Dim creditnoteNr As String = m_myFactObject.creditnote.creditnote_nr.ToString
            Dim useFixCount As Boolean = My.Settings.myNumUseFixCount
            If useFixCount Then
                ' The length check guards the loop: a number already as long as the count or
                ' longer, such as 123456 with a count of 5, is printed unchanged and the Do Until
                ' never runs.
                If creditnoteNr.Length < My.Settings.myNumFixCount Then
                    Do Until creditnoteNr.Length = My.Settings.myNumFixCount
                        creditnoteNr = "0" & creditnoteNr
                    Loop
                End If
            Else
            End If

            Dim imageText7 As New Cell(New Phrase(creditnoteNr, m_Css.tTenBold))
            imageText7.Leading = 8
            imageText7.HorizontalAlignment = Element.ALIGN_CENTER
            imageText7.VerticalAlignment = Element.ALIGN_MIDDLE
            tableInvDetails.AddCell(imageText7, New System.Drawing.Point(1, 0))

            whichDoc.Add(tableInvDetails)
            whichDoc.Add(BlankParagraph)

            ' pSpacer is a centred underline used only to frame the remark further down.
            Dim pSpacer As New Paragraph
            Dim sp As New Chunk("_____________________________________", m_Css.tLineFix)
            pSpacer.Add(sp)
            pSpacer.Alignment = Element.ALIGN_CENTER

            Dim _widths() As Single = New Single() {5, 55, 10, 20, 10}
            ' Six columns: a narrow indent, the description, quantity, unit price, VAT rate and
            ' line amount; the header's description cell spans the first two.
            Dim _widthsSC() As Single = New Single() {5, 55, 10, 10, 8, 12}

            Dim count As Integer = 0
            count = m_myFactObject.creditnote.listOfCreditNotesProducts.Count

            ' The table is sized from the number of credit-note lines; its rows are filled by
            ' rowCounter in the loops below.
            Dim tableProducts As New iTextSharp.text.Table(6, count + 3)
            tableProducts.AutoFillEmptyCells = False
            tableProducts.DefaultVerticalAlignment = 5
            ' These defaults apply to cells that do not set their own alignment, such as the
            ' column headers.
            tableProducts.DefaultHorizontalAlignment = 1
            tableProducts.Cellpadding = 1.5
            tableProducts.Widths = _widthsSC

            Dim textDescription As New Cell(New Phrase(mMessages.translateEntry("<Description>").ToUpper, m_Css.tTenBold))
            textDescription.Colspan = 2
            textDescription.Leading = 8
            textDescription.VerticalAlignment = 5
            textDescription.BackgroundColor = BaseColor.LightGray
            ' Row 0 holds the grey, upper-cased column headers.
            tableProducts.AddCell(textDescription, New System.Drawing.Point(0, 0))

            Dim textQuantity As New Cell(New Phrase(mMessages.translateEntry("<Quantity>").ToUpper, m_Css.tTenBold))
            textQuantity.Leading = 8
            textQuantity.VerticalAlignment = 5
            textQuantity.BackgroundColor = BaseColor.LightGray
            tableProducts.AddCell(textQuantity, New System.Drawing.Point(0, 2))

            Dim textTotalNet As New Cell(New Phrase(mMessages.translateEntry("<Tarif/Price>").ToUpper, m_Css.tTenBold))
            textTotalNet.Leading = 8
            textTotalNet.VerticalAlignment = 5
            textTotalNet.BackgroundColor = BaseColor.LightGray
            tableProducts.AddCell(textTotalNet, New System.Drawing.Point(0, 3))


            Dim textVATt As New Cell(New Phrase(mMessages.translateEntry("<VAT>").ToUpper, m_Css.tTenBold))
            textVATt.Leading = 8
            textVATt.VerticalAlignment = 5
            textVATt.BackgroundColor = BaseColor.LightGray
            tableProducts.AddCell(textVATt, New System.Drawing.Point(0, 4))


            Dim textTotal As New Cell(New Phrase(mMessages.translateEntry("<Amount>").ToUpper, m_Css.tTenBold))
            textTotal.Leading = 8
            textTotal.VerticalAlignment = 5
            textTotal.BackgroundColor = BaseColor.LightGray
            tableProducts.AddCell(textTotal, New System.Drawing.Point(0, 5))

            ' Product rows start at row 1, just below the headers, and rowCounter always points at
            ' the next free row.
            Dim rowCounter As Integer = 1

            ' productAddedList holds the product ids already given a name row under the current
            ' invoice and is reset for each new invoice; invoiceNrList holds the invoice ids
            ' already given a group.
            Dim productAddedList As New List(Of Long)
            Dim invoiceNrList As New List(Of Long)
            Dim originalInvoiceNr As cOut_Invoice
            ' Lines are grouped by the invoice they came from and then by product, each group in
            ' order of first appearance. For example, lines A (invoice 1, product 1), B (invoice
            ' 2, product 5), C (invoice 1, product 1) and D (invoice 1, product 2) print as:
            ' invoice 1 header, product 1 name, A, C, product 2 name, D, then invoice 2 header,
            ' product 5 name, B.
            For Each product As cProduct_Creditnote In m_myFactObject.creditnote.listOfCreditNotesProducts
                If Not invoiceNrList.Contains(product.prodOutDetails.invId) Then
                    productAddedList = New List(Of Long)
                    invoiceNrList.Add(product.prodOutDetails.invId)

                    ' The original invoice is loaded once per distinct invoice id so that its
                    ' invoice number, not its internal id, appears in the group header.
                    originalInvoiceNr = New cOut_Invoice(product.prodOutDetails.invId)
                    originalInvoiceNr.loadPropertiesById()

                    Dim originalInvoicePhrase As New Phrase(mMessages.translateEntry("<Original invoice>") & ": " & originalInvoiceNr.invoice_nr.ToString, m_Css.tTenBold)
                    Dim productCell As New Cell(originalInvoicePhrase)
                    productCell.Colspan = 2
                    productCell.HorizontalAlignment = 0
                    ' Border flags are added together to combine sides; giving each cell only its
                    ' left and right borders draws column lines without horizontal rules between
                    ' rows.
                    productCell.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER
                    tableProducts.AddCell(productCell, New System.Drawing.Point(rowCounter, 0))

                    ' The other columns of the group header row get blank cells so the vertical
                    ' lines run through this row.
                    productCell = New Cell(New Phrase(" ", m_Css.tTen))
                    productCell.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER
                    tableProducts.AddCell(productCell, New System.Drawing.Point(rowCounter, 2))
                    productCell = New Cell(New Phrase(" ", m_Css.tTen))
                    productCell.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER
                    tableProducts.AddCell(productCell, New System.Drawing.Point(rowCounter, 3))
                    productCell = New Cell(New Phrase(" ", m_Css.tTen))
                    productCell.HorizontalAlignment = Element.ALIGN_RIGHT
                    productCell.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER
                    tableProducts.AddCell(productCell, New System.Drawing.Point(rowCounter, 4))
                    productCell = New Cell(New Phrase(" ", m_Css.tTen))
                    productCell.HorizontalAlignment = Element.ALIGN_RIGHT
                    productCell.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER
                    tableProducts.AddCell(productCell, New System.Drawing.Point(rowCounter, 5))

                    rowCounter += 1

                    For Each product2 As cProduct_Creditnote In m_myFactObject.creditnote.listOfCreditNotesProducts
                        ' The first line met for a given product under this invoice triggers its
                        ' name row; later lines of the same product are skipped here because their
                        ' id is already in productAddedList.
                        If Not productAddedList.Contains(product2.prodOutDetails.prodDetails.id) AndAlso product2.prodOutDetails.invId = product.prodOutDetails.invId Then
                            Dim lineTotal As Double = product2.quantity * product2.netprice
                            Dim lineTotalStr As String = returnToCurrencyDbl(lineTotal, 2)

                            ' The product id is recorded before its detail rows are written, which
                            ' keeps the name row from repeating for the product's remaining lines.
                            productAddedList.Add(product2.prodOutDetails.prodDetails.id)

                            ' The leading space indents the product name slightly from the invoice
                            ' header above it.
                            Dim currentText As New Phrase(" " & product2.prodOutDetails.prodDetails.name, m_Css.tTen)

                            Dim productNameCell As New Cell(currentText)
                            productNameCell.Colspan = 2
                            productNameCell.HorizontalAlignment = 0
                            productNameCell.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER
                            tableProducts.AddCell(productNameCell, New System.Drawing.Point(rowCounter, 0))

                            productNameCell = New Cell(New Phrase(" ", m_Css.tTen))
                            productNameCell.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER
                            tableProducts.AddCell(productNameCell, New System.Drawing.Point(rowCounter, 2))
                            productNameCell = New Cell(New Phrase(" ", m_Css.tTen))
                            productNameCell.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER
                            tableProducts.AddCell(productNameCell, New System.Drawing.Point(rowCounter, 3))
                            productNameCell = New Cell(New Phrase(" ", m_Css.tTen))
                            productNameCell.HorizontalAlignment = Element.ALIGN_RIGHT
                            productNameCell.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER
                            tableProducts.AddCell(productNameCell, New System.Drawing.Point(rowCounter, 4))
                            productNameCell = New Cell(New Phrase(" ", m_Css.tTen))
                            productNameCell.HorizontalAlignment = Element.ALIGN_RIGHT
                            productNameCell.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER
                            tableProducts.AddCell(productNameCell, New System.Drawing.Point(rowCounter, 5))

                            rowCounter += 1

                            ' A third pass over the whole list writes one detail row for every
                            ' line with this product and this invoice, so each line of the group
                            ' appears once beneath its name row.
                            For Each product3 As cProduct_Creditnote In m_myFactObject.creditnote.listOfCreditNotesProducts
                                If product3.prodOutDetails.prodDetails.id = product2.prodOutDetails.prodDetails.id AndAlso product3.prodOutDetails.invId = product2.prodOutDetails.invId Then
                                    Dim serialNrCellText As Phrase

                                    Dim lineTotal3 As Double = product3.quantity * product3.netprice
                                    Dim lineTotalStr3 As String = returnToCurrencyDbl(lineTotal3, 2)

                                    ' A serial number, when present, adds an indented "S/N = "
                                    ' line under the description within the same cell; if serial
                                    ' were Nothing, reading its Length would raise the
                                    ' NullReferenceException caught at the end.
                                    If product3.prodOutDetails.prodInDetails.serial.Length > 0 Then
                                        serialNrCellText = New Phrase(product3.prodOutDetails.prodDetails.description & vbNewLine & "     " & "S/N = " & product3.prodOutDetails.prodInDetails.serial, m_Css.tSmall)
                                    Else
                                        serialNrCellText = New Phrase(product3.prodOutDetails.prodDetails.description, m_Css.tSmall)
                                    End If

                                    Dim serialNrCellText2 As New Phrase(serialNrCellText)
                                    ' A leading of 8 keeps the description and serial lines close
                                    ' together in the small font.
                                    serialNrCellText2.Leading = 8

                                    Dim productDescription As New Cell(New Phrase(" ", m_Css.tTen))
                                    productDescription.Leading = 8
                                    productDescription.HorizontalAlignment = 0
                                    productDescription.Border = Rectangle.LEFT_BORDER
                                    ' Column 0 carries only a left border and column 1 only a
                                    ' right border, so the two together read as one bordered
                                    ' column under the two-column description header.
                                    tableProducts.AddCell(productDescription, New System.Drawing.Point(rowCounter, 0))

                                    productDescription = New Cell(serialNrCellText2)
                                    productDescription.Leading = 8
                                    productDescription.HorizontalAlignment = 0
                                    productDescription.Border = Rectangle.RIGHT_BORDER
                                    tableProducts.AddCell(productDescription, New System.Drawing.Point(rowCounter, 1))

                                    productDescription = New Cell(New Phrase(CStr(product3.quantity), m_Css.tTen))
                                    productDescription.Leading = 8
                                    productDescription.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER
                                    tableProducts.AddCell(productDescription, New System.Drawing.Point(rowCounter, 2))
                                    productDescription = New Cell(New Phrase(returnToCurrencyDbl(product3.netprice, 2), m_Css.tTen))
                                    productDescription.Leading = 8
                                    productDescription.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER
                                    tableProducts.AddCell(productDescription, New System.Drawing.Point(rowCounter, 3))
                                    ' The tax rate goes through the same helper as the amounts but
                                    ' with 0 instead of 2 as the second argument, and is followed
                                    ' by " % ".
                                    productDescription = New Cell(New Phrase(returnToCurrencyDbl(product3.tax, 0) & " % ", m_Css.tTen))
                                    productDescription.Leading = 8
                                    productDescription.HorizontalAlignment = 2
                                    productDescription.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER
                                    tableProducts.AddCell(productDescription, New System.Drawing.Point(rowCounter, 4))
                                    ' The line amount is quantity times net price, e.g. 3 at 12.50
                                    ' gives 37.50, passed through the helper with 2.
                                    productDescription = New Cell(New Phrase(lineTotalStr3 & " ", m_Css.tTen))
                                    productDescription.Leading = 8
                                    productDescription.HorizontalAlignment = 2
                                    productDescription.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER
                                    tableProducts.AddCell(productDescription, New System.Drawing.Point(rowCounter, 5))

                                    rowCounter += 1
                                End If
                            Next
                        End If
                    Next
                End If
            Next

            Dim textSubtotal As New Cell(New Phrase("  ", m_Css.tTen))
            textSubtotal.Colspan = 2
            textSubtotal.VerticalAlignment = 5
            textSubtotal.HorizontalAlignment = 0
            textSubtotal.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER
            Dim textSubtotal2 As New Cell(New Phrase("  ", m_Css.tTen))
            textSubtotal2.VerticalAlignment = 5
            textSubtotal2.HorizontalAlignment = 0
            textSubtotal2.Border = Rectangle.RIGHT_BORDER + Rectangle.LEFT_BORDER


            ' Blank bordered rows go at rowCounter + 1 and rowCounter + 3, while rows rowCounter
            ' and rowCounter + 2 get no cells; e.g. if the last detail row was 5, rowCounter is 6
            ' and the blanks land in rows 7 and 9.
            tableProducts.AddCell(textSubtotal, New System.Drawing.Point((rowCounter + 1), 0))
            tableProducts.AddCell(textSubtotal2, New System.Drawing.Point((rowCounter + 1), 2))
            tableProducts.AddCell(textSubtotal2, New System.Drawing.Point((rowCounter + 1), 3))
            tableProducts.AddCell(textSubtotal2, New System.Drawing.Point((rowCounter + 1), 4))
            tableProducts.AddCell(textSubtotal2, New System.Drawing.Point((rowCounter + 1), 5))
            tableProducts.AddCell(textSubtotal, New System.Drawing.Point((rowCounter + 3), 0))
            tableProducts.AddCell(textSubtotal2, New System.Drawing.Point((rowCounter + 3), 2))
            tableProducts.AddCell(textSubtotal2, New System.Drawing.Point((rowCounter + 3), 3))
            tableProducts.AddCell(textSubtotal2, New System.Drawing.Point((rowCounter + 3), 4))
            tableProducts.AddCell(textSubtotal2, New System.Drawing.Point((rowCounter + 3), 5))

            whichDoc.Add(tableProducts)
            '###################################################
            '### General bottom info of the credit note
            '###################################################
            Dim tableTotals As New iTextSharp.text.Table(4, 7)
            tableTotals.AutoFillEmptyCells = False
            tableTotals.DefaultVerticalAlignment = 5
            tableTotals.DefaultHorizontalAlignment = 1
            tableTotals.Cellpadding = 1.5
            tableTotals.Border = 0
            tableTotals.Offset = 5

            ' Relative widths 50, 15, 20 and 15 push labels and amounts to the right half of the
            ' page.
            Dim _bottomWidth() As Single = New Single() {50, 15, 20, 15}

            tableTotals.Widths = _bottomWidth


            ' This single blank cell fills the unused positions of the totals table.
            Dim emptyCell As New Cell(New Phrase(" ", m_Css.tTenBold))
            emptyCell.Leading = 8
            emptyCell.VerticalAlignment = 5
            emptyCell.Border = 0
            tableTotals.AddCell(emptyCell, New System.Drawing.Point(0, 0))
            tableTotals.AddCell(emptyCell, New System.Drawing.Point(0, 1))


            ' Row 0 is always the subtotal: the translated label followed by the currency symbol
            ' and TotalNet.
            Dim textTotalNet2 As New Cell(New Phrase(mMessages.translateEntry("<Subtotal>").ToUpper & " ", m_Css.tTen))
            textTotalNet2.Leading = 8
            textTotalNet2.HorizontalAlignment = 2
            textTotalNet2.Border = 0
            textTotalNet2.UseVariableBorders = True
            tableTotals.AddCell(textTotalNet2, New System.Drawing.Point(0, 2))

            textTotalNet2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.creditnote.TotalNet, 2), m_Css.tTen))
            textTotalNet2.Leading = 8
            textTotalNet2.HorizontalAlignment = 2
            textTotalNet2.UseVariableBorders = True
            tableTotals.AddCell(textTotalNet2, New System.Drawing.Point(0, 3))

            ' counter is the next free row after the subtotal; each optional row below uses it and
            ' moves it on by one.
            Dim counter As Integer = 1

            ' A fixed discount amount above zero adds a row showing that amount.
            If m_myFactObject.creditnote.amount_discount > 0 Then
                tableTotals.AddCell(emptyCell, New System.Drawing.Point(1, 0))
                tableTotals.AddCell(emptyCell, New System.Drawing.Point(1, 1))

                textTotalNet2 = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " ", m_Css.tTen))
                textTotalNet2.Leading = 8
                textTotalNet2.HorizontalAlignment = 2
                textTotalNet2.Border = 0
                textTotalNet2.UseVariableBorders = True
                tableTotals.AddCell(textTotalNet2, New System.Drawing.Point(1, 2))

                textTotalNet2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.creditnote.amount_discount, 2), m_Css.tTen))
                textTotalNet2.Leading = 8
                textTotalNet2.HorizontalAlignment = 2
                textTotalNet2.UseVariableBorders = True
                tableTotals.AddCell(textTotalNet2, New System.Drawing.Point(1, 3))

                counter += 1
            Else
            End If

            ' A percentage discount above zero adds a row whose label carries the percentage, e.g.
            ' 10 prints as "DISCOUNT (10%) ", and whose amount comes from DiscountAmount.
            If m_myFactObject.creditnote.percent_discount > 0 Then
                tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter, 0))
                tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter, 1))

                textTotalNet2 = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " (" & CDbl(m_myFactObject.creditnote.percent_discount) & "%) ", m_Css.tTen))
                textTotalNet2.Leading = 8
                textTotalNet2.HorizontalAlignment = 2
                textTotalNet2.Border = 0
                textTotalNet2.UseVariableBorders = True
                tableTotals.AddCell(textTotalNet2, New System.Drawing.Point(counter, 2))

                textTotalNet2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.creditnote.DiscountAmount, 2), m_Css.tTen))
                textTotalNet2.Leading = 8
                textTotalNet2.HorizontalAlignment = 2
                textTotalNet2.UseVariableBorders = True
                tableTotals.AddCell(textTotalNet2, New System.Drawing.Point(counter, 3))

                counter += 1
            Else
            End If

            ' A total after discount appears only when at least one discount row was written, so a
            ' credit note without discount goes straight from subtotal to tax.
            If m_myFactObject.creditnote.amount_discount > 0 OrElse m_myFactObject.creditnote.percent_discount > 0 Then
                tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter, 0))
                tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter, 1))

                textTotalNet2 = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tTen))
                textTotalNet2.Leading = 8
                textTotalNet2.HorizontalAlignment = 2
                textTotalNet2.Border = 0
                textTotalNet2.UseVariableBorders = True
                tableTotals.AddCell(textTotalNet2, New System.Drawing.Point(counter, 2))

                textTotalNet2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.creditnote.TotalNetWithDiscount, 2), m_Css.tTen))
                textTotalNet2.Leading = 8
                textTotalNet2.HorizontalAlignment = 2
                textTotalNet2.UseVariableBorders = True
                tableTotals.AddCell(textTotalNet2, New System.Drawing.Point(counter, 3))

                counter += 1
            Else
            End If

            ' For a tax-free credit note, the configured tax-free text goes into column 0 of the
            ' tax row; otherwise that position gets no cell.
            If m_myFactObject.creditnote.taxFree = True Then
                textTotalNet2 = New Cell(New Phrase(My.Settings.taxFreeText, m_Css.tSmall))
                textTotalNet2.Leading = 8
                textTotalNet2.HorizontalAlignment = 0
                textTotalNet2.Border = 0
                textTotalNet2.UseVariableBorders = True
                tableTotals.AddCell(textTotalNet2, New System.Drawing.Point(counter, 0))
            End If

            tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter, 1))

            ' The tax row sits at counter, e.g. row 1 with no discounts, row 3 with only a fixed
            ' discount and row 4 with both kinds.
            textTotalNet2 = New Cell(New Phrase(mMessages.translateEntry("<Tax>").ToUpper & " ", m_Css.tTen))
            textTotalNet2.Leading = 8
            textTotalNet2.HorizontalAlignment = 2
            textTotalNet2.Border = 0
            textTotalNet2.UseVariableBorders = True
            tableTotals.AddCell(textTotalNet2, New System.Drawing.Point(counter, 2))

            textTotalNet2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.creditnote.TotalVat, 2), m_Css.tTen))
            textTotalNet2.Leading = 8
            textTotalNet2.HorizontalAlignment = 2
            textTotalNet2.UseVariableBorders = True
            tableTotals.AddCell(textTotalNet2, New System.Drawing.Point(counter, 3))

            ' A fully blank row separates the tax from the grand total.
            tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter + 1, 0))
            tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter + 1, 1))
            tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter + 1, 2))
            tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter + 1, 3))

            ' In duplex mode, a note about general conditions goes into column 0 of the
            ' grand-total row.
            If m_myFactObject.printDuplex = True Then
                textTotalNet2 = New Cell(New Phrase(mMessages.translateEntry("<General conditions printed on backside>"), m_Css.tSmall))
                textTotalNet2.Leading = 8
                textTotalNet2.HorizontalAlignment = 0
                textTotalNet2.Border = 0
                textTotalNet2.UseVariableBorders = True
                tableTotals.AddCell(textTotalNet2, New System.Drawing.Point(counter + 2, 0))
            End If

            tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter + 2, 1))

            ' The grand total uses the larger bold font and a leading of 12, two rows below the
            ' tax row.
            textTotalNet2 = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tElevenBold))
            textTotalNet2.Leading = 12
            textTotalNet2.HorizontalAlignment = 2
            textTotalNet2.Border = 0
            textTotalNet2.UseVariableBorders = True
            tableTotals.AddCell(textTotalNet2, New System.Drawing.Point(counter + 2, 2))

            ' Unlike the other amount cells, this one has a border width of 2, which frames the
            ' grand total.
            textTotalNet2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.creditnote.TotalAll, 2), m_Css.tElevenBold))
            textTotalNet2.Leading = 12
            textTotalNet2.UseBorderPadding = True
            textTotalNet2.HorizontalAlignment = 2
            textTotalNet2.BorderWidth = 2
            textTotalNet2.UseVariableBorders = True
            tableTotals.AddCell(textTotalNet2, New System.Drawing.Point(counter + 2, 3))


            ' After another blank row, the configured legal notice takes column 0 of the last row,
            ' e.g. row 5 when there is no discount and row 8 with both discounts.
            tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter + 3, 0))
            tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter + 3, 1))
            tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter + 3, 2))
            tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter + 3, 3))

            textTotalNet2 = New Cell(New Phrase(My.Settings.myCreditnote_Legalnotice, m_Css.tSmall))
            textTotalNet2.Leading = 8
            textTotalNet2.HorizontalAlignment = 0
            textTotalNet2.Border = 0
            textTotalNet2.UseVariableBorders = True
            tableTotals.AddCell(textTotalNet2, New System.Drawing.Point(counter + 4, 0))
            tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter + 4, 1))
            tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter + 4, 2))
            tableTotals.AddCell(emptyCell, New System.Drawing.Point(counter + 4, 3))

            whichDoc.Add(tableTotals)

            ' The thin blank paragraph separates the totals from the remark or free text.
            whichDoc.Add(BlankParagraph)

            ' The remark, with its translated title above it, is printed only when useRemark is
            ' set, framed above and below by the underline spacer.
            If m_myFactObject.creditnote.useRemark = True Then
                Dim paraFreeRemark As New Paragraph
                paraFreeRemark.Alignment = 1

                Dim chnkFreeRemark As New Chunk(" ", m_Css.tSmall)
                paraFreeRemark.Add(chnkFreeRemark)


                Dim paraFreeRemarktitle As New Paragraph
                paraFreeRemarktitle.Alignment = 1

                Dim chnkFreeRemarkTitle As New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                paraFreeRemarktitle.Add(chnkFreeRemarkTitle)

                Dim paraFreeRemark2 As New Paragraph
                paraFreeRemark2.Alignment = 1

                Dim chnkFreeRemark2 As New Chunk(m_myFactObject.creditnote.remark, m_Css.tMedium)
                paraFreeRemark2.Add(chnkFreeRemark2)

                whichDoc.Add(pSpacer)
                whichDoc.Add(paraFreeRemarktitle)
                whichDoc.Add(paraFreeRemark2)
                whichDoc.Add(pSpacer)
            End If

            ' The configured free text is always printed last, centred, whether or not a remark
            ' was shown.
            Dim paraFree As New Paragraph
            paraFree.Alignment = 1

            Dim chnk As New Chunk(My.Settings.myFreeText, m_Css.tTenBold)
            paraFree.Add(chnk)

            whichDoc.Add(paraFree)

        Catch de As DocumentException
            ' Each handled exception is logged through the main form's error object with a
            ' translated context and shown in a message box; the layout stops at the failing step,
            ' and execution continues after the Try to close the document.
            My.Forms.Main.err.appendError(de, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(de.Message)
        Catch ioe As IOException
            My.Forms.Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        Catch nre As NullReferenceException
            My.Forms.Main.err.appendError(nre, mMessages.translateEntry("<Template null reference exception>"))
            MessageBox.Show(nre.Message)
        End Try

        ' In duplex mode a new page is requested before closing the document.
        If m_myFactObject.printDuplex = True Then
            whichDoc.NewPage()
        End If
        ' Close is reached after normal completion or after any of the three handled exceptions;
        ' any other exception leaves the method before this line and the document stays open.
        whichDoc.Close()


        ' The returned object is the same document passed in, now closed.
        Return whichDoc
    End Function

End Class
