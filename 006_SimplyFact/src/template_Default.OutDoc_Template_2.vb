' Lays out one outgoing invoice as a PDF with iTextSharp's older Table/Cell API. Every value comes
' from m_myFactObject and its out_Invoice, and every caption is translated through
' mMessages.translateEntry. The function sets margins, opens the passed Document, then adds blocks
' in a fixed top-to-bottom order: logo and company name, a company details grid, an invoice and
' customer grid, a product header with product rows sharing one width array, a totals grid, and an
' optional framed remark. Document and I/O errors are logged through Main.err and shown in a
' message box, and the document is then still closed and returned.
Imports System.IO
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports CarlosAg.ExcelXmlWriter

Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports System.Net.Mail

Partial Public Class template_Default

#Region "Functions - Generate Out (Template 2)"
    ''' <summary>
    ''' Fills whichDoc, which must not be opened yet, because margins are set and Open is called
    ''' here. useEuroForm selects one margin set, and m_myFactObject.printDuplex changes both the
    ''' bottom margin and whether a final page break is requested. Output goes to whatever writer
    ''' the caller attached to whichDoc. The same object is returned, already closed.
    ''' </summary>
    Private Function generateOutDoc_Template_2(ByVal whichDoc As Document, ByVal useEuroForm As Boolean) As Document
        'image
        Try

            ' The logo path is built from the program folder, not the process working directory.
            ' If the file is missing, the load fails with an I/O error. That error is
            ' caught below and ends the layout before Open.
            Dim logo As Image = image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))
            ' ScaleToFit keeps the aspect ratio, so the logo's longer side ends up at most 100
            ' points. With the x offset below, that leaves about 25 points between the image and
            ' the right page edge.
            logo.ScaleToFit(100, 100)
            ' The chunk offsets position the image relative to the start of its otherwise empty
            ' paragraph. x is the page width minus 125, so on a page 595 points wide the image
            ' starts 470 points in. A y of -60 shifts it downward from the text line.
            Dim a_image As Chunk = New Chunk(logo, whichDoc.PageSize.Width - 125, -60)
            Dim paraImage As Paragraph = New Paragraph()
            Dim paraComp As Paragraph = New Paragraph()
            Dim paraFooter As Paragraph = New Paragraph()
            ' The company name is set as a 20-point bold Helvetica heading, and paraComp centers
            ' it on the page under the logo paragraph.
            Dim a_chunk As Chunk = New Chunk(Me.m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))
            paraImage.Add(a_image)
            paraComp.Add(a_chunk)
            paraComp.Alignment = Element.ALIGN_CENTER


            'init doc
            If useEuroForm = True Then
                ' SetMargins takes left, right, top and bottom in points. The euro form keeps 240
                ' points free at the bottom of every page, so less content fits before iText
                ' breaks to a new page.
                whichDoc.SetMargins(20, 20, 40, 240)
            Else

                ' Without the euro form the content spans the full page width with no side
                ' margins. Duplex printing uses a 40-point bottom margin, while simplex uses 120.
                If Me.m_myFactObject.printDuplex = True Then
                    whichDoc.SetMargins(0, 0, 40, 40)
                Else
                    whichDoc.SetMargins(0, 0, 40, 120)
                End If

            End If

            ' Margins are set before this call because iText applies margins set before Open to
            ' the first page. Content can only be added after Open.
            whichDoc.Open()
            whichDoc.Add(paraImage)
            whichDoc.Add(paraComp)

            'company
            Dim table_company As Table = New Table(4, 4)
            ' With auto-fill off, positions that receive no cell stay blank. That is why blank
            ' phrases are added explicitly where a column has a gap, at row 1 of column 1 and rows
            ' 2 and 3 of column 3.
            table_company.AutoFillEmptyCells = False
            table_company.Border = Rectangle.NO_BORDER
            table_company.Alignment = Element.ALIGN_MIDDLE

            'row1
            Dim compcell11 As Cell = New Cell(New Phrase(Me.m_myFactObject.compName, Me.m_Css.tSmall))
            compcell11.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell11, New Point(0, 0))

            'row2
            Dim compcell12 As Cell = New Cell(New Phrase(Me.m_myFactObject.adressStreet, Me.m_Css.tSmall))
            compcell12.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell12, New Point(1, 0))

            'row3
            Dim compcell13 As Cell = New Cell(New Phrase(Me.m_myFactObject.adressZip & " " & Me.m_myFactObject.adressCity, Me.m_Css.tSmall))
            compcell13.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell13, New Point(2, 0))

            'row4
            Dim compcell14 As Cell = New Cell(New Phrase(Me.m_myFactObject.adressCountry.name, Me.m_Css.tSmall))
            compcell14.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell14, New Point(3, 0))


            ' Column 1 starts here. Each caption is translated and followed by " : " and the raw
            ' value, so an empty value still prints its caption.
            Dim compcell21 As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Vat>") & " : " & Me.m_myFactObject.VatNr, Me.m_Css.tSmall))
            compcell21.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell21, New Point(0, 1))

            'row2
            Dim compcell22 As Cell = New Cell(New Phrase("", Me.m_Css.tSmall))
            compcell22.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell22, New Point(1, 1))

            'row3
            Dim compcell23 As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Tel>") & " : " & Me.m_myFactObject.telNr, Me.m_Css.tSmall))
            compcell23.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell23, New Point(2, 1))

            'row4
            Dim compcell24 As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Fax>") & " : " & Me.m_myFactObject.faxNr, Me.m_Css.tSmall))
            compcell24.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell24, New Point(3, 1))


            ' Column 2 holds the bank name, the account, the BIC and the IBAN, the last two with
            ' translated captions.
            Dim compcell31 As Cell = New Cell(New Phrase(Me.m_myFactObject.bankBank.name, Me.m_Css.tSmall))
            compcell31.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell31, New Point(0, 2))

            Dim compcell32 As Cell = New Cell(New Phrase(Me.m_myFactObject.bankAccount, Me.m_Css.tSmall))
            compcell32.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell32, New Point(1, 2))

            'row3
            Dim compcell33 As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<BIC>") & " : " & Me.m_myFactObject.bankBank.bic, Me.m_Css.tSmall))
            compcell33.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell33, New Point(2, 2))

            Dim compcell34 As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Iban>") & " : " & Me.m_myFactObject.bankIban, Me.m_Css.tSmall))
            compcell34.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell34, New Point(3, 2))

            ' Column 3 holds the web and email addresses, and the two blank cells that follow
            ' complete the 4×4 grid.
            Dim compcell41 As Cell = New Cell(New Phrase(Me.m_myFactObject.webAdress, Me.m_Css.tSmall))
            compcell41.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell41, New Point(0, 3))

            Dim compcell42 As Cell = New Cell(New Phrase(Me.m_myFactObject.emailAdress, Me.m_Css.tSmall))
            compcell42.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell42, New Point(1, 3))

            Dim compcell43 As Cell = New Cell(New Phrase("", Me.m_Css.tSmall))
            compcell43.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell43, New Point(2, 3))

            'row4
            Dim compcell44 As Cell = New Cell(New Phrase("", Me.m_Css.tSmall))
            compcell44.border = Rectangle.NO_BORDER
            table_company.AddCell(compcell44, New Point(3, 3))

            whichDoc.Add(table_company)

            'invoice date,customer and invoice number
            Dim table_invoice As Table = New Table(3, 4)
            table_invoice.Alignment = Element.ALIGN_MIDDLE
            table_invoice.AutoFillEmptyCells = False
            table_invoice.Border = Rectangle.NO_BORDER

            Dim invcell11 As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Invoice date>") & " : " & Me.m_myFactObject.out_Invoice.invoice_date, Me.m_Css.tMediumBold))
            invcell11.Border = Rectangle.NO_BORDER
            table_invoice.AddCell(invcell11, New Point(0, 0))

            Dim invcell12 As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Customer>") & " : " & Me.m_myFactObject.out_Invoice.completeCustomer.id, Me.m_Css.tMediumBold))
            invcell12.Border = Rectangle.NO_BORDER
            table_invoice.AddCell(invcell12, New Point(1, 0))

            Dim invcell13 As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Vat>") & " : " & Me.m_myFactObject.out_Invoice.completeCustomer.vat, Me.m_Css.tMediumBold))
            invcell13.Border = Rectangle.NO_BORDER
            table_invoice.AddCell(invcell13, New Point(2, 0))

            Dim invcell14 As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Invoice nr>") & " : " & Me.m_myFactObject.out_Invoice.invoice_nr, Me.m_Css.tBigBold))
            invcell14.Border = Rectangle.NO_BORDER
            table_invoice.AddCell(invcell14, New Point(3, 0))

            Dim invcell21 As Cell = New Cell(New Phrase(Me.m_myFactObject.out_Invoice.completeCustomer.name, Me.m_Css.tMediumBold))
            invcell21.Border = Rectangle.NO_BORDER
            table_invoice.AddCell(invcell21, New Point(0, 2))

            Dim invcell22 As Cell = New Cell(New Phrase(Me.m_myFactObject.out_Invoice.completeCustomer.adressStreet, Me.m_Css.tMedium))
            invcell22.Border = Rectangle.NO_BORDER
            table_invoice.AddCell(invcell22, New Point(1, 2))

            Dim invcell23 As Cell = New Cell(New Phrase(Me.m_myFactObject.out_Invoice.completeCustomer.adressZip & " " & Me.m_myFactObject.out_Invoice.completeCustomer.adressCity, Me.m_Css.tMedium))
            invcell23.Border = Rectangle.NO_BORDER
            table_invoice.AddCell(invcell23, New Point(2, 2))

            Dim invcell24 As Cell = New Cell(New Phrase(Me.m_myFactObject.out_Invoice.completeCustomer.adressCountry.name, Me.m_Css.tMedium))
            invcell24.Border = Rectangle.NO_BORDER
            table_invoice.AddCell(invcell24, New Point(3, 2))


            whichDoc.Add(table_invoice)

            'add posts
            Dim par_line As Paragraph = New Paragraph("  __________________________________________________", Me.m_Css.tLineBold)
            par_line.Alignment = Element.ALIGN_MIDDLE

            ' This one-row, six-column table holds only the captions. The table draws a top
            ' border, and each caption cell's Border value 2 is iText's bottom edge, so the header
            ' has a rule above and below.
            Dim table_posts As Table = New Table(6, 1)
            table_posts.Alignment = Element.ALIGN_MIDDLE
            table_posts.AutoFillEmptyCells = False
            table_posts.Border = Rectangle.TOP_BORDER
            ' These relative widths sum to 100. The same array is reused for the product rows so
            ' each value sits under its caption: code under Article, quantity under #, and so on.
            Dim postswidth() As Single = {10, 10, 45, 15, 10, 10}

            table_posts.Widths = postswidth

            'header
            Dim postcell_article As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Article>") & " : " & vbCrLf & " ", Me.m_Css.tSmall))
            postcell_article.Border = 2
            table_posts.AddCell(postcell_article, New Point(0, 0))

            Dim postcell_postnumber As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<#>") & " : " & vbCrLf & " ", Me.m_Css.tSmall))
            postcell_postnumber.Border = 2
            ' Here Point(0, n) means row 0, column n, so the six captions run across a single row.
            table_posts.AddCell(postcell_postnumber, New Point(0, 1))

            Dim postcell_description As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Description>") & " : " & vbCrLf & " ", Me.m_Css.tSmall))
            postcell_description.Border = 2
            table_posts.AddCell(postcell_description, New Point(0, 2))

            Dim postcell_price As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Price>") & " : " & vbCrLf & " ", Me.m_Css.tSmall))
            postcell_price.Border = 2
            table_posts.AddCell(postcell_price, New Point(0, 3))

            Dim postcell_vat As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Vat>") & " : " & vbCrLf & " ", Me.m_Css.tSmall))
            postcell_vat.Border = 2
            table_posts.AddCell(postcell_vat, New Point(0, 4))

            Dim postcell_total As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Total>") & " : " & vbCrLf & " ", Me.m_Css.tSmall))
            postcell_total.Border = 2
            table_posts.AddCell(postcell_total, New Point(0, 5))

            whichDoc.Add(table_posts)

            Dim rowcount As Integer = 0
            ' The table gets one row per product. counter below is the row index, so row n holds
            ' the nth product in list order.
            rowcount = Me.m_myFactObject.out_Invoice.listOfProducts.Count

            Dim table_productdetails As Table = New Table(6, rowcount)
            table_productdetails.Alignment = Element.ALIGN_MIDDLE
            table_productdetails.AutoFillEmptyCells = False
            table_productdetails.Border = Rectangle.NO_BORDER
            table_productdetails.Widths = postswidth

            Dim thisProductCell As Cell
            Dim counter As Integer = 0
            For Each thisProduct As cProduct_Out In Me.m_myFactObject.out_Invoice.listOfProducts
                Dim totalPrice As Double = 0.0

                ' This is the gross line total: quantity × net unit price × (1 + VAT percent /
                ' 100). For example, quantity 3 at 10.00 with outtax 21 gives 3 × 10 × 1.21 =
                ' 36.30. Only this value and netprice go through returnToCurrencyDbl with 2, while
                ' quantity and outtax are printed via CStr.
                totalPrice = thisProduct.quantity * thisProduct.netprice * (1.0 + thisProduct.outtax / 100.0)

                thisProductCell = New Cell(New Phrase(thisProduct.prodDetails.code, m_Css.tSmall))
                ' Border 0 means no edges, so the header's underline is the only rule in the
                ' product area.
                thisProductCell.Border = 0
                table_productdetails.AddCell(thisProductCell, New Point(counter, 0))

                thisProductCell = New Cell(New Phrase(CStr(thisProduct.quantity), m_Css.tSmall))
                thisProductCell.Border = 0
                table_productdetails.AddCell(thisProductCell, New Point(counter, 1))

                thisProductCell = New Cell(New Phrase(thisProduct.prodDetails.description, m_Css.tSmall))
                thisProductCell.Border = 0
                table_productdetails.AddCell(thisProductCell, New Point(counter, 2))

                thisProductCell = New Cell(New Phrase(returnToCurrencyDbl(thisProduct.netprice, 2), m_Css.tSmall))
                thisProductCell.Border = 0
                table_productdetails.AddCell(thisProductCell, New Point(counter, 3))

                thisProductCell = New Cell(New Phrase(CStr(thisProduct.outtax), m_Css.tSmall))
                thisProductCell.Border = 0
                table_productdetails.AddCell(thisProductCell, New Point(counter, 4))

                thisProductCell = New Cell(New Phrase(returnToCurrencyDbl(totalPrice, 2), m_Css.tSmall))
                thisProductCell.Border = 0
                table_productdetails.AddCell(thisProductCell, New Point(counter, 5))

                counter = counter + 1
            Next thisProduct

            ' The product rows are a separate table added right after the header table, so they
            ' share the column widths but not the borders.
            whichDoc.Add(table_productdetails)

            'line
            Dim par_line2 As Paragraph = New Paragraph("_____________________________________", Me.m_Css.tLine)
            ' par_line2 is reused: it is added here under the products and then twice more around
            ' the remark.
            par_line2.Alignment = Element.ALIGN_CENTER
            whichDoc.Add(par_line2)

            'totals
            Dim tblwidht As Single() = {65, 15, 15, 5}
            ' The 8 rows of the label and amount columns are: 0 net, 1 VAT, 2 discount amount, 3
            ' discount percent, 4 rule, 5 total, 6 prepaid, 7 to pay. Optional rows that are
            ' skipped get no filler cell.
            Dim table_totals As Table = New Table(4, 8)
            table_totals.Alignment = Element.ALIGN_MIDDLE
            table_totals.AutoFillEmptyCells = False
            table_totals.Border = Rectangle.NO_BORDER
            table_totals.Widths = tblwidht

            'invoiceStatus
            Dim invoicestatus_cell As Cell

            ' payed chooses between the two translated status captions. Either way the cell goes
            ' to row 0 of column 0, with the due date under it.
            If Me.m_myFactObject.out_Invoice.payed = True Then
                invoicestatus_cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Invoice already payed>"), Me.m_Css.tMedium))
            Else
                invoicestatus_cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Invoice to be payed>"), Me.m_Css.tMedium))
            End If

            invoicestatus_cell.Border = Rectangle.NO_BORDER
            table_totals.AddCell(invoicestatus_cell, New Point(0, 0))

            'expDate
            Dim paythisbefore_cell As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Please pay before>") & " : " & Me.m_myFactObject.out_Invoice.exp_date, Me.m_Css.tMediumBold))
            paythisbefore_cell.Border = Rectangle.NO_BORDER
            table_totals.AddCell(paythisbefore_cell, New Point(1, 0))

            ' This is a blank placeholder at row 2 of column 0, between the due date and the
            ' payment terms in row 3.
            Dim totalnet_cell As Cell = New Cell(New Phrase("", Me.m_Css.tSmall))
            totalnet_cell.Border = Rectangle.NO_BORDER
            totalnet_cell.HorizontalAlignment = Element.ALIGN_RIGHT
            table_totals.AddCell(totalnet_cell, New Point(2, 0))

            Dim paymenttype_cell As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Payment terms>") & " : " & Me.m_myFactObject.out_Invoice.paymenttype.Name, Me.m_Css.tSmall))
            paymenttype_cell.Border = Rectangle.NO_BORDER
            table_totals.AddCell(paymenttype_cell, New Point(3, 0))

            Dim totalnetlbl_cell As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Total net>") & " : ", Me.m_Css.tMediumBold))
            totalnetlbl_cell.Border = Rectangle.NO_BORDER
            totalnetlbl_cell.HorizontalAlignment = Element.ALIGN_RIGHT
            table_totals.AddCell(totalnetlbl_cell, New Point(0, 1))

            Dim totalvatlbl_cell As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Total vat>") & " : ", Me.m_Css.tMediumBold))
            totalvatlbl_cell.Border = Rectangle.NO_BORDER
            totalvatlbl_cell.HorizontalAlignment = Element.ALIGN_RIGHT
            table_totals.AddCell(totalvatlbl_cell, New Point(1, 1))

            ' The discount label and its amount in row 2 are added only when amount_discount is
            ' positive, so zero or negative hides both. percent_discount controls row 3 the same
            ' way, independently of the amount.
            If Me.m_myFactObject.out_Invoice.amount_discount > 0 Then
                Dim discount_cell As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Discount>") & " : ", Me.m_Css.tMediumBold))
                discount_cell.Border = Rectangle.NO_BORDER
                discount_cell.HorizontalAlignment = Element.ALIGN_RIGHT
                table_totals.AddCell(discount_cell, New Point(2, 1))
            End If

            If Me.m_myFactObject.out_Invoice.percent_discount > 0 Then
                Dim percentlbl_cell As Cell = New Cell(New Phrase(" %: ", Me.m_Css.tMediumBold))
                percentlbl_cell.Border = Rectangle.NO_BORDER
                percentlbl_cell.HorizontalAlignment = Element.ALIGN_RIGHT
                table_totals.AddCell(percentlbl_cell, New Point(3, 1))
            End If

            Dim linebetweentotalsALL_cell As Cell = New Cell(New Phrase("__________", Me.m_Css.tMediumBold))
            linebetweentotalsALL_cell.Border = Rectangle.NO_BORDER
            linebetweentotalsALL_cell.HorizontalAlignment = Element.ALIGN_RIGHT
            table_totals.AddCell(linebetweentotalsALL_cell, New Point(4, 1))

            Dim totalallLBL_cell As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Total>") & " : ", Me.m_Css.tMediumBold))
            totalallLBL_cell.Border = Rectangle.NO_BORDER
            totalallLBL_cell.HorizontalAlignment = Element.ALIGN_RIGHT
            table_totals.AddCell(totalallLBL_cell, New Point(5, 1))

            '--------

            Dim totalnet_cellr As Cell = New Cell(New Phrase(Me.returnToCurrencyDbl(Me.m_myFactObject.out_Invoice.InvoiceTotalNet, 4) & " " & Me.m_myFactObject.currency.symbol, Me.m_Css.tMediumBold))
            totalnet_cellr.Border = Rectangle.NO_BORDER
            totalnet_cellr.HorizontalAlignment = Element.ALIGN_RIGHT
            table_totals.AddCell(totalnet_cellr, New Point(0, 2))

            Dim totalvat_cellr As Cell = New Cell(New Phrase(Me.returnToCurrencyDbl(Me.m_myFactObject.out_Invoice.InvoiceTotalVat, 2) & " " & Me.m_myFactObject.currency.symbol, Me.m_Css.tMediumBold))
            totalvat_cellr.Border = Rectangle.NO_BORDER
            totalvat_cellr.HorizontalAlignment = Element.ALIGN_RIGHT
            table_totals.AddCell(totalvat_cellr, New Point(1, 2))

            If Me.m_myFactObject.out_Invoice.amount_discount > 0 Then
                ' The discount amount gets a " - " prefix. The percentage below is concatenated
                ' directly with " - " and " %", using VB's default number-to-string conversion,
                ' not returnToCurrencyDbl.
                Dim discount_cellr As Cell = New Cell(New Phrase(" - " & Me.returnToCurrencyDbl(Me.m_myFactObject.out_Invoice.amount_discount, 4) & " " & Me.m_myFactObject.currency.symbol, Me.m_Css.tMediumBold))
                discount_cellr.Border = Rectangle.NO_BORDER
                discount_cellr.HorizontalAlignment = Element.ALIGN_RIGHT
                table_totals.AddCell(discount_cellr, New Point(2, 2))
            End If

            If Me.m_myFactObject.out_Invoice.percent_discount > 0 Then
                Dim percent_cellr As Cell = New Cell(New Phrase(" - " & Me.m_myFactObject.out_Invoice.percent_discount & " %", Me.m_Css.tMediumBold))
                percent_cellr.Border = Rectangle.NO_BORDER
                percent_cellr.HorizontalAlignment = Element.ALIGN_RIGHT
                table_totals.AddCell(percent_cellr, New Point(3, 2))
            End If

            ' This rule in row 4 mirrors the one in the label column and separates the discount
            ' lines from the grand total in row 5.
            Dim linebetweentotalsALL_cellr As Cell = New Cell(New Phrase("___________", Me.m_Css.tMediumBold))
            linebetweentotalsALL_cellr.Border = Rectangle.NO_BORDER
            linebetweentotalsALL_cellr.HorizontalAlignment = Element.ALIGN_RIGHT
            table_totals.AddCell(linebetweentotalsALL_cellr, New Point(4, 2))

            Dim totalall_cellr As Cell = New Cell(New Phrase(Me.returnToCurrencyDbl(Me.m_myFactObject.out_Invoice.InvoiceTotalAll, 4) & " " & Me.m_myFactObject.currency.symbol, Me.m_Css.tMediumBold))
            totalall_cellr.Border = Rectangle.NO_BORDER
            totalall_cellr.HorizontalAlignment = Element.ALIGN_RIGHT
            table_totals.AddCell(totalall_cellr, New Point(5, 2))

            ' The Prepaid and To pay rows appear only when prepaid is set and prepaid_amount is
            ' positive, so a set flag with a zero amount shows neither row. The amount to pay is
            ' read from InvoiceTotalToPay rather than computed here.
            If Me.m_myFactObject.out_Invoice.prepaid = True AndAlso Me.m_myFactObject.out_Invoice.prepaid_amount > 0 Then
                Dim prepaid_cell As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<Prepaid>") & " : ", Me.m_Css.tMediumBold))
                prepaid_cell.Border = Rectangle.NO_BORDER
                prepaid_cell.HorizontalAlignment = Element.ALIGN_RIGHT
                table_totals.AddCell(prepaid_cell, New Point(6, 1))

                Dim topay_cell As Cell = New Cell(New Phrase(Me.mMessages.translateEntry("<To pay>") & " : ", Me.m_Css.tMediumBold))
                topay_cell.Border = Rectangle.NO_BORDER
                topay_cell.HorizontalAlignment = Element.ALIGN_RIGHT
                table_totals.AddCell(topay_cell, New Point(7, 1))

                Dim prepaid_cellr As Cell = New Cell(New Phrase(Me.returnToCurrencyDbl(Me.m_myFactObject.out_Invoice.prepaid_amount, 4) & " " & Me.m_myFactObject.currency.symbol, Me.m_Css.tMediumBold))
                prepaid_cellr.Border = Rectangle.NO_BORDER
                prepaid_cellr.HorizontalAlignment = Element.ALIGN_RIGHT
                table_totals.AddCell(prepaid_cellr, New Point(6, 2))

                Dim topay_cellr As Cell = New Cell(New Phrase(Me.returnToCurrencyDbl(Me.m_myFactObject.out_Invoice.InvoiceTotalToPay, 4) & " " & Me.m_myFactObject.currency.symbol, Me.m_Css.tMediumBold))
                topay_cellr.Border = Rectangle.NO_BORDER
                topay_cellr.HorizontalAlignment = Element.ALIGN_RIGHT
                table_totals.AddCell(topay_cellr, New Point(7, 2))

            End If

            ' The totals grid is the last fixed block. Everything after it depends on the remark
            ' flag or on printDuplex.
            whichDoc.Add(table_totals)

            ' The remark block is added only when useRemark is true. Its caption and text are
            ' centered and framed above and below by the same separator paragraph used under the
            ' products.
            If Me.m_myFactObject.out_Invoice.useRemark = True Then
                Dim remarkCaption As New paragraph()
                remarkCaption.Alignment = Element.ALIGN_CENTER
                Dim chnkCaption As New Chunk(Me.mMessages.translateEntry("<Remark>"), Me.m_Css.tMediumBold)
                remarkCaption.Add(chnkCaption)

                Dim remarktext As New paragraph()
                remarktext.Alignment = Element.ALIGN_CENTER
                Dim chnkRemark As New Chunk(Me.m_myFactObject.out_Invoice.remark, Me.m_Css.tMedium)
                remarktext.Add(chnkRemark)

                'line
                whichDoc.Add(par_line2)

                whichDoc.Add(remarkCaption)
                whichDoc.Add(remarktext)

                'line
                whichDoc.Add(par_line2)
            End If

        Catch de As DocumentException
            ' Only DocumentException and IOException are caught here. Each is logged with a
            ' translated context text, then its message is shown to the user, and execution
            ' continues to the NewPage and Close steps below. Any other exception leaves the
            ' method before Close.
            Main.err.appendError(de, Me.mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(de.Message)
        Catch ioe As IOException
            Main.err.appendError(ioe, Me.mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        End Try

        ' In duplex mode a page break is requested after the content, before closing. This step
        ' also runs after one of the two caught errors.
        If Me.m_myFactObject.printDuplex = True Then
            whichDoc.NewPage()
        End If

        ' Close finishes output to the writer attached by the caller. The returned Document is
        ' closed, so no further content can be added to it.
        whichDoc.Close()
        Return whichDoc

    End Function
#End Region


End Class
