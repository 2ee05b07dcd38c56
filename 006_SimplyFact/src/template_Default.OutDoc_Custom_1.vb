' Builds the invoice layout of the default template into an iTextSharp Document, adding in order a
' logo, a company and customer header table, a summary table, a product table, a totals table, a
' thank-you line and an optional remark. All values are read from the shared m_myFactObject and
' its out_Invoice. Labels pass through mMessages.translateEntry, and fonts come from m_Css. The
' method sets margins and calls Open itself, so the caller must pass an unopened document. It
' closes the document before returning it, including after a caught exception.
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports iTextSharp.text.html.Style
Imports System.IO
Imports System.Drawing.Printing
Imports SimplyFact.mMessages
Imports SimplyTemplateInterface


Partial Public Class template_Default

#Region "Screen - PIXEL - JACCEPT VARS"

#End Region

#Region "generate Document INVOICE STYLE"

    ''' <summary>
    ''' Lays out the invoice in a fixed top-to-bottom order. useEuroForm and
    ''' m_myFactObject.printDuplex only change the bottom margin and the final page break. A caught
    ''' exception stops the layout at the failing step, but the document is still closed and
    ''' returned with whatever was added before the failure.
    ''' </summary>
    Private Function generateOutDoc_Custom_1(ByVal whichDoc As Document, ByVal useEuroForm As Boolean) As Document

        Try
            'CREATE THE IMAGE FOR THE HEADER AND CUSTOM INFO FOR HEADER
            Dim img As Image = Image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))
            ' ScaleToFit keeps the aspect ratio, so the logo is shrunk until it fits inside 400 by
            ' 75 points.
            img.ScaleToFit(400, 75)
            ' Wrapping the image in a Chunk with offsets 60 and -40 lets it sit in the flow of a
            ' paragraph, shifted right and down from the text position.
            Dim cimg As New Chunk(img, 60, -40)

            ' A one-space chunk in a 5-point font makes a small vertical gap; headerCol, which
            ' holds it, is reused several times below as a spacer paragraph.
            Dim clear As New Chunk(" ", FontFactory.GetFont(FontFactory.HELVETICA_BOLD, 5))

            'LOGO /HEADER
            Dim headerImg As New Paragraph
            Dim headerCol As New Paragraph

            'ADD
            'the header with image
            headerImg.Add(cimg)
            headerCol.Add(clear)

            'ADDS LOGO
            If useEuroForm = True Then
                whichDoc.SetMargins(0, 0, 40, 240)
            Else
                If m_myFactObject.printDuplex = True Then
                    whichDoc.SetMargins(0, 0, 40, 40)
                Else
                    whichDoc.SetMargins(0, 0, 40, 120)
                End If
            End If

            whichDoc.Open()
            whichDoc.Add(headerImg)
            whichDoc.Add(headerCol)

            ' These are relative widths; 42 + 8 + 50 = 100, so each value reads as a percentage of
            ' the table width.
            Dim widthsCompheader() As Single = {42.0F, 8.0F, 50.0F} 'ADD up to 100
            'COMPANY INFO 7 lines *************************************************************************************************************************************************************************************************************
            Dim tc As New Table(3, 9)
            ' With autofill off, positions that are never assigned stay blank. Row 5 of column 0
            ' is one of these, and it leaves a gap between the e-mail and bank lines.
            tc.AutoFillEmptyCells = False
            tc.Border = Table.NO_BORDER
            tc.Widths = widthsCompheader
            tc.Alignment = Element.ALIGN_MIDDLE
            'COMPANY DETAILS
            Dim cCompName As New Cell(New Phrase(m_myFactObject.compName, m_Css.tElevenBold))
            cCompName.Border = Cell.NO_BORDER
            cCompName.HorizontalAlignment = Cell.ALIGN_LEFT
            cCompName.VerticalAlignment = Cell.ALIGN_BOTTOM
            ' Column 0 holds the company block from top to bottom: name, address, phone, e-mail,
            ' then bank, VAT number and the RPR line after the skipped row.
            tc.AddCell(cCompName, New Point(0, 0))

            Dim cCompEmpty As New Cell(New Phrase(" ", m_Css.tTiny))
            cCompEmpty.Border = Cell.NO_BORDER
            cCompEmpty.HorizontalAlignment = Cell.ALIGN_LEFT
            tc.AddCell(cCompEmpty, New Point(1, 0))

            ' The address is joined as street, a dash, then zip and city on one line, so all three
            ' fields must be set or the line shows stray separators.
            Dim cCompAdress As New Cell(New Phrase(m_myFactObject.adressStreet & " - " & m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tTen))
            cCompAdress.Border = Cell.NO_BORDER
            cCompAdress.VerticalAlignment = Cell.ALIGN_MIDDLE
            cCompAdress.HorizontalAlignment = Cell.ALIGN_LEFT
            tc.AddCell(cCompAdress, New Point(2, 0))

            Dim cTel As New Cell(New Phrase(mMessages.translateEntry("<Tel>") & ": " & m_myFactObject.telNr, m_Css.tSmallGrey))
            cTel.Border = Cell.NO_BORDER
            cTel.HorizontalAlignment = Cell.ALIGN_LEFT
            cTel.VerticalAlignment = Cell.ALIGN_MIDDLE
            tc.AddCell(cTel, New Point(3, 0))

            Dim cEmail As New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmallGrey))
            cEmail.Border = Cell.NO_BORDER
            cEmail.HorizontalAlignment = Cell.ALIGN_LEFT
            cEmail.VerticalAlignment = Cell.ALIGN_TOP
            tc.AddCell(cEmail, New Point(4, 0))

            Dim cBank As New Cell(New Phrase(m_myFactObject.bankBank.name & " " & m_myFactObject.bankAccount, m_Css.tMedium))
            cBank.Border = Cell.NO_BORDER
            cBank.HorizontalAlignment = Cell.ALIGN_LEFT
            cBank.VerticalAlignment = Cell.ALIGN_BOTTOM
            tc.AddCell(cBank, New Point(6, 0))

            Dim cVat As New Cell(New Phrase(mMessages.translateEntry("<VAT>") & ": " & m_myFactObject.VatNr, m_Css.tMedium))
            cVat.Border = Cell.NO_BORDER
            cVat.HorizontalAlignment = Cell.ALIGN_LEFT
            tc.AddCell(cVat, New Point(7, 0))

            ' The RPR line reuses the company city as its value.
            Dim cRPR As New Cell(New Phrase(mMessages.translateEntry("<RPR>") & ": " & m_myFactObject.adressCity, m_Css.tMedium))
            cRPR.Border = Cell.NO_BORDER
            cRPR.HorizontalAlignment = Cell.ALIGN_LEFT
            tc.AddCell(cRPR, New Point(8, 0))

            'FILLER
            Dim cCompEmptyV As New Cell(New Phrase(" ", m_Css.tTiny))
            cCompEmptyV.Border = Cell.BOTTOM_BORDER
            cCompEmptyV.HorizontalAlignment = Cell.ALIGN_LEFT
            tc.AddCell(cCompEmptyV, New Point(1, 1))
            Dim cFill1 As New Cell(New Phrase(" ", m_Css.tTen))
            cFill1.Border = Cell.LEFT_BORDER
            cFill1.HorizontalAlignment = Cell.ALIGN_LEFT
            cFill1.VerticalAlignment = Cell.ALIGN_MIDDLE
            tc.AddCell(cFill1, New Point(2, 1))
            Dim cFill11 As New Cell(New Phrase(" ", m_Css.tTen))
            cFill11.Border = Cell.LEFT_BORDER
            cFill11.HorizontalAlignment = Cell.ALIGN_LEFT
            cFill11.VerticalAlignment = Cell.ALIGN_MIDDLE
            tc.AddCell(cFill11, New Point(3, 1))
            Dim cFill13 As New Cell(New Phrase(" ", m_Css.tTen))
            cFill13.Border = Cell.LEFT_BORDER
            cFill13.HorizontalAlignment = Cell.ALIGN_LEFT
            cFill13.VerticalAlignment = Cell.ALIGN_MIDDLE
            tc.AddCell(cFill13, New Point(4, 1))
            Dim cFill14 As New Cell(New Phrase(" ", m_Css.tTen))
            cFill14.Border = Cell.LEFT_BORDER
            cFill14.HorizontalAlignment = Cell.ALIGN_LEFT
            tc.AddCell(cFill14, New Point(5, 1))
            Dim cFill15 As New Cell(New Phrase(" ", m_Css.tTen))
            cFill15.Border = Cell.LEFT_BORDER
            cFill15.HorizontalAlignment = Cell.ALIGN_LEFT
            tc.AddCell(cFill15, New Point(6, 1))
            Dim cFill16 As New Cell(New Phrase("", m_Css.tTen))
            cFill16.Border = Cell.LEFT_BORDER
            cFill16.HorizontalAlignment = Cell.ALIGN_LEFT
            tc.AddCell(cFill16, New Point(7, 1))
            Dim cFill17 As New Cell(New Phrase("", m_Css.tTen))
            ' This top border on row 8 closes the frame under the customer block; without it the
            ' frame's sides would end open.
            cFill17.Border = Cell.TOP_BORDER
            cFill17.HorizontalAlignment = Cell.ALIGN_LEFT
            tc.AddCell(cFill17, New Point(8, 1))


            ' The translated invoice title is upper-cased and right-aligned in column 2 of row 0,
            ' above the frame, so it sits opposite the company name.
            Dim cInvoice As New Cell(New Phrase(mMessages.translateEntry("<Invoice>").ToUpper, m_Css.tSixteenBold))
            cInvoice.Border = Cell.NO_BORDER
            cInvoice.HorizontalAlignment = Cell.ALIGN_RIGHT
            tc.AddCell(cInvoice, New Point(0, 2))
            'FILLER
            Dim cCompEmptyh As New Cell(New Phrase("-", m_Css.tTiny))
            cCompEmptyh.Border = Cell.BOTTOM_BORDER
            cCompEmptyh.HorizontalAlignment = Cell.ALIGN_RIGHT
            tc.AddCell(cCompEmptyh, New Point(1, 2))
            Dim cFill2 As New Cell(New Phrase(" ", m_Css.tTiny))
            cFill2.Border = Cell.RIGHT_BORDER
            cFill2.HorizontalAlignment = Cell.ALIGN_LEFT
            cFill2.VerticalAlignment = Cell.ALIGN_MIDDLE
            tc.AddCell(cFill2, New Point(2, 2))
            'END OF FILLER
            Dim cAdressCustomer As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTwelve))
            cAdressCustomer.Border = Cell.RIGHT_BORDER
            cAdressCustomer.HorizontalAlignment = Cell.ALIGN_LEFT
            cAdressCustomer.VerticalAlignment = Cell.ALIGN_MIDDLE
            tc.AddCell(cAdressCustomer, New Point(3, 2))
            Dim cAdressStreetCustomer As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressStreet, m_Css.tTwelve))
            cAdressStreetCustomer.Border = Cell.RIGHT_BORDER
            cAdressStreetCustomer.HorizontalAlignment = Cell.ALIGN_LEFT
            cAdressStreetCustomer.VerticalAlignment = Cell.ALIGN_MIDDLE
            tc.AddCell(cAdressStreetCustomer, New Point(4, 2))
            Dim cFill18 As New Cell(New Phrase("", m_Css.tTen))
            cFill18.Border = Cell.RIGHT_BORDER
            cFill18.HorizontalAlignment = Cell.ALIGN_LEFT
            tc.AddCell(cFill18, New Point(5, 2))
            Dim cAdressCityCustomer As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressZip & " " & m_myFactObject.out_Invoice.completeCustomer.adressCity, m_Css.tTwelve))
            cAdressCityCustomer.Border = Cell.RIGHT_BORDER
            cAdressCityCustomer.HorizontalAlignment = Cell.ALIGN_LEFT
            tc.AddCell(cAdressCityCustomer, New Point(6, 2))
            Dim cFill19 As New Cell(New Phrase("", m_Css.tTen))
            cFill19.Border = Cell.RIGHT_BORDER
            cFill19.HorizontalAlignment = Cell.ALIGN_LEFT
            tc.AddCell(cFill19, New Point(7, 2))
            Dim cFill20 As New Cell(New Phrase("", m_Css.tTen))
            cFill20.Border = Cell.TOP_BORDER
            cFill20.HorizontalAlignment = Cell.ALIGN_LEFT
            tc.AddCell(cFill20, New Point(8, 2))

            ' The header table is followed by two spacer paragraphs to separate it from the
            ' summary table.
            whichDoc.Add(tc)

            whichDoc.Add(headerCol)

            whichDoc.Add(headerCol)

            'DETAILS INVOICE
            '*************************************************************************************************************************************************************************************************************
            Dim widthsdetailsheader() As Single = {25.0F, 21.0F, 15.0F, 18.0F, 21.0F} 'ADD up to 100
            ' Table(5, 2) has five columns and two rows. Row 0 holds the grey label cells and row
            ' 1 holds the matching values, so each column reads as a caption over its value.
            Dim tl As New Table(5, 2)
            ' Autofill is on here, unlike the other tables, so any position left unassigned in
            ' this grid is filled with an empty cell.
            tl.AutoFillEmptyCells = True
            tl.BorderColor = iTextSharp.text.BaseColor.BLACK
            tl.BorderWidth = 0.5
            tl.Cellpadding = 1.5!
            tl.Spacing = 0
            tl.DefaultVerticalAlignment = Table.ALIGN_MIDDLE
            tl.Widths = widthsdetailsheader

            'FIRST COLUMN TL
            Dim cExpDate As New Cell(New Phrase(mMessages.translateEntry("<Expiration date>"), m_Css.tTenBold))
            ' A leading of 8 points keeps the 10-point bold text in a compact row height; every
            ' cell in this table repeats the same setting.
            cExpDate.Leading = 8
            cExpDate.HorizontalAlignment = Cell.ALIGN_CENTER
            cExpDate.VerticalAlignment = Cell.ALIGN_MIDDLE
            cExpDate.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tl.AddCell(cExpDate, New Point(0, 0))
            ' The expiration date and the invoice date further down are placed as they are, so
            ' their format depends on how out_Invoice holds them.
            Dim cExpDate2 As New Cell(New Phrase(m_myFactObject.out_Invoice.exp_date, m_Css.tTenBold))
            cExpDate2.Leading = 8
            cExpDate2.HorizontalAlignment = Cell.ALIGN_CENTER
            cExpDate2.VerticalAlignment = Cell.ALIGN_MIDDLE

            tl.AddCell(cExpDate2, New Point(1, 0))
            Dim cVatNr As New Cell(New Phrase(mMessages.translateEntry("<Vat>"), m_Css.tTenBold))
            cVatNr.Leading = 8
            cVatNr.HorizontalAlignment = Cell.ALIGN_CENTER
            cVatNr.VerticalAlignment = Cell.ALIGN_MIDDLE
            cVatNr.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tl.AddCell(cVatNr, New Point(0, 1))
            Dim cVatNr2 As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.vat, m_Css.tTenBold))
            cVatNr2.Leading = 8
            cVatNr2.HorizontalAlignment = Cell.ALIGN_CENTER
            cVatNr2.VerticalAlignment = Cell.ALIGN_MIDDLE
            tl.AddCell(cVatNr2, New Point(1, 1))
            Dim cCust As New Cell(New Phrase(mMessages.translateEntry("<Customer>"), m_Css.tTenBold))
            cCust.Leading = 8
            cCust.HorizontalAlignment = Cell.ALIGN_CENTER
            cCust.VerticalAlignment = Cell.ALIGN_MIDDLE
            cCust.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tl.AddCell(cCust, New Point(0, 2))
            Dim cCust2 As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTenBold))
            cCust2.Leading = 8
            cCust2.HorizontalAlignment = Cell.ALIGN_CENTER
            cCust2.VerticalAlignment = Cell.ALIGN_MIDDLE
            tl.AddCell(cCust2, New Point(1, 2))
            Dim cDate1 As New Cell(New Phrase(mMessages.translateEntry("<Date>"), m_Css.tTenBold))
            cDate1.Leading = 8
            cDate1.HorizontalAlignment = Cell.ALIGN_CENTER
            cDate1.VerticalAlignment = Cell.ALIGN_MIDDLE
            cDate1.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tl.AddCell(cDate1, New Point(0, 3))
            Dim cDate2 As New Cell(New Phrase(m_myFactObject.out_Invoice.invoice_date, m_Css.tTenBold))
            cDate2.Leading = 8
            cDate2.HorizontalAlignment = Cell.ALIGN_CENTER
            cDate2.VerticalAlignment = Cell.ALIGN_MIDDLE
            tl.AddCell(cDate2, New Point(1, 3))
            Dim cInvoice_nr As New Cell(New Phrase(mMessages.translateEntry("<Invoice nr>"), m_Css.tTenBold))
            cInvoice_nr.Leading = 8
            cInvoice_nr.HorizontalAlignment = Cell.ALIGN_CENTER
            cInvoice_nr.VerticalAlignment = Cell.ALIGN_MIDDLE
            cInvoice_nr.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tl.AddCell(cInvoice_nr, New Point(0, 4))

            'GET INVOICE NR
            Dim invoiceNrTemp As String
            invoiceNrTemp = m_myFactObject.out_Invoice.invoice_nr.ToString

            ' When fixed-count numbering is enabled, zeros are prepended until the number reaches
            ' myNumFixCount characters. For example, 42 with a count of 5 becomes 00042. A number
            ' already at or over the count is left as it is. With the setting off, the plain
            ' number is shown.
            If My.Settings.myNumUseFixCount = True Then
                If invoiceNrTemp.Length < My.Settings.myNumFixCount Then
                    Do Until invoiceNrTemp.Length = My.Settings.myNumFixCount
                        invoiceNrTemp = "0" & invoiceNrTemp
                    Loop
                End If
            Else
                '//NO FIXCOUNT       

            End If

            ' The value cell holds the padded string, not the raw invoice_nr.
            Dim cInvoice_nr2 As New Cell(New Phrase(invoiceNrTemp, m_Css.tTenBold))
            cInvoice_nr2.Leading = 8
            cInvoice_nr2.HorizontalAlignment = Cell.ALIGN_CENTER
            cInvoice_nr2.VerticalAlignment = Cell.ALIGN_MIDDLE
            tl.AddCell(cInvoice_nr2, New Point(1, 4))

            whichDoc.Add(tl)

            whichDoc.Add(headerCol)

            whichDoc.Add(headerCol)

            ' This rule line is built here but is only added inside the remark block, where it
            ' frames the remark above and below.
            Dim n2f As New Paragraph("_____________________________________", m_Css.tLineFix)
            n2f.Alignment = Element.ALIGN_CENTER

            'DETAILS PRODUCTS
            '*************************************************************************************************************************************************************************************************************
            Dim w2Invoices() As Single = {50, 15, 22, 13}
            Dim boaf As Integer = 0
            boaf = m_myFactObject.out_Invoice.listOfProducts.Count
            ' The table starts with four columns and product count plus three rows. Row 0 is the
            ' header, and products fill the rows from 1 on.
            Dim tf As New Table(4, boaf + 3)
            ' Autofill is off, so only the positions that the loop and the placeholder step assign
            ' get cells.
            tf.AutoFillEmptyCells = False

            tf.DefaultVerticalAlignment = Table.ALIGN_MIDDLE
            tf.DefaultHorizontalAlignment = Table.ALIGN_CENTER
            tf.Cellpadding = 1.5!
            tf.Widths = w2Invoices

            'ADD HEADER STYLING
            Dim cPD0 As New Cell(New Phrase(mMessages.translateEntry("<Description>").ToUpper, m_Css.tTenBold))
            cPD0.Leading = 8
            cPD0.VerticalAlignment = Cell.ALIGN_MIDDLE
            cPD0.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tf.AddCell(cPD0, New Point(0, 0))
            Dim cPD1 As New Cell(New Phrase(mMessages.translateEntry("<Quantity>").ToUpper, m_Css.tTenBold))
            cPD1.Leading = 8
            cPD1.VerticalAlignment = Cell.ALIGN_MIDDLE
            cPD1.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tf.AddCell(cPD1, New Point(0, 1))
            Dim cPD2 As New Cell(New Phrase(mMessages.translateEntry("<Tarif/Price>").ToUpper, m_Css.tTenBold))
            cPD2.Leading = 8
            cPD2.VerticalAlignment = Cell.ALIGN_MIDDLE
            cPD2.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tf.AddCell(cPD2, New Point(0, 2))

            Dim cPD3 As New Cell(New Phrase(mMessages.translateEntry("<Amount>").ToUpper, m_Css.tTenBold))
            cPD3.Leading = 8
            cPD3.VerticalAlignment = Cell.ALIGN_MIDDLE
            cPD3.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tf.AddCell(cPD3, New Point(0, 3))

            'loop though all products and show the detailed information
            Dim count As Integer = 1
            Dim colorText As String
            Dim Total As Double
            ' addedProducts remembers which product ids already have a group, so each id is laid
            ' out once even when it appears on several lines.
            Dim addedProducts As New List(Of Long)

            ' Lines are grouped by product id. Take a list of A (id 7, qty 2, price 10), B (id 7,
            ' qty 1, price 5) and C (id 9, qty 3, price 4). A gives a heading at row 1, then
            ' detail rows 2 (20) and 3 (5). B is skipped because id 7 is already listed. C gives a
            ' heading at row 4 and detail row 5 (12), which leaves count at 6.
            For Each O As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                'get total
                If addedProducts.Contains(O.prodDetails.id) = False Then
                    Total = O.quantity * O.netprice
                    'parse
                    colorText = returnToCurrencyDbl(Total, 2)

                    addedProducts.Add(O.prodDetails.id)

                    'Product NAME
                    Dim cName As New Cell(New Phrase(" " & O.prodDetails.name, m_Css.tTen))
                    cName.HorizontalAlignment = Cell.ALIGN_LEFT
                    ' Border flags are bit values, so Or combines them; this cell gets both side
                    ' borders but no top or bottom line, which keeps the rows visually joined.
                    cName.Border = Cell.RIGHT_BORDER Or Cell.LEFT_BORDER
                    tf.AddCell(cName, New Point(count, 0))
                    Dim cEmp As New Cell(New Phrase(" ", m_Css.tTen))
                    cEmp.Border = Cell.RIGHT_BORDER Or Cell.LEFT_BORDER
                    cEmp.UseVariableBorders = True
                    tf.AddCell(cEmp, New Point(count, 1))
                    Dim cEmp2 As New Cell(New Phrase(" ", m_Css.tTen))
                    cEmp2.Border = Cell.RIGHT_BORDER Or Cell.LEFT_BORDER
                    cEmp2.UseVariableBorders = True
                    tf.AddCell(cEmp2, New Point(count, 2))
                    Dim cEmp3 As New Cell(New Phrase(" ", m_Css.tTen))
                    cEmp3.HorizontalAlignment = Cell.ALIGN_RIGHT
                    cEmp3.Border = Cell.RIGHT_BORDER Or Cell.LEFT_BORDER
                    cEmp3.UseVariableBorders = True
                    tf.AddCell(cEmp3, New Point(count, 3))

                    ' The heading takes its own row, so details start on the next one.
                    count += 1
                    'start search for same id
                    For Each subO As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                        If subO.prodDetails.id = O.prodDetails.id Then
                            'the same
                            'GET Total
                            Total = subO.quantity * subO.netprice
                            'parse
                            colorText = returnToCurrencyDbl(Total, 2)

                            'ADD NAME
                            Dim cName_Specific As Phrase
                            ' The serial number is appended only when it is non-empty. Reading
                            ' Length of a null serial raises a NullReferenceException, which is
                            ' caught below and ends the layout at this point.
                            If subO.prodInDetails.serial.Length > 0 Then
                                cName_Specific = New Phrase("    " & subO.prodDetails.description & " S/N = " & subO.prodInDetails.serial, m_Css.tSmall)
                            Else
                                cName_Specific = New Phrase("    " & subO.prodDetails.description, m_Css.tSmall)
                            End If
                            ' The phrase is copied so that its leading can be set to 8 points and
                            ' match the other cells in the row.
                            Dim cName_Specific2 As New Phrase(cName_Specific)
                            cName_Specific2.Leading = 8
                            Dim cName2 As New Cell(cName_Specific2)
                            cName2.Leading = 8
                            cName2.HorizontalAlignment = Cell.ALIGN_LEFT
                            cName2.Border = Cell.RIGHT_BORDER Or Cell.LEFT_BORDER
                            tf.AddCell(cName2, New Point(count, 0))
                            Dim cQ2 As New Cell(New Phrase(CStr(subO.quantity), m_Css.tTen))
                            cQ2.Leading = 8
                            cQ2.Border = Cell.RIGHT_BORDER Or Cell.LEFT_BORDER
                            cQ2.UseVariableBorders = True
                            tf.AddCell(cQ2, New Point(count, 1))
                            ' The unit price column shows the net price at two decimals, and the
                            ' amount column shows the line total computed above.
                            Dim cP2 As New Cell(New Phrase(returnToCurrencyDbl(subO.netprice, 2), m_Css.tTen))
                            cP2.Leading = 8
                            cP2.Border = Cell.RIGHT_BORDER Or Cell.LEFT_BORDER
                            cP2.UseVariableBorders = True
                            tf.AddCell(cP2, New Point(count, 2))
                            ' The trailing space keeps the right-aligned amount off the right
                            ' border.
                            Dim cB2 As New Cell(New Phrase(colorText & " ", m_Css.tTen))
                            cB2.Leading = 8
                            cB2.HorizontalAlignment = Cell.ALIGN_RIGHT
                            cB2.Border = Cell.RIGHT_BORDER Or Cell.LEFT_BORDER
                            cB2.UseVariableBorders = True
                            tf.AddCell(cB2, New Point(count, 3))
                            ' Each detail line takes one row, so the group uses one heading row
                            ' plus one row per matching line.
                            count += 1


                        End If
                    Next

                End If
            Next


            'fill empty column if exists
            Dim cBoPosF1 As New Cell(True)
            cBoPosF1.VerticalAlignment = Cell.ALIGN_MIDDLE
            cBoPosF1.HorizontalAlignment = Cell.ALIGN_CENTER
            cBoPosF1.Border = Cell.RIGHT_BORDER Or Cell.LEFT_BORDER
            tf.AddCell(cBoPosF1, New Point(count + 1, 0))

            tf.AddCell(cBoPosF1, New Point(count + 1, 1))
            tf.AddCell(cBoPosF1, New Point(count + 1, 2))
            tf.AddCell(cBoPosF1, New Point(count + 1, 3))

            'ADD COMPLETE BUMMBER
            whichDoc.Add(tf)

            ' The totals table has four columns and seven rows. Seven rows are enough for the
            ' longest case: two blank rows, three discount-related rows, tax, a blank row and the
            ' grand total.
            Dim tfB As New Table(4, 7)
            tfB.AutoFillEmptyCells = False

            tfB.DefaultVerticalAlignment = Table.ALIGN_MIDDLE
            tfB.DefaultHorizontalAlignment = Table.ALIGN_CENTER
            tfB.Cellpadding = 1.5!
            tfB.Border = Table.NO_BORDER
            tfB.Widths = w2Invoices

            'EMPTY
            Dim cPDEmpty As New Cell(New Phrase(" ", m_Css.tTenBold))
            cPDEmpty.Leading = 8
            cPDEmpty.VerticalAlignment = Cell.ALIGN_MIDDLE
            cPDEmpty.Border = Table.NO_BORDER

            ' One blank cell without borders fills columns 0 and 1 of rows 0 to 6. Only columns 2
            ' and 3 show labels and amounts, under the price and amount headers.
            tfB.AddCell(cPDEmpty, New Point(0, 0))
            tfB.AddCell(cPDEmpty, New Point(0, 1))
            tfB.AddCell(cPDEmpty, New Point(1, 0))
            tfB.AddCell(cPDEmpty, New Point(1, 1))
            tfB.AddCell(cPDEmpty, New Point(2, 0))
            tfB.AddCell(cPDEmpty, New Point(2, 1))
            tfB.AddCell(cPDEmpty, New Point(3, 0))
            tfB.AddCell(cPDEmpty, New Point(3, 1))
            tfB.AddCell(cPDEmpty, New Point(4, 0))
            tfB.AddCell(cPDEmpty, New Point(4, 1))
            tfB.AddCell(cPDEmpty, New Point(5, 0))
            tfB.AddCell(cPDEmpty, New Point(5, 1))
            tfB.AddCell(cPDEmpty, New Point(6, 0))
            tfB.AddCell(cPDEmpty, New Point(6, 1))


            'SUBTOTAL_1
            Dim cPDSub1 As New Cell(New Phrase(mMessages.translateEntry("<Subtotal>").ToUpper & " ", m_Css.tTen))
            cPDSub1.Leading = 8
            cPDSub1.HorizontalAlignment = Cell.ALIGN_RIGHT
            cPDSub1.Border = Table.NO_BORDER
            cPDSub1.UseVariableBorders = True
            tfB.AddCell(cPDSub1, New Point(0, 2))
            cPDSub1 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet, 4), m_Css.tTen))
            cPDSub1.Leading = 8
            cPDSub1.HorizontalAlignment = Cell.ALIGN_RIGHT
            cPDSub1.UseVariableBorders = True
            tfB.AddCell(cPDSub1, New Point(0, 3))
            ' count2 is the next free row in the totals table. Each optional line that is shown
            ' moves it down by one.
            Dim count2 As Integer = 1

            'IF DISCOUNT
            If (m_myFactObject.out_Invoice.amount_discount > 0) Then
                cPDSub1 = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " ", m_Css.tTen))
                cPDSub1.Leading = 8
                cPDSub1.HorizontalAlignment = Cell.ALIGN_RIGHT
                cPDSub1.Border = Table.NO_BORDER
                cPDSub1.UseVariableBorders = True
                tfB.AddCell(cPDSub1, New Point(1, 2))

                cPDSub1 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.amount_discount, 4), m_Css.tTen))
                cPDSub1.Leading = 8
                cPDSub1.HorizontalAlignment = Cell.ALIGN_RIGHT
                cPDSub1.UseVariableBorders = True
                tfB.AddCell(cPDSub1, New Point(1, 3))

                count2 += 1
            Else

            End If

            'PERCENTAGE DISCOUNT
            If CDec(m_myFactObject.out_Invoice.percent_discount) > 0 Then
                cPDSub1 = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " (" & CDbl(m_myFactObject.out_Invoice.percent_discount) & "%) ", m_Css.tTen))
                cPDSub1.Leading = 8
                cPDSub1.HorizontalAlignment = Cell.ALIGN_RIGHT
                cPDSub1.Border = Table.NO_BORDER
                cPDSub1.UseVariableBorders = True
                tfB.AddCell(cPDSub1, New Point(count2, 2))

                ' The discount amount is InvoiceTotalNet minus InvoiceTotalNetWithDiscount,
                ' formatted like the fixed discount and appended to the symbol.
                cPDSub1 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet - m_myFactObject.out_Invoice.InvoiceTotalNetWithDiscount, 4), m_Css.tTen))
                cPDSub1.Leading = 8
                cPDSub1.HorizontalAlignment = Cell.ALIGN_RIGHT

                cPDSub1.UseVariableBorders = True
                tfB.AddCell(cPDSub1, New Point(count2, 3))

                count2 += 1
            Else

            End If

            ' The discounted net total is shown only when either kind of discount applies.
            ' Otherwise the subtotal already is the net amount.
            If m_myFactObject.out_Invoice.amount_discount > 0 OrElse CDec(m_myFactObject.out_Invoice.percent_discount) > 0 Then

                cPDSub1 = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tTen))
                cPDSub1.Leading = 8
                cPDSub1.HorizontalAlignment = Cell.ALIGN_RIGHT
                cPDSub1.Border = Table.NO_BORDER
                cPDSub1.UseVariableBorders = True
                tfB.AddCell(cPDSub1, New Point(count2, 2))

                cPDSub1 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNetWithDiscount, 2), m_Css.tTen))
                cPDSub1.Leading = 8
                cPDSub1.HorizontalAlignment = Cell.ALIGN_RIGHT

                cPDSub1.UseVariableBorders = True
                tfB.AddCell(cPDSub1, New Point(count2, 3))

                count2 += 1
            Else

            End If
            'vat
            cPDSub1 = New Cell(New Phrase(mMessages.translateEntry("<Tax>").ToUpper & " (" & m_myFactObject.out_Invoice.InvoiceAverageVat & "%) ", m_Css.tTen))
            cPDSub1.Leading = 8
            cPDSub1.HorizontalAlignment = Cell.ALIGN_RIGHT
            cPDSub1.Border = Table.NO_BORDER
            cPDSub1.UseVariableBorders = True
            tfB.AddCell(cPDSub1, New Point(count2, 2))

            cPDSub1 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalVat, 2), m_Css.tTen))
            cPDSub1.Leading = 8
            cPDSub1.HorizontalAlignment = Cell.ALIGN_RIGHT

            cPDSub1.UseVariableBorders = True
            tfB.AddCell(cPDSub1, New Point(count2, 3))

            'total
            tfB.AddCell(cPDEmpty, New Point(count2 + 1, 2))
            tfB.AddCell(cPDEmpty, New Point(count2 + 1, 3))

            cPDSub1 = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tElevenBold))
            cPDSub1.Leading = 12
            cPDSub1.HorizontalAlignment = Cell.ALIGN_RIGHT
            cPDSub1.Border = Table.NO_BORDER
            cPDSub1.UseVariableBorders = True
            tfB.AddCell(cPDSub1, New Point(count2 + 2, 2))

            ' The grand total uses the larger bold font, a 12-point leading and a 2-point border,
            ' so it stands out as the amount due.
            cPDSub1 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalAll, 2), m_Css.tElevenBold))
            cPDSub1.Leading = 12
            cPDSub1.UseBorderPadding = True
            cPDSub1.HorizontalAlignment = Cell.ALIGN_RIGHT
            cPDSub1.BorderWidth = 2
            cPDSub1.UseVariableBorders = True
            tfB.AddCell(cPDSub1, New Point(count2 + 2, 3))

            ' The totals table is added right after the product table, so it continues its column
            ' grid.
            whichDoc.Add(tfB)

            whichDoc.Add(headerCol)

            Dim p3 As New Paragraph
            p3.Alignment = Element.ALIGN_CENTER
            ' The closing thank-you line is centred and appears on every invoice.
            Dim ck As New Chunk(mMessages.translateEntry("<Whe thank you for your thrust>"), m_Css.tTenBold)
            p3.Add(ck)
            whichDoc.Add(p3)

            'SHOW DEBREVIATION
            If m_myFactObject.out_Invoice.useRemark Then
                Dim p As New Paragraph
                p.Alignment = Element.ALIGN_CENTER
                Dim c As New Chunk(" ", m_Css.tSmall)
                p.Add(c)

                Dim p2t As New Paragraph
                p2t.Alignment = Element.ALIGN_CENTER
                Dim c2t As New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                p2t.Add(c2t)

                Dim p2 As New Paragraph
                p2.Alignment = Element.ALIGN_CENTER
                Dim c2 As New Chunk(m_myFactObject.out_Invoice.remark, m_Css.tMedium)
                p2.Add(c2)

                whichDoc.Add(p)
                ' The same rule paragraph is added twice, once above and once below the remark.
                whichDoc.Add(n2f)
                whichDoc.Add(p2t)
                whichDoc.Add(p2)
                whichDoc.Add(n2f)
            End If

        Catch dex As DocumentException
            Main.err.appendError(dex, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(dex.Message)
        Catch ioEx As System.IO.IOException
            Main.err.appendError(ioEx, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioEx.Message)
        Catch nulex As System.NullReferenceException
            Main.err.appendError(nulex, mMessages.translateEntry("<Template null reference exception>"))
            MessageBox.Show(nulex.Message)
        End Try

        ' For duplex printing, a new page is requested before closing, so the layout ends on a
        ' page boundary.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()
        End If

        ' The document is closed here, so callers get back a finished document and must not add to
        ' it.
        whichDoc.Close()

        Return whichDoc

    End Function

#End Region

End Class
