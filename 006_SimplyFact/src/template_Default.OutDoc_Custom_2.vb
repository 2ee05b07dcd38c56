' Lays out an outgoing invoice as a PDF with iTextSharp. The logo, company name and a table of
' company contact and bank details come first. Then come the invoice number, date and customer
' block, a product table, a totals block and a closing free text. Content comes from
' m_myFactObject, labels from mMessages.translateEntry and fonts from m_Css. The caller's Document
' gets its margins before Open, is filled, closed and handed back. Document and I/O errors are
' logged and shown, and the document is still closed.
Partial Public Class template_Default


#Region "template2"

    ''' <summary>
    ''' useEuroForm and m_myFactObject.printDuplex choose the page margins. The returned object is
    ''' the same whichDoc instance that was passed in, already closed.
    ''' </summary>
    Private Function generateOutDoc_Custom_2(ByVal whichDoc As iTextSharp.text.Document, ByVal useEuroForm As Boolean) As iTextSharp.text.Document
        Try
            Dim logo As iTextSharp.text.Image
            ' The logo is read from the program's folder. If the file is missing or unreadable,
            ' the method stops before any content is added.
            logo = iTextSharp.text.Image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))
            ' ScaleAbsolute forces the image to 100 by 50 points whatever the bitmap's own size,
            ' so the header height does not depend on the file.
            logo.ScaleAbsolute(100, 50)
            ' An image Chunk takes x and y offsets, here 15 and -15, which shift the logo relative
            ' to the text baseline of its paragraph.
            Dim pcLogo As iTextSharp.text.Chunk = New iTextSharp.text.Chunk(logo, 15, -15)

            Dim para_logo As New iTextSharp.text.Paragraph
            Dim para_name As New iTextSharp.text.Paragraph
            Dim para_text As New iTextSharp.text.Paragraph

            ' The company name is also used again in the first cell of the contact table below, so
            ' it appears twice on the page.
            Dim text_name As iTextSharp.text.Chunk = New iTextSharp.text.Chunk(m_myFactObject.compName, iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 20))

            para_logo.Add(pcLogo)
            para_name.Add(text_name)

            ' 1 is the iTextSharp value for centered alignment, so only the name line is centered;
            ' the logo paragraph keeps the default alignment.
            para_name.Alignment = 1

            ' SetMargins takes left, right, top, bottom. The euro form keeps a 240-point bottom
            ' margin and ignores printDuplex here. Otherwise duplex gets 40 and single-sided 120,
            ' for example printDuplex False gives (0, 0, 40, 120).
            If useEuroForm Then
                whichDoc.SetMargins(20, 20, 40, 240)
            Else
                If m_myFactObject.printDuplex Then
                    whichDoc.SetMargins(0, 0, 40, 40)
                Else
                    whichDoc.SetMargins(0, 0, 40, 120)
                End If
            End If

            ' Margins must be set before Open for them to apply from the first page, and content
            ' can only be added once the document is open.
            whichDoc.Open()
            whichDoc.Add(para_logo)
            whichDoc.Add(para_name)

            ' The old iTextSharp Table constructor takes (columns, rows), and AddCell with a Point
            ' uses X as the row and Y as the column. So the cells below fill column 0 top to
            ' bottom first: name, street, zip and city, country.
            Dim tClientInfo As New iTextSharp.text.Table(4, 4)
            ' With AutoFillEmptyCells off, unset positions stay empty, so blank cells are added to
            ' every remaining slot to give the grid a full 4 by 4 layout.
            tClientInfo.AutoFillEmptyCells = False
            tClientInfo.Border = 0
            tClientInfo.Alignment = 5

            Dim cName As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.compName, m_Css.tSmall))
            cName.Border = 0
            tClientInfo.AddCell(cName, New Point(0, 0))
            Dim cAddressStreet As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.adressStreet, m_Css.tSmall))
            cAddressStreet.Border = 0
            tClientInfo.AddCell(cAddressStreet, New Point(1, 0))
            Dim cAddressZipCity As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tSmall))
            cAddressZipCity.Border = 0
            tClientInfo.AddCell(cAddressZipCity, New Point(2, 0))
            Dim cAddressCountry As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.adressCountry.name, m_Css.tSmall))
            cAddressCountry.Border = 0
            tClientInfo.AddCell(cAddressCountry, New Point(3, 0))

            Dim cVatNr As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.VatNr, m_Css.tSmall))
            cVatNr.Border = 0
            tClientInfo.AddCell(cVatNr, New Point(0, 1))
            ' An empty phrase keeps row 1 of column 1 occupied, leaving a gap between the VAT line
            ' and the phone line.
            Dim cTva As New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", m_Css.tSmall))
            cTva.Border = 0
            tClientInfo.AddCell(cTva, New Point(1, 1))
            Dim cTel As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Tel>") & " : " & m_myFactObject.telNr, m_Css.tSmall))
            cTel.Border = 0
            tClientInfo.AddCell(cTel, New Point(2, 1))
            Dim cFax As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Fax>") & " : " & m_myFactObject.faxNr, m_Css.tSmall))
            cFax.Border = 0
            tClientInfo.AddCell(cFax, New Point(3, 1))

            ' Column 2 holds the bank block: bank name, account, BIC and IBAN, taken from bankBank
            ' and the company's own account fields.
            Dim cBankBank As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.bankBank.name, m_Css.tSmall))
            cBankBank.Border = 0
            tClientInfo.AddCell(cBankBank, New Point(0, 2))
            Dim cBankAccount As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.bankAccount, m_Css.tSmall))
            cBankAccount.Border = 0
            tClientInfo.AddCell(cBankAccount, New Point(1, 2))
            Dim cBankBic As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<BIC>") & " : " & m_myFactObject.bankBank.bic, m_Css.tSmall))
            cBankBic.Border = 0
            tClientInfo.AddCell(cBankBic, New Point(2, 2))
            Dim cBankIban As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Iban>") & " : " & m_myFactObject.bankIban, m_Css.tSmall))
            cBankIban.Border = 0
            tClientInfo.AddCell(cBankIban, New Point(3, 2))

            Dim cWeb As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.webAdress, m_Css.tSmall))
            cWeb.Border = 0
            tClientInfo.AddCell(cWeb, New Point(0, 3))
            Dim cEmail As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.emailAdress, m_Css.tSmall))
            cEmail.Border = 0
            tClientInfo.AddCell(cEmail, New Point(1, 3))
            Dim cBlank1 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", m_Css.tSmall))
            cBlank1.Border = 0
            tClientInfo.AddCell(cBlank1, New Point(2, 3))
            Dim cBlank2 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", m_Css.tSmall))
            cBlank2.Border = 0
            tClientInfo.AddCell(cBlank2, New Point(3, 3))

            whichDoc.Add(tClientInfo)

            ' Three columns by four rows. Column 0 holds date, customer id, customer VAT and
            ' invoice number, and column 2 holds the customer's name and address. Column 1 is
            ' never filled and acts as a spacer.
            Dim tInvoiceInfo As New iTextSharp.text.Table(3, 4)
            tInvoiceInfo.Alignment = 5
            tInvoiceInfo.AutoFillEmptyCells = False
            tInvoiceInfo.Border = 0

            Dim p1 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Date>") & " : " & m_myFactObject.out_Invoice.invoice_date, m_Css.tMediumBold))
            p1.Border = 0
            tInvoiceInfo.AddCell(p1, New Point(0, 0))
            Dim p2 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Customer>") & " : " & m_myFactObject.out_Invoice.completeCustomer.id, m_Css.tMediumBold))
            p2.Border = 0
            tInvoiceInfo.AddCell(p2, New Point(1, 0))
            Dim p4 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.out_Invoice.completeCustomer.vat, m_Css.tMediumBold))
            p4.Border = 0
            tInvoiceInfo.AddCell(p4, New Point(2, 0))


            Dim factNr As String = m_myFactObject.out_Invoice.invoice_nr.ToString

            ' With fixed-length numbering on, the number is left-padded with zeros. For example
            ' invoice_nr 42 and myNumFixCount 6 give 000042. A number already that long or longer
            ' is left as it is, and the length check keeps the loop from running on past the
            ' target.
            If My.Settings.myNumUseFixCount Then
                If factNr.Length < My.Settings.myNumFixCount Then
                    Do Until factNr.Length = My.Settings.myNumFixCount
                        factNr = "0" & factNr
                    Loop
                End If
            End If

            ' The invoice number is the only value in the big bold font, at row 3 of column 0
            ' under the date, customer and VAT lines.
            Dim p3 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Nr>") & " : " & factNr, m_Css.tBigBold))
            p3.Border = 0
            tInvoiceInfo.AddCell(p3, New Point(3, 0))

            Dim p10 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tMediumBold))
            p10.Border = 0
            tInvoiceInfo.AddCell(p10, New Point(0, 2))

            Dim p11 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.out_Invoice.completeCustomer.adressStreet, m_Css.tMedium))
            p11.Border = 0
            tInvoiceInfo.AddCell(p11, New Point(1, 2))
            Dim p12 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.out_Invoice.completeCustomer.adressZip & " " & m_myFactObject.out_Invoice.completeCustomer.adressCity, m_Css.tMedium))
            p12.Border = 0
            tInvoiceInfo.AddCell(p12, New Point(2, 2))
            Dim p13 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.out_Invoice.completeCustomer.adressCountry.name, m_Css.tMedium))
            p13.Border = 0
            tInvoiceInfo.AddCell(p13, New Point(3, 2))

            whichDoc.Add(tInvoiceInfo)

            Dim pLine1 As New iTextSharp.text.Paragraph("  __________________________________________________", m_Css.tLineBold)
            pLine1.Alignment = 5
            Dim pLine2 As New iTextSharp.text.Paragraph("_____________________________________", m_Css.tLineFix)
            pLine2.Alignment = 1

            ' A single header row with six columns. widthsx is relative (10+10+45+15+10+10 = 100)
            ' and is reused by productTable, so the header and product columns line up.
            Dim tHeadersProds As New iTextSharp.text.Table(6, 1)
            tHeadersProds.Alignment = 5
            tHeadersProds.AutoFillEmptyCells = False
            ' Border 1 is the top side in iTextSharp, and the header cells use 2, the bottom side,
            ' so the header row is framed above and below.
            tHeadersProds.Border = 1
            Dim widthsx() As Single = {10, 10, 45, 15, 10, 10}
            tHeadersProds.Widths = widthsx

            ' Each label gets a line break and a space after the colon, which gives every header
            ' cell two lines of height.
            Dim p14 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Article>") & " : " & vbCrLf & " ", m_Css.tSmall))
            p14.Border = 2
            tHeadersProds.AddCell(p14, New Point(0, 0))
            Dim p15 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<#>") & " : " & vbCrLf & " ", m_Css.tSmall))
            p15.Border = 2
            tHeadersProds.AddCell(p15, New Point(0, 1))
            Dim p16 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Description>") & " : " & vbCrLf & " ", m_Css.tSmall))
            p16.Border = 2
            tHeadersProds.AddCell(p16, New Point(0, 2))
            Dim p17 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Price>") & " : " & vbCrLf & " ", m_Css.tSmall))
            p17.Border = 2
            tHeadersProds.AddCell(p17, New Point(0, 3))
            Dim p18 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Vat>") & " : " & vbCrLf & " ", m_Css.tSmall))
            p18.Border = 2
            tHeadersProds.AddCell(p18, New Point(0, 4))
            Dim p19 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Total>") & " : " & vbCrLf & " ", m_Css.tSmall))
            p19.Border = 2
            tHeadersProds.AddCell(p19, New Point(0, 5))

            whichDoc.Add(tHeadersProds)

            Dim i2 As Integer = 0
            ' The product table gets exactly one row per entry in listOfProducts. The grouping
            ' loop below writes each entry once, so tt ends equal to that count.
            i2 = m_myFactObject.out_Invoice.listOfProducts.Count
            Dim productTable As New iTextSharp.text.Table(6, i2)
            productTable.Alignment = 5
            productTable.AutoFillEmptyCells = False
            productTable.Border = 0
            productTable.Widths = widthsx

            Dim tt As Integer = 0

            ' alreadyDone holds the product ids already handled. The outer loop acts only on the
            ' first line of each id, and the inner loop then prints every line with that id. The
            ' lines are regrouped in order of each id's first appearance, for example ids A, B, A
            ' print as A, A, B.
            Dim alreadyDone As New List(Of Int64)

            For Each q As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                If Not alreadyDone.Contains(q.prodDetails.id) Then
                    alreadyDone.Add(q.prodDetails.id)
                    For Each element As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                        If element.prodDetails.id = q.prodDetails.id Then
                            ' The gross line total is quantity × net price × (1 + tax rate / 100).
                            ' For example 3 × 10.00 at 21 gives 3 × 10.00 × 1.21 = 36.30.
                            Dim totalLinePrice As Double = element.quantity * element.netprice * (1 + (element.outtax / 100))
                            Dim cp1 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(element.prodDetails.code, m_Css.tSmall))
                            cp1.Border = 0
                            productTable.AddCell(cp1, New Point(tt, 0))
                            Dim cp2 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(CStr(element.quantity), m_Css.tSmall))
                            cp2.Border = 0
                            productTable.AddCell(cp2, New Point(tt, 1))
                            ' Name and description share the wide middle column, with the
                            ' description in parentheses. An empty description still leaves "()"
                            ' after the name.
                            Dim cp3 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(element.prodDetails.name & " (" & element.prodDetails.description & ")", m_Css.tSmall))
                            cp3.Border = 0
                            productTable.AddCell(cp3, New Point(tt, 2))
                            ' The net unit price and the line total both pass 2 to
                            ' returnToCurrencyDbl. The tax rate is shown with CStr as the raw
                            ' number, with no percent sign.
                            Dim cp4 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(element.netprice, 2), m_Css.tSmall))
                            cp4.Border = 0
                            productTable.AddCell(cp4, New Point(tt, 3))
                            Dim cp5 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(CStr(element.outtax), m_Css.tSmall))
                            cp5.Border = 0
                            productTable.AddCell(cp5, New Point(tt, 4))
                            Dim cp6 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(totalLinePrice, 2), m_Css.tSmall))
                            cp6.Border = 0
                            productTable.AddCell(cp6, New Point(tt, 5))
                            tt = tt + 1
                        End If
                    Next
                End If
            Next

            whichDoc.Add(productTable)
            ' pLine2 is a centered underscore rule that closes the product list before the totals
            ' block.
            whichDoc.Add(pLine2)

            ' Relative widths for the totals table. The wide column 0 holds payment notes, columns
            ' 1 and 2 hold the right-aligned labels and amounts, and column 3 stays empty.
            Dim widths2() As Single = {65, 15, 15, 5}

            ' Eight rows, each fixed. Row 0 is total net, 1 VAT, 2 amount discount, 3 percent
            ' discount, 4 rule, 5 grand total, 6 prepaid, 7 to pay. Column 0 carries the
            ' pay-before date, tax-free text, paid status, payment terms and duplex note in rows 0
            ' to 4.
            Dim tInvoicePrepare As New iTextSharp.text.Table(4, 8)
            tInvoicePrepare.Alignment = 5
            tInvoicePrepare.AutoFillEmptyCells = False
            tInvoicePrepare.Border = 0
            tInvoicePrepare.Widths = widths2

            Dim p20 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Please pay before>") & " : " & m_myFactObject.out_Invoice.exp_date, m_Css.tMediumBold))
            p20.Border = 0
            tInvoicePrepare.AddCell(p20, New Point(0, 0))
            Dim p21 As iTextSharp.text.Cell

            ' Only a tax-free invoice shows My.Settings.taxFreeText; otherwise an empty cell keeps
            ' row 1 of column 0 occupied.
            If m_myFactObject.out_Invoice.taxFree Then
                p21 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(My.Settings.taxFreeText, m_Css.tSmall))
            Else
                p21 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", m_Css.tSmall))
            End If
            p21.Border = 0
            tInvoicePrepare.AddCell(p21, New Point(1, 0))
            Dim p22 As iTextSharp.text.Cell
            ' The payed flag picks between two translated status lines. The cell is right-aligned
            ' (2 is the right-alignment value) even though it sits in the text column.
            If m_myFactObject.out_Invoice.payed Then
                p22 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Already payed>"), m_Css.tMedium))
            Else
                p22 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<To be payed>"), m_Css.tMedium))
            End If

            p22.Border = 0
            p22.HorizontalAlignment = 2

            tInvoicePrepare.AddCell(p22, New Point(2, 0))
            Dim p23 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Payment terms>") & " : " & m_myFactObject.out_Invoice.paymenttype.Name, m_Css.tSmall))
            p23.Border = 0
            tInvoicePrepare.AddCell(p23, New Point(3, 0))

            Dim p26 As iTextSharp.text.Cell
            ' The duplex note appears only when printDuplex is set, matching the extra page
            ' started at the end of the method.
            If m_myFactObject.printDuplex Then
                p26 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<General conditions printed on backside>"), m_Css.tSmall))
            Else
                p26 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", m_Css.tSmall))
            End If
            p26.Border = 0
            tInvoicePrepare.AddCell(p26, New Point(4, 0))

            Dim p30 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Total net>") & " : ", m_Css.tMediumBold))
            p30.Border = 0
            p30.HorizontalAlignment = 2
            tInvoicePrepare.AddCell(p30, New Point(0, 1))
            Dim p31 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Total vat>") & " : ", m_Css.tMediumBold))
            p31.Border = 0
            p31.HorizontalAlignment = 2
            tInvoicePrepare.AddCell(p31, New Point(1, 1))

            ' The discount label and its amount in column 2 row 2 are added only when
            ' amount_discount is above zero. Without one, row 2 stays empty, and the grand total
            ' stays at row 5 either way.
            If m_myFactObject.out_Invoice.amount_discount > 0 Then
                Dim p35 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                p35.Border = 0
                p35.HorizontalAlignment = 2
                tInvoicePrepare.AddCell(p35, New Point(2, 1))
            End If


            ' The percent discount label and the later " - n %" value are tied to percent_discount
            ' above zero in the same way, so both discounts can show at once in rows 2 and 3.
            If m_myFactObject.out_Invoice.percent_discount > 0 Then
                Dim p35 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" %: ", m_Css.tMediumBold))
                p35.Border = 0
                p35.HorizontalAlignment = 2
                tInvoicePrepare.AddCell(p35, New Point(3, 1))
            End If


            ' Underscore rules in row 4 of columns 1 and 2 set the grand total apart from the
            ' lines above it.
            Dim p36 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase("__________", m_Css.tLineFixSmall))
            p36.Border = 0
            p36.HorizontalAlignment = 2
            tInvoicePrepare.AddCell(p36, New Point(4, 1))
            Dim p36b As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Total>") & " : ", m_Css.tMediumBold))
            p36b.Border = 0
            p36b.HorizontalAlignment = 2
            tInvoicePrepare.AddCell(p36b, New Point(5, 1))


            ' Total net, the discount amount, the grand total, prepaid and to-pay pass 4 to
            ' returnToCurrencyDbl, while total VAT passes 2. Each amount gets the currency symbol
            ' after a space.
            Dim p32 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            p32.Border = 0
            p32.HorizontalAlignment = 2
            tInvoicePrepare.AddCell(p32, New Point(0, 2))
            Dim p33 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalVat, 2) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            p33.Border = 0
            p33.HorizontalAlignment = 2
            tInvoicePrepare.AddCell(p33, New Point(1, 2))

            If m_myFactObject.out_Invoice.amount_discount > 0 Then
                Dim p35 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" - " & returnToCurrencyDbl(m_myFactObject.out_Invoice.amount_discount, 4) & " " & m_myFactObject.currency.symbol & "", m_Css.tMediumBold))
                p35.Border = 0
                p35.HorizontalAlignment = 2
                tInvoicePrepare.AddCell(p35, New Point(2, 2))
            End If

            If m_myFactObject.out_Invoice.percent_discount > 0 Then
                ' The percentage is joined into the text as it is, with no currency formatting.
                Dim p35 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" - " & m_myFactObject.out_Invoice.percent_discount & " %", m_Css.tMediumBold))
                p35.Border = 0
                p35.HorizontalAlignment = 2
                tInvoicePrepare.AddCell(p35, New Point(3, 2))
            End If

            Dim p34 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase("___________", m_Css.tLineFixSmall))
            p34.Border = 0
            p34.HorizontalAlignment = 2
            tInvoicePrepare.AddCell(p34, New Point(4, 2))

            Dim p34b As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalAll, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            p34b.Border = 0
            p34b.HorizontalAlignment = 2
            tInvoicePrepare.AddCell(p34b, New Point(5, 2))

            ' The prepaid and to-pay rows appear only when prepaid is True and prepaid_amount is
            ' above zero. For example prepaid True with an amount of 0 adds neither row.
            If m_myFactObject.out_Invoice.prepaid AndAlso m_myFactObject.out_Invoice.prepaid_amount > 0 Then

                Dim pPrepaidLabel As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Prepaid>") & " : ", m_Css.tMediumBold))
                pPrepaidLabel.Border = 0
                pPrepaidLabel.HorizontalAlignment = 2

                tInvoicePrepare.AddCell(pPrepaidLabel, New Point(6, 1))
                Dim pToPayLabel As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<To pay>") & " : ", m_Css.tMediumBold))
                pToPayLabel.Border = 0
                pToPayLabel.HorizontalAlignment = 2

                tInvoicePrepare.AddCell(pToPayLabel, New Point(7, 1))

                Dim p10p As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.prepaid_amount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                p10p.Border = 0
                p10p.HorizontalAlignment = 2
                tInvoicePrepare.AddCell(p10p, New Point(6, 2))
                ' The to-pay figure is read from InvoiceTotalToPay as computed by the invoice
                ' object; it is not worked out from the amounts on this page.
                Dim p11p As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalToPay, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                p11p.Border = 0
                p11p.HorizontalAlignment = 2
                tInvoicePrepare.AddCell(p11p, New Point(7, 2))

            End If

            whichDoc.Add(tInvoicePrepare)

            Dim freetextParagraph As New iTextSharp.text.Paragraph
            freetextParagraph.Alignment = 1

            ' The closing free text comes from My.Settings.myFreeText in the tTenBold font and is
            ' centered below the totals.
            Dim freeTextChunk As New iTextSharp.text.Chunk(My.Settings.myFreeText, m_Css.tTenBold)
            freetextParagraph.Add(freeTextChunk)

            whichDoc.Add(freetextParagraph)

        Catch dex As iTextSharp.text.DocumentException
            ' Only document and I/O exceptions are caught here; each is logged through the main
            ' form's error list and then shown to the user. Execution then continues to the page
            ' and close steps, so a document interrupted part way is still closed and returned.
            My.Forms.Main.err.appendError(dex, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(dex.Message)
        Catch ex As IO.IOException
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ex.Message)
        End Try
        ' In duplex mode NewPage starts a fresh page after the invoice content; nothing more is
        ' added to it in this method.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()
        End If
        ' After Close the document takes no more content, so the caller gets back a finished
        ' document.
        whichDoc.Close()
        Return whichDoc
    End Function

#End Region


End Class
