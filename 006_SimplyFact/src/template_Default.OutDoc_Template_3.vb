' Builds a one-page invoice layout on an iTextSharp Document passed in by the caller: a logo
' strip, a company and customer header, a box of invoice facts, the grouped product lines, a
' totals block, and an optional remark followed by free text. All content comes from members
' outside this method: m_myFactObject supplies the company, customer and invoice data, m_Css the
' fonts, mMessages the translated labels, and My.Settings the optional switches. The caller passes
' the document unopened, because this method sets the margins, then calls Open, and closes the
' document before returning. Every table is filled by placing cells at explicit positions, where
' the first Point number is the row and the second is the column.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Imports Microsoft.Office.Interop

Partial Public Class template_Default

    ''' <summary>
    ''' Returns the same Document instance it received, already closed. useEuroForm reserves a large
    ''' bottom margin; otherwise printDuplex chooses between two smaller ones. Only document, I/O
    ''' and null-reference exceptions are caught. They are logged and shown in a message box, and
    ''' the method still goes on to close the document, so the caller can get back a partly written
    ''' invoice. Any other exception type leaves the Try block without reaching Close.
    ''' </summary>
    Private Function generateOutDoc_Template_3(ByVal whichDoc As iTextSharp.text.Document, ByVal useEuroForm As Boolean) As iTextSharp.text.Document
        Try

            'insert strip
            Dim strip As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))
            ' ScaleToFit keeps the aspect ratio, so the logo ends up at most 400 points wide and
            ' 75 high. The file is read from the program's folder.
            strip.ScaleToFit(400, 75)

            ' Wraps the logo in a chunk with offsets of 60 and -40, which places the image 60
            ' points to the right of and 40 points below the chunk's normal position at the start
            ' of the first line.
            Dim chTop As New Chunk(strip, 60, -40)
            ' A single space in 5-point Helvetica-Bold. The paragraph built from it (pr2) is
            ' reused below as a thin vertical spacer between blocks.
            Dim chTopSpace As New Chunk(" ", FontFactory.GetFont("Helvetica-Bold", 5))

            ' pr1 carries only the logo. pr2 carries only the tiny spacer and is added to the
            ' document several times.
            Dim pr1 As New Paragraph
            Dim pr2 As New Paragraph

            pr1.Add(chTop)
            pr2.Add(chTopSpace)

            ' last three numbers --> extra space for strip
            If useEuroForm Then
                ' SetMargins takes left, right, top and bottom. Left and right stay at zero so
                ' tables can use the full page width, and only the bottom margin changes: 240
                ' points for the euro form, 40 for duplex and 120 otherwise. These margins must be
                ' set before Open so that they apply to the first page.
                whichDoc.SetMargins(0, 0, 40, 240)
            Else
                ' Duplex printing keeps the least room at the bottom; the single-sided case keeps
                ' 120 points free.
                If m_myFactObject.printDuplex Then
                    whichDoc.SetMargins(0, 0, 40, 40)
                Else
                    whichDoc.SetMargins(0, 0, 40, 120)
                End If
            End If


            ' iTextSharp rejects content added before Open, so every Add call comes after this
            ' line.
            whichDoc.Open()

            ' The logo paragraph goes in first and the spacer second, so every later block sits
            ' below the strip.
            whichDoc.Add(pr1)
            whichDoc.Add(pr2)

            'Admin Table
            Dim adminHeaderWidths() As Single = {42, 8, 50}
            ' Three columns of 42, 8 and 50 percent and nine rows. Column 0 lists the company,
            ' column 2 holds the document title and the framed customer block, and the narrow
            ' column 1 forms the left side of that frame. AutoFillEmptyCells is off, so positions
            ' that never get a cell stay empty.
            Dim adminHeader As iTextSharp.text.Table = New iTextSharp.text.Table(3, 9)
            adminHeader.AutoFillEmptyCells = False
            adminHeader.Border = 0
            adminHeader.Widths = adminHeaderWidths
            adminHeader.Alignment = Element.ALIGN_MIDDLE


            ' Rows 0 to 8 of column 0 are filled top-down with: the company name, a spacer, the
            ' address, the telephone number, the e-mail address, an empty row 5, the bank details,
            ' the VAT number and the registration line. The name is aligned to the bottom of its
            ' row.
            Dim adminHeader_name As New iTextSharp.text.Cell(New Phrase(m_myFactObject.compName, m_Css.tElevenBold))
            adminHeader_name.Border = 0
            adminHeader_name.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader_name.VerticalAlignment = Element.ALIGN_BOTTOM
            adminHeader.AddCell(adminHeader_name, New Point(0, 0))

            ' A blank in the tiny font at row 1 leaves a thin gap between the name and the
            ' address.
            Dim adminHeader_spaceLeft As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTiny))
            adminHeader_spaceLeft.Border = 0
            adminHeader_spaceLeft.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader.AddCell(adminHeader_spaceLeft, New Point(1, 0))

            'address
            Dim adminHeader_AdresStreet As New iTextSharp.text.Cell(New Phrase(m_myFactObject.adressStreet & " - " & m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tTen))
            ' Street, zip and city are joined as "street - zip city" in one ten-point line at row
            ' 2.
            adminHeader_AdresStreet.Border = 0
            adminHeader_AdresStreet.VerticalAlignment = Element.ALIGN_MIDDLE
            adminHeader_AdresStreet.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader.AddCell(adminHeader_AdresStreet, New Point(2, 0))

            ' The "Tel" label goes through translateEntry, so the word follows the current
            ' language; the number itself is printed as stored.
            Dim adminHeader_AdressStreetTel As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Tel>") & ": " & m_myFactObject.telNr, m_Css.tSmallGrey))
            adminHeader_AdressStreetTel.Border = 0
            adminHeader_AdressStreetTel.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader_AdressStreetTel.VerticalAlignment = Element.ALIGN_MIDDLE
            adminHeader.AddCell(adminHeader_AdressStreetTel, New Point(3, 0))

            Dim adminHeader_email As New iTextSharp.text.Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmallGrey))
            adminHeader_email.Border = 0
            adminHeader_email.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader_email.VerticalAlignment = Element.ALIGN_TOP
            adminHeader.AddCell(adminHeader_email, New Point(4, 0))


            'bankaccount
            Dim adminHeader_BankAccount As New iTextSharp.text.Cell(New Phrase(m_myFactObject.bankBank.name & " " & m_myFactObject.bankAccount, m_Css.tMedium))
            ' Bank name and account number go at row 6. Row 5 gets no cell, which leaves a gap
            ' between the contact and banking details.
            adminHeader_BankAccount.Border = 0
            adminHeader_BankAccount.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader_BankAccount.VerticalAlignment = Element.ALIGN_BOTTOM
            adminHeader.AddCell(adminHeader_BankAccount, New Point(6, 0))

            ' vat
            Dim adminHeader_VAT As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<VAT>") & ": " & m_myFactObject.VatNr, m_Css.tMedium))
            ' The VAT label is translated, and the number comes straight from
            ' m_myFactObject.VatNr.
            adminHeader_VAT.Border = 0
            adminHeader_VAT.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader.AddCell(adminHeader_VAT, New Point(7, 0))

            'check extra setting of invoice
            If My.Settings.myInvoiceMentionRpr Then
                ' When the myInvoiceMentionRpr setting is on, row 8 prints the translated RPR
                ' label followed by the company's city.
                Dim adminHeader_RPR As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<RPR>") & ": " & m_myFactObject.adressCity, m_Css.tMedium))
                adminHeader_RPR.Border = 0
                adminHeader_RPR.HorizontalAlignment = Element.ALIGN_LEFT
                adminHeader.AddCell(adminHeader_RPR, New Point(8, 0))
            Else
                ' When the setting is off, row 8 still gets a cell, a line of dots, so row 8 is
                ' filled in both branches.
                Dim adminHeader_RPR As New iTextSharp.text.Cell(New Phrase("...................................", m_Css.tMedium))
                adminHeader_RPR.Border = 0
                adminHeader_RPR.HorizontalAlignment = Element.ALIGN_LEFT
                adminHeader.AddCell(adminHeader_RPR, New Point(8, 0))
            End If


            'Name & Address
            Dim adminHeader_NameCustomer As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTiny))
            ' Border values are the iTextSharp side flags: 1 is top, 2 bottom, 4 left and 8 right.
            ' This bottom border at row 1 of column 1, together with the dash cell's bottom border
            ' at row 1 of column 2, draws the top edge of the customer frame.
            adminHeader_NameCustomer.Border = 2
            adminHeader_NameCustomer.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader.AddCell(adminHeader_NameCustomer, New Point(1, 1))

            Dim adminHeader_NameCustomer_Dot As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
            ' Left borders down column 1 on rows 2 to 7 draw the frame's left edge. These cells
            ' carry only blanks.
            adminHeader_NameCustomer_Dot.Border = 4
            adminHeader_NameCustomer_Dot.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader_NameCustomer_Dot.VerticalAlignment = Element.ALIGN_MIDDLE
            adminHeader.AddCell(adminHeader_NameCustomer_Dot, New Point(2, 1))

            Dim adminHeader_NameCustomer_Dot2 As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
            adminHeader_NameCustomer_Dot2.Border = 4
            adminHeader_NameCustomer_Dot2.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader_NameCustomer_Dot2.VerticalAlignment = Element.ALIGN_MIDDLE
            adminHeader.AddCell(adminHeader_NameCustomer_Dot2, New Point(3, 1))

            Dim adminHeader_NameCustomer_Dot3 As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
            adminHeader_NameCustomer_Dot3.Border = 4
            adminHeader_NameCustomer_Dot3.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader_NameCustomer_Dot3.VerticalAlignment = Element.ALIGN_MIDDLE
            adminHeader.AddCell(adminHeader_NameCustomer_Dot3, New Point(4, 1))

            Dim adminHeader_NameCustomer_Dot4 As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
            adminHeader_NameCustomer_Dot4.Border = 4
            adminHeader_NameCustomer_Dot4.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader.AddCell(adminHeader_NameCustomer_Dot4, New Point(5, 1))

            Dim adminHeader_NameCustomer_Dot5 As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
            adminHeader_NameCustomer_Dot5.Border = 4
            adminHeader_NameCustomer_Dot5.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader.AddCell(adminHeader_NameCustomer_Dot5, New Point(6, 1))

            Dim adminHeader_NameCustomer_Dot6 As New iTextSharp.text.Cell(New Phrase("", m_Css.tTen))
            adminHeader_NameCustomer_Dot6.Border = 4
            adminHeader_NameCustomer_Dot6.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader.AddCell(adminHeader_NameCustomer_Dot6, New Point(7, 1))

            Dim adminHeader_NameCustomer_Dot7 As New iTextSharp.text.Cell(New Phrase("", m_Css.tTen))
            ' A top border at row 8 of column 1 draws the frame's bottom edge, matching the cell
            ' at row 8 of column 2.
            adminHeader_NameCustomer_Dot7.Border = 1
            adminHeader_NameCustomer_Dot7.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader.AddCell(adminHeader_NameCustomer_Dot7, New Point(8, 1))


            'Type of Doc
            Dim adminHeader_InvoiceHeader As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Invoice>").ToUpper, m_Css.tSixteenBold))
            ' Row 0 of column 2 holds the translated document title, upper-cased, 16-point bold
            ' and right-aligned, above the customer frame.
            adminHeader_InvoiceHeader.Border = 0
            adminHeader_InvoiceHeader.HorizontalAlignment = Element.ALIGN_RIGHT
            adminHeader.AddCell(adminHeader_InvoiceHeader, New Point(0, 2))


            ' The dash at row 1 of column 2 carries the bottom border that forms the top of the
            ' frame on this side.
            Dim adminHeader_Dash As New iTextSharp.text.Cell(New Phrase("-", m_Css.tTiny))
            adminHeader_Dash.Border = 2
            adminHeader_Dash.HorizontalAlignment = Element.ALIGN_RIGHT
            adminHeader.AddCell(adminHeader_Dash, New Point(1, 2))

            Dim adminHeader_spaceLeftKunde As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTiny))
            ' Right borders on rows 2 to 7 of column 2 draw the frame's right edge. Row 2 is a
            ' blank padding line inside the top of the frame.
            adminHeader_spaceLeftKunde.Border = 8
            adminHeader_spaceLeftKunde.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader_spaceLeftKunde.VerticalAlignment = Element.ALIGN_MIDDLE
            adminHeader.AddCell(adminHeader_spaceLeftKunde, New Point(2, 2))

            'customer
            Dim adminHeader_NameCustomer_Naam2 As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTwelve))
            ' Inside the frame, in twelve-point text: the customer name at row 3, the street at
            ' row 4, an empty row 5, then zip and city at row 6.
            adminHeader_NameCustomer_Naam2.Border = 8
            adminHeader_NameCustomer_Naam2.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader_NameCustomer_Naam2.VerticalAlignment = Element.ALIGN_MIDDLE
            adminHeader.AddCell(adminHeader_NameCustomer_Naam2, New Point(3, 2))

            Dim adminHeader_adresStreetCustomer As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressStreet, m_Css.tTwelve))
            adminHeader_adresStreetCustomer.Border = 8
            adminHeader_adresStreetCustomer.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader_adresStreetCustomer.VerticalAlignment = Element.ALIGN_MIDDLE
            adminHeader.AddCell(adminHeader_adresStreetCustomer, New Point(4, 2))

            Dim adminHeader_adresStreetCustomer_empty As New iTextSharp.text.Cell(New Phrase("", m_Css.tTen))
            adminHeader_adresStreetCustomer_empty.Border = 8
            adminHeader_adresStreetCustomer_empty.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader.AddCell(adminHeader_adresStreetCustomer_empty, New Point(5, 2))

            Dim adminHeader_NameCustomer_Naam3 As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressZip & " " & m_myFactObject.out_Invoice.completeCustomer.adressCity, m_Css.tTwelve))
            adminHeader_NameCustomer_Naam3.Border = 8
            adminHeader_NameCustomer_Naam3.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader.AddCell(adminHeader_NameCustomer_Naam3, New Point(6, 2))

            Dim adminHeader_NameCustomer_Dot6Line As New iTextSharp.text.Cell(New Phrase("", m_Css.tTen))
            adminHeader_NameCustomer_Dot6Line.Border = 8
            adminHeader_NameCustomer_Dot6Line.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader.AddCell(adminHeader_NameCustomer_Dot6Line, New Point(7, 2))

            Dim adminHeader_NameCustomer_Dot7Line As New iTextSharp.text.Cell(New Phrase("", m_Css.tTen))
            ' A top border at row 8 closes the frame under column 2, matching column 1.
            adminHeader_NameCustomer_Dot7Line.Border = 1
            adminHeader_NameCustomer_Dot7Line.HorizontalAlignment = Element.ALIGN_LEFT
            adminHeader.AddCell(adminHeader_NameCustomer_Dot7Line, New Point(8, 2))

            ' The header table is added as one block; cells placed into it after this would not
            ' reach the page.
            whichDoc.Add(adminHeader)

            ' pr2 is added twice in a row to leave a double gap before the info box.
            whichDoc.Add(pr2)
            'add double space for extra info

            whichDoc.Add(pr2)

            'table extra info
            Dim extraInfoWidths() As Single = {20, 18, 26, 18, 18}
            ' Five columns of 20, 18, 26, 18 and 18 percent, and two rows. Row 0 holds the grey
            ' label cells and row 1 the matching values, so each column reads as a label over its
            ' value. Unlike the header, empty positions are filled automatically, and the table
            ' draws a half-point black border.
            Dim extraInfoTable As iTextSharp.text.Table = New iTextSharp.text.Table(5, 2)
            extraInfoTable.AutoFillEmptyCells = True
            extraInfoTable.BorderColor = iTextSharp.text.BaseColor.BLACK
            extraInfoTable.BorderWidth = 0.5F
            extraInfoTable.Cellpadding = 1.5F
            extraInfoTable.Spacing = 0
            extraInfoTable.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            extraInfoTable.Widths = extraInfoWidths

            'headers
            Dim headerExpirationadminHeader As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Expiration date>"), m_Css.tTenBold))
            ' A leading of 8 keeps each line tight; every cell of this box uses the same value.
            headerExpirationadminHeader.Leading = 8
            headerExpirationadminHeader.HorizontalAlignment = Element.ALIGN_CENTER
            headerExpirationadminHeader.VerticalAlignment = Element.ALIGN_MIDDLE
            headerExpirationadminHeader.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            extraInfoTable.AddCell(headerExpirationadminHeader, New Point(0, 0))

            Dim headerExpirationText As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.exp_date, m_Css.tTenBold))
            headerExpirationText.Leading = 8
            headerExpirationText.HorizontalAlignment = Element.ALIGN_CENTER
            headerExpirationText.VerticalAlignment = Element.ALIGN_MIDDLE
            extraInfoTable.AddCell(headerExpirationText, New Point(1, 0))

            Dim headerVATadminHeader As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Vat>"), m_Css.tTenBold))
            headerVATadminHeader.Leading = 8
            headerVATadminHeader.HorizontalAlignment = Element.ALIGN_CENTER
            headerVATadminHeader.VerticalAlignment = Element.ALIGN_MIDDLE
            headerVATadminHeader.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            extraInfoTable.AddCell(headerVATadminHeader, New Point(0, 1))

            ' This column pairs the translated VAT label with the customer's VAT number, not the
            ' company's.
            Dim headerVATText As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.vat, m_Css.tTenBold))
            headerVATText.Leading = 8
            headerVATText.HorizontalAlignment = Element.ALIGN_CENTER
            headerVATText.VerticalAlignment = Element.ALIGN_MIDDLE
            extraInfoTable.AddCell(headerVATText, New Point(1, 1))

            Dim headerCustomeradminHeader As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Customer>"), m_Css.tTenBold))
            headerCustomeradminHeader.Leading = 8
            headerCustomeradminHeader.HorizontalAlignment = Element.ALIGN_CENTER
            headerCustomeradminHeader.VerticalAlignment = Element.ALIGN_MIDDLE
            headerCustomeradminHeader.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            extraInfoTable.AddCell(headerCustomeradminHeader, New Point(0, 2))

            ' The customer's name appears here a second time, in the widest column (26 percent).
            Dim headerCustomerText As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTenBold))
            headerCustomerText.Leading = 8
            headerCustomerText.HorizontalAlignment = Element.ALIGN_CENTER
            headerCustomerText.VerticalAlignment = Element.ALIGN_MIDDLE
            extraInfoTable.AddCell(headerCustomerText, New Point(1, 2))

            Dim headerDateadminHeader As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Date>"), m_Css.tTenBold))
            headerDateadminHeader.Leading = 8
            headerDateadminHeader.HorizontalAlignment = Element.ALIGN_CENTER
            headerDateadminHeader.VerticalAlignment = Element.ALIGN_MIDDLE
            headerDateadminHeader.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            extraInfoTable.AddCell(headerDateadminHeader, New Point(0, 3))

            Dim headerDateText As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.invoice_date, m_Css.tTenBold))
            headerDateText.Leading = 8
            headerDateText.HorizontalAlignment = Element.ALIGN_CENTER
            headerDateText.VerticalAlignment = Element.ALIGN_MIDDLE
            extraInfoTable.AddCell(headerDateText, New Point(1, 3))

            Dim headerInvoiceNrEntry As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Invoice nr>"), m_Css.tTenBold))
            headerInvoiceNrEntry.Leading = 8
            headerInvoiceNrEntry.HorizontalAlignment = Element.ALIGN_CENTER
            headerInvoiceNrEntry.VerticalAlignment = Element.ALIGN_MIDDLE
            headerInvoiceNrEntry.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            extraInfoTable.AddCell(headerInvoiceNrEntry, New Point(0, 4))

            '--> outputting Nr!!!
            Dim currnr As Int64 = m_myFactObject.out_Invoice.invoice_nr
            ' The number is read as a 64-bit integer and turned into plain digits before any
            ' padding.
            Dim currnrStr As String = currnr.ToString

            ' When myNumUseFixCount is on, numbers shorter than myNumFixCount are left-padded with
            ' zeros: 42 with a count of 5 becomes "00042". A number as long as the count or
            ' longer, such as 123456 with a count of 5, is printed unchanged.
            If My.Settings.myNumUseFixCount Then
                '--> fill up with zero's
                If currnrStr.Length < My.Settings.myNumFixCount Then
                    ' The loop is entered only when the text is shorter than the target. Each pass
                    ' adds exactly one character, so the loop stops when the text reaches the
                    ' target length.
                    Do
                        currnrStr = "0" + currnrStr
                    Loop Until currnrStr.Length = My.Settings.myNumFixCount
                End If
            Else
                'don't do anything
            End If
            '------------------------

            Dim headerInvoiceNrText As New iTextSharp.text.Cell(New Phrase(currnrStr, m_Css.tTenBold))
            headerInvoiceNrText.Leading = 8
            headerInvoiceNrText.HorizontalAlignment = Element.ALIGN_CENTER
            headerInvoiceNrText.VerticalAlignment = Element.ALIGN_MIDDLE
            extraInfoTable.AddCell(headerInvoiceNrText, New Point(1, 4))

            ' The info box is added before the thin spacer and the product table.
            whichDoc.Add(extraInfoTable)

            'small space after table
            whichDoc.Add(pr2)

            'table of products and services
            '-------------------------------------------------------
            Dim pr3 As New Paragraph
            ' pr3 is a centered rule of underscores in the tLineFix font. It is built here but
            ' added only around the remark near the end.
            Dim lineFix As New Chunk("_____________________________________", m_Css.tLineFix)

            pr3.Add(lineFix)
            pr3.Alignment = Element.ALIGN_CENTER

            ' The product table has five columns of 5, 55, 10, 20 and 10 percent, used as an
            ' indent column, description, quantity, price and amount.
            Dim TableOfProds As iTextSharp.text.Table

            'height of table product depends upon amount of products
            Dim countOfProducts As Integer = 0

            Dim widthsProdandService() As Single = {5, 55, 10, 20, 10}
            Dim headerCellProd As iTextSharp.text.Cell

            countOfProducts = m_myFactObject.out_Invoice.listOfProducts.Count

            ' Rows are declared as the product count plus 3. Cells are then placed by explicit row
            ' number, following currentlineIntable.
            TableOfProds = New iTextSharp.text.Table(5, countOfProducts + 3)
            TableOfProds.AutoFillEmptyCells = False
            TableOfProds.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            TableOfProds.DefaultHorizontalAlignment = Element.ALIGN_CENTER
            TableOfProds.Cellpadding = 1.5F
            TableOfProds.Widths = widthsProdandService

            'Header Table
            '---------------------------------------------
            headerCellProd = New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Description>").ToUpper, m_Css.tTenBold))
            ' Header row 0: the description label spans columns 0 and 1, so quantity, price and
            ' amount go in columns 2, 3 and 4. All four are upper-cased translations on a light
            ' grey background.
            headerCellProd.Colspan = 2
            headerCellProd.Leading = 8
            headerCellProd.VerticalAlignment = Element.ALIGN_MIDDLE
            headerCellProd.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            TableOfProds.AddCell(headerCellProd, New Point(0, 0))

            headerCellProd = New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Quantity>").ToUpper, m_Css.tTenBold))
            headerCellProd.Leading = 8
            headerCellProd.VerticalAlignment = Element.ALIGN_MIDDLE
            headerCellProd.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            TableOfProds.AddCell(headerCellProd, New Point(0, 2))

            headerCellProd = New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Tarif/Price>").ToUpper, m_Css.tTenBold))
            headerCellProd.Leading = 8
            headerCellProd.VerticalAlignment = Element.ALIGN_MIDDLE
            headerCellProd.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            TableOfProds.AddCell(headerCellProd, New Point(0, 3))

            headerCellProd = New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Amount>").ToUpper, m_Css.tTenBold))
            headerCellProd.Leading = 8
            headerCellProd.VerticalAlignment = Element.ALIGN_MIDDLE
            headerCellProd.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            TableOfProds.AddCell(headerCellProd, New Point(0, 4))

            'separate header of body!!!
            '--------------------------------

            Dim currentlineIntable As Int32 = 1
            'to count line in table -> because up ahead all descriptions
            'have to be in one row!

            'use List to check what indexes already have been printed
            Dim checkListIndex As New List(Of Int64)

            'Loop to check if products are not double
            'current product
            For Each prod As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                'check if id is already exists in list
                If Not checkListIndex.Contains(prod.prodDetails.id) Then

                    ' Each product id is handled once, at its first occurrence in listOfProducts.
                    ' Later items with the same id are skipped by this outer loop and printed
                    ' inside that first group instead. Example: items A (id 5), B (id 7) and C (id
                    ' 5) give row 1 = name of A, row 2 = A, row 3 = C, row 4 = name of B, row 5 =
                    ' B, which leaves currentlineIntable at 6.
                    Dim currnetAmount As Double = prod.quantity * prod.netprice
                    Dim currAmount As String = returnToCurrencyDbl(currnetAmount, 2)
                    ' The id is recorded here, before the inner loop, which stops a later
                    ' duplicate from opening a second group.
                    checkListIndex.Add(prod.prodDetails.id)

                    'on every id in list print all id's
                    Dim phrase As iTextSharp.text.Phrase = New Phrase(" " & prod.prodDetails.name, m_Css.tTen)
                    ' Group title row: the product name, preceded by a space, spans columns 0 and
                    ' 1, and columns 2 to 4 get blank cells. Only left and right borders are
                    ' drawn, so the rows run together as one box with no horizontal lines between
                    ' them.
                    headerCellProd = New iTextSharp.text.Cell(phrase)
                    headerCellProd.Colspan = 2
                    headerCellProd.HorizontalAlignment = Element.ALIGN_LEFT
                    headerCellProd.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    TableOfProds.AddCell(headerCellProd, New Point(currentlineIntable, 0))

                    headerCellProd = New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
                    headerCellProd.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    TableOfProds.AddCell(headerCellProd, New Point(currentlineIntable, 2))

                    headerCellProd = New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
                    headerCellProd.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    TableOfProds.AddCell(headerCellProd, New Point(currentlineIntable, 3))

                    headerCellProd = New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
                    headerCellProd.HorizontalAlignment = Element.ALIGN_RIGHT
                    headerCellProd.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    TableOfProds.AddCell(headerCellProd, New Point(currentlineIntable, 4))

                    ' The title takes one row; detail rows start on the next one.
                    currentlineIntable += 1

                    'on every id in list print all id's of prods
                    Dim cellDescription As Cell

                    ' The inner loop scans the whole list again and writes every item whose id
                    ' matches the group, in list order, including the item that opened the group.
                    For Each prodDet As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                        If prodDet.prodDetails.id = prod.prodDetails.id Then
                            Dim currnetProdsAmount As Double = prodDet.quantity * prodDet.netprice
                            Dim currProdsAmount As String = returnToCurrencyDbl(currnetProdsAmount, 2)

                            Dim phraseDescr As iTextSharp.text.Phrase

                            'correction for serienr
                            If prodDet.prodInDetails.serial.Length > 0 Then
                                ' A non-empty serial adds a second line, "S/N = …", indented by
                                ' spaces under the description. The description uses the small
                                ' font.
                                phraseDescr = New Phrase(prodDet.prodDetails.description & vbNewLine & "     S/N = " & prodDet.prodInDetails.serial, m_Css.tSmall)
                            Else
                                phraseDescr = New Phrase(prodDet.prodDetails.description, m_Css.tSmall)
                            End If

                            ' Wrapping the text in a new Phrase lets its leading be set to 8.
                            Dim phraseParDescr As New Phrase(phraseDescr)
                            phraseParDescr.Leading = 8


                            ' Column 0 of each detail row is a blank with only a left border,
                            ' giving the indent under the group title. Column 1 has only a right
                            ' border, so the two cells read as one bordered cell.
                            cellDescription = New Cell(New Phrase(" ", m_Css.tTen))
                            cellDescription.Leading = 8
                            cellDescription.HorizontalAlignment = Element.ALIGN_LEFT
                            cellDescription.Border = iTextSharp.text.Rectangle.LEFT_BORDER
                            TableOfProds.AddCell(cellDescription, New Point(currentlineIntable, 0))

                            cellDescription = New Cell(phraseParDescr)
                            cellDescription.Leading = 8
                            cellDescription.HorizontalAlignment = Element.ALIGN_LEFT
                            cellDescription.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
                            TableOfProds.AddCell(cellDescription, New Point(currentlineIntable, 1))

                            ' Quantity is printed as given and the net price is formatted by
                            ' returnToCurrencyDbl to two decimals. The line amount is quantity ×
                            ' net price: quantity 3 at net price 12.5 gives 37.5 before
                            ' formatting.
                            cellDescription = New Cell(New Phrase(prodDet.quantity, m_Css.tTen))
                            cellDescription.Leading = 8
                            cellDescription.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                            TableOfProds.AddCell(cellDescription, New Point(currentlineIntable, 2))

                            cellDescription = New Cell(New Phrase(returnToCurrencyDbl(prodDet.netprice, 2), m_Css.tTen))
                            cellDescription.Leading = 8
                            cellDescription.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                            TableOfProds.AddCell(cellDescription, New Point(currentlineIntable, 3))

                            ' The amount is right-aligned, with a trailing space that keeps it off
                            ' the right border.
                            cellDescription = New Cell(New Phrase(currProdsAmount & " ", m_Css.tTen))
                            cellDescription.Leading = 8
                            cellDescription.HorizontalAlignment = Element.ALIGN_RIGHT
                            cellDescription.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                            TableOfProds.AddCell(cellDescription, New Point(currentlineIntable, 4))

                            ' One row per matching item. After both loops, currentlineIntable is
                            ' one past the last detail row.
                            currentlineIntable += 1
                        End If
                    Next

                End If
            Next

            ' These cells close the table. headerCellProd (a blank spanning columns 0 and 1) and
            ' headerCellProdRest (a one-column blank) are reused for every padding row, with only
            ' side borders so the vertical lines continue down.
            headerCellProd = New iTextSharp.text.Cell(New Phrase("  ", m_Css.tTen))
            headerCellProd.Colspan = 2
            headerCellProd.VerticalAlignment = Element.ALIGN_MIDDLE
            headerCellProd.HorizontalAlignment = Element.ALIGN_LEFT
            headerCellProd.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER

            Dim headerCellProdRest As iTextSharp.text.Cell
            headerCellProdRest = New iTextSharp.text.Cell(New Phrase("  ", m_Css.tTen))
            headerCellProdRest.VerticalAlignment = Element.ALIGN_MIDDLE
            headerCellProdRest.HorizontalAlignment = Element.ALIGN_LEFT
            headerCellProdRest.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER

            ' The closing rows are counted from currentlineIntable: +1 is blank, +2 holds the
            ' payment terms, then comes the paid line if there is one, then a final blank row. Row
            ' currentlineIntable itself gets no cell here. With currentlineIntable 6, rows 7 and 8
            ' are used and the final blank goes to row 9.
            TableOfProds.AddCell(headerCellProd, New Point(currentlineIntable + 1, 0))
            TableOfProds.AddCell(headerCellProdRest, New Point(currentlineIntable + 1, 2))
            TableOfProds.AddCell(headerCellProdRest, New Point(currentlineIntable + 1, 3))
            TableOfProds.AddCell(headerCellProdRest, New Point(currentlineIntable + 1, 4))

            'payment condition terms
            Dim CellCondTerms As New iTextSharp.text.Cell(New Phrase(" " & mMessages.translateEntry("<Payment terms : >") & " " & m_myFactObject.out_Invoice.paymenttype.Name, m_Css.tSmallBold))
            ' The payment-terms row prints the translated label and the payment type's Name in
            ' small bold, spanning columns 0 and 1.
            CellCondTerms.Colspan = 2
            CellCondTerms.Leading = 8
            CellCondTerms.VerticalAlignment = Element.ALIGN_MIDDLE
            CellCondTerms.HorizontalAlignment = Element.ALIGN_LEFT
            CellCondTerms.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
            TableOfProds.AddCell(CellCondTerms, New Point(currentlineIntable + 2, 0))

            TableOfProds.AddCell(headerCellProdRest, New Point(currentlineIntable + 2, 2))
            TableOfProds.AddCell(headerCellProdRest, New Point(currentlineIntable + 2, 3))
            TableOfProds.AddCell(headerCellProdRest, New Point(currentlineIntable + 2, 4))

            'invoice is payed??
            If m_myFactObject.out_Invoice.payed Then
                ' Incrementing first moves both the paid line and the final blank row down by one.
                ' With currentlineIntable 6, the paid line lands on row 9 and the final blank on
                ' row 10.
                currentlineIntable += 1

                ' paydate is appended after the translated label as given.
                Dim cellpayed As New iTextSharp.text.Cell(New Phrase(" " & mMessages.translateEntry("<Invoice payed : >") & " " & m_myFactObject.out_Invoice.paydate, m_Css.tSmallBold))
                cellpayed.Colspan = 2
                cellpayed.Leading = 8
                cellpayed.VerticalAlignment = Element.ALIGN_MIDDLE
                cellpayed.HorizontalAlignment = Element.ALIGN_LEFT
                cellpayed.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                TableOfProds.AddCell(cellpayed, New Point(currentlineIntable + 2, 0))
                TableOfProds.AddCell(headerCellProdRest, New Point(currentlineIntable + 2, 2))
                TableOfProds.AddCell(headerCellProdRest, New Point(currentlineIntable + 2, 3))
                TableOfProds.AddCell(headerCellProdRest, New Point(currentlineIntable + 2, 4))
            Else

            End If

            ' The final blank row goes at currentlineIntable + 3, after the paid line when there
            ' is one.
            TableOfProds.AddCell(headerCellProd, New Point(currentlineIntable + 3, 0))
            TableOfProds.AddCell(headerCellProdRest, New Point(currentlineIntable + 3, 2))
            TableOfProds.AddCell(headerCellProdRest, New Point(currentlineIntable + 3, 3))
            TableOfProds.AddCell(headerCellProdRest, New Point(currentlineIntable + 3, 4))

            ' The product table is added only after all of its rows are placed.
            whichDoc.Add(TableOfProds)

            'asume hier dat we onder de 22 lijnen zitten met summary


            'table summary of products and services
            '-------------------------------------------------------
            Dim TableSummary As New iTextSharp.text.Table(4, 7)
            ' Totals block: four columns of 50, 15, 20 and 15 percent, with no table border.
            ' Column 0 is free space on the left, used for the tax-free and conditions notes;
            ' column 1 is a spacer, column 2 holds the labels and column 3 the amounts. Offset 5
            ' leaves five points of space above the table.
            TableSummary.AutoFillEmptyCells = False
            TableSummary.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            TableSummary.DefaultHorizontalAlignment = Element.ALIGN_CENTER
            TableSummary.Cellpadding = 1.5F
            TableSummary.Border = iTextSharp.text.Rectangle.NO_BORDER
            TableSummary.Offset = 5

            Dim widthsSummaryBox() As Single = {50, 15, 20, 15}
            TableSummary.Widths = widthsSummaryBox

            ' headercellSummary is a single borderless blank cell, reused for every filler
            ' position in this table.
            Dim headercellSummary As New Cell(New Phrase(" ", m_Css.tTenBold))
            headercellSummary.Leading = 8
            headercellSummary.VerticalAlignment = Element.ALIGN_MIDDLE
            headercellSummary.Border = iTextSharp.text.Rectangle.NO_BORDER
            'first table
            TableSummary.AddCell(headercellSummary, New Point(0, 0))
            'second table
            TableSummary.AddCell(headercellSummary, New Point(0, 1))


            'first table
            Dim subCell As New Cell(New Phrase(mMessages.translateEntry("<Subtotal>").ToUpper & " ", m_Css.tTen))
            ' Row 0 always holds the subtotal. The label cell has no border, while the amount cell
            ' keeps its default border and shows InvoiceTotalNet to two decimals after the
            ' currency symbol; every amount in the block follows this pattern.
            subCell.Leading = 8
            subCell.HorizontalAlignment = Element.ALIGN_RIGHT
            subCell.Border = iTextSharp.text.Rectangle.NO_BORDER
            subCell.UseVariableBorders = True
            TableSummary.AddCell(subCell, New Point(0, 2))

            subCell = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet, 2), m_Css.tTen))
            subCell.Leading = 8
            subCell.HorizontalAlignment = Element.ALIGN_RIGHT
            subCell.UseVariableBorders = True
            TableSummary.AddCell(subCell, New Point(0, 3))

            ' currentRowToModify is the next free row of the totals block. It starts at 1 and
            ' moves down once per optional line, so the later lines shift up or down without
            ' leaving gaps.
            Dim currentRowToModify As Integer = 1
            'calculate rebate in $
            If m_myFactObject.out_Invoice.amount_discount > 0 Then
                ' A positive amount_discount takes row 1 and prints that amount. A zero or
                ' negative value skips this line.
                TableSummary.AddCell(headercellSummary, New Point(1, 0))
                TableSummary.AddCell(headercellSummary, New Point(1, 1))

                subCell = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " ", m_Css.tTen))
                subCell.Leading = 8
                subCell.HorizontalAlignment = Element.ALIGN_RIGHT
                subCell.Border = iTextSharp.text.Rectangle.NO_BORDER
                subCell.UseVariableBorders = True
                TableSummary.AddCell(subCell, New Point(1, 2))

                subCell = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.amount_discount, 2), m_Css.tTen))
                subCell.Leading = 8
                subCell.HorizontalAlignment = Element.ALIGN_RIGHT
                subCell.UseVariableBorders = True
                TableSummary.AddCell(subCell, New Point(1, 3))

                currentRowToModify += 1
            Else 'discount off
            End If

            'calculate rebate in %
            If m_myFactObject.out_Invoice.percent_discount > 0 Then
                ' A positive percent_discount takes the next free row. Its label shows the
                ' percentage, converted with CDbl, in brackets after the translated word.
                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify, 0))
                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify, 1))

                subCell = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " (" & CDbl(m_myFactObject.out_Invoice.percent_discount) & "%) ", m_Css.tTen))
                subCell.Leading = 8
                subCell.HorizontalAlignment = Element.ALIGN_RIGHT
                subCell.Border = iTextSharp.text.Rectangle.NO_BORDER
                subCell.UseVariableBorders = True
                TableSummary.AddCell(subCell, New Point(currentRowToModify, 2))

                ' Printed as the net total minus the discounted total, so the figure comes out
                ' positive whenever the discount lowers the total, e.g. 200 − 180 gives 20.
                subCell = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet - m_myFactObject.out_Invoice.InvoiceTotalNetWithDiscount, 2), m_Css.tTen))
                subCell.Leading = 8
                subCell.HorizontalAlignment = Element.ALIGN_RIGHT
                subCell.UseVariableBorders = True
                TableSummary.AddCell(subCell, New Point(currentRowToModify, 3))

                currentRowToModify += 1
            Else 'discount off
            End If

            'is end total of net after discounts (before vat calc)
            If m_myFactObject.out_Invoice.amount_discount > 0 OrElse m_myFactObject.out_Invoice.percent_discount > 0 Then
                ' When either discount is present, a total after discounts
                ' (InvoiceTotalNetWithDiscount) follows before tax. With only a percent discount,
                ' the rows are 0 subtotal, 1 discount, 2 total, and tax lands on row 3.
                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify, 0))
                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify, 1))

                subCell = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tTen))
                subCell.Leading = 8
                subCell.HorizontalAlignment = Element.ALIGN_RIGHT
                subCell.Border = iTextSharp.text.Rectangle.NO_BORDER
                subCell.UseVariableBorders = True
                TableSummary.AddCell(subCell, New Point(currentRowToModify, 2))

                subCell = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNetWithDiscount, 2), m_Css.tTen))
                subCell.Leading = 8
                subCell.HorizontalAlignment = Element.ALIGN_RIGHT
                subCell.UseVariableBorders = True
                TableSummary.AddCell(subCell, New Point(currentRowToModify, 3))

                currentRowToModify += 1

            Else
            End If

            'tax
            If m_myFactObject.out_Invoice.taxFree Then
                ' For tax-free invoices, the text from the taxFreeText setting goes in column 0 of
                ' the tax row, beside the tax figures. Otherwise that position stays empty.
                subCell = New Cell(New Phrase(My.Settings.taxFreeText, m_Css.tSmall))
                subCell.Leading = 8
                subCell.HorizontalAlignment = Element.ALIGN_LEFT
                subCell.Border = iTextSharp.text.Rectangle.NO_BORDER
                subCell.UseVariableBorders = True
                TableSummary.AddCell(subCell, New Point(currentRowToModify, 0))
            End If

            TableSummary.AddCell(headercellSummary, New Point(currentRowToModify, 1))

            ' The tax row always appears. Its label shows InvoiceAverageVat as a percentage, and
            ' the amount is InvoiceTotalVat.
            subCell = New Cell(New Phrase(mMessages.translateEntry("<Tax>").ToUpper & " (" & m_myFactObject.out_Invoice.InvoiceAverageVat & "%) ", m_Css.tTen))
            subCell.Leading = 8
            subCell.HorizontalAlignment = Element.ALIGN_RIGHT
            subCell.Border = iTextSharp.text.Rectangle.NO_BORDER
            subCell.UseVariableBorders = True
            TableSummary.AddCell(subCell, New Point(currentRowToModify, 2))

            subCell = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalVat, 2), m_Css.tTen))
            subCell.Leading = 8
            subCell.HorizontalAlignment = Element.ALIGN_RIGHT
            subCell.UseVariableBorders = True
            TableSummary.AddCell(subCell, New Point(currentRowToModify, 3))

            'add empty cells next to summary table
            TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 1, 0))
            ' Row currentRowToModify + 1 holds only fillers, leaving a gap between the tax line
            ' and the grand total.
            TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 1, 1))
            TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 1, 2))
            TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 1, 3))

            'add general conditions
            If m_myFactObject.printDuplex Then
                ' With duplex printing on, column 0 of the grand-total row notes that the general
                ' conditions are printed on the back.
                Dim condText As New Cell(New Phrase(mMessages.translateEntry("<General conditions printed on backside>"), m_Css.tSmall))
                condText.Leading = 8
                condText.HorizontalAlignment = Element.ALIGN_LEFT
                condText.Border = iTextSharp.text.Rectangle.NO_BORDER
                condText.UseVariableBorders = True
                TableSummary.AddCell(condText, New Point(currentRowToModify + 2, 0))
            End If

            'add empty cells next to total
            TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 2, 1))


            'add total of invoices!!!
            'total of total with votes
            subCell = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tElevenBold))
            ' The grand total goes at currentRowToModify + 2, in eleven-point bold with leading
            ' 12. Without discounts, the rows are 0 subtotal, 1 tax, 2 gap and 3 total.
            subCell.Leading = 12
            subCell.HorizontalAlignment = Element.ALIGN_RIGHT
            subCell.Border = iTextSharp.text.Rectangle.NO_BORDER
            subCell.UseVariableBorders = True
            TableSummary.AddCell(subCell, New Point(currentRowToModify + 2, 2))

            subCell = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalAll, 2), m_Css.tElevenBold))
            subCell.Leading = 12
            subCell.UseBorderPadding = True
            subCell.HorizontalAlignment = Element.ALIGN_RIGHT
            ' A two-point border makes the grand total stand out from the other amounts.
            subCell.BorderWidth = 2
            subCell.UseVariableBorders = True
            TableSummary.AddCell(subCell, New Point(currentRowToModify + 2, 3))

            'prepaid invoice
            '--------------------
            If m_myFactObject.out_Invoice.prepaid AndAlso m_myFactObject.out_Invoice.prepaid_amount > 0 Then

                ' The prepaid lines appear only when prepaid is set and prepaid_amount is
                ' positive. They are: a filler row, the prepaid amount, another filler row, then
                ' the amount to pay at currentRowToModify + 6, styled like the grand total.
                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 3, 0))
                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 3, 1))
                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 3, 2))
                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 3, 3))

                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 4, 0))
                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 4, 1))

                subCell = New Cell(New Phrase(mMessages.translateEntry("<Prepaid>").ToUpper & " ", m_Css.tTen))
                subCell.Leading = 8
                subCell.HorizontalAlignment = Element.ALIGN_RIGHT
                subCell.Border = iTextSharp.text.Rectangle.NO_BORDER
                subCell.UseVariableBorders = True
                TableSummary.AddCell(subCell, New Point(currentRowToModify + 4, 2))

                subCell = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.prepaid_amount, 2), m_Css.tTen))
                subCell.Leading = 8
                subCell.UseBorderPadding = True
                subCell.HorizontalAlignment = Element.ALIGN_RIGHT
                subCell.UseVariableBorders = True
                TableSummary.AddCell(subCell, New Point(currentRowToModify + 4, 3))

                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 5, 0))
                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 5, 1))
                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 5, 2))
                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 5, 3))

                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 6, 0))
                TableSummary.AddCell(headercellSummary, New Point(currentRowToModify + 6, 1))

                subCell = New Cell(New Phrase(mMessages.translateEntry("<To pay>").ToUpper & " ", m_Css.tElevenBold))
                subCell.Leading = 12
                subCell.HorizontalAlignment = Element.ALIGN_RIGHT
                subCell.Border = iTextSharp.text.Rectangle.NO_BORDER
                subCell.UseVariableBorders = True
                TableSummary.AddCell(subCell, New Point(currentRowToModify + 6, 2))

                ' The amount to pay is read from InvoiceTotalToPay as it stands; it is not
                ' computed here from the total and the prepaid amount.
                subCell = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalToPay, 2), m_Css.tElevenBold))
                subCell.Leading = 12
                subCell.UseBorderPadding = True
                subCell.HorizontalAlignment = Element.ALIGN_RIGHT
                subCell.BorderWidth = 2
                subCell.UseVariableBorders = True
                TableSummary.AddCell(subCell, New Point(currentRowToModify + 6, 3))

            End If

            ' The totals block is added once all of its rows are placed.
            whichDoc.Add(TableSummary)


            'small space + remark
            '----------------------------------------------------
            whichDoc.Add(pr2)

            ' The remark section is written only when useRemark is set: a rule, the translated
            ' title, the remark text, then the rule again, all centered.
            If m_myFactObject.out_Invoice.useRemark Then
                Dim pr6 As New Paragraph
                pr6.Alignment = Element.ALIGN_CENTER

                'empty chunk
                Dim chRemPar As New Chunk(" ", m_Css.tSmall)
                pr6.Add(chRemPar)

                Dim pr7 As New Paragraph
                pr7.Alignment = Element.ALIGN_CENTER
                Dim chRemTitle As New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                pr7.Add(chRemTitle)

                Dim pr8 As New Paragraph
                pr8.Alignment = Element.ALIGN_CENTER
                Dim chRem As New Chunk(m_myFactObject.out_Invoice.remark, m_Css.tMedium)
                pr8.Add(chRem)

                ' The same pr3 paragraph is added before and after the remark, so the rule frames
                ' it.
                whichDoc.Add(pr3)
                whichDoc.Add(pr7)
                whichDoc.Add(pr8)
                whichDoc.Add(pr3)
            End If

            'add free text
            Dim prfreeText As New Paragraph
            ' The free text from the myFreeText setting ends the page on every invoice, whether or
            ' not a remark was printed.
            prfreeText.Alignment = Element.ALIGN_CENTER
            Dim chfreeText As New Chunk(My.Settings.myFreeText, m_Css.tTenBold)
            prfreeText.Add(chfreeText)
            whichDoc.Add(prfreeText)

            'end export

        Catch dex As iTextSharp.text.DocumentException
            ' Each handler logs the exception through Main.err.appendError with a translated
            ' context label and shows its message. Execution then continues to the closing steps
            ' after the Try block.
            Main.err.appendError(dex, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(dex.Message)
        Catch ioex As System.IO.IOException
            Main.err.appendError(ioex, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioex.Message)
        Catch nullex As System.NullReferenceException
            Main.err.appendError(nullex, mMessages.translateEntry("<Template null reference exception>"))
            MessageBox.Show(nullex.Message)
        End Try

        ' On duplex printing, a new page is requested before the document is closed.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()
        End If

        ' Close runs after the Try block whether or not one of the three handled exceptions
        ' occurred. The document is finished here, so the caller cannot add to it.
        whichDoc.Close()
        ' The returned object is the same one that was passed in.
        Return whichDoc
    End Function

End Class
