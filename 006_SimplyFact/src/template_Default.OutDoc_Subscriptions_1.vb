' Builds a subscription invoice as a PDF with iTextSharp by filling a Document supplied by the
' caller. The data comes from the shared m_myFactObject state (company, customer, invoice lines,
' totals and print options), from My.Settings, and from labels translated through mMessages. The
' single function sets the page margins and opens the document. It then adds, in order: a logo, a
' header table with the sender and a framed customer block, a grid of invoice number, dates and
' customer VAT, a product table grouped by product id, a totals table, an optional remark, and a
' free-text footer. Every table cell is placed at an explicit (row, column) Point, so the order of
' the AddCell calls never decides the layout.
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class template_Default

#Region "Generate Document"

#Region "Subscriptions"

    ''' <summary>
    ''' Function to generate the subscription invoice document
    ''' </summary>
    ''' <returns>completed document</returns>
    Private Function generateOutDoc_Subscriptions_1(ByVal whichDoc As iTextSharp.text.Document, ByVal useEuroForm As Boolean) As iTextSharp.text.Document

        '--- first page ---
        Try

            '--- insert logo ---
            Dim image1 As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))
            ' The logo is read from the program folder, not from the process working directory.
            ' ScaleToFit keeps the aspect ratio within 400 by 75 points, and the chunk offsets
            ' shift the image 60 points right and 40 points down.
            image1.ScaleToFit(400, 75)
            Dim c1 As New Chunk(image1, 60, -40)

            '--- white chunk to jump some lines beneath logo ---
            Dim spaceChunk As Chunk
            ' A single space in 5-point bold Helvetica makes a short fixed gap. The paragraph p1
            ' built from it is added several times further down as the spacer between blocks, not
            ' only under the logo.
            spaceChunk = New Chunk(" ", FontFactory.GetFont("Helvetica-Bold", 5))
            Dim p As iTextSharp.text.Paragraph = New Paragraph()
            p.Add(c1)
            Dim p1 As iTextSharp.text.Paragraph = New Paragraph
            p1.Add(spaceChunk)

            '--- adjust margins
            If useEuroForm = True Then
                ' SetMargins takes left, right, top and bottom in points. It runs before Open, so
                ' the first page already uses these values. Left and right are zero in every
                ' branch. The Euro form branch leaves 240 points free at the bottom; the other
                ' branches leave 40 for duplex printing and 120 otherwise.
                whichDoc.SetMargins(0, 0, 40, 240)
            Else
                'force side margins to sides (new openoffice standard)
                If m_myFactObject.printDuplex = True Then
                    whichDoc.SetMargins(0, 0, 40, 40)
                Else
                    whichDoc.SetMargins(0, 0, 40, 120)
                End If
            End If
            ' Open has to come after SetMargins and before the first Add, because iTextSharp
            ' refuses content for a document that is not open.
            whichDoc.Open()
            whichDoc.Add(p)
            whichDoc.Add(p1)


            '--- start main table ---
            Dim colWidths As Single() = {42.0F, 8.0F, 50.0F}
            Dim colWidthMain As Single() = colWidths
            ' Table(3, 9) gives three columns and nine rows. The relative widths 42, 8 and 50 give
            ' the sender block the left 42 percent, leave a narrow gap column, and give the title
            ' and customer block half the width. In AddCell with a Point, X is the row and Y is
            ' the column, so Point(2, 0) means row 2, column 0.
            Dim mainTable As New Table(3, 9)
            ' With auto-fill off, any position that gets no cell stays empty and is not padded
            ' with default cells. Examples are row 5 of column 0 and row 0 of column 1.
            mainTable.AutoFillEmptyCells = False

            mainTable.Border = 0
            mainTable.Widths = colWidthMain
            mainTable.Alignment = Element.ALIGN_MIDDLE

            '--- first row ---
            Dim mcCompName As New Cell(New Phrase(m_myFactObject.compName, m_Css.tElevenBold))
            mcCompName.Border = 0
            mcCompName.HorizontalAlignment = Element.ALIGN_LEFT
            mcCompName.VerticalAlignment = Element.ALIGN_BOTTOM
            ' Column 0 holds the sender block from top to bottom: the name in row 0, a tiny blank
            ' in row 1, the address in row 2, the phone in row 3 and the e-mail in row 4. Row 5
            ' has no cell, the bank is in row 6, the VAT number in row 7, and row 8 depends on a
            ' setting.
            mainTable.AddCell(mcCompName, New System.Drawing.Point(0, 0))
            Dim mcTmpCell01 As New Cell(New Phrase(" ", m_Css.tTiny))
            mcTmpCell01.Border = 0
            mcTmpCell01.HorizontalAlignment = Element.ALIGN_LEFT
            mainTable.AddCell(mcTmpCell01, New System.Drawing.Point(1, 0))
            Dim mcCompAdress As New Cell(New Phrase(m_myFactObject.adressStreet & " - " & m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tTen))
            mcCompAdress.Border = 0
            Dim mcCompSender As New Cell(New Phrase(mMessages.translateEntry("<Tel>") & ": " & m_myFactObject.telNr, m_Css.tSmallGrey))
            mcCompSender.Border = 0
            mcCompSender.HorizontalAlignment = Element.ALIGN_LEFT
            mcCompSender.VerticalAlignment = Element.ALIGN_MIDDLE
            mcCompAdress.HorizontalAlignment = Element.ALIGN_LEFT
            mcCompAdress.VerticalAlignment = Element.ALIGN_MIDDLE
            ' The address and phone cells are built in the opposite order from where they are
            ' placed. Only the Point passed to AddCell decides their position, so the address
            ' lands in row 2 and the phone line in row 3.
            mainTable.AddCell(mcCompAdress, New System.Drawing.Point(2, 0))
            mainTable.AddCell(mcCompSender, New System.Drawing.Point(3, 0))

            Dim mcCompEMail As New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmallGrey))
            mcCompEMail.Border = 0
            mcCompEMail.HorizontalAlignment = Element.ALIGN_LEFT
            mcCompEMail.VerticalAlignment = Element.ALIGN_TOP
            mainTable.AddCell(mcCompEMail, New System.Drawing.Point(4, 0))

            ' The bank line joins bankBank.name and bankAccount with one space. Because name is
            ' read straight from bankBank, that object has to be set before this runs.
            Dim mcAccount As New Cell(New Phrase(m_myFactObject.bankBank.name & " " & m_myFactObject.bankAccount, m_Css.tMedium))
            mcAccount.Border = 0
            mcAccount.HorizontalAlignment = Element.ALIGN_LEFT
            mcAccount.VerticalAlignment = Element.ALIGN_BOTTOM
            mainTable.AddCell(mcAccount, New System.Drawing.Point(6, 0))

            Dim mcVatNR As New Cell(New Phrase(mMessages.translateEntry("<VAT>") & ": " & m_myFactObject.VatNr, m_Css.tMedium))
            mcVatNR.Border = 0
            mcVatNR.HorizontalAlignment = Element.ALIGN_LEFT
            mainTable.AddCell(mcVatNR, New System.Drawing.Point(7, 0))
            ' When myInvoiceMentionRpr is on, row 8 shows the translated RPR label followed by the
            ' company city. Otherwise row 8 gets a dotted line in the same font. Either way row 8
            ' receives a cell, so the sender block keeps the same height.
            If My.Settings.myInvoiceMentionRpr = True Then
                Dim mcRpr As New Cell(New Phrase(mMessages.translateEntry("<RPR>") & ": " & m_myFactObject.adressCity, m_Css.tMedium))
                mcRpr.Border = 0
                mcRpr.HorizontalAlignment = Element.ALIGN_LEFT
                mainTable.AddCell(mcRpr, New System.Drawing.Point(8, 0))
            Else
                Dim mcRpr As New Cell(New Phrase("...................................", m_Css.tMedium))
                mcRpr.Border = 0
                mcRpr.HorizontalAlignment = Element.ALIGN_LEFT
                mainTable.AddCell(mcRpr, New System.Drawing.Point(8, 0))
            End If

            '--- second row ---
            Dim mcFBCell02 As New Cell(New Phrase(" ", m_Css.tTiny))
            ' Columns 1 and 2 together draw a frame around the customer address using the
            ' iTextSharp border bits TOP 1, BOTTOM 2, LEFT 4 and RIGHT 8. The bottom edges in row
            ' 1 form the top of the frame. The left edges of column 1 and the right edges of
            ' column 2, in rows 2 to 7, form its sides. The top edges in row 8 close it.
            mcFBCell02.Border = 2
            mcFBCell02.HorizontalAlignment = Element.ALIGN_LEFT
            mainTable.AddCell(mcFBCell02, New System.Drawing.Point(1, 1))
            Dim mcTmpCell21 As New Cell(New Phrase(" ", m_Css.tTen))
            mcTmpCell21.Border = 4
            mcTmpCell21.HorizontalAlignment = Element.ALIGN_LEFT
            mcTmpCell21.VerticalAlignment = Element.ALIGN_MIDDLE
            mainTable.AddCell(mcTmpCell21, New System.Drawing.Point(2, 1))
            Dim mcTmpCell22 As New Cell(New Phrase(" ", m_Css.tTen))
            mcTmpCell22.Border = 4
            mcTmpCell22.HorizontalAlignment = Element.ALIGN_LEFT
            mcTmpCell22.VerticalAlignment = Element.ALIGN_MIDDLE
            mainTable.AddCell(mcTmpCell22, New System.Drawing.Point(3, 1))
            Dim mcTmpCell23 As New Cell(New Phrase(" ", m_Css.tTen))
            mcTmpCell23.Border = 4
            mcTmpCell23.HorizontalAlignment = Element.ALIGN_LEFT
            mcTmpCell23.VerticalAlignment = Element.ALIGN_MIDDLE
            mainTable.AddCell(mcTmpCell23, New System.Drawing.Point(4, 1))
            Dim mcTmpCell24 As New Cell(New Phrase(" ", m_Css.tTen))
            mcTmpCell24.Border = 4
            mcTmpCell24.HorizontalAlignment = Element.ALIGN_LEFT
            mainTable.AddCell(mcTmpCell24, New System.Drawing.Point(5, 1))
            Dim mcTmpCell25 As New Cell(New Phrase(" ", m_Css.tTen))
            mcTmpCell25.Border = 4
            mcTmpCell25.HorizontalAlignment = Element.ALIGN_LEFT
            mainTable.AddCell(mcTmpCell25, New System.Drawing.Point(6, 1))

            Dim mcTmpCell26 As New Cell(New Phrase("", m_Css.tTen))
            mcTmpCell26.Border = 4
            mcTmpCell26.HorizontalAlignment = Element.ALIGN_LEFT
            mainTable.AddCell(mcTmpCell26, New System.Drawing.Point(7, 1))
            Dim mcTmpCell27 As New Cell(New Phrase("", m_Css.tTen))
            mcTmpCell27.Border = 1
            mcTmpCell27.HorizontalAlignment = Element.ALIGN_LEFT
            mainTable.AddCell(mcTmpCell27, New System.Drawing.Point(8, 1))

            '--- third row ---
            Dim mcDocType As New Cell(New Phrase(mMessages.translateEntry("<Invoice>").ToUpper, m_Css.tSixteenBold))
            mcDocType.Border = 0
            mcDocType.HorizontalAlignment = Element.ALIGN_RIGHT
            ' Row 0 of column 2 holds the upper-cased translated document title. It is
            ' right-aligned, so it sits above the right side of the frame.
            mainTable.AddCell(mcDocType, New System.Drawing.Point(0, 2))
            ' This dash cell in row 1 of column 2 carries the bottom edge that forms the top of
            ' the frame over column 2, continuing the edge set in column 1.
            Dim mcdummy As New Cell(New Phrase("-", m_Css.tTiny))
            mcdummy.Border = 2
            mcdummy.HorizontalAlignment = Element.ALIGN_RIGHT
            mainTable.AddCell(mcdummy, New System.Drawing.Point(1, 2))
            Dim mcCustomer As New Cell(New Phrase(" ", m_Css.tTiny))
            mcCustomer.Border = 8
            mcCustomer.HorizontalAlignment = Element.ALIGN_LEFT
            mcCustomer.VerticalAlignment = Element.ALIGN_MIDDLE
            mainTable.AddCell(mcCustomer, New System.Drawing.Point(2, 2))
            ' The customer's name, street, and zip plus city fill rows 3, 4 and 6 inside the
            ' frame. Rows 2, 5 and 7 hold empty cells whose only job is to carry the right edge.
            Dim mcCustomerFullName As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTwelve))
            mcCustomerFullName.Border = 8
            mcCustomerFullName.HorizontalAlignment = Element.ALIGN_LEFT
            mcCustomerFullName.VerticalAlignment = Element.ALIGN_MIDDLE
            mainTable.AddCell(mcCustomerFullName, New System.Drawing.Point(3, 2))
            Dim mcCustomerAdress As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressStreet, m_Css.tTwelve))
            mcCustomerAdress.Border = 8
            mcCustomerAdress.HorizontalAlignment = Element.ALIGN_LEFT
            mcCustomerAdress.VerticalAlignment = Element.ALIGN_MIDDLE
            mainTable.AddCell(mcCustomerAdress, New System.Drawing.Point(4, 2))
            Dim mcCustomerFullAdress As New Cell(New Phrase("", m_Css.tTen))
            mcCustomerFullAdress.Border = 8
            mcCustomerFullAdress.HorizontalAlignment = Element.ALIGN_LEFT
            mainTable.AddCell(mcCustomerFullAdress, New System.Drawing.Point(5, 2))
            Dim mcCustomerCity As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressZip & " " & m_myFactObject.out_Invoice.completeCustomer.adressCity, m_Css.tTwelve))
            mcCustomerCity.Border = 8
            mcCustomerCity.HorizontalAlignment = Element.ALIGN_LEFT
            mainTable.AddCell(mcCustomerCity, New System.Drawing.Point(6, 2))
            Dim mcCustomerCountry As New Cell(New Phrase("", m_Css.tTen))
            mcCustomerCountry.Border = 8
            mcCustomerCountry.HorizontalAlignment = Element.ALIGN_LEFT
            mainTable.AddCell(mcCustomerCountry, New System.Drawing.Point(7, 2))
            Dim mcTmp As New Cell(New Phrase("", m_Css.tTen))
            mcTmp.Border = 1
            mcTmp.HorizontalAlignment = Element.ALIGN_LEFT
            mainTable.AddCell(mcTmp, New System.Drawing.Point(8, 2))

            ' The header table goes in first, followed by p1 twice to leave a gap before the date
            ' grid.
            whichDoc.Add(mainTable)
            whichDoc.Add(p1)
            whichDoc.Add(p1)

            '--- date table ---
            '--- invoice nr, date, etc ---
            Dim colWidthsTime As Single() = {16.0F, 16.0F, 34.0F, 18.0F, 16.0F}
            Dim colWidthDateTable As Single() = colWidthsTime
            ' Table(5, 2) puts grey labels in row 0 above their values in row 1. Columns 0 to 4
            ' are invoice number, invoice date, customer name, customer VAT number and expiration
            ' date. The widest share, 34, goes to the customer name. The cells are added from
            ' column 4 back to column 0, which makes no difference because each one has an
            ' explicit Point.
            Dim dateTable As New Table(5, 2)
            ' Auto-fill is on here, unlike the other tables. Any position left without a cell is
            ' padded with a default cell, which keeps the bordered grid complete.
            dateTable.AutoFillEmptyCells = True
            dateTable.BorderColor = iTextSharp.text.BaseColor.BLACK
            ' The table draws a 0.5-point black border with 1.5 points of cell padding and no
            ' spacing between cells, so the ten cells read as one tight grid.
            dateTable.BorderWidth = 0.5
            dateTable.Cellpadding = 1.5
            dateTable.Spacing = 0
            dateTable.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            dateTable.Widths = colWidthDateTable
            '--- first row ---
            Dim mcExpiredate As New Cell(New Phrase(mMessages.translateEntry("<Expiration date>"), m_Css.tTenBold))
            ' Each cell in this grid uses a leading of 8, which keeps the rows short; the same
            ' value is repeated on every label and value cell below.
            mcExpiredate.Leading = 8
            mcExpiredate.HorizontalAlignment = Element.ALIGN_CENTER
            mcExpiredate.VerticalAlignment = Element.ALIGN_MIDDLE
            mcExpiredate.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            dateTable.AddCell(mcExpiredate, New System.Drawing.Point(0, 4))


            Dim mcExpiredt As New Cell(New Phrase(CStr(m_myFactObject.out_Invoice.exp_date), m_Css.tTenBold))
            mcExpiredt.Leading = 8
            mcExpiredt.HorizontalAlignment = Element.ALIGN_CENTER
            mcExpiredt.VerticalAlignment = Element.ALIGN_MIDDLE
            dateTable.AddCell(mcExpiredt, New System.Drawing.Point(1, 4))

            '--- second row ---
            Dim mcVATLabel As New Cell(New Phrase(mMessages.translateEntry("<Vat>"), m_Css.tTenBold))
            mcVATLabel.Leading = 8
            mcVATLabel.HorizontalAlignment = Element.ALIGN_CENTER
            mcVATLabel.VerticalAlignment = Element.ALIGN_MIDDLE
            mcVATLabel.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            dateTable.AddCell(mcVATLabel, New System.Drawing.Point(0, 3))

            ' The customer VAT number is printed as stored on completeCustomer, with no label or
            ' formatting added.
            Dim mcVatNrCustomer As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.vat, m_Css.tTenBold))
            mcVatNrCustomer.Leading = 8
            mcVatNrCustomer.HorizontalAlignment = Element.ALIGN_CENTER
            mcVatNrCustomer.VerticalAlignment = Element.ALIGN_MIDDLE
            dateTable.AddCell(mcVatNrCustomer, New System.Drawing.Point(1, 3))


            Dim mcCustomerLabel As New Cell(New Phrase(mMessages.translateEntry("<Customer>"), m_Css.tTenBold))
            mcCustomerLabel.Leading = 8
            mcCustomerLabel.HorizontalAlignment = Element.ALIGN_CENTER
            mcCustomerLabel.VerticalAlignment = Element.ALIGN_MIDDLE
            mcCustomerLabel.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            dateTable.AddCell(mcCustomerLabel, New System.Drawing.Point(0, 2))

            Dim mcInvCustName As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTenBold))
            mcInvCustName.Leading = 8
            mcInvCustName.HorizontalAlignment = Element.ALIGN_CENTER
            mcInvCustName.VerticalAlignment = Element.ALIGN_MIDDLE
            dateTable.AddCell(mcInvCustName, New System.Drawing.Point(1, 2))

            Dim mcDtCell01 As New Cell(New Phrase(mMessages.translateEntry("<Date>"), m_Css.tTenBold))
            mcDtCell01.Leading = 8
            mcDtCell01.HorizontalAlignment = Element.ALIGN_CENTER
            mcDtCell01.VerticalAlignment = Element.ALIGN_MIDDLE
            mcDtCell01.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            dateTable.AddCell(mcDtCell01, New System.Drawing.Point(0, 1))

            Dim mcDtCell11 As New Cell(New Phrase(CStr(m_myFactObject.out_Invoice.invoice_date), m_Css.tTenBold))
            mcDtCell11.Leading = 8
            mcDtCell11.HorizontalAlignment = Element.ALIGN_CENTER
            mcDtCell11.VerticalAlignment = Element.ALIGN_MIDDLE
            dateTable.AddCell(mcDtCell11, New System.Drawing.Point(1, 1))

            Dim mcNrCell01 As New Cell(New Phrase(mMessages.translateEntry("<Invoice nr>"), m_Css.tTenBold))
            mcNrCell01.Leading = 8
            mcNrCell01.HorizontalAlignment = Element.ALIGN_CENTER
            mcNrCell01.VerticalAlignment = Element.ALIGN_MIDDLE
            mcNrCell01.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            dateTable.AddCell(mcNrCell01, New System.Drawing.Point(0, 0))

            Dim FactNumber As String = m_myFactObject.out_Invoice.invoice_nr.ToString
            ' When myNumUseFixCount is on, the invoice number is padded on the left with zeros to
            ' exactly myNumFixCount characters: 42 with a count of 6 becomes 000042. The length
            ' check before the loop is needed because the loop only stops when the lengths are
            ' equal. A number that is already that long or longer, such as 1234567 with a count of
            ' 6, is printed unchanged.
            If My.Settings.myNumUseFixCount = True Then
                If FactNumber.Length < My.Settings.myNumFixCount Then
                    Do Until FactNumber.Length = My.Settings.myNumFixCount
                        FactNumber = "0" & FactNumber
                    Loop
                End If
            End If

            Dim mcNrCell11 As New Cell(New Phrase(FactNumber, m_Css.tTenBold))
            mcNrCell11.Leading = 8
            mcNrCell11.HorizontalAlignment = Element.ALIGN_CENTER
            mcNrCell11.VerticalAlignment = Element.ALIGN_MIDDLE
            dateTable.AddCell(mcNrCell11, New System.Drawing.Point(1, 0))


            '--- attach invoice date table to fact table
            whichDoc.Add(dateTable)
            whichDoc.Add(p1)

            ' p_line is a centred row of underscores. It is built here but only added around the
            ' remark further down.
            Dim p_line As iTextSharp.text.Paragraph = New Paragraph()
            Dim c1v00 As Chunk
            c1v00 = New Chunk("_____________________________________", m_Css.tLineFix)
            p_line.Add(c1v00)
            p_line.Alignment = Element.ALIGN_CENTER


            '--- product list
            '--- count number of rows to create detail table
            Dim colWidthsProd As Single() = {5.0F, 55.0F, 10.0F, 20.0F, 10.0F}
            Dim colWidthProductTable As Single() = colWidthsProd
            Dim colWidthsPaymentTerm As Single() = {5.0F, 55.0F, 10.0F, 10.0F, 8.0F, 12.0F}
            Dim colWidthPayTermTable As Single() = colWidthsPaymentTerm
            Dim l As Integer = 0
            l = m_myFactObject.out_Invoice.listOfProducts.Count
            ' The six columns use colWidthPayTermTable (5, 55, 10, 10, 8, 12): a narrow indent,
            ' then description, quantity, unit price, tax rate and line amount. The loop below
            ' addresses rows with its own counter myli rather than with l, and that counter also
            ' advances once for each product id heading.
            Dim productTable As New Table(6, l + 3)
            productTable.AutoFillEmptyCells = False
            productTable.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            ' The default horizontal alignment is centred. Cells below that set no alignment of
            ' their own, such as the header labels and the quantity and price values, are
            ' therefore centred.
            productTable.DefaultHorizontalAlignment = Element.ALIGN_CENTER
            productTable.Cellpadding = 1.5
            productTable.Widths = colWidthPayTermTable
            Dim mccellDescription As New Cell(New Phrase(mMessages.translateEntry("<Description>").ToUpper, m_Css.tTenBold))
            ' Row 0 is the grey header. DESCRIPTION spans columns 0 and 1, followed by QUANTITY,
            ' TARIF/PRICE, VAT and AMOUNT in columns 2 to 5.
            mccellDescription.Colspan = 2
            mccellDescription.Leading = 8
            mccellDescription.VerticalAlignment = Element.ALIGN_MIDDLE
            mccellDescription.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            productTable.AddCell(mccellDescription, New System.Drawing.Point(0, 0))
            Dim mccellQuantity As New Cell(New Phrase(mMessages.translateEntry("<Quantity>").ToUpper, m_Css.tTenBold))
            mccellQuantity.Leading = 8
            mccellQuantity.VerticalAlignment = Element.ALIGN_MIDDLE
            mccellQuantity.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            productTable.AddCell(mccellQuantity, New System.Drawing.Point(0, 2))
            Dim mccellPrice As New Cell(New Phrase(mMessages.translateEntry("<Tarif/Price>").ToUpper, m_Css.tTenBold))
            mccellPrice.Leading = 8
            mccellPrice.VerticalAlignment = Element.ALIGN_MIDDLE
            mccellPrice.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            productTable.AddCell(mccellPrice, New System.Drawing.Point(0, 3))
            Dim mccellVAT As New Cell(New Phrase(mMessages.translateEntry("<VAT>").ToUpper, m_Css.tTenBold))
            mccellVAT.Leading = 8
            mccellVAT.VerticalAlignment = Element.ALIGN_MIDDLE
            mccellVAT.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            productTable.AddCell(mccellVAT, New System.Drawing.Point(0, 4))
            Dim mccellAmount As New Cell(New Phrase(mMessages.translateEntry("<Amount>").ToUpper, m_Css.tTenBold))
            mccellAmount.Leading = 8
            mccellAmount.VerticalAlignment = Element.ALIGN_MIDDLE
            mccellAmount.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            productTable.AddCell(mccellAmount, New System.Drawing.Point(0, 5))

            ' myli is the next free row and starts at 1, just below the header. myId records
            ' product ids that already have a heading, so each id gets exactly one heading even
            ' when several entries share it.
            Dim myli As Integer = 1
            Dim myId As New List(Of Long)
            For Each cProd As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                ' Entries are grouped by prodDetails.id in the order each id first appears. For
                ' entries with ids 7, 9, 7 the rows are: 1 the heading for 7, 2 and 3 the two id-7
                ' entries, 4 the heading for 9, 5 the id-9 entry. myli ends at 6.
                If myId.Contains(cProd.prodDetails.id) = False Then
                    Dim myLineAmountExclTva As Double
                    myLineAmountExclTva = (cProd.quantity * cProd.netprice)
                    Dim myLine As String = returnToCurrencyDbl(myLineAmountExclTva, 2)
                    myId.Add(cProd.prodDetails.id)

                    ' The heading shows the product name after a leading space and spans the
                    ' indent and description columns. Columns 2 to 5 get blank cells with left and
                    ' right borders, so the vertical rules run without a break through the heading
                    ' row.
                    Dim mcFillText As New Phrase(" " & cProd.prodDetails.name, m_Css.tTen)
                    Dim mcProd As New Cell(mcFillText)
                    mcProd.Colspan = 2
                    mcProd.HorizontalAlignment = Element.ALIGN_LEFT
                    mcProd.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    productTable.AddCell(mcProd, New System.Drawing.Point(myli, 0))

                    mcProd = New Cell(New Phrase(" ", m_Css.tTen)) '--- empty cell ---
                    mcProd.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    productTable.AddCell(mcProd, New System.Drawing.Point(myli, 2))
                    mcProd = New Cell(New Phrase(" ", m_Css.tTen)) '--- empty cell ---
                    mcProd.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    productTable.AddCell(mcProd, New System.Drawing.Point(myli, 3))
                    mcProd = New Cell(New Phrase(" ", m_Css.tTen)) '--- empty cell ---
                    mcProd.HorizontalAlignment = Element.ALIGN_RIGHT
                    mcProd.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    productTable.AddCell(mcProd, New System.Drawing.Point(myli, 4))
                    mcProd = New Cell(New Phrase(" ", m_Css.tTen)) '--- empty cell ---
                    mcProd.HorizontalAlignment = Element.ALIGN_RIGHT
                    mcProd.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER

                    productTable.AddCell(mcProd, New System.Drawing.Point(myli, 5))
                    myli += 1
                    ' The inner loop scans the whole list again and prints every entry with the
                    ' current id, the current entry included. Later entries with that id are
                    ' skipped by the myId check, so each entry is printed exactly once, under its
                    ' group's heading.
                    For Each cProd2 As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                        If cProd2.prodDetails.id = cProd.prodDetails.id Then
                            Dim myLineAmountExclTva2 As Double
                            ' The line amount is quantity times netprice, before tax. With
                            ' quantity 3 and netprice 12.5 it is 37.5, which is formatted with 2
                            ' decimals by returnToCurrencyDbl.
                            myLineAmountExclTva2 = (cProd2.quantity * cProd2.netprice)
                            Dim myLine2 As String = returnToCurrencyDbl(myLineAmountExclTva2, 2)
                            Dim mcProdDescr As Phrase
                            mcProdDescr = New Phrase(cProd2.prodDetails.description, m_Css.tSmall)
                            Dim LineDescr As Phrase = New Phrase(mcProdDescr)
                            LineDescr.Leading = 8
                            Dim mcProd2 As New Cell(New Phrase(" ", m_Css.tTen))
                            mcProd2.Leading = 8
                            mcProd2.HorizontalAlignment = Element.ALIGN_LEFT
                            ' Column 0 has only a left border and column 1 only a right border.
                            ' Together they read as one framed description area, indented by the
                            ' narrow first column, and the small style with leading 8 keeps long
                            ' descriptions compact.
                            mcProd2.Border = iTextSharp.text.Rectangle.LEFT_BORDER
                            productTable.AddCell(mcProd2, New System.Drawing.Point(myli, 0))

                            mcProd2 = New Cell(LineDescr)
                            mcProd2.Leading = 8
                            mcProd2.HorizontalAlignment = Element.ALIGN_LEFT
                            mcProd2.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
                            productTable.AddCell(mcProd2, New System.Drawing.Point(myli, 1))

                            mcProd2 = New Cell((New Phrase(CStr(cProd2.quantity), m_Css.tTen)))
                            mcProd2.Leading = 8
                            mcProd2.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                            productTable.AddCell(mcProd2, New System.Drawing.Point(myli, 2))
                            ' The unit price is formatted with 2 decimals like the amount, but it
                            ' sets no alignment, so it is centred by the table default.
                            mcProd2 = New Cell((New Phrase(returnToCurrencyDbl(cProd2.netprice, 2), m_Css.tTen)))
                            mcProd2.Leading = 8
                            mcProd2.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                            productTable.AddCell(mcProd2, New System.Drawing.Point(myli, 3))
                            ' The tax rate outtax is formatted with 0 decimals and followed by a
                            ' spaced percent sign. The amount cell below adds one trailing space
                            ' after the figure. Both cells are right-aligned.
                            mcProd2 = New Cell((New Phrase(returnToCurrencyDbl(cProd2.outtax, 0) & " % ", m_Css.tTen)))
                            mcProd2.Leading = 8
                            mcProd2.HorizontalAlignment = Element.ALIGN_RIGHT
                            mcProd2.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                            productTable.AddCell(mcProd2, New System.Drawing.Point(myli, 4))
                            mcProd2 = New Cell((New Phrase(myLine2 & Chr(32), m_Css.tTen)))
                            mcProd2.Leading = 8
                            mcProd2.HorizontalAlignment = Element.ALIGN_RIGHT
                            mcProd2.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                            productTable.AddCell(mcProd2, New System.Drawing.Point(myli, 5))
                            myli += 1
                        End If
                    Next
                End If
            Next
            ' mcSpace00 spans the first two columns and mcSpace01 fills a single column. The same
            ' two Cell instances are added at every blank position below, which keeps the side
            ' rules running under the list.
            Dim mcSpace00 As New Cell(New Phrase("  ", m_Css.tTen)) '--- zero space ---
            mcSpace00.Colspan = 2
            mcSpace00.VerticalAlignment = Element.ALIGN_MIDDLE
            mcSpace00.HorizontalAlignment = Element.ALIGN_LEFT
            mcSpace00.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER

            Dim mcSpace01 As New Cell(New Phrase("  ", m_Css.tTen)) '--- zero space2 ---
            mcSpace01.VerticalAlignment = Element.ALIGN_MIDDLE
            mcSpace01.HorizontalAlignment = Element.ALIGN_LEFT
            mcSpace01.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER

            ' The closing rows start at myli + 1, and row myli itself gets no cell. In the 7, 9, 7
            ' example myli is 6: row 7 is a blank bordered row, row 8 shows the payment terms, and
            ' the last blank row is 9, or 10 when the invoice is marked paid.
            productTable.AddCell(mcSpace00, New System.Drawing.Point(myli + 1, 0))
            productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 1, 2))
            productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 1, 3))
            productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 1, 4))
            productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 1, 5))

            ' The payment terms line joins a translated label with paymenttype.Name. paymenttype
            ' has to be set, because Name is read from it directly.
            Dim mcPayTerm As New Cell(New Phrase(" " & mMessages.translateEntry("<Payment terms : >") & " " & m_myFactObject.out_Invoice.paymenttype.Name, m_Css.tSmallBold))
            mcPayTerm.Colspan = 2
            mcPayTerm.Leading = 8
            mcPayTerm.VerticalAlignment = Element.ALIGN_MIDDLE
            mcPayTerm.HorizontalAlignment = Element.ALIGN_LEFT
            mcPayTerm.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER

            productTable.AddCell(mcPayTerm, New System.Drawing.Point(myli + 2, 0))
            productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 2, 2))
            productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 2, 3))
            productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 2, 4))
            productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 2, 5))

            If m_myFactObject.out_Invoice.payed = True Then
                ' Raising myli here moves myli + 2 to the row after the payment terms, which is
                ' where the paid line goes. It also pushes the final blank row at myli + 3 down by
                ' one, so the two rows do not land on the same position.
                myli += 1
                Dim mcPayedTerm As New Cell(New Phrase(" " & mMessages.translateEntry("<Invoice payed : >") & " " & CStr(m_myFactObject.out_Invoice.paydate), m_Css.tSmallBold))
                mcPayedTerm.Colspan = 2
                mcPayedTerm.Leading = 8
                mcPayedTerm.VerticalAlignment = Element.ALIGN_MIDDLE
                mcPayedTerm.HorizontalAlignment = Element.ALIGN_LEFT
                mcPayedTerm.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER

                productTable.AddCell(mcPayedTerm, New System.Drawing.Point(myli + 2, 0))
                productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 2, 2))
                productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 2, 3))
                productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 2, 4))
                productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 2, 5))
            End If
            ' This last blank row closes the list with the side borders still drawn, whether or
            ' not the paid line was added.
            productTable.AddCell(mcSpace00, New System.Drawing.Point(myli + 3, 0))
            productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 3, 2))
            productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 3, 3))
            productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 3, 4))
            productTable.AddCell(mcSpace01, New System.Drawing.Point(myli + 3, 5))
            whichDoc.Add(productTable)

            '--- detail table for tax
            Dim colWidths1 As Single() = {50.0F, 15.0F, 20.0F, 15.0F}
            Dim colWidthPriceTermTable As Single() = colWidths1

            ' There are four columns with widths 50, 15, 20 and 15. Column 0 holds the tax-free
            ' note and the duplex notice, column 1 stays blank, column 2 holds the right-aligned
            ' labels and column 3 the amounts.
            Dim taxTABLE As New Table(4, 7)
            taxTABLE.AutoFillEmptyCells = False
            taxTABLE.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            taxTABLE.DefaultHorizontalAlignment = Element.ALIGN_CENTER
            taxTABLE.Cellpadding = 1.5
            taxTABLE.Border = 0

            '--- pass to right (line 1 & 2 filled with text
            taxTABLE.Offset = 5.0F
            taxTABLE.Widths = colWidthPriceTermTable

            ' mcTotNTCell01 is one blank, borderless cell. It is reused at every filler position
            ' in columns 0 and 1 and across whole blank rows.
            Dim mcTotNTCell01 As New Cell(New Phrase(" ", m_Css.tTenBold))
            mcTotNTCell01.Leading = 8
            mcTotNTCell01.VerticalAlignment = Element.ALIGN_MIDDLE
            mcTotNTCell01.Border = 0
            taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(0, 0))
            taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(0, 1))

            Dim mcTotNT As New Cell(New Phrase(mMessages.translateEntry("<Subtotal>").ToUpper & " ", m_Css.tTen))
            mcTotNT.Leading = 8
            mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
            mcTotNT.Border = 0
            mcTotNT.UseVariableBorders = True
            taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(0, 2))

            ' Every amount in this table is printed as the currency symbol, a space, and the value
            ' formatted with 2 decimals. The label cells turn their border off; the amount cells
            ' do not set Border.
            mcTotNT = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet, 2), m_Css.tTen))
            mcTotNT.Leading = 8
            mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
            mcTotNT.UseVariableBorders = True
            taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(0, 3))
            '--- count number of tax etc to be able to add blank line and amountonly if necessary
            Dim y1 As Integer = 1

            ' amount_discount gets its own row only when it is greater than zero, and it is
            ' printed as stored.
            If m_myFactObject.out_Invoice.amount_discount > 0 Then
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(1, 0))
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(1, 1))
                mcTotNT = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " ", m_Css.tTen))
                mcTotNT.Leading = 8
                mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
                mcTotNT.Border = 0
                mcTotNT.UseVariableBorders = True
                taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(1, 2))
                mcTotNT = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.amount_discount, 2), m_Css.tTen))
                mcTotNT.Leading = 8
                mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
                mcTotNT.UseVariableBorders = True
                taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(1, 3))
                y1 += 1
            Else
                '--- do nothing
            End If
            If m_myFactObject.out_Invoice.percent_discount > 0 Then
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1, 0))
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1, 1))
                ' The label ends with percent_discount converted to Double inside parentheses, so
                ' a rate of 10 is shown as (10%) after the translated word.
                mcTotNT = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " (" & Convert.ToDouble(m_myFactObject.out_Invoice.percent_discount) & "%) ", m_Css.tTen))
                mcTotNT.Leading = 8
                mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
                mcTotNT.Border = 0
                mcTotNT.UseVariableBorders = True
                taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(y1, 2))
                ' This line prints InvoiceTotalNet minus InvoiceTotalNetWithDiscount, the percentage
                ' part. With a net of 200.00 and a discounted net of 180.00 it shows 20.00, a positive
                ' figure, like the amount discount line above, which prints amount_discount as it is.
                mcTotNT = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet - m_myFactObject.out_Invoice.InvoiceTotalNetWithDiscount, 2), m_Css.tTen))
                mcTotNT.Leading = 8
                mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
                mcTotNT.UseVariableBorders = True
                taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(y1, 3))
                y1 += 1
            Else
                '--- do nothing
            End If
            ' When either discount applies, a TOTAL row shows InvoiceTotalNetWithDiscount. With
            ' both discounts the amount row is 1, the percent row 2 and the discounted total 3,
            ' leaving y1 at 4. With no discount y1 stays at 1 and the tax row follows the subtotal
            ' directly.
            If (m_myFactObject.out_Invoice.amount_discount > 0) Or (m_myFactObject.out_Invoice.percent_discount > 0) Then
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1, 0))
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1, 1))
                mcTotNT = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tTen))
                mcTotNT.Leading = 8
                mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
                mcTotNT.Border = 0
                mcTotNT.UseVariableBorders = True
                taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(y1, 2))
                mcTotNT = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNetWithDiscount, 2), m_Css.tTen))
                mcTotNT.Leading = 8
                mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
                mcTotNT.UseVariableBorders = True
                taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(y1, 3))
                y1 += 1
            Else
                '--- do nothing
            End If
            ' On a tax-free invoice the taxFreeText setting goes in column 0 of the tax row,
            ' left-aligned and in the small style. Otherwise that position gets no cell.
            If m_myFactObject.out_Invoice.taxFree = True Then
                mcTotNT = New Cell(New Phrase(My.Settings.taxFreeText, m_Css.tSmall))
                mcTotNT.Leading = 8
                mcTotNT.HorizontalAlignment = Element.ALIGN_LEFT
                mcTotNT.Border = 0
                mcTotNT.UseVariableBorders = True
                taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(y1, 0))
            End If
            taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1, 1))

            mcTotNT = New Cell(New Phrase(mMessages.translateEntry("<Tax>").ToUpper & " ", m_Css.tTen))
            mcTotNT.Leading = 8
            mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
            mcTotNT.Border = 0
            mcTotNT.UseVariableBorders = True
            taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(y1, 2))
            ' The tax row shows InvoiceTotalVat in row y1, after any discount rows.
            mcTotNT = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalVat, 2), m_Css.tTen))
            mcTotNT.Leading = 8
            mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
            mcTotNT.UseVariableBorders = True
            taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(y1, 3))

            ' Row y1 + 1 is a full blank row that separates the tax line from the grand total.
            taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 1, 0))
            taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 1, 1))
            taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 1, 2))
            taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 1, 3))
            ' With duplex printing, a translated note about the general conditions on the back
            ' goes in column 0 beside the grand total, in row y1 + 2. This pairs with the NewPage
            ' request made before closing.
            If m_myFactObject.printDuplex = True Then
                mcTotNT = New Cell(New Phrase(mMessages.translateEntry("<General conditions printed on backside>"), m_Css.tSmall))
                mcTotNT.Leading = 8
                mcTotNT.HorizontalAlignment = Element.ALIGN_LEFT
                mcTotNT.Border = 0
                mcTotNT.UseVariableBorders = True
                taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(y1 + 2, 0))
            End If
            taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 2, 1))
            mcTotNT = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tElevenBold))
            mcTotNT.Leading = 12

            mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
            mcTotNT.Border = 0
            mcTotNT.UseVariableBorders = True
            taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(y1 + 2, 2))
            ' The grand total InvoiceTotalAll uses the tElevenBold style with leading 12 and a
            ' 2-point border around the amount cell, which sets it apart from the lines above that
            ' use leading 8.
            mcTotNT = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalAll, 2), m_Css.tElevenBold))
            mcTotNT.Leading = 12
            mcTotNT.UseBorderPadding = True
            mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
            mcTotNT.BorderWidth = 2
            mcTotNT.UseVariableBorders = True
            taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(y1 + 2, 3))
            ' Both conditions must hold: prepaid has to be set and prepaid_amount has to be
            ' positive. The block then adds a blank row, PREPAID at y1 + 4, another blank row, and
            ' TO PAY with InvoiceTotalToPay at y1 + 6, styled like the grand total. With no
            ' discounts y1 is 1, so TO PAY lands on row 7.
            If m_myFactObject.out_Invoice.prepaid = True And m_myFactObject.out_Invoice.prepaid_amount > 0 Then
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 3, 0))
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 3, 1))
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 3, 2))
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 3, 3))
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 4, 0))
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 4, 1))
                mcTotNT = New Cell(New Phrase(mMessages.translateEntry("<Prepaid>").ToUpper & " ", m_Css.tTen))
                mcTotNT.Leading = 8
                mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
                mcTotNT.Border = 0
                mcTotNT.UseVariableBorders = True
                taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(y1 + 4, 2))
                mcTotNT = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.prepaid_amount, 2), m_Css.tTen))
                mcTotNT.Leading = 8
                mcTotNT.UseBorderPadding = True
                mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
                mcTotNT.UseVariableBorders = True
                taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(y1 + 4, 3))
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 5, 0))
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 5, 1))
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 5, 2))
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 5, 3))
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 6, 0))
                taxTABLE.AddCell(mcTotNTCell01, New System.Drawing.Point(y1 + 6, 1))
                mcTotNT = New Cell(New Phrase(mMessages.translateEntry("<To pay>").ToUpper & " ", m_Css.tElevenBold))
                mcTotNT.Leading = 12
                mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
                mcTotNT.Border = 0
                mcTotNT.UseVariableBorders = True
                taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(y1 + 6, 2))
                mcTotNT = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalToPay, 2), m_Css.tElevenBold))
                mcTotNT.Leading = 12
                mcTotNT.UseBorderPadding = True
                mcTotNT.HorizontalAlignment = Element.ALIGN_RIGHT
                mcTotNT.BorderWidth = 2
                mcTotNT.UseVariableBorders = True
                taxTABLE.AddCell(mcTotNT, New System.Drawing.Point(y1 + 6, 3))
            End If

            ' The totals table is added and followed by one spacer paragraph.
            whichDoc.Add(taxTABLE)
            whichDoc.Add(p1)

            '--- Remark ---
            '--- if we need to use the remark from the netdoc
            If m_myFactObject.out_Invoice.useRemark = True Then
                Dim p3 As Paragraph = New Paragraph()
                p3.Alignment = Element.ALIGN_CENTER
                Dim c3 As Chunk = New Chunk(" ", m_Css.tSmall)
                p3.Add(c3)

                Dim p2a As Paragraph = New Paragraph()
                p2a.Alignment = Element.ALIGN_CENTER
                Dim c2a As New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                p2a.Add(c2a)
                Dim p2 As Paragraph = New Paragraph()
                p2.Alignment = Element.ALIGN_CENTER
                Dim c2 As New Chunk(m_myFactObject.out_Invoice.remark, m_Css.tMedium)
                p2.Add(c2)
                whichDoc.Add(p_line)
                whichDoc.Add(p2a)
                whichDoc.Add(p2)
                whichDoc.Add(p_line)
            End If

            Dim p5 As Paragraph = New Paragraph()
            p5.Alignment = Element.ALIGN_CENTER
            ' The myFreeText setting is added centred in the tTenBold style as the last block,
            ' whether or not a remark was printed.
            Dim c5 As New Chunk(My.Settings.myFreeText, m_Css.tTenBold)
            p5.Add(c5)
            whichDoc.Add(p5)

        Catch ex As iTextSharp.text.DocumentException
            ' Only these three exception types are caught. Each is logged through
            ' Main.err.appendError with a translated label and shown in a message box. Execution
            ' then continues to the closing code below, keeping whatever content was already
            ' added.
            Main.err.appendError(ex, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(ex.Message)
        Catch ex As System.IO.IOException
            Main.err.appendError(ex, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ex.Message)
        Catch ex As System.NullReferenceException
            Main.err.appendError(ex, mMessages.translateEntry("<Template null reference exception>"))
            MessageBox.Show(ex.Message)
        End Try
        '--- end detail table ---
        If m_myFactObject.printDuplex = True Then
            whichDoc.NewPage()
        End If

        ' Close finishes the document here. Any other exception type leaves the function before
        ' this line, without closing the document.
        whichDoc.Close()

        Return whichDoc
    End Function


#End Region

#End Region

End Class
