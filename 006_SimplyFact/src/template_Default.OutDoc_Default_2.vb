' Lays out one invoice as a PDF with the iTextSharp library, as one method of the partial
' template_Default class. It reads the invoice, sender and customer data from m_myFactObject,
' translated labels from mMessages.translateEntry, fonts from m_Css, number formatting from
' returnToCurrencyDbl and layout choices from My.Settings. The document is sized by margins, then
' opened and filled top to bottom: logo, sender and customer address table, detail header table,
' optional remark block, product table, totals table and a centered footer. The method then closes
' the document it was given. Three exception types are logged and shown to the user inside the
' method, and the document is still closed afterwards.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop

Partial Public Class template_Default

    ''' <summary>
    ''' Returns the same Document instance it received, already closed, so the caller can add
    ''' nothing more to it. useEuroForm decides only the bottom margin. When useEuroForm is False,
    ''' the printDuplex flag decides both the margin and whether a page break is requested before
    ''' closing.
    ''' </summary>
    Private Function generateOutDoc_Default_2(ByVal whichDoc As Document, ByVal useEuroForm As Boolean) As Document

        Try
            ' The logo is read from the program's folder, whatever the current directory. If this
            ' call fails, it fails before the document is opened, and no further layout runs.
            Dim logo As Image = Image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))
            ' ScaleToFit keeps the image's aspect ratio and shrinks it to fit inside 400 by 75
            ' points. For example, an 800 by 100 image becomes 400 by 50, because the width limit
            ' is reached first.
            logo.ScaleToFit(400.0F, 75.0F)
            ' The chunk offsets move the logo 60 points to the right and 40 points down from the
            ' baseline of the line it sits on.
            Dim logoChunk As New Chunk(logo, 60, -40)
            ' A single space in a 5-point font. The paragraph p1 built from it serves as a thin
            ' vertical spacer, and that same instance is added several times below.
            Dim emptyChunk As New Chunk(" ", FontFactory.GetFont(FontFactory.HELVETICA_BOLD, 5))
            Dim p0 As New Paragraph
            Dim p1 As New Paragraph
            p0.Add(logoChunk)
            p1.Add(emptyChunk)

            If useEuroForm Then
                ' SetMargins takes left, right, top and bottom in that order. The euro form keeps
                ' a 240-point bottom margin, which leaves the lower part of the page free of
                ' flowing content. The margins are set before Open so that they apply to the first
                ' page.
                whichDoc.SetMargins(0, 0, 40, 40 + 200)
            Else
                ' Without the euro form, duplex printing uses a 40-point bottom margin and
                ' single-sided printing uses a 120-point one.
                If m_myFactObject.printDuplex Then
                    whichDoc.SetMargins(0, 0, 40, 40)
                Else
                    whichDoc.SetMargins(0, 0, 40, 120)
                End If
            End If

            whichDoc.Open()

            whichDoc.Add(p0)
            whichDoc.Add(p1)

            'Invoice address
            Dim irsc0() As Single = {42.0F, 8.0F, 50.0F}

            ' The address table has 3 columns and 9 rows, with relative widths of 42, 8 and 50.
            ' AddCell(cell, row, column) places each cell at an explicit position, so the order of
            ' the calls does not decide the layout. With AutoFillEmptyCells off, a position that
            ' gets no cell, such as row 5 of column 0, stays empty.
            Dim tableTest As New Table(3, 9)
            tableTest.AutoFillEmptyCells = False
            tableTest.Border = 0
            tableTest.Widths = irsc0
            tableTest.Alignment = Element.ALIGN_CENTER
            ' cellTestA is only a scratch variable. Each New Cell is a separate object, so
            ' reassigning the variable does not change cells already added to the table.
            Dim cellTestA As Cell

            'Line 0
            cellTestA = New Cell(New Phrase(m_myFactObject.compName, m_Css.tElevenBold))
            cellTestA.Border = 0
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            cellTestA.VerticalAlignment = Element.ALIGN_BOTTOM
            ' Column 0 holds the sender block. Rows 0 to 4 carry the company name, then street,
            ' zip and city, then phone and then email. Row 5 is left out, and rows 6 to 8 carry
            ' the bank, the VAT number and the closing line.
            tableTest.AddCell(cellTestA, 0, 0)

            cellTestA = New Cell(New Phrase(" ", m_Css.tTiny))
            cellTestA.Border = 0
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            tableTest.AddCell(cellTestA, 1, 0)

            ' Builds the address as "street - zip city" on one line, for example "1 Main St - 1000
            ' City".
            cellTestA = New Cell(New Phrase(m_myFactObject.adressStreet & " - " & m_myFactObject.adressZip & " " & m_myFactObject.adressCity,
                                            m_Css.tTen))
            cellTestA.Border = 0
            cellTestA.VerticalAlignment = Element.ALIGN_MIDDLE
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            tableTest.AddCell(cellTestA, 2, 0)

            cellTestA = New Cell(New Phrase(mMessages.translateEntry("<Tel>") & ": " & m_myFactObject.telNr,
                                            m_Css.tSmallGrey))
            cellTestA.Border = 0
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            cellTestA.VerticalAlignment = Element.ALIGN_MIDDLE
            tableTest.AddCell(cellTestA, 3, 0)

            cellTestA = New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmallGrey))
            cellTestA.Border = 0
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            cellTestA.VerticalAlignment = Element.ALIGN_MIDDLE
            tableTest.AddCell(cellTestA, 4, 0)

            ' If bankBank is Nothing, reading its name throws a NullReferenceException. That
            ' exception is caught at the end of the method, so the rest of the layout is skipped.
            cellTestA = New Cell(New Phrase(m_myFactObject.bankBank.name & " " & m_myFactObject.bankAccount,
                                            m_Css.tMedium))
            cellTestA.Border = 0
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            cellTestA.VerticalAlignment = Element.ALIGN_BOTTOM
            tableTest.AddCell(cellTestA, 6, 0)

            cellTestA = New Cell(New Phrase(mMessages.translateEntry("<VAT>") & ": " & m_myFactObject.VatNr, m_Css.tMedium))
            cellTestA.Border = 0
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            tableTest.AddCell(cellTestA, 7, 0)

            ' The myInvoiceMentionRpr setting chooses what goes in row 8. When it is set, the cell
            ' shows the translated RPR label followed by the sender's city. Otherwise it shows a
            ' dotted placeholder line.
            If My.Settings.myInvoiceMentionRpr Then
                cellTestA = New Cell(New Phrase(mMessages.translateEntry("<RPR>") & ": " & m_myFactObject.adressCity, m_Css.tMedium))
                cellTestA.Border = 0
                cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
                tableTest.AddCell(cellTestA, 8, 0)
            Else
                cellTestA = New Cell(New Phrase("...................................", m_Css.tMedium))
                cellTestA.Border = 0
                cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
                tableTest.AddCell(cellTestA, 8, 0)
            End If

            'Row 0 text right
            cellTestA = New Cell(New Phrase(" ", m_Css.tTiny))
            ' Column 1 is a narrow spacer whose cells carry only borders and blank text. Row 1 has
            ' a bottom border, rows 2 to 7 have top borders, and row 8 has a full box.
            cellTestA.Border = Rectangle.BOTTOM_BORDER
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            tableTest.AddCell(cellTestA, 1, 1)

            'Row 1 text right
            cellTestA = New Cell(New Phrase(" ", m_Css.tTen))
            cellTestA.Border = Rectangle.TOP_BORDER
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            cellTestA.VerticalAlignment = Element.ALIGN_MIDDLE
            tableTest.AddCell(cellTestA, 2, 1)

            cellTestA = New Cell(New Phrase(" ", m_Css.tTen))
            cellTestA.Border = Rectangle.TOP_BORDER
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            cellTestA.VerticalAlignment = Element.ALIGN_MIDDLE
            tableTest.AddCell(cellTestA, 3, 1)

            cellTestA = New Cell(New Phrase(" ", m_Css.tTen))
            cellTestA.Border = Rectangle.TOP_BORDER
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            cellTestA.VerticalAlignment = Element.ALIGN_MIDDLE
            tableTest.AddCell(cellTestA, 4, 1)

            cellTestA = New Cell(New Phrase(" ", m_Css.tTen))
            cellTestA.Border = Rectangle.TOP_BORDER
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            tableTest.AddCell(cellTestA, 5, 1)

            cellTestA = New Cell(New Phrase(" ", m_Css.tTen))
            cellTestA.Border = Rectangle.TOP_BORDER
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            tableTest.AddCell(cellTestA, 6, 1)

            cellTestA = New Cell(New Phrase("", m_Css.tTen))
            cellTestA.Border = Rectangle.TOP_BORDER
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            tableTest.AddCell(cellTestA, 7, 1)

            cellTestA = New Cell(New Phrase("", m_Css.tTen))
            cellTestA.Border = Rectangle.BOX
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            tableTest.AddCell(cellTestA, 8, 1)

            'Second client info
            'Line 2

            cellTestA = New Cell(New Phrase(mMessages.translateEntry("<Invoice>").ToUpper, m_Css.tSixteenBold))
            ' Column 2 starts with the upper-cased translated invoice title, aligned right, in row
            ' 0.
            cellTestA.Border = 0
            cellTestA.HorizontalAlignment = Element.ALIGN_RIGHT
            tableTest.AddCell(cellTestA, 0, 2)

            ' Row 1 of column 2 holds a dash in the tiny font and carries a bottom border,
            ' matching row 1 of column 1.
            cellTestA = New Cell(New Phrase("-", m_Css.tTiny))
            cellTestA.Border = Rectangle.BOTTOM_BORDER
            cellTestA.HorizontalAlignment = Element.ALIGN_RIGHT
            tableTest.AddCell(cellTestA, 1, 2)

            cellTestA = New Cell(New Phrase(" ", m_Css.tTiny))
            ' Column 2 rows 2 to 7 carry only a right border, and row 8 a box, which frames the
            ' customer block. Inside it, the name is in row 3, the street in row 4, row 5 is blank
            ' and zip with city are in row 6.
            cellTestA.Border = Rectangle.RIGHT_BORDER
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            cellTestA.VerticalAlignment = Element.ALIGN_MIDDLE
            tableTest.AddCell(cellTestA, 2, 2)

            cellTestA = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTwelve))
            cellTestA.Border = Rectangle.RIGHT_BORDER
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            cellTestA.VerticalAlignment = Element.ALIGN_MIDDLE
            tableTest.AddCell(cellTestA, 3, 2)

            cellTestA = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressStreet, m_Css.tTwelve))
            cellTestA.Border = Rectangle.RIGHT_BORDER
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            cellTestA.VerticalAlignment = Element.ALIGN_MIDDLE
            tableTest.AddCell(cellTestA, 4, 2)

            cellTestA = New Cell(New Phrase(" ", m_Css.tTen))
            cellTestA.Border = Rectangle.RIGHT_BORDER
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            cellTestA.VerticalAlignment = Element.ALIGN_TOP
            tableTest.AddCell(cellTestA, 5, 2)

            cellTestA = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressZip & " " & m_myFactObject.out_Invoice.completeCustomer.adressCity, m_Css.tTwelve))
            cellTestA.Border = Rectangle.RIGHT_BORDER
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            cellTestA.VerticalAlignment = Element.ALIGN_MIDDLE
            tableTest.AddCell(cellTestA, 6, 2)

            cellTestA = New Cell(New Phrase("", m_Css.tTen))
            cellTestA.Border = Rectangle.RIGHT_BORDER
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            tableTest.AddCell(cellTestA, 7, 2)

            cellTestA = New Cell(New Phrase("", m_Css.tTen))
            cellTestA.Border = Rectangle.BOX
            cellTestA.HorizontalAlignment = Element.ALIGN_LEFT
            tableTest.AddCell(cellTestA, 8, 2)

            ' After the address table, p1 is added twice. The same paragraph instance added twice
            ' yields two thin spacer lines before the detail header.
            whichDoc.Add(tableTest)
            whichDoc.Add(p1)
            whichDoc.Add(p1)

            'NEW LAYOUT DETAILS INVOICE
            '==========================
            Dim irsc() As Single = {16.0F, 16.0F, 34.0F, 18.0F, 16.0F}
            ' The detail header is a 5 by 2 table with relative widths of 16, 16, 34, 18 and 16.
            ' Row 0 holds grey labels and row 1 holds the values. The columns are invoice number,
            ' date, customer, VAT and expiration date. The cells are added from right to left, but
            ' their explicit positions fix the order.
            Dim tabTestA As New Table(5, 2)
            tabTestA.AutoFillEmptyCells = True
            tabTestA.BorderColor = iTextSharp.text.BaseColor.BLACK
            tabTestA.BorderWidth = 0.5
            tabTestA.Cellpadding = 1.5
            tabTestA.Spacing = 0
            tabTestA.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            tabTestA.Widths = irsc

            'HEADER ROW
            Dim cellTestB As Cell

            cellTestB = New Cell(New Phrase(mMessages.translateEntry("<Expiration date>"), m_Css.tTenBold))
            cellTestB.Leading = 8
            cellTestB.HorizontalAlignment = Element.ALIGN_CENTER
            cellTestB.VerticalAlignment = Element.ALIGN_MIDDLE
            cellTestB.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tabTestA.AddCell(cellTestB, 0, 4)

            cellTestB = New Cell(New Phrase(m_myFactObject.out_Invoice.exp_date, m_Css.tTenBold))
            cellTestB.Leading = 8
            cellTestB.HorizontalAlignment = Element.ALIGN_CENTER
            cellTestB.VerticalAlignment = Element.ALIGN_MIDDLE
            tabTestA.AddCell(cellTestB, 1, 4)

            cellTestB = New Cell(New Phrase(mMessages.translateEntry("<Vat>"), m_Css.tTenBold))
            cellTestB.Leading = 8
            cellTestB.HorizontalAlignment = Element.ALIGN_CENTER
            cellTestB.VerticalAlignment = Element.ALIGN_MIDDLE
            cellTestB.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tabTestA.AddCell(cellTestB, 0, 3)

            ' This cell shows the customer's VAT number, whereas row 7 of the address table shows
            ' the sender's VatNr.
            cellTestB = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.vat, m_Css.tTenBold))
            cellTestB.Leading = 8
            cellTestB.HorizontalAlignment = Element.ALIGN_CENTER
            cellTestB.VerticalAlignment = Element.ALIGN_MIDDLE
            tabTestA.AddCell(cellTestB, 1, 3)

            cellTestB = New Cell(New Phrase(mMessages.translateEntry("<Customer>"), m_Css.tTenBold))
            cellTestB.Leading = 8
            cellTestB.HorizontalAlignment = Element.ALIGN_CENTER
            cellTestB.VerticalAlignment = Element.ALIGN_MIDDLE
            cellTestB.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tabTestA.AddCell(cellTestB, 0, 2)

            cellTestB = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTenBold))
            cellTestB.Leading = 8
            cellTestB.HorizontalAlignment = Element.ALIGN_CENTER
            cellTestB.VerticalAlignment = Element.ALIGN_MIDDLE
            tabTestA.AddCell(cellTestB, 1, 2)

            cellTestB = New Cell(New Phrase(mMessages.translateEntry("<Date>"), m_Css.tTenBold))
            cellTestB.Leading = 8
            cellTestB.HorizontalAlignment = Element.ALIGN_CENTER
            cellTestB.VerticalAlignment = Element.ALIGN_MIDDLE
            cellTestB.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tabTestA.AddCell(cellTestB, 0, 1)

            cellTestB = New Cell(New Phrase(m_myFactObject.out_Invoice.invoice_date, m_Css.tTenBold))
            cellTestB.Leading = 8
            cellTestB.HorizontalAlignment = Element.ALIGN_CENTER
            cellTestB.VerticalAlignment = Element.ALIGN_MIDDLE
            tabTestA.AddCell(cellTestB, 1, 1)

            cellTestB = New Cell(New Phrase(mMessages.translateEntry("<Invoice nr>"), m_Css.tTenBold))
            cellTestB.Leading = 8
            cellTestB.HorizontalAlignment = Element.ALIGN_CENTER
            cellTestB.VerticalAlignment = Element.ALIGN_MIDDLE
            cellTestB.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tabTestA.AddCell(cellTestB, 0, 0)

            Dim tmpNumStrLocalFact As String
            tmpNumStrLocalFact = m_myFactObject.out_Invoice.invoice_nr.ToString

            'Padded numbers ?
            If My.Settings.myNumUseFixCount Then
                ' When myNumUseFixCount is set, zeros are added to the front one at a time until
                ' the length equals myNumFixCount. For example, 42 with a count of 5 becomes
                ' 00042. The length check before the loop stops it from running when the number is
                ' already that long or longer, so 1234567 with a count of 5 is left unchanged; the
                ' equality test alone could never be met in that case.
                If tmpNumStrLocalFact.Length < My.Settings.myNumFixCount Then
                    Do
                        tmpNumStrLocalFact = "0" + tmpNumStrLocalFact
                    Loop While (tmpNumStrLocalFact.Length <> My.Settings.myNumFixCount)
                End If
            End If

            cellTestB = New Cell(New Phrase(tmpNumStrLocalFact, m_Css.tTenBold))
            cellTestB.Leading = 8
            cellTestB.HorizontalAlignment = Element.ALIGN_CENTER
            cellTestB.VerticalAlignment = Element.ALIGN_MIDDLE
            tabTestA.AddCell(cellTestB, 1, 0)

            whichDoc.Add(tabTestA)
            '---------------------------- REMARK HEADER ROW -------------------------
            Dim p20 As New Paragraph
            ' p20 is a centered underline used as a separator. It is built every time but added to
            ' the document only inside the remark branch.
            Dim chunkRem20 As New Chunk("_____________________________________", m_Css.tLineFix)
            p20.Add(chunkRem20)
            p20.Alignment = Element.ALIGN_CENTER

            ' The remark block is added in this order: separator, spacer, heading, spacer, then
            ' the body. The same p1R spacer instance is used both times. The body is indented 70
            ' points on each side and aligned left.
            If m_myFactObject.out_Invoice.useRemark Then
                'Space
                Dim p1R As New Paragraph
                Dim chunkR1 As New Chunk(" ", m_Css.tSmall)
                p1R.Add(chunkR1)
                p1R.Alignment = Element.ALIGN_CENTER

                'Header line
                Dim p0R As New Paragraph
                Dim chunkR0 As New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                p0R.Add(chunkR0)
                p0R.Alignment = Element.ALIGN_CENTER

                'Body
                Dim p1RBody As New Paragraph
                Dim chunkR2 As New Chunk(m_myFactObject.out_Invoice.remark, m_Css.tMedium)
                p1RBody.IndentationLeft = 70
                p1RBody.IndentationRight = 70
                p1RBody.Add(chunkR2)
                p1RBody.Alignment = Element.ALIGN_LEFT
                whichDoc.Add(p20)
                whichDoc.Add(p1R)
                whichDoc.Add(p0R)
                whichDoc.Add(p1R)
                whichDoc.Add(p1RBody)
            End If

            'CONTENT
            '============================

            Dim mIrsc() As Single = {5.0F, 55.0F, 10.0F, 20.0F, 10.0F}
            ' The product table uses six relative column widths: 5, 55, 10, 10, 8 and 12. The
            ' description header spans columns 0 and 1, so the five headers cover all six columns.
            Dim mIrsc_2 As Single() = {5.0F, 55.0F, 10.0F, 10.0F, 8.0F, 12.0F}

            Dim intNumProds As Integer = 0

            intNumProds = m_myFactObject.out_Invoice.listOfProducts.Count

            ' The product table starts with intNumProds + 3 rows. Row 0 holds the upper-cased grey
            ' headers, and product rows begin at row 1.
            Dim tabTestB As New Table(6, intNumProds + 3)
            tabTestB.AutoFillEmptyCells = False
            tabTestB.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            tabTestB.DefaultHorizontalAlignment = Element.ALIGN_CENTER
            tabTestB.Cellpadding = 1.5
            tabTestB.Widths = mIrsc_2
            Dim cellTestC As Cell

            'RESOURCE HEADERS
            cellTestC = New Cell(New Phrase(mMessages.translateEntry("<Description>").ToUpper, m_Css.tTenBold))
            cellTestC.Colspan = 2
            cellTestC.Leading = 8
            cellTestC.VerticalAlignment = Element.ALIGN_MIDDLE
            cellTestC.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tabTestB.AddCell(cellTestC, 0, 0)

            cellTestC = New Cell(New Phrase(mMessages.translateEntry("<Quantity>").ToUpper, m_Css.tTenBold))
            cellTestC.Leading = 8
            cellTestC.VerticalAlignment = Element.ALIGN_MIDDLE
            cellTestC.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tabTestB.AddCell(cellTestC, 0, 2)

            cellTestC = New Cell(New Phrase(mMessages.translateEntry("<Tarif/Price>").ToUpper, m_Css.tTenBold))
            cellTestC.Leading = 8
            cellTestC.VerticalAlignment = Element.ALIGN_MIDDLE
            cellTestC.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tabTestB.AddCell(cellTestC, 0, 3)

            cellTestC = New Cell(New Phrase(mMessages.translateEntry("<VAT>").ToUpper, m_Css.tTenBold))
            cellTestC.Leading = 8
            cellTestC.VerticalAlignment = Element.ALIGN_MIDDLE
            cellTestC.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tabTestB.AddCell(cellTestC, 0, 4)


            cellTestC = New Cell(New Phrase(mMessages.translateEntry("<Amount>").ToUpper, m_Css.tTenBold))
            cellTestC.Leading = 8
            cellTestC.VerticalAlignment = Element.ALIGN_MIDDLE
            cellTestC.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tabTestB.AddCell(cellTestC, 0, 5)

            'Products
            '-------------------------------
            Dim posCounter As Integer = 1
            ' Products are grouped by prodDetails.id, in the order in which each id first appears.
            ' listOfIds remembers the ids already printed, so a later line with the same id is
            ' skipped by the outer loop. For example, with ids A, B, A: row 1 is the A header,
            ' rows 2 and 3 are the two A lines, row 4 is the B header, row 5 is the B line, and
            ' posCounter ends at 6.
            Dim listOfIds As New List(Of Long)
            Dim cellP As Cell

            For Each tProdutOut In m_myFactObject.out_Invoice.listOfProducts
                If Not listOfIds.Contains(tProdutOut.prodDetails.id) Then
                    Dim total As Double = tProdutOut.quantity * tProdutOut.netprice
                    Dim totalFstr As String = returnToCurrencyDbl(total, 2)
                    listOfIds.Add(tProdutOut.prodDetails.id)

                    ' A group header row shows the product name with a leading space across
                    ' columns 0 and 1, followed by blank cells in columns 2 to 5. The Rectangle
                    ' border constants are bit flags, so adding RIGHT_BORDER and BOTTOM_BORDER
                    ' draws both sides.
                    Dim pTrp As Phrase = New Phrase(" " & tProdutOut.prodDetails.name, m_Css.tTen)
                    cellP = New Cell(pTrp)
                    cellP.Colspan = 2
                    cellP.HorizontalAlignment = Element.ALIGN_LEFT
                    cellP.Border = Rectangle.RIGHT_BORDER + Rectangle.BOTTOM_BORDER
                    tabTestB.AddCell(cellP, posCounter, 0)

                    cellP = New Cell(New Phrase(" ", m_Css.tTen))
                    cellP.Border = Rectangle.RIGHT_BORDER + Rectangle.BOTTOM_BORDER
                    tabTestB.AddCell(cellP, posCounter, 2)

                    cellP = New Cell(New Phrase(" ", m_Css.tTen))
                    cellP.Border = Rectangle.RIGHT_BORDER + Rectangle.BOTTOM_BORDER
                    tabTestB.AddCell(cellP, posCounter, 3)

                    cellP = New Cell(New Phrase(" ", m_Css.tTen))
                    cellP.HorizontalAlignment = Element.ALIGN_RIGHT
                    cellP.Border = Rectangle.RIGHT_BORDER + Rectangle.BOTTOM_BORDER
                    tabTestB.AddCell(cellP, posCounter, 4)

                    cellP = New Cell(New Phrase(" ", m_Css.tTen))
                    cellP.HorizontalAlignment = Element.ALIGN_RIGHT
                    cellP.Border = Rectangle.RIGHT_BORDER + Rectangle.BOTTOM_BORDER
                    tabTestB.AddCell(cellP, posCounter, 5)
                    posCounter += 1

                    ' The inner loop scans the whole list again and writes one row for each line
                    ' with the current id, in list order. This includes the line that started the
                    ' group.
                    For Each tProdutIn In m_myFactObject.out_Invoice.listOfProducts
                        If tProdutIn.prodDetails.id = tProdutOut.prodDetails.id Then
                            Dim totalIn As Double = tProdutIn.quantity * tProdutIn.netprice
                            Dim totalInFstr As String = returnToCurrencyDbl(totalIn, 2)

                            Dim tT As Phrase
                            ' A non-empty serial number is added on a new line below the
                            ' description, labelled "S/N". If serial is Nothing, reading Length
                            ' throws a NullReferenceException, which the catch below handles,
                            ' ending the layout.
                            If tProdutIn.prodInDetails.serial.Length > 0 Then
                                tT = New Phrase((tProdutIn.prodDetails.description _
                                                 & ControlChars.NewLine & "     S/N = " & tProdutIn.prodInDetails.serial), m_Css.tSmall)
                            Else
                                tT = New Phrase(tProdutIn.prodDetails.description, m_Css.tSmall)
                            End If
                            ' Column 0 of a line row is blank and has only a left border, while
                            ' column 1 holds the description and has no border. Column 0 therefore
                            ' supplies the left edge of the row's frame.
                            cellP = New Cell(New Phrase(" ", m_Css.tTen))
                            ' Wrapping tT in a new Phrase gives a phrase whose leading can be set
                            ' to 8 points, matching the cell's leading.
                            Dim pTrpIn As Phrase = New Phrase(tT)
                            pTrpIn.Leading = 8
                            cellP.Leading = 8
                            cellP.HorizontalAlignment = Element.ALIGN_LEFT
                            cellP.Border = Rectangle.LEFT_BORDER
                            tabTestB.AddCell(cellP, posCounter, 0)

                            cellP = New Cell(pTrpIn)
                            cellP.Leading = 8
                            cellP.HorizontalAlignment = Element.ALIGN_LEFT
                            cellP.Border = Rectangle.NO_BORDER
                            tabTestB.AddCell(cellP, posCounter, 1)

                            cellP = New Cell(New Phrase(tProdutIn.quantity, m_Css.tTen))
                            cellP.Leading = 8
                            cellP.Border = Rectangle.RIGHT_BORDER + Rectangle.BOTTOM_BORDER
                            tabTestB.AddCell(cellP, posCounter, 2)

                            ' The unit net price is printed with two decimals, following
                            ' returnToCurrencyDbl.
                            cellP = New Cell(New Phrase(returnToCurrencyDbl(tProdutIn.netprice, 2), m_Css.tTen))
                            cellP.Leading = 8
                            cellP.Border = Rectangle.RIGHT_BORDER + Rectangle.BOTTOM_BORDER
                            tabTestB.AddCell(cellP, posCounter, 3)

                            ' The tax rate is printed with no decimals and followed by " %", so a
                            ' rate of 21 prints as "21 %".
                            cellP = New Cell(New Phrase(returnToCurrencyDbl(tProdutIn.outtax, 0) & " % ", m_Css.tTen))
                            cellP.Leading = 8
                            cellP.HorizontalAlignment = Element.ALIGN_RIGHT
                            cellP.Border = Rectangle.RIGHT_BORDER + Rectangle.BOTTOM_BORDER
                            tabTestB.AddCell(cellP, posCounter, 4)


                            ' The line amount is quantity times net price. For example, 3 at 12.50
                            ' gives 37.50, printed aligned right with a trailing space.
                            cellP = New Cell(New Phrase(totalInFstr & " ", m_Css.tTen))
                            cellP.Leading = 8
                            cellP.HorizontalAlignment = Element.ALIGN_RIGHT
                            cellP.Border = Rectangle.RIGHT_BORDER + Rectangle.BOTTOM_BORDER
                            tabTestB.AddCell(cellP, posCounter, 5)

                            posCounter += 1
                        End If
                    Next
                End If
            Next

            ' cellProdTrap spans columns 0 and 1, and cellProdTrap2 fills a single column. The
            ' same two instances are placed at many positions below.
            Dim cellProdTrap As Cell = New Cell(New Phrase("  ", m_Css.tTen))
            cellProdTrap.Colspan = 2
            cellProdTrap.VerticalAlignment = Element.ALIGN_MIDDLE
            cellProdTrap.HorizontalAlignment = Element.ALIGN_LEFT
            cellProdTrap.Border = Rectangle.RIGHT_BORDER + Rectangle.BOTTOM_BORDER

            Dim cellProdTrap2 As Cell = New Cell(New Phrase("  ", m_Css.tTen))
            cellProdTrap2.VerticalAlignment = Element.ALIGN_MIDDLE
            cellProdTrap2.HorizontalAlignment = Element.ALIGN_LEFT
            cellProdTrap2.Border = Rectangle.RIGHT_BORDER + Rectangle.BOTTOM_BORDER


            ' The rows after the products start at posCounter + 1, so the row whose index equals
            ' posCounter gets no cells here. With posCounter at 6, row 7 is blank, row 8 holds the
            ' payment terms, and row 9 is the closing blank row.
            tabTestB.AddCell(cellProdTrap, posCounter + 1, 0)
            tabTestB.AddCell(cellProdTrap2, posCounter + 1, 2)
            tabTestB.AddCell(cellProdTrap2, posCounter + 1, 3)
            tabTestB.AddCell(cellProdTrap2, posCounter + 1, 4)
            tabTestB.AddCell(cellProdTrap2, posCounter + 1, 5)

            'Add paiement text
            Dim cellPayDetail1 As Cell = New Cell(New Phrase(" " & mMessages.translateEntry("<Payment terms : >") & " " &
                                                             m_myFactObject.out_Invoice.paymenttype.Name, m_Css.tSmallBold))
            ' The payment terms cell shows the translated label followed by the payment type's
            ' Name. It spans columns 0 and 1, like the product names.
            cellPayDetail1.Colspan = 2
            cellPayDetail1.Leading = 8
            cellPayDetail1.VerticalAlignment = Element.ALIGN_MIDDLE
            cellPayDetail1.HorizontalAlignment = Element.ALIGN_LEFT
            cellPayDetail1.Border = Rectangle.RIGHT_BORDER + Rectangle.BOTTOM_BORDER

            tabTestB.AddCell(cellPayDetail1, posCounter + 2, 0)
            tabTestB.AddCell(cellProdTrap2, posCounter + 2, 2)
            tabTestB.AddCell(cellProdTrap2, posCounter + 2, 3)
            tabTestB.AddCell(cellProdTrap2, posCounter + 2, 4)
            tabTestB.AddCell(cellProdTrap2, posCounter + 2, 5)


            'Is Invoice payed ?
            If m_myFactObject.out_Invoice.payed Then
                ' Incrementing posCounter first puts the paid row at the old posCounter + 3 and
                ' moves the closing blank row down by one. With posCounter at 6, the paid row
                ' lands on 9 and the closing row on 10.
                posCounter += 1
                Dim cellInvDetail1 As Cell = New Cell(New Phrase(" " & mMessages.translateEntry("<Invoice payed : >") & " " &
                                                                 m_myFactObject.out_Invoice.paydate, m_Css.tSmallBold))
                cellInvDetail1.Colspan = 2
                cellInvDetail1.Leading = 8
                cellInvDetail1.VerticalAlignment = Element.ALIGN_MIDDLE
                cellInvDetail1.HorizontalAlignment = Element.ALIGN_LEFT
                cellInvDetail1.Border = Rectangle.RIGHT_BORDER + Rectangle.BOTTOM_BORDER
                tabTestB.AddCell(cellInvDetail1, posCounter + 2, 0)
                tabTestB.AddCell(cellProdTrap2, posCounter + 2, 2)
                tabTestB.AddCell(cellProdTrap2, posCounter + 2, 3)
                tabTestB.AddCell(cellProdTrap2, posCounter + 2, 4)
                tabTestB.AddCell(cellProdTrap2, posCounter + 2, 5)
            End If

            tabTestB.AddCell(cellProdTrap, posCounter + 3, 0)
            tabTestB.AddCell(cellProdTrap2, posCounter + 3, 2)
            tabTestB.AddCell(cellProdTrap2, posCounter + 3, 3)
            tabTestB.AddCell(cellProdTrap2, posCounter + 3, 4)
            tabTestB.AddCell(cellProdTrap2, posCounter + 3, 5)

            ' The product table is added to the document once all its rows, including the payment
            ' and closing rows, are in place.
            whichDoc.Add(tabTestB)


            'CALCULATE TOTALS
            '================
            'how many rows do we need for resources and totals
            Dim tableConfig(6) As Integer

            ' tableConfig records which optional totals rows exist. Index 2 is 1 for a fixed
            ' discount, index 3 is 1 for a percentage discount, and index 4 is 1 when either
            ' discount applies.
            tableConfig(0) = 0

            tableConfig(1) = 2

            If m_myFactObject.out_Invoice.amount_discount > 0 Then
                tableConfig(2) = 1
            Else
                tableConfig(2) = 0
            End If

            If m_myFactObject.out_Invoice.percent_discount > 0 Then
                tableConfig(3) = 1
            Else
                tableConfig(3) = 0
            End If

            If (m_myFactObject.out_Invoice.amount_discount > 0 OrElse m_myFactObject.out_Invoice.percent_discount > 0) Then
                tableConfig(4) = 1
            Else
                tableConfig(4) = 0
            End If

            tableConfig(5) = 0


            Dim irsc3() As Single = {50.0F, 15.0F, 20.0F, 15.0F}

            ' The totals table starts with 4 columns and 7 rows, with relative widths of 50, 15,
            ' 20 and 15. Columns 0 and 1 hold notes or blanks, column 2 holds the labels, and
            ' column 3 holds the amounts. Offset adds 5 points of space above the table.
            Dim tableTotals As New Table(4, 7)
            tableTotals.AutoFillEmptyCells = False
            tableTotals.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            tableTotals.DefaultHorizontalAlignment = Element.ALIGN_CENTER
            tableTotals.Cellpadding = 1.5
            tableTotals.Border = 0
            tableTotals.Offset = 5
            'Initialise the widths of all columns
            tableTotals.Widths = irsc3

            Dim cellQ As Cell

            cellQ = New Cell(New Phrase(" ", m_Css.tTenBold))
            cellQ.Leading = 8
            cellQ.VerticalAlignment = Element.ALIGN_MIDDLE
            cellQ.Border = 0
            tableTotals.AddCell(cellQ, 0, 0)
            tableTotals.AddCell(cellQ, 0, 1)
            ' cellQBlank keeps a reference to the blank cell. cellQ is reassigned right after, so
            ' cellQBlank stays the blank cell and is reused at every filler position.
            Dim cellQBlank As Cell = cellQ

            'Totals info
            'File with content

            cellQ = New Cell(New Phrase(mMessages.translateEntry("<Subtotal>").ToUpper & " ", m_Css.tTen))
            cellQ.Leading = 8
            cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
            cellQ.Border = 0
            cellQ.UseVariableBorders = True
            tableTotals.AddCell(cellQ, 0, 2)

            ' The subtotal row 0 shows the currency symbol, a space and InvoiceTotalNet with two
            ' decimals.
            cellQ = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet,
                                                                                                   2), m_Css.tTen))
            cellQ.Leading = 8
            cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
            cellQ.UseVariableBorders = True
            tableTotals.AddCell(cellQ, 0, 3)

            ' sOffsetX is the next free row of the totals table, and each discount row present
            ' moves it on by one. With no discount it stays at 1. With both discounts, rows 1, 2
            ' and 3 hold the fixed discount, the percentage discount and the total after discount,
            ' and sOffsetX ends at 4.
            Dim sOffsetX As UInteger = 1


            If m_myFactObject.out_Invoice.amount_discount > 0 Then
                'Discount ==================================================================

                tableTotals.AddCell(cellQBlank, sOffsetX, 0)
                tableTotals.AddCell(cellQBlank, sOffsetX, 1)

                cellQ = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " ", m_Css.tTen))
                cellQ.Leading = 8
                cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
                cellQ.Border = 0
                cellQ.UseVariableBorders = True
                tableTotals.AddCell(cellQ, sOffsetX, 2)

                cellQ = New Cell(New Phrase(m_myFactObject.currency.symbol & " " &
                                            returnToCurrencyDbl(m_myFactObject.out_Invoice.amount_discount, 2), m_Css.tTen))
                cellQ.Leading = 8
                cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
                cellQ.UseVariableBorders = True
                tableTotals.AddCell(cellQ, sOffsetX, 3)
                sOffsetX += 1
            End If

            ' The percentage row's label includes the rate itself, for example "DISCOUNT (10%)".
            If m_myFactObject.out_Invoice.percent_discount > 0 Then

                tableTotals.AddCell(cellQBlank, sOffsetX, 0)
                tableTotals.AddCell(cellQBlank, sOffsetX, 1)

                cellQ = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " " & "(" &
                                            m_myFactObject.out_Invoice.percent_discount & "%) ", m_Css.tTen))
                cellQ.Leading = 8
                cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
                cellQ.Border = 0
                cellQ.UseVariableBorders = True
                tableTotals.AddCell(cellQ, sOffsetX, 2)

                ' The amount shown is InvoiceTotalNet minus InvoiceTotalNetWithDiscount, so a
                ' reduction prints as a positive value: 100.00 minus 90.00 gives 10.00, like the fixed
                ' discount row above, which prints amount_discount as stored.
                cellQ = New Cell(New Phrase(m_myFactObject.currency.symbol & " " &
                                            returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet -
                                                                m_myFactObject.out_Invoice.InvoiceTotalNetWithDiscount, 2), m_Css.tTen))
                cellQ.Leading = 8
                cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
                cellQ.UseVariableBorders = True
                tableTotals.AddCell(cellQ, sOffsetX, 3)
                sOffsetX += 1
            End If

            ' The total after discount is shown only when at least one discount applies, and it
            ' prints InvoiceTotalNetWithDiscount.
            If m_myFactObject.out_Invoice.amount_discount > 0 OrElse m_myFactObject.out_Invoice.percent_discount > 0 Then
                'Tottal after discount ====================================================
                tableTotals.AddCell(cellQBlank, sOffsetX, 0)
                tableTotals.AddCell(cellQBlank, sOffsetX, 1)

                cellQ = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tTen))
                cellQ.Leading = 8
                cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
                cellQ.Border = 0
                cellQ.UseVariableBorders = True
                tableTotals.AddCell(cellQ, sOffsetX, 2)

                cellQ = New Cell(New Phrase(m_myFactObject.currency.symbol & " " &
                                            returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNetWithDiscount, 2), m_Css.tTen))
                cellQ.Leading = 8
                cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
                cellQ.UseVariableBorders = True
                tableTotals.AddCell(cellQ, sOffsetX, 3)
                sOffsetX += 1
            End If

            ' On a tax-free invoice, the disclaimer from My.Settings.taxFreeText fills column 0 of
            ' the tax row. Otherwise that position stays empty, because AutoFillEmptyCells is off.
            If m_myFactObject.out_Invoice.taxFree Then
                'Display tax free disclaimer
                cellQ = New Cell(New Phrase(My.Settings.taxFreeText, m_Css.tSmall))
                cellQ.Leading = 8
                cellQ.HorizontalAlignment = Element.ALIGN_LEFT
                cellQ.Border = 0
                cellQ.UseVariableBorders = True
                tableTotals.AddCell(cellQ, sOffsetX, 0)
            End If

            ' The tax row sits at sOffsetX, a full blank row follows at sOffsetX + 1, and the
            ' grand total goes at sOffsetX + 2.
            tableTotals.AddCell(cellQBlank, sOffsetX, 1)
            cellQ = New Cell(New Phrase(mMessages.translateEntry("<Tax>").ToUpper & " ", m_Css.tTen))
            cellQ.Leading = 8
            cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
            cellQ.Border = 0
            cellQ.UseVariableBorders = True
            tableTotals.AddCell(cellQ, sOffsetX, 2)


            cellQ = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalVat,
                                                                                                   2), m_Css.tTen))
            cellQ.Leading = 8
            cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
            cellQ.UseVariableBorders = True
            tableTotals.AddCell(cellQ, sOffsetX, 3)

            tableTotals.AddCell(cellQBlank, sOffsetX + 1, 0)
            tableTotals.AddCell(cellQBlank, sOffsetX + 1, 1)
            tableTotals.AddCell(cellQBlank, sOffsetX + 1, 2)
            tableTotals.AddCell(cellQBlank, sOffsetX + 1, 3)

            ' In duplex mode, a translated note about the general conditions fills column 0 of the
            ' grand total row.
            If m_myFactObject.printDuplex Then
                'Display general conditions printed on other side in duplex mode
                cellQ = New Cell(New Phrase(mMessages.translateEntry("<General conditions printed on backside>"), m_Css.tSmall))
                cellQ.Leading = 8
                cellQ.HorizontalAlignment = Element.ALIGN_LEFT
                cellQ.Border = 0
                cellQ.UseVariableBorders = True
                tableTotals.AddCell(cellQ, sOffsetX + 2, 0)
            End If

            tableTotals.AddCell(cellQBlank, sOffsetX + 2, 1)
            cellQ = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tElevenBold))
            cellQ.Leading = 12
            cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
            cellQ.Border = 0
            cellQ.UseVariableBorders = True

            tableTotals.AddCell(cellQ, sOffsetX + 2, 2)

            cellQ = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalAll, 2),
                                        m_Css.tElevenBold))
            cellQ.Leading = 12
            cellQ.UseBorderPadding = True
            cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
            ' A 2-point border frames the grand total amount, setting it apart from the plain
            ' amount cells above it.
            cellQ.BorderWidth = 2
            cellQ.UseVariableBorders = True
            tableTotals.AddCell(cellQ, sOffsetX + 2, 3)


            ' The prepaid rows appear only when the prepaid flag is set and prepaid_amount is
            ' above zero. They are laid out as blank, prepaid amount, blank, then amount to pay,
            ' at sOffsetX + 3 to sOffsetX + 6. With no discount, sOffsetX is 1, so these rows are
            ' 4 to 7.
            If m_myFactObject.out_Invoice.prepaid AndAlso m_myFactObject.out_Invoice.prepaid_amount > 0 Then

                tableTotals.AddCell(cellQBlank, sOffsetX + 3, 0)
                tableTotals.AddCell(cellQBlank, sOffsetX + 3, 1)
                tableTotals.AddCell(cellQBlank, sOffsetX + 3, 2)
                tableTotals.AddCell(cellQBlank, sOffsetX + 3, 3)

                tableTotals.AddCell(cellQBlank, sOffsetX + 4, 0)
                tableTotals.AddCell(cellQBlank, sOffsetX + 4, 1)

                cellQ = New Cell(New Phrase(mMessages.translateEntry("<Prepaid>").ToUpper & " ", m_Css.tTen))
                cellQ.Leading = 8
                cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
                cellQ.Border = 0
                cellQ.UseVariableBorders = True
                tableTotals.AddCell(cellQ, sOffsetX + 4, 2)

                cellQ = New Cell(New Phrase(m_myFactObject.currency.symbol & " " &
                                            returnToCurrencyDbl(m_myFactObject.out_Invoice.
                                                                prepaid_amount, 2), m_Css.tTen))
                cellQ.Leading = 8
                cellQ.UseBorderPadding = True
                cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
                cellQ.UseVariableBorders = True
                tableTotals.AddCell(cellQ, sOffsetX + 4, 3)

                tableTotals.AddCell(cellQBlank, sOffsetX + 5, 0)
                tableTotals.AddCell(cellQBlank, sOffsetX + 5, 1)
                tableTotals.AddCell(cellQBlank, sOffsetX + 5, 2)
                tableTotals.AddCell(cellQBlank, sOffsetX + 5, 3)

                tableTotals.AddCell(cellQBlank, sOffsetX + 6, 0)
                tableTotals.AddCell(cellQBlank, sOffsetX + 6, 1)

                cellQ = New Cell(New Phrase(mMessages.translateEntry("<To pay>").ToUpper & " ", m_Css.tElevenBold))
                cellQ.Leading = 12
                cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
                cellQ.Border = 0
                cellQ.UseVariableBorders = True

                tableTotals.AddCell(cellQ, sOffsetX + 6, 2)

                cellQ = New Cell(New Phrase(m_myFactObject.currency.symbol & " " &
                                            returnToCurrencyDbl(m_myFactObject.out_Invoice.
                                                                InvoiceTotalToPay, 2), m_Css.tElevenBold))
                ' The amount to pay is shown in the same bold, 2-point-framed style as the grand
                ' total, so the final figure matches it in look.
                cellQ.Leading = 12
                cellQ.UseBorderPadding = True
                cellQ.HorizontalAlignment = Element.ALIGN_RIGHT
                cellQ.BorderWidth = 2
                cellQ.UseVariableBorders = True
                tableTotals.AddCell(cellQ, sOffsetX + 6, 3)
            End If

            whichDoc.Add(tableTotals)

            ' One thin spacer line separates the totals table from the footer.
            whichDoc.Add(p1)


            Dim ptComplementaryActivities As New Paragraph
            ptComplementaryActivities.Alignment = Element.ALIGN_CENTER
            Dim chfreeTxt As Chunk = New Chunk(My.Settings.myFreeText, m_Css.tTenBold)

            ' The footer shows My.Settings.myFreeText when the FREE_FACT setting is off, or when
            ' it is on but the invoice has no complementary activities. Only when FREE_FACT is on
            ' and the invoice has complementary activities is the fixed three-line block shown
            ' instead, in the paragraph's own font.
            If Not My.Settings.FREE_FACT Then
                ptComplementaryActivities.Add(chfreeTxt)
            ElseIf Not m_myFactObject.out_Invoice.hasComplementaryActivities Then
                ptComplementaryActivities.Add(chfreeTxt)
            Else
                'Display Complementary activities
                ptComplementaryActivities.Add(New Chunk("Example Association - 1 Example Street - Example City - France - association.example" & ControlChars.NewLine & "Registration 000-000-000 - TVA FR00000000000 - Association 1901 fiscalement reconnue par arrêté préfectoral" & ControlChars.NewLine & "Responsable de publication: Jane Doe - Département formation (non assujetti à la TVA)", ptComplementaryActivities.Font))
            End If

            Dim invoiceFootNote As String = ""
            Dim invoiceRemarks As New Chunk(invoiceFootNote, m_Css.tTenBold)
            ptComplementaryActivities.Add(invoiceRemarks)

            ' The footer paragraph is centered and is the last block of content on the invoice
            ' page.
            whichDoc.Add(ptComplementaryActivities)

            ' This second paragraph is left empty, because myFreeText is already carried by the
            ' paragraph above whenever it applies.
            Dim ptComplementaryActivities_2 As New Chunk(String.Empty, m_Css.tTenBold)
            Dim myPairagraph As New Paragraph()
            myPairagraph.Alignment = Element.ALIGN_CENTER
            myPairagraph.Add(ptComplementaryActivities_2)

            whichDoc.Add(myPairagraph)

        Catch exD As DocumentException
            Main.err.appendError(exD, mMessages.translateEntry("<Template document exception>"))
            System.Windows.Forms.MessageBox.Show(exD.Message)
        Catch exI As IOException
            Main.err.appendError(exI, mMessages.translateEntry("<Template I/O exception>"))
            System.Windows.Forms.MessageBox.Show(exI.Message)
        Catch exN As NullReferenceException
            Main.err.appendError(exN, mMessages.translateEntry("<Template null reference exception>"))
            System.Windows.Forms.MessageBox.Show(exN.Message)
        End Try

        ' This point is reached both after a normal layout and after one of the three caught
        ' exceptions. In duplex mode, a page break is requested before the document is closed.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()
        End If
        ' Close ends the document, so the instance returned to the caller is already finished.
        whichDoc.Close()

        Return whichDoc
    End Function

End Class
