' Renders an outgoing invoice into a caller-supplied iTextSharp Document and returns it closed.
' The company, invoice, customer, product and currency data all come from the shared
' m_myFactObject, fonts from m_Css and label text from mMessages.translateEntry. Margins are
' chosen first, the document is opened, and then the sections are added top to bottom: the logo
' and company name, a company contact and bank grid, an invoice and customer grid, the product
' header and product lines, a totals grid and an optional remark. Document and I/O exceptions are
' logged and shown, and the document is still closed afterwards.
Imports iTextSharp.text

Partial Public Class template_Default

    ''' <summary>
    ''' Expects a document that has not been opened yet, because margins are set before Open. The
    ''' same instance comes back closed. useEuroForm and the duplex setting only change the bottom
    ''' margin and the trailing page break; the content is the same in every case.
    ''' </summary>
    Private Function generateOutDoc_Template_1(ByVal whichDoc As iTextSharp.text.Document, ByVal useEuroForm As Boolean) As iTextSharp.text.Document

        ' Only DocumentException and IOException are caught below, so any other exception leaves
        ' the method before whichDoc.Close is reached.
        Try
            '-- Create Headers
            Dim file_image As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))
            ' The logo is forced to 100 by 50 points whatever the bitmap's own size or aspect
            ' ratio.
            file_image.ScaleAbsolute(100, 50)

            ' The offsets of 15 and -15 shift the image right and down from its position in the
            ' text line.
            Dim ichHeader_1 As New iTextSharp.text.Chunk(file_image, 15, -15)

            Dim phHeader_1 As New iTextSharp.text.Paragraph()
            Dim phHeader_2 As New iTextSharp.text.Paragraph()
            Dim phHeader_3 As New iTextSharp.text.Paragraph()
            ' The company name is set in a fixed Helvetica-Bold 20 font rather than one of the
            ' m_Css fonts, and it is centred in its own paragraph below.
            Dim chHeader_3 As New iTextSharp.text.Chunk(m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))

            phHeader_1.Add(ichHeader_1)
            phHeader_2.Add(chHeader_3)
            phHeader_2.Alignment = iTextSharp.text.Element.ALIGN_CENTER
            ' SetMargins takes left, right, top and bottom. With useEuroForm, the 240-point bottom
            ' margin leaves the lower part of the page empty, and side margins of 20 are used.
            ' Otherwise the side margins are 0, and the bottom margin is 40 for duplex or 120 for
            ' simplex.
            If useEuroForm Then
                whichDoc.SetMargins(20, 20, 40, 240)
            ElseIf m_myFactObject.printDuplex() Then
                whichDoc.SetMargins(0, 0, 40, 40)
            Else
                whichDoc.SetMargins(0, 0, 40, 120)
            End If


            ' The margins set above must come before Open so that they apply to the first page;
            ' nothing can be added before Open.
            whichDoc.Open()
            ' The logo paragraph comes first, then the centred company name.
            whichDoc.Add(phHeader_1)
            whichDoc.Add(phHeader_2)

            ' In this table API the Point passed to AddCell is (row, column), and the constructor
            ' takes columns then rows. The first four cells therefore fill column 0 from top to
            ' bottom with name, street, zip and city, and country. Column 1 holds VAT, blank,
            ' phone and fax, column 2 holds bank, account, BIC and IBAN, and column 3 holds web,
            ' e-mail and two blanks.
            Dim tbHeader_1 As New iTextSharp.text.Table(4, 4)
            ' Because empty positions are not auto-filled, the blank cells added below are what
            ' keep every row of the grid the same shape.
            tbHeader_1.AutoFillEmptyCells = False
            tbHeader_1.Border = 0
            tbHeader_1.Alignment = iTextSharp.text.Element.ALIGN_MIDDLE

            Dim cellHeader_1 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.compName, m_Css.tSmall))
            cellHeader_1.Border = 0
            tbHeader_1.AddCell(cellHeader_1, New System.Drawing.Point(0, 0))


            Dim cellHeader_2 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.adressStreet, m_Css.tSmall))
            cellHeader_2.Border = 0
            tbHeader_1.AddCell(cellHeader_2, New System.Drawing.Point(1, 0))

            Dim cellHeader_3 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tSmall))
            cellHeader_3.Border = 0
            tbHeader_1.AddCell(cellHeader_3, New System.Drawing.Point(2, 0))

            Dim cellHeader_4 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.adressCountry.name, m_Css.tSmall))
            cellHeader_4.Border = 0
            tbHeader_1.AddCell(cellHeader_4, New System.Drawing.Point(3, 0))

            ' The translated label and the value are joined with " : ". The same pattern is used
            ' for every labelled cell in the rest of the document.
            Dim cellHeader_5 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.VatNr, m_Css.tSmall))
            cellHeader_5.Border = 0
            tbHeader_1.AddCell(cellHeader_5, New System.Drawing.Point(0, 1))

            ' This blank cell keeps row 1 of column 1 empty so that phone and fax stay aligned
            ' with the bank rows in the next column.
            Dim cellHeader_6 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", m_Css.tSmall))
            cellHeader_6.Border = 0
            tbHeader_1.AddCell(cellHeader_6, New System.Drawing.Point(1, 1))

            Dim cellHeader_7 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Tel>") & " : " & m_myFactObject.telNr, m_Css.tSmall))
            cellHeader_7.Border = 0
            tbHeader_1.AddCell(cellHeader_7, New System.Drawing.Point(2, 1))

            Dim cellHeader_8 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Fax>") & " : " & m_myFactObject.faxNr, m_Css.tSmall))
            cellHeader_8.Border = 0
            tbHeader_1.AddCell(cellHeader_8, New System.Drawing.Point(3, 1))

            Dim cellHeader_9 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.bankBank.name, m_Css.tSmall))
            cellHeader_9.Border = 0
            tbHeader_1.AddCell(cellHeader_9, New System.Drawing.Point(0, 2))

            Dim cellHeader_10 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.bankAccount, m_Css.tSmall))
            cellHeader_10.Border = 0
            tbHeader_1.AddCell(cellHeader_10, New System.Drawing.Point(1, 2))

            Dim cellHeader_11 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<BIC>") & " : " & m_myFactObject.bankBank.bic, m_Css.tSmall))
            cellHeader_11.Border = 0
            tbHeader_1.AddCell(cellHeader_11, New System.Drawing.Point(2, 2))

            Dim cellHeader_12 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Iban>") & " : " & m_myFactObject.bankIban, m_Css.tSmall))
            cellHeader_12.Border = 0
            tbHeader_1.AddCell(cellHeader_12, New System.Drawing.Point(3, 2))

            Dim cellHeader_13 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.webAdress, m_Css.tSmall))
            cellHeader_13.Border = 0
            tbHeader_1.AddCell(cellHeader_13, New System.Drawing.Point(0, 3))

            Dim cellHeader_14 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.emailAdress, m_Css.tSmall))
            cellHeader_14.Border = 0
            tbHeader_1.AddCell(cellHeader_14, New System.Drawing.Point(1, 3))

            ' These last two blank cells fill column 2 and column 3 of row 3, because this bottom
            ' row has only web and e-mail in it.
            Dim cellHeader_15 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", m_Css.tSmall))
            cellHeader_15.Border = 0
            tbHeader_1.AddCell(cellHeader_15, New System.Drawing.Point(2, 3))

            Dim cellHeader_16 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", m_Css.tSmall))
            cellHeader_16.Border = 0
            tbHeader_1.AddCell(cellHeader_16, New System.Drawing.Point(3, 3))


            whichDoc.Add(tbHeader_1)

            '-- NEW TABLE-- INVOICE INFO-- Date
            Dim tbInvoice As New iTextSharp.text.Table(3, 4)
            tbInvoice.Alignment = iTextSharp.text.Element.ALIGN_MIDDLE
            tbInvoice.AutoFillEmptyCells = False
            tbInvoice.Border = 0

            Dim cellInvoice_5 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Date>") & " : " & m_myFactObject.out_Invoice.invoice_date, m_Css.tMediumBold))
            cellInvoice_5.Border = 0
            tbInvoice.AddCell(cellInvoice_5, New System.Drawing.Point(0, 0))

            Dim cellInvoice_6 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Customer>") & " : " & m_myFactObject.out_Invoice.completeCustomer.id, m_Css.tMediumBold))
            cellInvoice_6.Border = 0
            tbInvoice.AddCell(cellInvoice_6, New System.Drawing.Point(1, 0))

            Dim cellInvoice_7 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.out_Invoice.completeCustomer.vat, m_Css.tMediumBold))
            cellInvoice_7.Border = 0
            tbInvoice.AddCell(cellInvoice_7, New System.Drawing.Point(2, 0))
            ' When myNumUseFixCount is on, the invoice number is left-padded with zeros up to
            ' myNumFixCount characters. For example, 42 with a count of 5 becomes "00042". A
            ' number that is already that long or longer is left as it is, and the outer length
            ' check is what makes the <> loop stop.
            Dim sTmp As String = m_myFactObject.out_Invoice.invoice_nr.ToString
            If My.Settings.myNumUseFixCount = True Then
                If sTmp.Length < My.Settings.myNumFixCount Then
                    Do While sTmp.Length <> My.Settings.myNumFixCount
                        sTmp = "0" & sTmp
                    Loop
                End If
            End If

            ' The invoice number is the only header value printed in the big bold font.
            Dim cellInvoice_8 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Invoice nr>") & " : " & sTmp, m_Css.tBigBold))
            cellInvoice_8.Border = 0
            tbInvoice.AddCell(cellInvoice_8, New System.Drawing.Point(3, 0))

            ' The customer block goes in column 2, leaving column 1 empty between it and the
            ' invoice data.
            Dim cellInvoice_1 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tMediumBold))
            cellInvoice_1.Border = 0
            tbInvoice.AddCell(cellInvoice_1, New System.Drawing.Point(0, 2))

            Dim cellInvoice_2 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.out_Invoice.completeCustomer.adressStreet, m_Css.tMedium))
            cellInvoice_2.Border = 0
            tbInvoice.AddCell(cellInvoice_2, New System.Drawing.Point(1, 2))

            Dim cellInvoice_3 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.out_Invoice.completeCustomer.adressZip & " " & m_myFactObject.out_Invoice.completeCustomer.adressCity, m_Css.tMedium))
            cellInvoice_3.Border = 0
            tbInvoice.AddCell(cellInvoice_3, New System.Drawing.Point(2, 2))

            Dim cellInvoice_4 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(m_myFactObject.out_Invoice.completeCustomer.adressCountry.name, m_Css.tMedium))
            cellInvoice_4.Border = 0
            tbInvoice.AddCell(cellInvoice_4, New System.Drawing.Point(3, 2))

            whichDoc.Add(tbInvoice)

            ' bigLineBoldPh is built here but not added anywhere below. bigLineFixPh is added
            ' after the product lines and twice around the remark.
            Dim bigLineBoldPh As New iTextSharp.text.Paragraph("  __________________________________________________", m_Css.tLineBold)
            bigLineBoldPh.Alignment = iTextSharp.text.Element.ALIGN_MIDDLE
            Dim bigLineFixPh As New iTextSharp.text.Paragraph("_____________________________________", m_Css.tLineFix)
            bigLineFixPh.Alignment = iTextSharp.text.Element.ALIGN_CENTER

            '-- CREATE PRODUCT TABLE
            Dim tbProductHeadersHidden As New iTextSharp.text.Table(6, 1)
            tbProductHeadersHidden.Alignment = iTextSharp.text.Element.ALIGN_MIDDLE
            tbProductHeadersHidden.AutoFillEmptyCells = False
            tbProductHeadersHidden.Border = 1
            ' These are relative widths that add up to 100, shared by the header and the product
            ' table. Changing one column here moves it in both tables.
            Dim cW() As Single = {10.0F, 10.0F, 45.0F, 15.0F, 10.0F, 10.0F}
            tbProductHeadersHidden.Widths = cW

            ' The trailing line break and space give every header cell a blank second line of
            ' spacing under the label.
            Dim cellTbProductHeadHidden_1 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Article>") & " : " & vbCrLf & " ", m_Css.tSmall))
            cellTbProductHeadHidden_1.Border = 2
            tbProductHeadersHidden.AddCell(cellTbProductHeadHidden_1, New System.Drawing.Point(0, 0))

            ' Here the Point is (0, n), so the header cells run across row 0 instead of down a
            ' column as in the earlier tables.
            Dim cellTbProductHeadHidden_2 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<#>") & " : " & vbCrLf & " ", m_Css.tSmall))
            cellTbProductHeadHidden_2.Border = 2
            tbProductHeadersHidden.AddCell(cellTbProductHeadHidden_2, New System.Drawing.Point(0, 1))
            Dim cellTbProductHead_3 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Description>") & " : " & vbCrLf & " ", m_Css.tSmall))
            cellTbProductHead_3.Border = 2
            tbProductHeadersHidden.AddCell(cellTbProductHead_3, New System.Drawing.Point(0, 2))

            Dim cellTbProductHead_4 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Price>") & " : " & vbCrLf & " ", m_Css.tSmall))
            cellTbProductHead_4.Border = 2
            tbProductHeadersHidden.AddCell(cellTbProductHead_4, New System.Drawing.Point(0, 3))

            Dim cellTbProductHead_5 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Vat>") & " : " & vbCrLf & " ", m_Css.tSmall))
            cellTbProductHead_5.Border = 2
            tbProductHeadersHidden.AddCell(cellTbProductHead_5, New System.Drawing.Point(0, 4))

            Dim cellTbProductHead_6 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Total>") & " : " & vbCrLf & " ", m_Css.tSmall))
            cellTbProductHead_6.Border = 2
            tbProductHeadersHidden.AddCell(cellTbProductHead_6, New System.Drawing.Point(0, 5))

            whichDoc.Add(tbProductHeadersHidden)

            Dim numberOfTRows As Integer = 0
            numberOfTRows = m_myFactObject.out_Invoice.listOfProducts.Count
            ' The row count equals the number of product entries. The grouping loop below writes
            ' each entry exactly once, so tCount ends at that same count.
            Dim tbProduct As New iTextSharp.text.Table(6, numberOfTRows)
            tbProduct.Alignment = iTextSharp.text.Element.ALIGN_MIDDLE
            tbProduct.AutoFillEmptyCells = False
            tbProduct.Border = 0

            tbProduct.Widths = cW

            Dim tCount As Integer = 0
            ' This holds the product ids whose lines have already been printed, so each id's group
            ' is written once.
            Dim lstAllreadyAdded As New List(Of Long)
            ' Lines are grouped by product id in the order each id first appears. For ids A, B, A
            ' the rows come out A, A, B. The inner scan is quadratic in the number of lines.
            For Each tmpPO As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                Dim tmpPT As Double

                If Not lstAllreadyAdded.Contains(tmpPO.prodDetails.id) Then
                    lstAllreadyAdded.Add(tmpPO.prodDetails.id)
                    For Each tmpOo As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                        If tmpOo.prodDetails.id = tmpPO.prodDetails.id Then
                            ' The line total includes tax: quantity times net price times (1 +
                            ' tax% / 100). For example, 2 × 10.00 × 1.21 = 24.20 at a tax of 21.
                            tmpPT = tmpOo.quantity * tmpOo.netprice * (1 + (tmpOo.outtax / 100))

                            Dim tbProductCell_1 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(tmpOo.prodDetails.code, m_Css.tSmall))
                            tbProductCell_1.Border = 0
                            ' tCount is the row and the second Point value is the column, matching
                            ' the header's six columns left to right.
                            tbProduct.AddCell(tbProductCell_1, New System.Drawing.Point(tCount, 0))

                            Dim tbProductCell_2 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(CStr(tmpOo.quantity), m_Css.tSmall))
                            tbProductCell_2.Border = 0
                            tbProduct.AddCell(tbProductCell_2, New System.Drawing.Point(tCount, 1))

                            Dim tbProductCell_3 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(tmpOo.prodDetails.description, m_Css.tSmall))
                            tbProductCell_3.Border = 0
                            tbProduct.AddCell(tbProductCell_3, New System.Drawing.Point(tCount, 2))

                            ' The unit price is passed as netprice before tax, while the last
                            ' column shows the tax-inclusive line total.
                            Dim tbProductCell_4 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(tmpOo.netprice, 2), m_Css.tSmall))
                            tbProductCell_4.Border = 0
                            tbProduct.AddCell(tbProductCell_4, New System.Drawing.Point(tCount, 3))

                            ' The tax rate is printed as the raw percentage number, with no %
                            ' sign.
                            Dim tbProductCell_5 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(CStr(tmpOo.outtax), m_Css.tSmall))
                            tbProductCell_5.Border = 0
                            tbProduct.AddCell(tbProductCell_5, New System.Drawing.Point(tCount, 4))

                            Dim tbProductCell_6 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(tmpPT, 2), m_Css.tSmall))
                            tbProductCell_6.Border = 0
                            tbProduct.AddCell(tbProductCell_6, New System.Drawing.Point(tCount, 5))


                            ' Rows advance only when a line is written, so tCount counts printed
                            ' lines rather than outer iterations.
                            tCount += 1
                        End If
                    Next
                End If
            Next
            whichDoc.Add(tbProduct)
            ' This same paragraph instance is added again around the remark further down.
            whichDoc.Add(bigLineFixPh)

            '-- SUMMARY TABLE

            Dim tBprice As iTextSharp.text.Table
            ' This grid has four columns and eight rows, with relative widths 65/15/15/5. Column 0
            ' carries the due date, the tax-free text, the paid status and the payment terms down
            ' its first four rows. Columns 1 and 2 pair labels with amounts per row: net, VAT,
            ' discount, percentage, rule line, total, and then prepaid and to-pay. Column 3 only
            ' holds the percent discount cells.
            Dim bW() As Single = {65.0F, 15.0F, 15.0F, 5.0F}
            tBprice = New iTextSharp.text.Table(4, 8)
            tBprice.Alignment = iTextSharp.text.Element.ALIGN_MIDDLE
            tBprice.AutoFillEmptyCells = False
            tBprice.Border = 0
            tBprice.Widths = bW


            Dim cellPrice_1 As iTextSharp.text.Cell
            ' The due date is exp_date converted to text by string concatenation, so its format
            ' depends on that type's default conversion.
            cellPrice_1 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Please pay before>") & " : " & m_myFactObject.out_Invoice.exp_date, m_Css.tMediumBold))
            cellPrice_1.Border = 0
            tBprice.AddCell(cellPrice_1, New System.Drawing.Point(0, 0))

            Dim cellPrice_1_2 As iTextSharp.text.Cell
            ' The tax-free notice comes from application settings, not from mMessages. Otherwise
            ' an empty cell keeps row 1 of column 0 occupied.
            If m_myFactObject.out_Invoice.taxFree Then
                cellPrice_1_2 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(My.Settings.taxFreeText, m_Css.tSmall))
            Else
                cellPrice_1_2 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", m_Css.tSmall))
            End If
            cellPrice_1_2.Border = 0
            tBprice.AddCell(cellPrice_1_2, New System.Drawing.Point(1, 0))

            Dim cellPrice_3 As iTextSharp.text.Cell
            ' The payment status label is chosen from the payed flag.
            If (m_myFactObject.out_Invoice.payed) Then
                cellPrice_3 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Invoice already payed>"), m_Css.tMedium))
            Else
                cellPrice_3 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Invoice to be payed>"), m_Css.tMedium))
            End If

            cellPrice_3.Border = 0
            cellPrice_3.HorizontalAlignment = Element.ALIGN_LEFT
            tBprice.AddCell(cellPrice_3, New System.Drawing.Point(2, 0))

            Dim cellPrice_1_3 As iTextSharp.text.Cell
            cellPrice_1_3 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Payment terms>") & " : " & m_myFactObject.out_Invoice.paymenttype.Name, m_Css.tSmall))
            cellPrice_1_3.Border = 0
            tBprice.AddCell(cellPrice_1_3, New System.Drawing.Point(3, 0))
            Dim cellPrice_4 As iTextSharp.text.Cell
            cellPrice_4 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Total net>") & " : ", m_Css.tMediumBold))
            cellPrice_4.Border = 0
            cellPrice_4.HorizontalAlignment = Element.ALIGN_RIGHT
            tBprice.AddCell(cellPrice_4, New System.Drawing.Point(0, 1))

            Dim cellPrice_5 As iTextSharp.text.Cell
            cellPrice_5 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Total vat>") & " : ", m_Css.tMediumBold))
            cellPrice_5.Border = 0
            cellPrice_5.HorizontalAlignment = Element.ALIGN_RIGHT
            tBprice.AddCell(cellPrice_5, New System.Drawing.Point(1, 1))

            Dim cellPrice_6_1 As iTextSharp.text.Cell
            ' The discount label at row 2 appears only when amount_discount is positive, and the
            ' percent label at (3,1) only when percent_discount is positive. If neither applies,
            ' those positions stay empty because auto-fill is off.
            If (m_myFactObject.out_Invoice.amount_discount > 0) Then
                cellPrice_6_1 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                cellPrice_6_1.Border = 0
                cellPrice_6_1.HorizontalAlignment = Element.ALIGN_RIGHT
                tBprice.AddCell(cellPrice_6_1, New System.Drawing.Point(2, 1))
            End If
            If (m_myFactObject.out_Invoice.percent_discount > 0) Then
                Dim cellPrice_6_1_2 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" %: ", m_Css.tMediumBold))
                cellPrice_6_1_2.Border = 0
                cellPrice_6_1_2.HorizontalAlignment = Element.ALIGN_RIGHT
                tBprice.AddCell(cellPrice_6_1_2, New System.Drawing.Point(3, 1))
            End If

            Dim cellPrice_6 As iTextSharp.text.Cell
            ' This underscore run at row 4 draws a rule above the grand total in the label column.
            ' A matching run in the value column is added at (4,2).
            cellPrice_6 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase("__________", m_Css.tLineFixSmall))
            cellPrice_6.Border = 0
            cellPrice_6.HorizontalAlignment = Element.ALIGN_RIGHT
            tBprice.AddCell(cellPrice_6, New System.Drawing.Point(4, 1))
            Dim cellPrice_7 As iTextSharp.text.Cell
            cellPrice_7 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Total>") & " : ", m_Css.tMediumBold))
            cellPrice_7.Border = 0
            cellPrice_7.HorizontalAlignment = Element.ALIGN_RIGHT
            tBprice.AddCell(cellPrice_7, New System.Drawing.Point(5, 1))


            Dim cellPrice_2 As iTextSharp.text.Cell
            ' Net and grand totals are passed to returnToCurrencyDbl with 4 as the second
            ' argument, while VAT uses 2. The currency symbol is appended after a space.
            cellPrice_2 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            cellPrice_2.Border = 0
            cellPrice_2.HorizontalAlignment = Element.ALIGN_RIGHT
            tBprice.AddCell(cellPrice_2, New System.Drawing.Point(0, 2))

            Dim cellPrice_2_1 As iTextSharp.text.Cell
            cellPrice_2_1 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalVat, 2) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            cellPrice_2_1.Border = 0
            cellPrice_2_1.HorizontalAlignment = Element.ALIGN_RIGHT
            tBprice.AddCell(cellPrice_2_1, New System.Drawing.Point(1, 2))

            Dim cellPrice_6_1_1 As iTextSharp.text.Cell
            If (m_myFactObject.out_Invoice.amount_discount > 0) Then
                ' The fixed amount discount is shown with a leading minus next to its label in row
                ' 2.
                cellPrice_6_1_1 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" - " & returnToCurrencyDbl(m_myFactObject.out_Invoice.amount_discount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                cellPrice_6_1_1.Border = 0
                cellPrice_6_1_1.HorizontalAlignment = Element.ALIGN_RIGHT
                tBprice.AddCell(cellPrice_6_1_1, New System.Drawing.Point(2, 2))
            End If
            If (m_myFactObject.out_Invoice.percent_discount > 0) Then
                ' The percentage is concatenated as its raw numeric value, for example " - 5 %",
                ' without currency formatting.
                Dim cellPrice_6_3 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" - " & m_myFactObject.out_Invoice.percent_discount & " %", m_Css.tMediumBold))
                cellPrice_6_3.Border = 0
                cellPrice_6_3.HorizontalAlignment = Element.ALIGN_RIGHT
                tBprice.AddCell(cellPrice_6_3, New System.Drawing.Point(3, 2))
            End If
            Dim cellPrice_6_2 As iTextSharp.text.Cell
            cellPrice_6_2 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase("___________", m_Css.tLineFixSmall))
            cellPrice_6_2.Border = 0
            cellPrice_6_2.HorizontalAlignment = Element.ALIGN_RIGHT
            tBprice.AddCell(cellPrice_6_2, New System.Drawing.Point(4, 2))

            Dim cellPrice_7_1 As iTextSharp.text.Cell
            cellPrice_7_1 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalAll, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            cellPrice_7_1.Border = 0
            cellPrice_7_1.HorizontalAlignment = Element.ALIGN_RIGHT
            tBprice.AddCell(cellPrice_7_1, New System.Drawing.Point(5, 2))

            ' Rows 6 and 7 are only filled when the invoice is flagged prepaid and the prepaid
            ' amount is positive. A prepaid flag with a zero amount prints no prepaid rows.
            If (m_myFactObject.out_Invoice.prepaid = True AndAlso m_myFactObject.out_Invoice.prepaid_amount > 0) Then
                Dim cellPrice_6_3 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Prepaid>") & " : ", m_Css.tMediumBold))
                cellPrice_6_3.Border = 0
                cellPrice_6_3.HorizontalAlignment = Element.ALIGN_RIGHT
                tBprice.AddCell(cellPrice_6_3, New System.Drawing.Point(6, 1))
                Dim cellPrice_6_4 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<To pay>") & " : ", m_Css.tMediumBold))
                cellPrice_6_4.Border = 0
                cellPrice_6_4.HorizontalAlignment = Element.ALIGN_RIGHT
                tBprice.AddCell(cellPrice_6_4, New System.Drawing.Point(7, 1))


                Dim cellPrice_7_1_1 As iTextSharp.text.Cell
                cellPrice_7_1_1 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.prepaid_amount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                cellPrice_7_1_1.Border = 0
                cellPrice_7_1_1.HorizontalAlignment = Element.ALIGN_RIGHT
                tBprice.AddCell(cellPrice_7_1_1, New System.Drawing.Point(6, 2))

                Dim cellPrice_7_1_2 As iTextSharp.text.Cell
                ' The amount still to pay is taken from InvoiceTotalToPay as computed on the
                ' invoice object, not worked out here.
                cellPrice_7_1_2 = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalToPay, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                cellPrice_7_1_2.Border = 0
                cellPrice_7_1_2.HorizontalAlignment = Element.ALIGN_RIGHT
                tBprice.AddCell(cellPrice_7_1_2, New System.Drawing.Point(7, 2))


            End If

            whichDoc.Add(tBprice)

            '-- remark invoice
            If (m_myFactObject.out_Invoice.useRemark = True) Then
                Dim phPriceRemarkTitle As New iTextSharp.text.Paragraph()
                phPriceRemarkTitle.Alignment = iTextSharp.text.Element.ALIGN_CENTER
                Dim chPriceRemarkTitle As New iTextSharp.text.Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                phPriceRemarkTitle.Add(chPriceRemarkTitle)
                Dim phPriceRemark As New iTextSharp.text.Paragraph()
                phPriceRemark.Alignment = iTextSharp.text.Element.ALIGN_CENTER
                Dim chPriceRemark As New iTextSharp.text.Chunk(m_myFactObject.out_Invoice.remark, m_Css.tMedium)
                phPriceRemark.Add(chPriceRemark)


                whichDoc.Add(bigLineFixPh)
                whichDoc.Add(phPriceRemarkTitle)
                whichDoc.Add(phPriceRemark)
                whichDoc.Add(bigLineFixPh)
            End If

        Catch err As iTextSharp.text.DocumentException
            ' The error is logged through Main.err with a translated context label and then shown
            ' to the user in a message box.
            Main.err.appendError(err, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(err.Message)
        Catch ex As IO.IOException
            Main.err.appendError(ex, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ex.Message)
        End Try

        ' Only in duplex mode is a page break requested before closing.
        If (m_myFactObject.printDuplex()) Then
            whichDoc.NewPage()
        End If
        ' Close completes the document, so nothing can be added to the returned instance
        ' afterwards.
        whichDoc.Close()
        ' The instance passed in is returned rather than a new document.
        Return whichDoc

    End Function



End Class
