' Lays out a complete invoice on an iTextSharp document supplied by the caller. The data comes
' from the invoice, company, currency and print options in m_myFactObject, with fonts from m_Css,
' translated labels from mMessages and switches from My.Settings. The single method sets the
' margins and opens the document. It then adds, in order, a logo header, a three-column frame with
' the sender block on the left and a boxed recipient block on the right, a five-column invoice
' header table, the product table grouped by product id, a totals table, an optional remark and a
' closing free text. The document is opened and closed inside the method, so callers pass in an
' unopened document and get back a closed one; three exception types are logged and shown, and the
' document is still closed and returned.
Imports System.Management ' needed for additional manag. functions
Imports System.Windows.Forms 'for show msgbox
Imports iTextSharp.text
Imports SimplyFact.cFactObjects


Partial Public Class template_Default

    ''' <summary>
    ''' Returns the same document instance it receives, already closed. useEuroForm takes precedence
    ''' over the duplex setting when the bottom margin is chosen. Margins are set before Open so
    ''' that the first page is laid out with them.
    ''' </summary>
    Private Function generateOutDoc_Custom_3(ByVal whichDoc As iTextSharp.text.Document, useEuroForm As Boolean) As iTextSharp.text.Document
        Try
            ' The path is built from the program's folder, whatever the current directory.
            Dim img As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))
            ' ScaleToFit keeps the aspect ratio while fitting inside 400 by 75 points. An 800 by
            ' 100 bitmap comes out 400 by 50, since 0.5 is the smaller of the two ratios, and a
            ' 300 by 150 one comes out 150 by 75.
            img.ScaleToFit(400, 75)

            ' Wrapping the image in a Chunk with offsets 60 and -40 shifts it 60 points right and
            ' 40 points down from its place on the text line. The header paragraph keeps its
            ' normal line height rather than growing to the height of the logo.
            Dim chunkTitleImage As New iTextSharp.text.Chunk(img, 60, -40)
            ' A single space in 5-point bold Helvetica. p2Header holds only this chunk and is
            ' added several times below as a small, fixed vertical gap between blocks.
            Dim filler As New iTextSharp.text.Chunk(" ", FontFactory.GetFont(FontFactory.HELVETICA_BOLD, 5))

            ' p1Header carries the logo and p2Header the spacer. Both are added right after Open,
            ' so they start the first page.
            Dim p1Header As New iTextSharp.text.Paragraph
            Dim p2Header As New iTextSharp.text.Paragraph
            p1Header.Add(chunkTitleImage)
            p2Header.Add(filler)

            ' *** add marging for DIN LANDSCAPE and optimization for outer bin 
            If useEuroForm Then
                ' SetMargins takes left, right, top and bottom in points: no side margins and 40
                ' at the top. The bottom is 240 for the euro form, 40 for duplex and 120
                ' otherwise, which limits how far the tables below can run before iText starts a
                ' new page. Open follows, so the first page already uses the chosen margins.
                whichDoc.SetMargins(0, 0, 40, 240)
            Else
                If m_myFactObject.printDuplex Then
                    whichDoc.SetMargins(0, 0, 40, 40)
                Else
                    whichDoc.SetMargins(0, 0, 40, 120)
                End If
            End If
            ' *** open doc and add headers
            whichDoc.Open()
            whichDoc.Add(p1Header)
            whichDoc.Add(p2Header)

            ' *** MAIN FRAME  = Table 3 x 9
            Dim widths As Single() = New Single() {42, 8, 50}
            ' Legacy iText Table with 3 columns and 9 rows. Cells are placed with AddCell(cell,
            ' Point), where Point.X is the row and Point.Y the column. Column 0 holds the sender
            ' block in rows 0 to 8, column 1 is a narrow gutter, and column 2 holds the title and
            ' the recipient box. The widths 42, 8 and 50 are relative shares of the table width.
            Dim t As New iTextSharp.text.Table(3, 9)
            ' With auto-fill off, positions that receive no cell, such as row 5 of column 0, are
            ' left empty instead of being filled automatically.
            t.AutoFillEmptyCells = False
            t.Border = 0
            t.Widths = widths
            t.Alignment = Element.ALIGN_MIDDLE

            ' The numeric alignments used throughout are iText Element constants: horizontally 0
            ' left, 1 center and 2 right; vertically 4 top, 5 middle and 6 bottom. The company
            ' name is bottom-aligned in row 0, the same row as the invoice title in column 2.
            Dim c1a As New iTextSharp.text.Cell(New Phrase(m_myFactObject.compName, m_Css.tElevenBold))
            c1a.Border = 0
            c1a.HorizontalAlignment = 0
            c1a.VerticalAlignment = 6
            t.AddCell(c1a, New Drawing.Point(0, 0))

            Dim c1aa As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTiny))
            c1aa.Border = 0
            c1aa.HorizontalAlignment = 0
            ' A tiny blank cell in row 1 keeps a thin gap under the company name, on the row where
            ' the recipient box's top edge is drawn.
            t.AddCell(c1aa, New Drawing.Point(1, 0))

            ' The sender address is joined as street, " - ", zip, a space and city, all in one
            ' cell on row 2.
            Dim c2a As New iTextSharp.text.Cell(New Phrase(m_myFactObject.adressStreet & " - " & m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tTen))
            c2a.Border = 0
            c2a.VerticalAlignment = 5
            c2a.HorizontalAlignment = 0
            t.AddCell(c2a, New Drawing.Point(2, 0))

            ' Telephone on row 3 and e-mail on row 4 use the small grey font. Row 5 of this column
            ' gets no cell, which leaves a gap before the bank line on row 6.
            Dim c3a As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Tel>") & ": " & m_myFactObject.telNr, m_Css.tSmallGrey))
            c3a.Border = 0
            c3a.HorizontalAlignment = 0
            c3a.VerticalAlignment = 5
            t.AddCell(c3a, New Drawing.Point(3, 0))

            Dim c4a As New iTextSharp.text.Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmallGrey))
            c4a.Border = 0
            c4a.HorizontalAlignment = 0
            c4a.VerticalAlignment = 4
            t.AddCell(c4a, New Drawing.Point(4, 0))

            ' Bank name and account number share row 6, separated by a space. A bankBank that is
            ' Nothing raises NullReferenceException here, and the handler at the end of the method
            ' catches it before the frame table is added.
            Dim c6a As New iTextSharp.text.Cell(New Phrase(m_myFactObject.bankBank.name & " " & m_myFactObject.bankAccount, m_Css.tMedium))
            c6a.Border = 0
            c6a.HorizontalAlignment = 0
            c6a.VerticalAlignment = 6
            t.AddCell(c6a, New Drawing.Point(6, 0))

            Dim c7a As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<VAT>") & ": " & m_myFactObject.VatNr, m_Css.tMedium))
            c7a.Border = 0
            c7a.HorizontalAlignment = 0
            t.AddCell(c7a, New Drawing.Point(7, 0))

            ' *** this is only needed in france if not already mentioned on invoicing paper
            If My.Settings.myInvoiceMentionRpr Then
                ' When the setting is on, row 8 shows the translated RPR label followed by the
                ' company city.
                Dim c8a As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<RPR>") & ": " & m_myFactObject.adressCity, m_Css.tMedium))
                c8a.Border = 0
                c8a.HorizontalAlignment = 0
                t.AddCell(c8a, New Drawing.Point(8, 0))
            Else
                ' Otherwise row 8 still gets a cell, holding a dotted line, so the sender column
                ' has content in rows 6, 7 and 8 either way.
                Dim c8a As New iTextSharp.text.Cell(New Phrase("...................................", m_Css.tMedium))
                c8a.Border = 0
                c8a.HorizontalAlignment = 0
                t.AddCell(c8a, New Drawing.Point(8, 0))
            End If

            ' Columns 1 and 2 draw the recipient box from individual cell borders. The bottom
            ' borders of row 1 in both columns form the top edge, and the left borders of column 1
            ' in rows 2 to 7 form the left edge. The right borders of column 2 in rows 2 to 7 form
            ' the right edge, and the top borders of row 8 in both columns form the bottom edge.
            ' Changing the Border value of any of these cells opens a gap in the frame.
            Dim c2aa As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTiny))
            c2aa.Border = Rectangle.BOTTOM_BORDER
            c2aa.HorizontalAlignment = 0
            t.AddCell(c2aa, New Drawing.Point(1, 1))

            Dim c3b As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
            c3b.Border = Rectangle.LEFT_BORDER
            c3b.HorizontalAlignment = 0
            c3b.VerticalAlignment = 5
            t.AddCell(c3b, New Drawing.Point(2, 1))

            Dim c3c As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
            c3c.Border = Rectangle.LEFT_BORDER
            c3c.HorizontalAlignment = 0
            c3c.VerticalAlignment = 5
            t.AddCell(c3c, New Drawing.Point(3, 1))

            Dim c3c1 As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
            c3c1.Border = Rectangle.LEFT_BORDER
            c3c1.HorizontalAlignment = 0
            c3c1.VerticalAlignment = 5
            t.AddCell(c3c1, New Drawing.Point(4, 1))


            Dim c8 As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
            c8.Border = Rectangle.LEFT_BORDER
            c8.HorizontalAlignment = 0
            t.AddCell(c8, New Drawing.Point(5, 1))

            Dim c11 As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
            c11.Border = Rectangle.LEFT_BORDER
            c11.HorizontalAlignment = 0
            t.AddCell(c11, New Drawing.Point(6, 1))

            Dim c12 As New iTextSharp.text.Cell(New Phrase("", m_Css.tTen))
            c12.Border = Rectangle.LEFT_BORDER
            c12.HorizontalAlignment = 0
            t.AddCell(c12, New Drawing.Point(7, 1))

            ' This top border, together with the one on row 8 of column 2, closes the box under
            ' the last recipient row.
            Dim c13 As New iTextSharp.text.Cell(New Phrase("", m_Css.tTen))
            c13.Border = Rectangle.TOP_BORDER
            c13.HorizontalAlignment = 0
            t.AddCell(c13, New Drawing.Point(8, 1))


            ' Row 0 of column 2 shows the translated invoice title in upper case. It is
            ' right-aligned so that it ends at the right edge of the frame.
            Dim c0 As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Invoice>").ToUpper, m_Css.tSixteenBold))
            c0.Border = 0
            c0.HorizontalAlignment = 2
            t.AddCell(c0, New Drawing.Point(0, 2))

            ' This cell's bottom border carries the box's top edge across column 2, directly under
            ' the title.
            Dim c0add As New iTextSharp.text.Cell(New Phrase("-", m_Css.tTiny))
            c0add.Border = Rectangle.BOTTOM_BORDER
            c0add.HorizontalAlignment = 2
            t.AddCell(c0add, New Drawing.Point(1, 2))

            Dim c1 As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTiny))
            c1.Border = Rectangle.RIGHT_BORDER
            c1.HorizontalAlignment = 0
            c1.VerticalAlignment = 5
            t.AddCell(c1, New Drawing.Point(2, 2))

            ' The recipient lines start on row 3, which leaves row 2 of the box as blank padding
            ' at the top. The name comes first, then the street on row 4, an empty row 5, zip and
            ' city on row 6, and another empty row 7.
            Dim c1Customer As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTwelve))
            c1Customer.Border = Rectangle.RIGHT_BORDER
            c1Customer.HorizontalAlignment = 0
            c1Customer.VerticalAlignment = 5
            t.AddCell(c1Customer, New Drawing.Point(3, 2))

            Dim c1streetCust As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressStreet, m_Css.tTwelve))
            c1streetCust.Border = Rectangle.RIGHT_BORDER
            c1streetCust.HorizontalAlignment = 0
            c1streetCust.VerticalAlignment = 5
            t.AddCell(c1streetCust, New Drawing.Point(4, 2))

            'SAME AS customers name KEEP for compaitbility with earlier template version

            Dim c5a As New iTextSharp.text.Cell(New Phrase("", m_Css.tTen))
            c5a.Border = Rectangle.RIGHT_BORDER
            c5a.HorizontalAlignment = 0
            t.AddCell(c5a, New Drawing.Point(5, 2))

            Dim c1addCust As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressZip & " " & m_myFactObject.out_Invoice.completeCustomer.adressCity, m_Css.tTwelve))
            c1addCust.Border = Rectangle.RIGHT_BORDER
            c1addCust.HorizontalAlignment = 0
            t.AddCell(c1addCust, New Drawing.Point(6, 2))

            'SAME AS customers  street KEEP for compaitbility with earlier template version

            Dim c14 As New iTextSharp.text.Cell(New Phrase("", m_Css.tTen))
            c14.Border = Rectangle.RIGHT_BORDER
            c14.HorizontalAlignment = 0
            t.AddCell(c14, New Drawing.Point(7, 2))

            Dim c15 As New iTextSharp.text.Cell(New Phrase("", m_Css.tTen))
            c15.Border = Rectangle.TOP_BORDER
            c15.HorizontalAlignment = 0
            t.AddCell(c15, New Drawing.Point(8, 2))

            ' The frame table goes in as one block. The two p2Header additions after it give a
            ' double small gap before the invoice header table.
            whichDoc.Add(t)
            whichDoc.Add(p2Header)

            ' *** add customer information Needs to be justified in case of many details
            whichDoc.Add(p2Header)


            ' ************************************************
            ' add the header table of the INVOICE
            ' ************************************************
            ' today date e.g:   = Table data = 2 x 4
            Dim columns3 As Single() = New Single() {16, 16, 34, 18, 16}
            ' Five columns and two rows, with relative widths 16, 16, 34, 18 and 16. Labels with a
            ' light grey background sit on row 0 and their values on row 1. In column order they
            ' are invoice number, date, customer, VAT number and expiration date. The cells are
            ' created from the last column to the first, but each is placed at its explicit
            ' position.
            Dim t3 As New iTextSharp.text.Table(5, 2)
            ' Auto-fill is on here, but all ten positions receive a cell, so nothing is filled in
            ' automatically.
            t3.AutoFillEmptyCells = True
            t3.BorderColor = iTextSharp.text.BaseColor.BLACK
            t3.BorderWidth = 0.5
            t3.Cellpadding = 1.5
            t3.Spacing = 0
            t3.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            t3.Widths() = columns3

            ' *** row x col = 0 x 4 (0)
            Dim c3a_0 As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Expiration date>"), m_Css.tTenBold))
            ' Leading 8 gives 8-point line spacing, tighter than the 10-point font, which keeps
            ' the header rows short.
            c3a_0.Leading = 8
            c3a_0.HorizontalAlignment = 1
            c3a_0.VerticalAlignment = 5
            c3a_0.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            t3.AddCell(c3a_0, New Drawing.Point(0, 4))

            Dim c3a_1_ As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.exp_date, m_Css.tTenBold))
            c3a_1_.Leading = 8
            c3a_1_.HorizontalAlignment = 1
            c3a_1_.VerticalAlignment = 5
            t3.AddCell(c3a_1_, New Drawing.Point(1, 4))

            ' *** row x col = 1 x 3 (1)
            Dim c_0_ As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Vat>"), m_Css.tTenBold))
            c_0_.Leading = 8
            c_0_.HorizontalAlignment = 1
            c_0_.VerticalAlignment = 5
            c_0_.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            t3.AddCell(c_0_, New Drawing.Point(0, 3))

            ' This is the customer's own VAT number, not the sender's one shown in the frame
            ' above.
            Dim c_1_ As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.vat, m_Css.tTenBold))
            c_1_.Leading = 8
            c_1_.HorizontalAlignment = 1
            c_1_.VerticalAlignment = 5
            t3.AddCell(c_1_, New Drawing.Point(1, 3))

            ' *** row x col = 2 x 2 (2)
            Dim c2__0 As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Customer>"), m_Css.tTenBold))
            c2__0.Leading = 8
            c2__0.HorizontalAlignment = 1
            c2__0.VerticalAlignment = 5
            c2__0.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            t3.AddCell(c2__0, New Drawing.Point(0, 2))

            ' The customer name appears again here, although it already heads the recipient box.
            Dim c2_1 As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTenBold))
            c2_1.Leading = 8
            c2_1.HorizontalAlignment = 1
            c2_1.VerticalAlignment = 5
            t3.AddCell(c2_1, New Drawing.Point(1, 2))


            ' *** row x col = 3 x 1 (3)
            Dim c3a_0_ As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Date>"), m_Css.tTenBold))
            c3a_0_.Leading = 8
            c3a_0_.HorizontalAlignment = 1
            c3a_0_.VerticalAlignment = 5
            c3a_0_.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            t3.AddCell(c3a_0_, New Drawing.Point(0, 1))

            Dim c3a_1 As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.invoice_date, m_Css.tTenBold))
            c3a_1.Leading = 8
            c3a_1.HorizontalAlignment = 1
            c3a_1.VerticalAlignment = 5
            t3.AddCell(c3a_1, New Drawing.Point(1, 1))

            Dim c2a_0 As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Invoice nr>"), m_Css.tTenBold))
            c2a_0.Leading = 8
            c2a_0.HorizontalAlignment = 1
            c2a_0.VerticalAlignment = 5
            c2a_0.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            t3.AddCell(c2a_0, New Drawing.Point(0, 0))

            ' invoice_nr is converted to text first so that it can be padded.
            Dim invoiceNR As String = m_myFactObject.out_Invoice.invoice_nr.ToString
            ' NEW adding : if fixed invoice number then fill with 0 where necessary
            Dim useFixCount As Boolean = My.Settings.myNumUseFixCount
            ' When fixed counting is on, zeros are added in front until the text reaches
            ' myNumFixCount characters; invoice 42 with a count of 6 becomes "000042". The outer
            ' length check keeps the loop from running when the number already has that length or
            ' more. Since the loop starts below the count and adds one character per pass, it
            ' always stops at an exact match.
            If useFixCount Then
                If invoiceNR.Length < My.Settings.myNumFixCount Then
                    Do While Not invoiceNR.Length = My.Settings.myNumFixCount
                        invoiceNR = "0" & invoiceNR
                    Loop
                End If
            End If

            Dim c2a_1 As New iTextSharp.text.Cell(New Phrase(invoiceNR, m_Css.tTenBold))
            c2a_1.Leading = 8
            c2a_1.HorizontalAlignment = 1
            c2a_1.VerticalAlignment = 5
            t3.AddCell(c2a_1, New Drawing.Point(1, 0))

            whichDoc.Add(t3)
            whichDoc.Add(p2Header)

            ' *** add line under title
            Dim paraLine As New iTextSharp.text.Paragraph
            ' A centered paragraph holding a row of underscores in the tLineFix font. It is used
            ' only around the remark further down, where the same object is added both before and
            ' after it.
            Dim chunkHeaderLine As New iTextSharp.text.Chunk("_____________________________________", m_Css.tLineFix)
            paraLine.Add(chunkHeaderLine)
            paraLine.Alignment = 1

            ' *** Table layouted for (DIN = 27 lines max)
            Dim columns As Single() = New Single() {5, 55, 10, 20, 10}
            ' Seven relative widths that add up to 100: 5 for an indent, 45 for the description,
            ' and 10 each for quantity, unit price, VAT rate, warranty and line amount.
            Dim columnsForPrint As Single() = New Single() {5, 45, 10, 10, 10, 10, 10}


            ' ********ADDING PRODUCT ROWS****************
            Dim counter As Integer = 0
            ' counter is the number of invoice lines, with repeated products counted each time.
            counter = m_myFactObject.out_Invoice.listOfProducts.Count

            ' *** main table
            Dim t2 As New iTextSharp.text.Table(7, counter + 3)
            ' t2 has 7 columns and is created with counter + 3 rows. Row 0 is the header, then one
            ' row per distinct product id for its name and one row per invoice line. After the
            ' loop, n is 1 + distinct ids + lines, and the closing rows start at n + 1. With two
            ' lines of one product, the name is on row 1, the lines on rows 2 and 3, n ends at 4,
            ' and the closing rows run from 5.
            t2.AutoFillEmptyCells = False
            t2.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            t2.DefaultHorizontalAlignment = Element.ALIGN_CENTER
            t2.Cellpadding = 1.5
            t2.Widths() = columnsForPrint

            ' The description header spans columns 0 and 1, covering the indent as well. The other
            ' headers take one column each, from quantity in column 2 to amount in column 6.
            Dim c2a_00 As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Description>").ToUpper, m_Css.tTenBold))
            c2a_00.Colspan = 2
            c2a_00.Leading = 8
            c2a_00.VerticalAlignment = 5
            c2a_00.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            t2.AddCell(c2a_00, New Drawing.Point(0, 0))

            Dim c2a_20 As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Quantity>").ToUpper, m_Css.tTenBold))
            c2a_20.Leading = 8
            c2a_20.VerticalAlignment = 5
            c2a_20.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            t2.AddCell(c2a_20, New Drawing.Point(0, 2))

            Dim c2a_30 As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Tarif/Price>").ToUpper, m_Css.tTenBold))
            c2a_30.Leading = 8
            c2a_30.VerticalAlignment = 5
            c2a_30.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            t2.AddCell(c2a_30, New Drawing.Point(0, 3))

            Dim c2a_40 As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<VAT>").ToUpper, m_Css.tTenBold))
            c2a_40.Leading = 8
            c2a_40.VerticalAlignment = 5
            c2a_40.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            t2.AddCell(c2a_40, New Drawing.Point(0, 4))

            Dim c2a_50 As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<War.>").ToUpper, m_Css.tTenBold))
            c2a_50.Leading = 8
            c2a_50.VerticalAlignment = 5
            c2a_50.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            t2.AddCell(c2a_50, New Drawing.Point(0, 5))

            Dim c2a_60 As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Amount>").ToUpper, m_Css.tTenBold))
            c2a_60.Leading = 8
            c2a_60.VerticalAlignment = 5
            c2a_60.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            t2.AddCell(c2a_60, New Drawing.Point(0, 6))

            ' **** Start listing products
            Dim n As Integer = 1

            Dim checkprod As New List(Of Long)

            For Each prod As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts

                If Not checkprod.Contains(prod.prodDetails.id) Then
                    Dim tot As Double = prod.quantity * prod.netprice
                    Dim str_tot As String = returnToCurrencyDbl(tot, 2)

                    checkprod.Add(prod.prodDetails.id)

                    ' This is the group's name row, with the name spanning columns 0 and 1. The
                    ' blank cells in columns 2 to 6 carry left and right borders, so the vertical
                    ' column lines run unbroken through the name row.
                    Dim newCell As New iTextSharp.text.Cell(New Phrase(" " & prod.prodDetails.name, m_Css.tTen))
                    newCell.Colspan = 2

                    newCell.HorizontalAlignment = 0
                    newCell.Border() = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                    t2.AddCell(newCell, New Drawing.Point(n, 0))

                    newCell = New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
                    newCell.Border() = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                    t2.AddCell(newCell, New Drawing.Point(n, 2))

                    newCell = New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
                    newCell.Border() = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                    t2.AddCell(newCell, New Drawing.Point(n, 3))

                    newCell = New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
                    newCell.HorizontalAlignment = 2
                    newCell.Border() = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                    t2.AddCell(newCell, New Drawing.Point(n, 4))

                    newCell = New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
                    newCell.HorizontalAlignment = 2
                    newCell.Border() = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                    t2.AddCell(newCell, New Drawing.Point(n, 5))

                    newCell = New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
                    newCell.HorizontalAlignment = 2
                    newCell.Border() = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                    t2.AddCell(newCell, New Drawing.Point(n, 6))

                    ' n moves past the name row before the line rows of this group are written.
                    n = n + 1

                    For Each prod2 As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts

                        ' Lines are matched on prodDetails.id. The line that opened the group
                        ' matches itself, so it is printed here like the others.
                        If prod2.prodDetails.id = prod.prodDetails.id Then
                            Dim tot2 As Double = prod2.quantity * prod2.netprice
                            Dim str_tot2 As String = returnToCurrencyDbl(tot2, 2)

                            Dim serial_part As Phrase
                            ' A non-empty serial goes on a second line under the description, with
                            ' an indented "S/N = " prefix. A serial that is Nothing raises
                            ' NullReferenceException on Length. The handler at the end of the
                            ' method catches it, so t2 and everything after it are never added to
                            ' the document.
                            If prod2.prodInDetails.serial.Length > 0 Then

                                serial_part = New Phrase(prod2.prodDetails.description & vbNewLine & "     S/N = " & prod2.prodInDetails.serial, m_Css.tSmall)

                            Else
                                serial_part = New Phrase(prod2.prodDetails.description, m_Css.tSmall)

                            End If
                            Dim DescPar As New Phrase(serial_part)

                            ' The warranty text is built from the non-zero parts, each with a unit
                            ' letter: 2 years, 6 months and 0 days give "2y 6m ". A years value of
                            ' 99 replaces the whole text with the translated lifetime label,
                            ' whatever the months and days hold. When all three values are zero,
                            ' the cell stays blank.
                            Dim wystr As String = ""

                            If prod2.prodDetails.warranty_years > 0 Then
                                wystr = wystr & CStr(prod2.prodDetails.warranty_years) & "y" & " "
                            End If

                            If prod2.prodDetails.warranty_months > 0 Then
                                wystr = wystr & CStr(prod2.prodDetails.warranty_months) & "m" & " "
                            End If

                            If prod2.prodDetails.warranty_Days > 0 Then
                                wystr = wystr & CStr(prod2.prodDetails.warranty_Days) & "d" & " "
                            End If
                            If prod2.prodDetails.warranty_years = 99 Then
                                ' lifetime warranty
                                wystr = mMessages.translateEntry("<Lifetime>")
                            End If

                            ' The 8-point leading keeps a description that wraps, or carries a
                            ' serial line, compact within its row.
                            DescPar.Leading = 8

                            ' Column 0 gets a blank cell with only a left border, and column 1
                            ' gets the description with only a right border. Together they read as
                            ' one wide bordered column under the spanning header, and the indent
                            ' shifts the text to the right.
                            Dim newCell2 As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
                            newCell2.Leading = 8
                            newCell2.HorizontalAlignment = 0
                            newCell2.Border() = Rectangle.LEFT_BORDER
                            t2.AddCell(newCell2, New Drawing.Point(n, 0))

                            newCell2 = New iTextSharp.text.Cell(DescPar)
                            newCell2.Leading = 8

                            newCell2.HorizontalAlignment = 0
                            newCell2.Border() = Rectangle.RIGHT_BORDER
                            t2.AddCell(newCell2, New Drawing.Point(n, 1))

                            ' Quantity, unit price and VAT rate follow in columns 2 to 4, each
                            ' cell with both side borders.
                            newCell2 = New iTextSharp.text.Cell(New Phrase(prod2.quantity, m_Css.tTen))
                            newCell2.Leading = 8
                            newCell2.Border() = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            t2.AddCell(newCell2, New Drawing.Point(n, 2))

                            newCell2 = New iTextSharp.text.Cell(New Phrase(returnToCurrencyDbl(prod2.netprice, 2), m_Css.tTen))
                            newCell2.Leading = 8
                            newCell2.Border() = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            t2.AddCell(newCell2, New Drawing.Point(n, 3))

                            ' outtax is shown as a percentage, passed with 2 as the decimals
                            ' argument and followed by " % ".
                            newCell2 = New iTextSharp.text.Cell(New Phrase(returnToCurrencyDbl(prod2.outtax, 2) & " % ", m_Css.tTen))

                            newCell2.Leading = 8
                            newCell2.Border() = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            t2.AddCell(newCell2, New Drawing.Point(n, 4))

                            newCell2 = New iTextSharp.text.Cell(New Phrase(wystr, m_Css.tSmall))
                            newCell2.Leading = 8
                            newCell2.Border() = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            t2.AddCell(newCell2, New Drawing.Point(n, 5))

                            ' The line amount is quantity times net price, so 3 × 12.5 gives 37.5
                            ' before returnToCurrencyDbl formats it. It is right-aligned, with a
                            ' trailing space to keep it off the border.
                            newCell2 = New iTextSharp.text.Cell(New Phrase(str_tot2 & " ", m_Css.tTen))
                            newCell2.Leading = 8
                            newCell2.HorizontalAlignment = 2
                            newCell2.Border() = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            t2.AddCell(newCell2, New Drawing.Point(n, 6))

                            ' Each invoice line uses one row, and n now points at the next free
                            ' row.
                            n = n + 1
                        End If

                    Next

                End If

            Next

            ' *** add closing line on table of products
            Dim newCell4 As New iTextSharp.text.Cell(New Phrase("  ", m_Css.tTen))
            ' newCell4 spans the two description columns and newCell5 covers one column; both keep
            ' only side borders. These same two objects are placed in every closing row below.
            newCell4.Colspan = 2
            newCell4.VerticalAlignment = 5
            newCell4.HorizontalAlignment = 0
            newCell4.Border() = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER

            Dim newCell5 As New iTextSharp.text.Cell(New Phrase("  ", m_Css.tTen))
            newCell5.VerticalAlignment = 5
            newCell5.HorizontalAlignment = 0
            newCell5.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
            ' Row n + 1 is a blank spacer row under the last line. The row at index n receives no
            ' cells in this table.
            t2.AddCell(newCell4, New Drawing.Point(n + 1, 0))
            t2.AddCell(newCell5, New Drawing.Point(n + 1, 2))
            t2.AddCell(newCell5, New Drawing.Point(n + 1, 3))
            t2.AddCell(newCell5, New Drawing.Point(n + 1, 4))
            t2.AddCell(newCell5, New Drawing.Point(n + 1, 5))
            t2.AddCell(newCell5, New Drawing.Point(n + 1, 6))

            ' *** add payment and payed condition
            Dim newCell6 As New iTextSharp.text.Cell(New Phrase(" " & mMessages.translateEntry("<Payment terms : >") & " " & CStr(m_myFactObject.out_Invoice.paymenttype.Name), m_Css.tSmallBold))
            ' Row n + 2 holds the translated payment terms label followed by paymenttype.Name in
            ' the two description columns. The other columns get blank bordered cells.
            newCell6.Colspan = 2
            newCell6.Leading = 8
            newCell6.VerticalAlignment = 5
            newCell6.HorizontalAlignment = 0
            newCell6.Border() = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
            t2.AddCell(newCell6, New Drawing.Point(n + 2, 0))

            t2.AddCell(newCell5, New Drawing.Point(n + 2, 2))
            t2.AddCell(newCell5, New Drawing.Point(n + 2, 3))
            t2.AddCell(newCell5, New Drawing.Point(n + 2, 4))
            t2.AddCell(newCell5, New Drawing.Point(n + 2, 5))
            t2.AddCell(newCell5, New Drawing.Point(n + 2, 6))

            ' For a paid invoice, n goes up by one, so the paid-date row lands just under the
            ' payment terms and the final blank row moves down one as well. With n = 4, the terms
            ' are on row 6, the paid date on row 7 and the last blank row on row 8. An unpaid
            ' invoice puts its last blank row on row 7.
            If m_myFactObject.out_Invoice.payed Then

                ' add payed on date
                n = n + 1
                Dim newCell7 As New iTextSharp.text.Cell(New Phrase(" " & mMessages.translateEntry("<Invoice payed : >") & " " & m_myFactObject.out_Invoice.paydate, m_Css.tSmallBold))
                newCell7.Colspan = 2
                newCell7.Leading = 8
                newCell7.VerticalAlignment = 5
                newCell7.HorizontalAlignment = 0
                newCell7.Border() = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                t2.AddCell(newCell7, New Drawing.Point(n + 2, 0))

                t2.AddCell(newCell5, New Drawing.Point(n + 2, 2))
                t2.AddCell(newCell5, New Drawing.Point(n + 2, 3))
                t2.AddCell(newCell5, New Drawing.Point(n + 2, 4))
                t2.AddCell(newCell5, New Drawing.Point(n + 2, 5))
                t2.AddCell(newCell5, New Drawing.Point(n + 2, 6))

            End If

            ' this fixes the empty cell near the last cell with empty padding

            t2.AddCell(newCell4, New Drawing.Point(n + 3, 0))

            ' The last row closes the product table with blank, side-bordered cells in every
            ' column.
            t2.AddCell(newCell5, New Drawing.Point(n + 3, 2))
            t2.AddCell(newCell5, New Drawing.Point(n + 3, 3))
            t2.AddCell(newCell5, New Drawing.Point(n + 3, 4))
            t2.AddCell(newCell5, New Drawing.Point(n + 3, 5))
            t2.AddCell(newCell5, New Drawing.Point(n + 3, 6))

            ' ********PRODUCT ROWS END add to table************

            whichDoc.Add(t2)

            ' *** add totals line under the product list
            Dim tCarySup As New iTextSharp.text.Table(4, 7)
            ' The totals table has four columns and starts with seven rows. colId is used as the
            ' index of the next free row. Each optional line takes one row, so the tax, spacer,
            ' total and prepaid rows move down when discounts are present.
            tCarySup.AutoFillEmptyCells = False
            tCarySup.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            tCarySup.DefaultHorizontalAlignment = Element.ALIGN_CENTER
            tCarySup.Cellpadding = 1.5
            tCarySup.Border() = 0
            tCarySup.Offset = 5

            ' Column 0 (50) is a wide free area for notices, column 1 is a spacer, column 2 holds
            ' right-aligned labels and column 3 holds the amounts.
            Dim columnsForTotal As Single() = New Single() {50, 15, 20, 15}
            tCarySup.Widths() = columnsForTotal

            ' cetc is one borderless blank cell object, reused wherever a position needs an empty
            ' placeholder.
            Dim cetc As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTenBold))
            cetc.Leading = 8
            cetc.VerticalAlignment = 5
            cetc.Border() = 0
            tCarySup.AddCell(cetc, New Drawing.Point(0, 0))

            tCarySup.AddCell(cetc, New Drawing.Point(0, 1))

            ' **** add last line Net On current page
            Dim cTotlbl As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Subtotal>").ToUpper & " ", m_Css.tTen))
            cTotlbl.Leading = 8
            cTotlbl.HorizontalAlignment = 2
            cTotlbl.Border() = 0
            cTotlbl.UseVariableBorders = True
            ' Row 0 always shows the net subtotal before any discount.
            tCarySup.AddCell(cTotlbl, New Drawing.Point(0, 2))

            cTotlbl = New iTextSharp.text.Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet, 2), m_Css.tTen))
            cTotlbl.Leading = 8
            cTotlbl.HorizontalAlignment = 2
            cTotlbl.UseVariableBorders = True
            tCarySup.AddCell(cTotlbl, New Drawing.Point(0, 3))

            ' colId starts at 1, the row just under the subtotal.
            Dim colId As Integer = 1
            ' *** eventual total discount line
            If m_myFactObject.out_Invoice.amount_discount > 0 Then

                ' A fixed discount amount gets its own row, showing the amount as stored.
                tCarySup.AddCell(cetc, New Drawing.Point(1, 0))
                tCarySup.AddCell(cetc, New Drawing.Point(1, 1))

                ' **** add last line Net On current page
                cTotlbl = New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " ", m_Css.tTen))
                cTotlbl.Leading = 8
                cTotlbl.HorizontalAlignment = 2
                cTotlbl.Border() = 0
                cTotlbl.UseVariableBorders = True
                tCarySup.AddCell(cTotlbl, New Drawing.Point(1, 2))

                cTotlbl = New iTextSharp.text.Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.amount_discount, 2), m_Css.tTen))
                cTotlbl.Leading = 8
                cTotlbl.HorizontalAlignment = 2
                cTotlbl.UseVariableBorders = True
                tCarySup.AddCell(cTotlbl, New Drawing.Point(1, 3))

                colId = colId + 1

            Else

            End If

            ' *** cumul eventual total discount in percent
            If m_myFactObject.out_Invoice.percent_discount > 0 Then

                ' A percentage discount gets the next free row, with the rate inside the label,
                ' for example "DISCOUNT (10%) ".
                tCarySup.AddCell(cetc, New Drawing.Point(colId, 0))
                tCarySup.AddCell(cetc, New Drawing.Point(colId, 1))

                ' **** Current discount value
                cTotlbl = New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " (" & Convert.ToDouble(m_myFactObject.out_Invoice.percent_discount) & "%) ", m_Css.tTen))
                cTotlbl.Leading = 8
                cTotlbl.HorizontalAlignment = 2
                cTotlbl.Border() = 0
                cTotlbl.UseVariableBorders = True
                tCarySup.AddCell(cTotlbl, New Drawing.Point(colId, 2))

                ' The shown value is the plain net minus the discounted net. For example, 200
                ' minus 180 prints 20.
                cTotlbl = New iTextSharp.text.Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet - m_myFactObject.out_Invoice.InvoiceTotalNetWithDiscount, 2), m_Css.tTen))
                cTotlbl.Leading = 8
                cTotlbl.HorizontalAlignment = 2
                cTotlbl.UseVariableBorders = True
                tCarySup.AddCell(cTotlbl, New Drawing.Point(colId, 3))

                colId = colId + 1

            Else

            End If

            ' When either discount applies, a total row shows InvoiceTotalNetWithDiscount. Without
            ' any discount this row is skipped and the subtotal remains the net figure. With both
            ' discounts, colId takes the rows 1, 2 and 3 and ends at 4.
            If m_myFactObject.out_Invoice.amount_discount > 0 OrElse m_myFactObject.out_Invoice.percent_discount > 0 Then

                tCarySup.AddCell(cetc, New Drawing.Point(colId, 0))
                tCarySup.AddCell(cetc, New Drawing.Point(colId, 1))

                ' **** add last line Net On current page
                cTotlbl = New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tTen))
                cTotlbl.Leading = 8
                cTotlbl.HorizontalAlignment = 2
                cTotlbl.Border() = 0
                cTotlbl.UseVariableBorders = True
                tCarySup.AddCell(cTotlbl, New Drawing.Point(colId, 2))

                cTotlbl = New iTextSharp.text.Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNetWithDiscount, 2), m_Css.tTen))
                cTotlbl.Leading = 8
                cTotlbl.HorizontalAlignment = 2
                cTotlbl.UseVariableBorders = True
                tCarySup.AddCell(cTotlbl, New Drawing.Point(colId, 3))

                colId = colId + 1

            Else

            End If

            ' For a tax-free invoice, the text from settings goes in the wide column 0 of the tax
            ' row, beside the tax label and amount.
            If m_myFactObject.out_Invoice.taxFree Then
                ' if tax free invoice then add text 
                cTotlbl = New iTextSharp.text.Cell(New Phrase(My.Settings.taxFreeText, m_Css.tSmall))
                cTotlbl.Leading = 8
                cTotlbl.HorizontalAlignment = 0
                cTotlbl.Border() = 0
                cTotlbl.UseVariableBorders = True
                tCarySup.AddCell(cTotlbl, New Drawing.Point(colId, 0))
            End If


            ' The tax row sits at colId. Its label carries InvoiceAverageVat as a percentage and
            ' its value is InvoiceTotalVat. It is written whether or not the invoice is tax free.
            tCarySup.AddCell(cetc, New Drawing.Point(colId, 1))
            cTotlbl = New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Tax>").ToUpper & " (" & m_myFactObject.out_Invoice.InvoiceAverageVat & "%) ", m_Css.tTen))
            cTotlbl.Leading = 8
            cTotlbl.HorizontalAlignment = 2
            cTotlbl.Border() = 0
            cTotlbl.UseVariableBorders = True
            tCarySup.AddCell(cTotlbl, New Drawing.Point(colId, 2))

            cTotlbl = New iTextSharp.text.Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalVat, 2), m_Css.tTen))
            cTotlbl.Leading = 8
            cTotlbl.HorizontalAlignment = 2
            cTotlbl.UseVariableBorders = True
            tCarySup.AddCell(cTotlbl, New Drawing.Point(colId, 3))

            ' ******** end of invoicing      ***********************
            ' add the row with Total btn and eventual payment icons (e.g for visa, mastercard, check)
            tCarySup.AddCell(cetc, New Drawing.Point(colId + 1, 0))
            ' Row colId + 1 is a blank spacer across all four columns.
            tCarySup.AddCell(cetc, New Drawing.Point(colId + 1, 1))
            tCarySup.AddCell(cetc, New Drawing.Point(colId + 1, 2))
            tCarySup.AddCell(cetc, New Drawing.Point(colId + 1, 3))

            ' **** add last line (invoice total)

            If m_myFactObject.printDuplex Then
                ' In duplex mode, the note saying that the conditions are printed on the back goes
                ' in column 0 of the total row.
                cTotlbl = New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<General conditions printed on backside>"), m_Css.tSmall))
                cTotlbl.Leading = 8
                cTotlbl.HorizontalAlignment = 0
                cTotlbl.Border() = 0
                cTotlbl.UseVariableBorders = True
                tCarySup.AddCell(cTotlbl, New Drawing.Point(colId + 2, 0))
            End If

            ' 18/08/2008 to allow empty row when only prepaid cond. mentionned
            tCarySup.AddCell(cetc, New Drawing.Point(colId + 2, 1))
            ' The grand total row at colId + 2 uses the 11-point bold font with 12-point leading.
            cTotlbl = New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tElevenBold))
            cTotlbl.Leading = 12
            cTotlbl.HorizontalAlignment = 2
            cTotlbl.Border() = 0
            cTotlbl.UseVariableBorders = True
            tCarySup.AddCell(cTotlbl, New Drawing.Point(colId + 2, 2))

            ' Unlike its label, the value cell for InvoiceTotalAll does not clear Border, and
            ' BorderWidth 2 thickens whatever border it draws, so the amount stands out.
            cTotlbl = New iTextSharp.text.Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalAll, 2), m_Css.tElevenBold))
            cTotlbl.Leading = 12
            cTotlbl.UseBorderPadding = True
            cTotlbl.HorizontalAlignment = 2
            cTotlbl.BorderWidth = 2
            cTotlbl.UseVariableBorders = True
            tCarySup.AddCell(cTotlbl, New Drawing.Point(colId + 2, 3))

            ' *** add eventual pre-paid condition
            If m_myFactObject.out_Invoice.prepaid = True AndAlso m_myFactObject.out_Invoice.prepaid_amount > 0 Then

                ' **** add line amount of pre-paid
                tCarySup.AddCell(cetc, New Drawing.Point(colId + 3, 0))
                ' Prepaid lines appear only when the flag is set and the amount is above zero.
                ' They are a spacer at colId + 3, the prepaid amount at colId + 4, another spacer
                ' at colId + 5, and the amount still due, InvoiceTotalToPay, at colId + 6. The
                ' amount due uses the same framed bold style as the grand total. With no discounts
                ' colId is 1, so these lines fill rows 4 to 7.
                tCarySup.AddCell(cetc, New Drawing.Point(colId + 3, 1))
                tCarySup.AddCell(cetc, New Drawing.Point(colId + 3, 2))
                tCarySup.AddCell(cetc, New Drawing.Point(colId + 3, 3))

                tCarySup.AddCell(cetc, New Drawing.Point(colId + 4, 0))
                tCarySup.AddCell(cetc, New Drawing.Point(colId + 4, 1))


                cTotlbl = New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Prepaid>").ToUpper & " ", m_Css.tTen))
                cTotlbl.Leading = 8
                cTotlbl.HorizontalAlignment = 2
                cTotlbl.Border() = 0
                cTotlbl.UseVariableBorders = True
                tCarySup.AddCell(cTotlbl, New Drawing.Point(colId + 4, 2))

                cTotlbl = New iTextSharp.text.Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.prepaid_amount, 2), m_Css.tTen))
                cTotlbl.Leading = 8
                cTotlbl.UseBorderPadding = True
                cTotlbl.HorizontalAlignment = 2
                cTotlbl.UseVariableBorders = True
                tCarySup.AddCell(cTotlbl, New Drawing.Point(colId + 4, 3))

                tCarySup.AddCell(cetc, New Drawing.Point(colId + 5, 0))
                tCarySup.AddCell(cetc, New Drawing.Point(colId + 5, 1))
                tCarySup.AddCell(cetc, New Drawing.Point(colId + 5, 2))
                tCarySup.AddCell(cetc, New Drawing.Point(colId + 5, 3))

                tCarySup.AddCell(cetc, New Drawing.Point(colId + 6, 0))
                tCarySup.AddCell(cetc, New Drawing.Point(colId + 6, 1))

                ' add to pay
                cTotlbl = New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<To pay>").ToUpper & " ", m_Css.tElevenBold))
                cTotlbl.Leading = 12
                cTotlbl.HorizontalAlignment = 2
                cTotlbl.Border() = 0
                cTotlbl.UseVariableBorders = True
                tCarySup.AddCell(cTotlbl, New Drawing.Point(colId + 6, 2))

                cTotlbl = New iTextSharp.text.Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalToPay, 2), m_Css.tElevenBold))
                cTotlbl.Leading = 12
                cTotlbl.UseBorderPadding = True
                cTotlbl.HorizontalAlignment = 2
                cTotlbl.BorderWidth = 2
                cTotlbl.UseVariableBorders = True
                tCarySup.AddCell(cTotlbl, New Drawing.Point(colId + 6, 3))

            End If

            ' The totals table and a small gap end the figures. The remark and the free text
            ' follow as plain paragraphs.
            whichDoc.Add(tCarySup)
            whichDoc.Add(p2Header)

            ' 06/04/2010 : add remark only if not empty
            If m_myFactObject.out_Invoice.useRemark Then
                ' ********************************
                ' **** add remark above freecond
                ' ********************************
                Dim p_fre0_remark_lineSpacer As New iTextSharp.text.Paragraph
                p_fre0_remark_lineSpacer.Alignment = 1
                Dim c_fre0_remark_lineSpacer As New iTextSharp.text.Chunk(" ", m_Css.tSmall)
                p_fre0_remark_lineSpacer.Add(c_fre0_remark_lineSpacer)

                ' *** headline
                Dim p_fre0_remark_0 As New iTextSharp.text.Paragraph
                ' Heading and content are centered paragraphs, and the remark text is printed
                ' exactly as stored.
                p_fre0_remark_0.Alignment = 1
                Dim c_fre0_remark_0 As New iTextSharp.text.Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                p_fre0_remark_0.Add(c_fre0_remark_0)

                ' **** content
                Dim p_fre0_remark_1 As New iTextSharp.text.Paragraph
                p_fre0_remark_1.Alignment = 1
                Dim c_fre0_remark_1 As New iTextSharp.text.Chunk(m_myFactObject.out_Invoice.remark, m_Css.tMedium)
                p_fre0_remark_1.Add(c_fre0_remark_1)

                ' The underscore line is added before and after the remark, so the remark sits
                ' between two rules.
                whichDoc.Add(paraLine)
                whichDoc.Add(p_fre0_remark_0)
                whichDoc.Add(p_fre0_remark_1)
                whichDoc.Add(paraLine)

            End If

            ' ********************************
            ' **** add freecond
            ' ********************************

            Dim p_fre0 As New iTextSharp.text.Paragraph
            ' The closing text from settings is added whenever the layout gets this far. It is
            ' centered in 10-point bold and is the last content on the invoice.
            p_fre0.Alignment = 1
            Dim c_fre0 As New iTextSharp.text.Chunk(My.Settings.myFreeText, m_Css.tTenBold)
            p_fre0.Add(c_fre0)
            whichDoc.Add(p_fre0)

            ' ********************************
            ' **** end invoice doc
            ' ********************************

        Catch de As iTextSharp.text.DocumentException
            ' Only document, I/O and null reference exceptions are handled. Each is logged with a
            ' translated label and its message is shown in a message box, and execution then
            ' continues to the close below, keeping whatever content was already added. Any other
            ' exception type leaves the method without reaching Close.
            Main.err.appendError(de, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(de.Message)
        Catch ioe As System.IO.IOException
            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        Catch ne As System.NullReferenceException
            Main.err.appendError(ne, mMessages.translateEntry("<Template null reference exception>"))
            MessageBox.Show(ne.Message)
        End Try


        ' The duplex page break is requested after the content and outside the Try, so it also
        ' happens after a handled exception.
        If m_myFactObject.printDuplex Then

            whichDoc.NewPage()

        End If

        ' *** close doc
        whichDoc.Close() 'Close document and writer

        ' The returned document is already closed, so callers cannot add more content to it.
        Return whichDoc

    End Function

End Class
