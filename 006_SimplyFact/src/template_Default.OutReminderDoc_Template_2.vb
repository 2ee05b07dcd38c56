' Lays out an invoice reminder as a PDF on a Document supplied by the caller, using iTextSharp and
' the data held in m_myFactObject. The page is built from top to bottom: a logo and the company
' title, a grid of company details, a block with the customer and invoice data, a header row and
' one row per product, a block of totals with optional discount and prepaid rows, and an optional
' remark. The margins depend on useEuroForm and printDuplex, and they are set before the document
' is opened. A DocumentException or IOException is logged through Main.err and shown in a message
' box. Execution then goes on, so the document is still closed and returned.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class template_Default

#Region "Generate document template 002"
    ''' <summary>
    ''' whichDoc must not be open yet, because this method sets its margins and then calls Open. The
    ''' same instance is returned after Close, so the caller gets a finished document that accepts
    ''' no further content. useEuroForm takes precedence over printDuplex when the margins are
    ''' chosen.
    ''' </summary>
    Private Function generateOutReminderDoc_Template_2(ByVal whichDoc As Document, ByVal useEuroForm As Boolean) As Document
        Try
            'logo
            Dim mylogo As Image = Image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))
            ' ScaleToFit keeps the aspect ratio, so the logo fits inside a 100 by 100 point box
            ' and is never stretched.
            mylogo.ScaleToFit(100, 100)
            ' The x offset puts the logo's left edge 125 points from the right page edge, which
            ' leaves room for the 100-point-wide image. On a page 595 wide, for example, x = 470.
            ' The -60 y offset moves the image down from the baseline of its line.
            Dim imgRight As New Chunk(mylogo, whichDoc.PageSize.Width - 125, -60)

            ' The logo and the title go in separate paragraphs so that centering the title does
            ' not move the image chunk.
            Dim oParagraphImg As New Paragraph
            Dim oParagraphTitle As New Paragraph
            Dim oParagraphTable As New Paragraph

            'Logo always in the upper corner
            Dim txtTitle As New Chunk(m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))
            oParagraphImg.Add(imgRight)
            oParagraphTitle.Add(txtTitle)
            oParagraphTitle.Alignment = Element.ALIGN_CENTER
            'Setting the document margin's...
            If useEuroForm = True Then
                ' SetMargins takes left, right, top, bottom. The euro form keeps 20-point side
                ' margins and reserves 120 + 120 = 240 points at the bottom of every page, so body
                ' content stops well above the bottom edge.
                whichDoc.SetMargins(20, 20, 40, 120 + 120)
            ElseIf m_myFactObject.printDuplex = True Then
                ' Duplex printing gets zero side margins and only a 40-point bottom margin.
                whichDoc.SetMargins(0, 0, 40, 40)
            Else
                ' The default layout uses zero side margins and a 120-point bottom margin, which
                ' is half of the euro form's reserve.
                whichDoc.SetMargins(0, 0, 40, 120)
            End If
            ' Open must come after SetMargins. Margins changed later only take effect from the
            ' next page, so the first page would keep the old ones.
            whichDoc.Open()
            whichDoc.Add(oParagraphImg)
            whichDoc.Add(oParagraphTitle)

            'Create header table for header text 
            Dim HeaderArrangeTable As New Table(4, 4) 'please note: you specify the number of rows and columns at the constructor
            ' The iTextSharp Table constructor takes (columns, rows), and each Point passed to
            ' AddCell below is (row, column). Column 0 therefore stacks name, street, zip/city and
            ' country, column 1 holds VAT and phone numbers, column 2 the bank data, and column 3
            ' web and email. AutoFillEmptyCells off means only slots given a cell are drawn, so
            ' the empty-phrase cells below are placed explicitly.
            HeaderArrangeTable.AutoFillEmptyCells = False
            HeaderArrangeTable.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.Alignment = Table.ALIGN_MIDDLE
            Dim cell1 As New Cell(New Phrase(m_myFactObject.compName, m_Css.tSmall))
            cell1.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell1, New System.Drawing.Point(0, 0))

            Dim cell7 As New Cell(New Phrase(m_myFactObject.adressStreet, m_Css.tSmall))
            cell7.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell7, New System.Drawing.Point(1, 0))

            Dim cell10 As New Cell(New Phrase(m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tSmall))
            cell10.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell10, New System.Drawing.Point(2, 0))

            Dim cell11 As New Cell(New Phrase(m_myFactObject.adressCountry.name, m_Css.tSmall))
            cell11.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell11, New System.Drawing.Point(3, 0))

            Dim cell2 As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.VatNr, m_Css.tSmall))
            cell2.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell2, New System.Drawing.Point(0, 1))

            ' An empty phrase keeps slot (1,1) occupied, so telephone and fax stay on rows 2 and 3
            ' of the VAT column.
            Dim cell8 As New Cell(New Phrase("", m_Css.tSmall))
            cell8.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell8, New System.Drawing.Point(1, 1))

            Dim cell13 As New Cell(New Phrase(mMessages.translateEntry("<Tel>") & " : " & m_myFactObject.telNr, m_Css.tSmall))
            cell13.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell13, New System.Drawing.Point(2, 1))

            Dim cell18 As New Cell(New Phrase(mMessages.translateEntry("<Fax>") & " : " & m_myFactObject.faxNr, m_Css.tSmall))
            cell18.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell18, New System.Drawing.Point(3, 1))

            Dim cell3 As New Cell(New Phrase(m_myFactObject.bankBank.name, m_Css.tSmall))
            cell3.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell3, New System.Drawing.Point(0, 2))

            Dim cell9 As New Cell(New Phrase(m_myFactObject.bankAccount, m_Css.tSmall))
            cell9.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell9, New System.Drawing.Point(1, 2))

            Dim cell14 As New Cell(New Phrase(mMessages.translateEntry("<BIC>") & " : " & m_myFactObject.bankBank.bic, m_Css.tSmall))
            cell14.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell14, New System.Drawing.Point(2, 2))

            Dim cell19 As New Cell(New Phrase(mMessages.translateEntry("<Iban>") & " : " & m_myFactObject.bankIban, m_Css.tSmall))
            cell19.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell19, New System.Drawing.Point(3, 2))

            Dim cell4 As New Cell(New Phrase(m_myFactObject.webAdress, m_Css.tSmall))
            cell4.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell4, New System.Drawing.Point(0, 3))

            Dim cell12 As New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmall))
            cell12.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell12, New System.Drawing.Point(1, 3))

            ' Slots (2,3) and (3,3) also get empty phrases, so every one of the 16 positions in
            ' the 4 by 4 grid has a cell.
            Dim cell15 As New Cell(New Phrase("", m_Css.tSmall))
            cell15.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell15, New System.Drawing.Point(2, 3))

            Dim cell20 As New Cell(New Phrase("", m_Css.tSmall))
            cell20.Border = Rectangle.NO_BORDER
            HeaderArrangeTable.AddCell(cell20, New System.Drawing.Point(3, 3))

            whichDoc.Add(HeaderArrangeTable)

            'Create flyer subject top date nr
            Dim FlyerArrangeTable As New Table(3, 4) 'please note: you specify the number of rows and columns at the constructor
            ' This table has 3 columns and 4 rows. Column 0 holds invoice date, customer id,
            ' customer VAT and the invoice number in the larger bold font. Column 2 holds the
            ' customer's name and address. Column 1 receives no cell and, with auto-fill off,
            ' stays an empty gap between the two blocks.
            FlyerArrangeTable.Alignment = Table.ALIGN_MIDDLE
            FlyerArrangeTable.AutoFillEmptyCells = False
            FlyerArrangeTable.Border = Rectangle.NO_BORDER

            Dim cell26 As New Cell(New Phrase(mMessages.translateEntry("<Invoice date>") & " : " & m_myFactObject.out_Invoice.invoice_date, m_Css.tMediumBold))
            cell26.Border = Rectangle.NO_BORDER
            FlyerArrangeTable.AddCell(cell26, New System.Drawing.Point(0, 0))

            Dim cell27 As New Cell(New Phrase(mMessages.translateEntry("<Customer>") & " : " & m_myFactObject.out_Invoice.completeCustomer.id, m_Css.tMediumBold))
            cell27.Border = Rectangle.NO_BORDER
            FlyerArrangeTable.AddCell(cell27, New System.Drawing.Point(1, 0))

            Dim cell28 As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.out_Invoice.completeCustomer.vat, m_Css.tMediumBold))
            cell28.Border = Rectangle.NO_BORDER
            FlyerArrangeTable.AddCell(cell28, New System.Drawing.Point(2, 0))

            Dim cell29 As New Cell(New Phrase(mMessages.translateEntry("<Invoice nr>") & " : " & m_myFactObject.out_Invoice.invoice_nr, m_Css.tBigBold))
            cell29.Border = Rectangle.NO_BORDER
            FlyerArrangeTable.AddCell(cell29, New System.Drawing.Point(3, 0))

            Dim cell25 As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tMediumBold))
            cell25.Border = Rectangle.NO_BORDER
            FlyerArrangeTable.AddCell(cell25, New System.Drawing.Point(0, 2))

            Dim cell31 As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressStreet, m_Css.tMedium))
            cell31.Border = Rectangle.NO_BORDER
            FlyerArrangeTable.AddCell(cell31, New System.Drawing.Point(1, 2))

            Dim cell32 As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressZip & " " & m_myFactObject.out_Invoice.completeCustomer.adressCity, m_Css.tMedium))
            cell32.Border = Rectangle.NO_BORDER
            FlyerArrangeTable.AddCell(cell32, New System.Drawing.Point(2, 2))

            Dim cell33 As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressCountry.name, m_Css.tMedium))
            cell33.Border = Rectangle.NO_BORDER
            FlyerArrangeTable.AddCell(cell33, New System.Drawing.Point(3, 2))

            whichDoc.Add(FlyerArrangeTable)
            ''End header and customer **********************************************************************************************************

            ' Create top separation line
            Dim p3 As New Paragraph("  __________________________________________________", m_Css.tLineBold)
            p3.Alignment = Element.ALIGN_MIDDLE

            'Arranged table description top
            Dim DescrArrangeTableTop As New Table(6, 1) 'please note: you specify the number of rows and columns at the constructor
            ' This table is a single header row of six columns. The table has a top border and
            ' each cell a bottom border, so the header is framed by one line above and one below.
            DescrArrangeTableTop.Alignment = Table.ALIGN_MIDDLE
            DescrArrangeTableTop.AutoFillEmptyCells = False
            DescrArrangeTableTop.Border = Rectangle.TOP_BORDER
            ' The widths are relative proportions that add up to 100; the description column gets
            ' 45 of them. The same array is assigned to the product table so its columns line up
            ' under these headers.
            Dim myTopwidths As Single() = {10, 10, 45, 15, 10, 10}
            DescrArrangeTableTop.Widths = myTopwidths

            ' The trailing vbCrLf & " " gives every header cell a second, blank line, so all six
            ' headers get the same two-line height.
            Dim cell3_topLine As New Cell(New Phrase(mMessages.translateEntry("<Article>") & " : " & vbCrLf & " ", m_Css.tSmall))
            cell3_topLine.Border = Rectangle.BOTTOM_BORDER
            DescrArrangeTableTop.AddCell(cell3_topLine, New System.Drawing.Point(0, 0))

            Dim cell4_topLine As New Cell(New Phrase(mMessages.translateEntry("<#>") & " : " & vbCrLf & " ", m_Css.tSmall))
            cell4_topLine.Border = Rectangle.BOTTOM_BORDER
            DescrArrangeTableTop.AddCell(cell4_topLine, New System.Drawing.Point(0, 1))

            Dim cell5_topLine As New Cell(New Phrase(mMessages.translateEntry("<Description>") & " : " & vbCrLf & " ", m_Css.tSmall))
            cell5_topLine.Border = Rectangle.BOTTOM_BORDER
            DescrArrangeTableTop.AddCell(cell5_topLine, New System.Drawing.Point(0, 2))

            Dim cell6_topLine As New Cell(New Phrase(mMessages.translateEntry("<Price>") & " : " & vbCrLf & " ", m_Css.tSmall))
            cell6_topLine.Border = Rectangle.BOTTOM_BORDER
            DescrArrangeTableTop.AddCell(cell6_topLine, New System.Drawing.Point(0, 3))

            Dim cell7_topLine As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & vbCrLf & " ", m_Css.tSmall))
            cell7_topLine.Border = Rectangle.BOTTOM_BORDER
            DescrArrangeTableTop.AddCell(cell7_topLine, New System.Drawing.Point(0, 4))

            Dim cell8_topLine As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : " & vbCrLf & " ", m_Css.tSmall))
            cell8_topLine.Border = Rectangle.BOTTOM_BORDER
            DescrArrangeTableTop.AddCell(cell8_topLine, New System.Drawing.Point(0, 5))

            whichDoc.Add(DescrArrangeTableTop)

            'Arranged table for articles description
            Dim totalRows As Integer = 0
            ' The row count of the product table equals the number of products, so each product
            ' gets exactly one row at index nextRow.
            totalRows = m_myFactObject.out_Invoice.listOfProducts.Count
            Dim DescrArrangeTable As New Table(6, totalRows) 'please note: you specify the number of rows and columns at the constructor
            DescrArrangeTable.Alignment = Table.ALIGN_MIDDLE
            DescrArrangeTable.AutoFillEmptyCells = False
            DescrArrangeTable.Border = Rectangle.NO_BORDER
            DescrArrangeTable.Widths = myTopwidths

            Dim varcellSmall As Cell
            ' nextRow is the row part of every Point in the loop and goes up by one after all six
            ' cells of a product are placed.
            Dim nextRow As Integer = 0
            For Each prod As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                ' The line total is gross: quantity times net unit price, raised by outtax read as
                ' a percentage. For example, 3 × 10.00 with outtax 21 gives 30 × 1.21 = 36.30. The
                ' price column shows the net unit price, while this total includes VAT.
                Dim total As Double = (prod.quantity * prod.netprice) * (1 + (prod.outtax / 100))

                varcellSmall = New Cell(New Phrase(prod.prodDetails.code, m_Css.tSmall))
                varcellSmall.Border = Rectangle.NO_BORDER
                DescrArrangeTable.AddCell(varcellSmall, New System.Drawing.Point(nextRow, 0))

                varcellSmall = New Cell(New Phrase(CStr(prod.quantity), m_Css.tSmall))
                varcellSmall.Border = Rectangle.NO_BORDER
                DescrArrangeTable.AddCell(varcellSmall, New System.Drawing.Point(nextRow, 1))

                varcellSmall = New Cell(New Phrase(prod.prodDetails.description, m_Css.tSmall))
                varcellSmall.Border = Rectangle.NO_BORDER
                DescrArrangeTable.AddCell(varcellSmall, New System.Drawing.Point(nextRow, 2))

                ' The net unit price and the line total are formatted through returnToCurrencyDbl
                ' with 2 as the second argument, and no currency symbol is appended in the product
                ' rows.
                varcellSmall = New Cell(New Phrase(returnToCurrencyDbl(prod.netprice, 2), m_Css.tSmall))
                varcellSmall.Border = Rectangle.NO_BORDER
                DescrArrangeTable.AddCell(varcellSmall, New System.Drawing.Point(nextRow, 3))

                ' The tax rate is printed as its raw CStr value without a percent sign, because
                ' the column header already names it.
                varcellSmall = New Cell(New Phrase(CStr(prod.outtax), m_Css.tSmall))
                varcellSmall.Border = Rectangle.NO_BORDER
                DescrArrangeTable.AddCell(varcellSmall, New System.Drawing.Point(nextRow, 4))

                varcellSmall = New Cell(New Phrase(returnToCurrencyDbl(total, 2), m_Css.tSmall))
                varcellSmall.Border = Rectangle.NO_BORDER
                DescrArrangeTable.AddCell(varcellSmall, New System.Drawing.Point(nextRow, 5))
                nextRow += 1
            Next
            whichDoc.Add(DescrArrangeTable)



            ' This one Paragraph instance is added here and again twice around the remark, giving
            ' the same centered rule line each time.
            Dim p2 As New Paragraph("_____________________________________", m_Css.tLine)
            p2.Alignment = Element.ALIGN_CENTER

            whichDoc.Add(p2)


            'Arranged table for midleft part
            Dim myListMidleftwidths As Single() = {65, 15, 15, 5}

            ' This table has 4 columns and 8 rows, with widths 65/15/15/5. Column 0 holds the
            ' payment status, the due date, an empty cell and the payment terms. Column 1 holds
            ' right-aligned labels and column 2 the matching amounts on the same rows: net, VAT,
            ' discount, percentage, rule line, total, prepaid and to pay. Column 3 receives no
            ' cells.
            Dim MidleftArrangeTablePart As New Table(4, 8) 'please note: you specify the number of rows and columns at the constructor
            MidleftArrangeTablePart.Alignment = Table.ALIGN_MIDDLE
            MidleftArrangeTablePart.AutoFillEmptyCells = False
            MidleftArrangeTablePart.Border = Rectangle.NO_BORDER
            MidleftArrangeTablePart.Widths = myListMidleftwidths
            Dim cellBigMid5 As Cell
            ' The payed flag only chooses which translated status sentence is shown; the amounts
            ' below are printed the same way in both cases.
            If m_myFactObject.out_Invoice.payed = True Then
                cellBigMid5 = New Cell(New Phrase(mMessages.translateEntry("<Invoice already payed>"), m_Css.tMedium))
            Else
                cellBigMid5 = New Cell(New Phrase(mMessages.translateEntry("<Invoice to be payed>"), m_Css.tMedium))
            End If
            cellBigMid5.Border = Rectangle.NO_BORDER
            MidleftArrangeTablePart.AddCell(cellBigMid5, New System.Drawing.Point(0, 0))

            Dim cellBigMid6 As New Cell(New Phrase(mMessages.translateEntry("<Please pay before>") & " : " & m_myFactObject.out_Invoice.exp_date, m_Css.tMediumBold))
            cellBigMid6.Border = Rectangle.NO_BORDER
            MidleftArrangeTablePart.AddCell(cellBigMid6, New System.Drawing.Point(1, 0))

            Dim cellBigMid8 As New Cell(New Phrase("", m_Css.tSmall))
            cellBigMid8.Border = Rectangle.NO_BORDER
            cellBigMid8.HorizontalAlignment = Cell.ALIGN_RIGHT
            MidleftArrangeTablePart.AddCell(cellBigMid8, New System.Drawing.Point(2, 0))

            Dim cellBigMid9 As New Cell(New Phrase(mMessages.translateEntry("<Payment terms>") & " : " & m_myFactObject.out_Invoice.paymenttype.Name, m_Css.tSmall))
            cellBigMid9.Border = Rectangle.NO_BORDER
            MidleftArrangeTablePart.AddCell(cellBigMid9, New System.Drawing.Point(3, 0))

            Dim cellBigMid1 As New Cell(New Phrase(mMessages.translateEntry("<Total net>") & " : ", m_Css.tMediumBold))
            cellBigMid1.Border = Rectangle.NO_BORDER
            cellBigMid1.HorizontalAlignment = Cell.ALIGN_RIGHT
            MidleftArrangeTablePart.AddCell(cellBigMid1, New System.Drawing.Point(0, 1))

            Dim cellBigMid2 As New Cell(New Phrase(mMessages.translateEntry("<Total vat>") & " : ", m_Css.tMediumBold))
            cellBigMid2.Border = Rectangle.NO_BORDER
            cellBigMid2.HorizontalAlignment = Cell.ALIGN_RIGHT
            MidleftArrangeTablePart.AddCell(cellBigMid2, New System.Drawing.Point(1, 1))

            ' The discount label appears only when amount_discount is above zero, the same test
            ' that guards its value at row 2 of column 2. Label and value therefore appear
            ' together, and otherwise row 2 stays blank because auto-fill is off.
            If m_myFactObject.out_Invoice.amount_discount > 0 Then
                Dim cellBigMid3 As New Cell(New Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                cellBigMid3.Border = Rectangle.NO_BORDER
                cellBigMid3.HorizontalAlignment = Cell.ALIGN_RIGHT
                MidleftArrangeTablePart.AddCell(cellBigMid3, New System.Drawing.Point(2, 1))
            End If
            ' The percentage row follows the same rule: label and value appear only when
            ' percent_discount is above zero, so a zero percentage leaves row 3 empty.
            If m_myFactObject.out_Invoice.percent_discount > 0 Then
                Dim celTotalProcent As New Cell(New Phrase(" %: ", m_Css.tMediumBold))
                celTotalProcent.Border = Rectangle.NO_BORDER
                celTotalProcent.HorizontalAlignment = Cell.ALIGN_RIGHT
                MidleftArrangeTablePart.AddCell(celTotalProcent, New System.Drawing.Point(3, 1))
            End If
            ' Row 4 draws an underscore rule in both the label and the value column, separating
            ' the items above from the Total row.
            Dim cellBigMid = New Cell(New Phrase("__________", m_Css.tMediumBold))
            cellBigMid.Border = Rectangle.NO_BORDER
            cellBigMid.HorizontalAlignment = Cell.ALIGN_RIGHT
            MidleftArrangeTablePart.AddCell(cellBigMid, New System.Drawing.Point(4, 1))

            Dim cellBigMid4 As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : ", m_Css.tMediumBold))
            cellBigMid4.Border = Rectangle.NO_BORDER
            cellBigMid4.HorizontalAlignment = Cell.ALIGN_RIGHT
            MidleftArrangeTablePart.AddCell(cellBigMid4, New System.Drawing.Point(5, 1))

            ' The net total is passed 4 as its second argument, while the VAT total below is
            ' passed 2. Each amount is followed by a space and the currency symbol.
            Dim cellBigMid5b As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            cellBigMid5b.Border = Rectangle.NO_BORDER
            cellBigMid5b.HorizontalAlignment = Cell.ALIGN_RIGHT
            MidleftArrangeTablePart.AddCell(cellBigMid5b, New System.Drawing.Point(0, 2))

            Dim cellBigMid6b As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalVat, 2) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            cellBigMid6b.Border = Rectangle.NO_BORDER
            cellBigMid6b.HorizontalAlignment = Cell.ALIGN_RIGHT
            MidleftArrangeTablePart.AddCell(cellBigMid6b, New System.Drawing.Point(1, 2))
            If m_myFactObject.out_Invoice.amount_discount > 0 Then
                ' The discount amount is shown with a leading " - ", e.g. amount_discount 15
                ' prints as " - " plus the formatted 15 and the symbol. The template only displays
                ' it and does not subtract it from any total itself.
                Dim cellBigMid7b As New Cell(New Phrase(" - " & returnToCurrencyDbl(m_myFactObject.out_Invoice.amount_discount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                cellBigMid7b.Border = Rectangle.NO_BORDER
                cellBigMid7b.HorizontalAlignment = Cell.ALIGN_RIGHT
                MidleftArrangeTablePart.AddCell(cellBigMid7b, New System.Drawing.Point(2, 2))
            End If
            If m_myFactObject.out_Invoice.percent_discount > 0 Then
                ' A percentage of 5, for example, prints as " - 5 %".
                Dim celTotalProcent As New Cell(New Phrase(" - " & CStr(m_myFactObject.out_Invoice.percent_discount) & " %" _
                                           , m_Css.tMediumBold))
                celTotalProcent.Border = Rectangle.NO_BORDER
                celTotalProcent.HorizontalAlignment = Cell.ALIGN_RIGHT
                MidleftArrangeTablePart.AddCell(celTotalProcent, New System.Drawing.Point(3, 2))
            End If
            Dim cellBigMid4b = New Cell(New Phrase("___________", m_Css.tMediumBold))
            cellBigMid4b.Border = Rectangle.NO_BORDER
            cellBigMid4b.HorizontalAlignment = Cell.ALIGN_RIGHT
            MidleftArrangeTablePart.AddCell(cellBigMid4b, New System.Drawing.Point(4, 2))

            ' InvoiceTotalAll is read from the invoice object as it is. This method does not add
            ' up the product rows, so the per-line totals above are not checked against it.
            Dim cellBigMid8b As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalAll, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            cellBigMid8b.Border = Rectangle.NO_BORDER
            cellBigMid8b.HorizontalAlignment = Cell.ALIGN_RIGHT
            MidleftArrangeTablePart.AddCell(cellBigMid8b, New System.Drawing.Point(5, 2))

            ' The prepaid and to-pay rows (6 and 7) are added only when the prepaid flag is set
            ' and the prepaid amount is above zero. Otherwise the last two rows of the 8-row table
            ' stay empty.
            If (m_myFactObject.out_Invoice.prepaid AndAlso m_myFactObject.out_Invoice.prepaid_amount > 0) Then
                Dim cellPrepaidTotal As New Cell(New Phrase(mMessages.translateEntry("<Prepaid>") & " : ", m_Css.tMediumBold))
                cellPrepaidTotal.Border = Rectangle.NO_BORDER
                cellPrepaidTotal.HorizontalAlignment = Cell.ALIGN_RIGHT
                MidleftArrangeTablePart.AddCell(cellPrepaidTotal, New System.Drawing.Point(6, 1))

                Dim cellBigMid9t As New Cell(New Phrase(mMessages.translateEntry("<To pay>") & " : ", m_Css.tMediumBold))
                cellBigMid9t.Border = Rectangle.NO_BORDER
                cellBigMid9t.HorizontalAlignment = Cell.ALIGN_RIGHT
                MidleftArrangeTablePart.AddCell(cellBigMid9t, New System.Drawing.Point(7, 1))

                Dim cellPrepaidTotalValue As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.prepaid_amount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                cellPrepaidTotalValue.Border = Rectangle.NO_BORDER
                cellPrepaidTotalValue.HorizontalAlignment = Cell.ALIGN_RIGHT
                MidleftArrangeTablePart.AddCell(cellPrepaidTotalValue, New System.Drawing.Point(6, 2))

                ' The amount to pay comes from InvoiceTotalToPay on the invoice; it is not
                ' computed here as total minus prepaid.
                Dim cellBigPayed9total As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalToPay, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                cellBigPayed9total.Border = Rectangle.NO_BORDER
                cellBigPayed9total.HorizontalAlignment = Cell.ALIGN_RIGHT
                MidleftArrangeTablePart.AddCell(cellBigPayed9total, New System.Drawing.Point(7, 2))
            End If

            whichDoc.Add(MidleftArrangeTablePart)

            ' When useRemark is set, the remark heading and text are placed between two copies of
            ' the rule line p2, each part centered.
            If m_myFactObject.out_Invoice.useRemark = True Then
                Dim oParagraphRemarkText As New Paragraph
                oParagraphRemarkText.Alignment = Element.ALIGN_CENTER
                Dim chunkRemarkText As New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                oParagraphRemarkText.Add(chunkRemarkText)

                Dim oParagraphRemark As New Paragraph
                oParagraphRemark.Alignment = Element.ALIGN_CENTER
                Dim chunkRemark As New Chunk(m_myFactObject.out_Invoice.remark, m_Css.tMedium)
                oParagraphRemark.Add(chunkRemark)

                whichDoc.Add(p2)
                whichDoc.Add(oParagraphRemarkText)
                whichDoc.Add(oParagraphRemark)
                whichDoc.Add(p2)

            End If

        Catch de As DocumentException
            ' The error is logged with a translated context text and its message is shown.
            ' Execution then continues after End Try, so a partly built document is still closed
            ' and returned. Exceptions of other types are not caught here and leave the method
            ' before Close.
            Main.err.appendError(de, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(de.Message)
        Catch ioe As IOException
            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        End Try
        ' This runs after the Try block, so the duplex page break is requested even when one of
        ' the exceptions above was caught.
        If m_myFactObject.printDuplex = True Then
            whichDoc.NewPage()
        End If
        ' Close finishes the PDF output; any Add call on the returned document after this point
        ' does not add content.
        whichDoc.Close()
        Return whichDoc
    End Function
#End Region

End Class
