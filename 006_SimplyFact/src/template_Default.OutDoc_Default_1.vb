' Builds a whole outgoing invoice as an iTextSharp PDF. It reads the seller and invoice data from
' m_myFactObject and the fonts from m_Css, and passes every fixed label through
' mMessages.translateEntry. generateOutDoc_Default_1 sets the page margins and opens the document,
' then adds blocks in a fixed top-to-bottom order: logo, a sender/customer table, a five-column
' invoice header strip, a line-item table grouped by product id, a totals table, an optional
' remark and a free text from the settings. Every table cell is placed at an explicit Point(row,
' column), so the row counters kept along the way decide the layout. Document, I/O and null
' reference exceptions are logged and shown to the user; after them, or after a normal run, the
' document is closed and returned.
Imports System.IO
Imports iTextSharp.text
Partial Public Class template_Default


    ''' <summary>
    ''' Fills whichDoc and returns the same object, already closed. The caller must pass a document
    ''' that has not been opened yet, because the margins are set and Open is called inside this
    ''' method. useEuroForm only changes the bottom margin chosen below. The printDuplex flag
    ''' changes three things: the bottom margin, a note in the totals block, and a page break before
    ''' closing.
    ''' </summary>
    Private Function generateOutDoc_Default_1(ByVal whichDoc As iTextSharp.text.Document, ByVal useEuroForm As Boolean) As iTextSharp.text.Document


        '*****************************************************************
        'intro
        Try
            'Define logo
            Dim logo As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))
            ' ScaleToFit keeps the aspect ratio and shrinks the image to fit inside 400 × 75
            ' points. For example, an 800 × 100 image is scaled by min(400/800, 75/100) = 0.5,
            ' which gives 400 × 50. Here the width limit binds, not the height.
            logo.ScaleToFit(400, 75)
            ' Wraps the image in a chunk with an x offset of 60 and a y offset of -40. The image
            ' is therefore drawn shifted right and down from where the chunk's text position would
            ' put it, rather than at the left margin.
            Dim logoCk As New iTextSharp.text.Chunk(logo, 60, -40)
            ' A single space in 5-point Helvetica-Bold. The paragraph pgr1 built from it is added
            ' again and again below as a thin vertical gap between blocks.
            Dim logoCk2 As New iTextSharp.text.Chunk(" ", iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 5))
            'this is just to define the positions of the blocks
            Dim pgr0 As New iTextSharp.text.Paragraph
            ' pgr0 carries only the logo and pgr1 only the small space. Both are added to the
            ' document as separate paragraphs, so each one takes its own line.
            Dim pgr1 As New iTextSharp.text.Paragraph
            pgr0.Add(logoCk)
            pgr1.Add(logoCk2)

            ' SetMargins takes left, right, top and bottom in points. Left and right stay 0 in
            ' every case and the top is always 40. The bottom is 240 for the euro form, 40 for
            ' duplex printing and 120 otherwise. useEuroForm is tested first, so it wins even when
            ' printDuplex is also set.
            If useEuroForm Then
                whichDoc.SetMargins(0, 0, 40, 240)
            ElseIf Me.m_myFactObject.printDuplex Then
                whichDoc.SetMargins(0, 0, 40, 40)
            Else
                whichDoc.SetMargins(0, 0, 40, 120)
            End If
            ' Open must come after SetMargins so that the first page uses these margins. Nothing
            ' can be added to the document before this call.
            whichDoc.Open()

            ' The logo paragraph comes first, followed by one spacer line, and only then the
            ' address table.
            whichDoc.Add(pgr0)
            whichDoc.Add(pgr1)

            '*****************************************************************
            'start table
            '*****************************************************************
            'sender & client
            Dim cWidhts() As Single = {42.0, 8.0, 50.0}
            ' The table has 3 columns and 9 rows. AddCell with a Point uses X as the row and Y as
            ' the column, which is why positions such as (8, 0) fit in a three-column table. The
            ' widths 42/8/50 are relative shares, so the middle column is a narrow gutter that
            ' also forms the left side of the customer frame.
            Dim cTable As New iTextSharp.text.Table(3, 9)
            ' With auto-fill off, slots that never get a cell are left empty instead of being
            ' padded with default cells. One such slot is row 5 of column 0, which separates the
            ' contact lines from the bank lines.
            cTable.AutoFillEmptyCells = False
            cTable.Border = iTextSharp.text.Rectangle.NO_BORDER
            cTable.Widths = cWidhts
            cTable.Alignment = Element.ALIGN_MIDDLE
            'Define sender address
            Dim cCompNamecel As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.compName, Me.m_Css.tElevenBold))
            cCompNamecel.Border = iTextSharp.text.Rectangle.NO_BORDER
            cCompNamecel.HorizontalAlignment = Element.ALIGN_LEFT
            cCompNamecel.VerticalAlignment = Element.ALIGN_BOTTOM
            ' Column 0 holds the sender block from top to bottom. It starts with the company name
            ' at row 0, aligned to the bottom so it sits close to the address below.
            cTable.AddCell(cCompNamecel, New System.Drawing.Point(0, 0))

            Dim cSpBcel As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" " _
                                                     , Me.m_Css.tTiny))
            cSpBcel.Border = iTextSharp.text.Rectangle.NO_BORDER
            cSpBcel.HorizontalAlignment = Element.ALIGN_LEFT
            ' Row 1 of column 0 is a tiny-font blank. It only adds a small gap between the company
            ' name and the address.
            cTable.AddCell(cSpBcel, New System.Drawing.Point(1, 0))

            ' Produces "street - zip city" on one line. For example, "Street 1", "1000" and "City"
            ' give "Street 1 - 1000 City".
            Dim cAdresscel As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.adressStreet & " - " & Me.m_myFactObject.adressZip & " " & _
                                                        Me.m_myFactObject.adressCity _
                                                      , Me.m_Css.tTen))
            cAdresscel.Border = iTextSharp.text.Rectangle.NO_BORDER
            cAdresscel.VerticalAlignment = Element.ALIGN_MIDDLE
            cAdresscel.HorizontalAlignment = Element.ALIGN_LEFT
            cTable.AddCell(cAdresscel, New System.Drawing.Point(2, 0))

            ' The translated label is followed by ": " and the phone number, in the small grey
            ' font. The e-mail line uses the same font.
            Dim cTelPhonecel As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Tel>") & ": " & Me.m_myFactObject.telNr _
                                                     , Me.m_Css.tSmallGrey))
            cTelPhonecel.Border = iTextSharp.text.Rectangle.NO_BORDER
            cTelPhonecel.HorizontalAlignment = Element.ALIGN_LEFT
            cTelPhonecel.VerticalAlignment = Element.ALIGN_MIDDLE
            cTable.AddCell(cTelPhonecel, New System.Drawing.Point(3, 0))

            Dim cMailcel As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.emailAdress _
                                                         , Me.m_Css.tSmallGrey))
            cMailcel.Border = iTextSharp.text.Rectangle.NO_BORDER
            cMailcel.HorizontalAlignment = Element.ALIGN_LEFT
            cMailcel.VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_TOP
            cTable.AddCell(cMailcel, New System.Drawing.Point(4, 0))

            ' Bank name and account number are joined by one space. This reads bankBank.name, so a
            ' missing bankBank object raises the NullReferenceException handled at the end.
            Dim cAccountcel As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.bankBank.name & " " & Me.m_myFactObject.bankAccount _
                                                        , Me.m_Css.tMedium))
            cAccountcel.Border = iTextSharp.text.Rectangle.NO_BORDER
            cAccountcel.HorizontalAlignment = Element.ALIGN_LEFT
            cAccountcel.VerticalAlignment = Element.ALIGN_BOTTOM
            cTable.AddCell(cAccountcel, New System.Drawing.Point(6, 0))

            Dim cVATcel As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<VAT>") & ": " & Me.m_myFactObject.VatNr _
                                                       , Me.m_Css.tMedium))
            cVATcel.Border = iTextSharp.text.Rectangle.NO_BORDER
            cVATcel.HorizontalAlignment = Element.ALIGN_LEFT
            cTable.AddCell(cVATcel, New System.Drawing.Point(7, 0))

            Dim cRPRcel As iTextSharp.text.Cell
            ' The application setting decides the content of row 8. When it is on, row 8 shows the
            ' translated RPR label with the sender's own city. Otherwise it shows a dotted line in
            ' the same font.
            If My.MySettings.Default.myInvoiceMentionRpr Then
                cRPRcel = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<RPR>") & ": " & Me.m_myFactObject.adressCity _
                                                    , Me.m_Css.tMedium))
                cRPRcel.Border = iTextSharp.text.Rectangle.NO_BORDER
                cRPRcel.HorizontalAlignment = Element.ALIGN_LEFT
                cTable.AddCell(cRPRcel, New System.Drawing.Point(8, 0))
            Else
                cRPRcel = New iTextSharp.text.Cell(New iTextSharp.text.Phrase("...................................", Me.m_Css.tMedium))
                cRPRcel.Border = iTextSharp.text.Rectangle.NO_BORDER
                cRPRcel.HorizontalAlignment = Element.ALIGN_LEFT
                cTable.AddCell(cRPRcel, New System.Drawing.Point(8, 0))
            End If
            '************
            'first empty spot
            '************
            Dim emptyLeftTopBorder As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", Me.m_Css.tTiny))
            ' Columns 1 and 2 together draw a frame around the customer address. At row 1, the
            ' bottom borders of (1,1) and (1,2) make the top edge. In rows 2–7, column 1 has left
            ' borders and column 2 has right borders. At row 8, top borders make the bottom edge.
            emptyLeftTopBorder.Border = iTextSharp.text.Rectangle.BOTTOM_BORDER
            emptyLeftTopBorder.HorizontalAlignment = Element.ALIGN_LEFT
            cTable.AddCell(emptyLeftTopBorder, New System.Drawing.Point(1, 1))
            '
            Dim emptyRightTopBorder As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", Me.m_Css.tTen))
            ' Rows 2 to 7 of column 1 get a left border only. Stacked together they draw the
            ' frame's left side as one continuous line.
            emptyRightTopBorder.Border = iTextSharp.text.Rectangle.LEFT_BORDER
            emptyRightTopBorder.HorizontalAlignment = Element.ALIGN_LEFT
            emptyRightTopBorder.VerticalAlignment = Element.ALIGN_MIDDLE
            cTable.AddCell(emptyRightTopBorder, New System.Drawing.Point(2, 1))
            '
            Dim emptyRightTopBorder1 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", Me.m_Css.tTen))
            emptyRightTopBorder1.Border = iTextSharp.text.Rectangle.LEFT_BORDER
            emptyRightTopBorder1.HorizontalAlignment = Element.ALIGN_LEFT
            emptyRightTopBorder1.VerticalAlignment = Element.ALIGN_MIDDLE
            cTable.AddCell(emptyRightTopBorder1, New System.Drawing.Point(3, 1))
            '
            Dim emptyRightTopBorder2 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", Me.m_Css.tTen))
            emptyRightTopBorder2.Border = iTextSharp.text.Rectangle.LEFT_BORDER
            emptyRightTopBorder2.HorizontalAlignment = Element.ALIGN_LEFT
            emptyRightTopBorder2.VerticalAlignment = Element.ALIGN_MIDDLE
            cTable.AddCell(emptyRightTopBorder2, New System.Drawing.Point(4, 1))
            '
            Dim emptyRightTopBorder4 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", Me.m_Css.tTen))
            emptyRightTopBorder4.Border = iTextSharp.text.Rectangle.LEFT_BORDER
            emptyRightTopBorder4.HorizontalAlignment = Element.ALIGN_LEFT
            cTable.AddCell(emptyRightTopBorder4, New System.Drawing.Point(5, 1))
            '
            Dim emptyRightTopBorder5 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", Me.m_Css.tTen))
            emptyRightTopBorder5.Border = iTextSharp.text.Rectangle.LEFT_BORDER
            emptyRightTopBorder5.HorizontalAlignment = Element.ALIGN_LEFT
            cTable.AddCell(emptyRightTopBorder5, New System.Drawing.Point(6, 1))
            '
            Dim emptyRightTopBorder6 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", Me.m_Css.tTen))
            emptyRightTopBorder6.Border = iTextSharp.text.Rectangle.LEFT_BORDER
            emptyRightTopBorder6.HorizontalAlignment = Element.ALIGN_LEFT
            cTable.AddCell(emptyRightTopBorder6, New System.Drawing.Point(7, 1))
            '
            Dim emptyTopRightborder As New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", Me.m_Css.tTen))
            ' Row 8, column 1 uses a top border. Together with (8,2) this closes the frame at the
            ' bottom.
            emptyTopRightborder.Border = iTextSharp.text.Rectangle.TOP_BORDER
            emptyTopRightborder.HorizontalAlignment = Element.ALIGN_LEFT
            cTable.AddCell(emptyTopRightborder, New System.Drawing.Point(8, 1))

            '************
            'second empty spot
            '************
            Dim invoiceTermcell As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Invoice>").ToUpper _
                                                     , Me.m_Css.tSixteenBold))
            invoiceTermcell.Border = iTextSharp.text.Rectangle.NO_BORDER
            invoiceTermcell.HorizontalAlignment = Element.ALIGN_RIGHT
            ' The upper-cased translated invoice title goes into row 0 of column 2, right-aligned,
            ' so it sits above the customer frame.
            cTable.AddCell(invoiceTermcell, New System.Drawing.Point(0, 2))
            '
            Dim emptyleftBottomLine As New iTextSharp.text.Cell(New iTextSharp.text.Phrase("-" _
                                                      , Me.m_Css.tTiny))
            ' This cell holds a dash in the tiny font and draws only its bottom border. Together
            ' with (1,1) it forms the frame's top edge.
            emptyleftBottomLine.Border = iTextSharp.text.Rectangle.BOTTOM_BORDER
            emptyleftBottomLine.HorizontalAlignment = Element.ALIGN_RIGHT
            cTable.AddCell(emptyleftBottomLine, New System.Drawing.Point(1, 2))
            '
            Dim emptyCellRowborderrignt3 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" " _
                                                        , Me.m_Css.tTiny))
            ' Rows 2 to 7 of column 2 all use a right border so the frame's right side is
            ' continuous. Some of them carry customer data and some are blank.
            emptyCellRowborderrignt3.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
            emptyCellRowborderrignt3.HorizontalAlignment = Element.ALIGN_LEFT
            emptyCellRowborderrignt3.VerticalAlignment = Element.ALIGN_MIDDLE
            cTable.AddCell(emptyCellRowborderrignt3, New System.Drawing.Point(2, 2))
            '
            Dim emptyCellRowborderrignt4 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.out_Invoice.completeCustomer.name _
                                                        , Me.m_Css.tTwelve))
            emptyCellRowborderrignt4.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
            emptyCellRowborderrignt4.HorizontalAlignment = Element.ALIGN_LEFT
            emptyCellRowborderrignt4.VerticalAlignment = Element.ALIGN_MIDDLE
            ' The customer name goes in row 3, the street in row 4 and "zip city" in row 6. Rows
            ' 2, 5 and 7 stay blank inside the frame, which spaces out the address lines.
            cTable.AddCell(emptyCellRowborderrignt4, New System.Drawing.Point(3, 2))
            '
            Dim emptyCellRowborderrignt1 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.out_Invoice.completeCustomer.adressStreet _
                                            , Me.m_Css.tTwelve))
            emptyCellRowborderrignt1.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
            emptyCellRowborderrignt1.HorizontalAlignment = Element.ALIGN_LEFT
            emptyCellRowborderrignt1.VerticalAlignment = Element.ALIGN_MIDDLE
            cTable.AddCell(emptyCellRowborderrignt1, New System.Drawing.Point(4, 2))
            '
            Dim emptyCellRowborderrignt2 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", Me.m_Css.tTen))
            emptyCellRowborderrignt2.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
            emptyCellRowborderrignt2.HorizontalAlignment = Element.ALIGN_LEFT
            cTable.AddCell(emptyCellRowborderrignt2, New System.Drawing.Point(5, 2))
            '
            Dim emptyCellRowborderrignt5 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.out_Invoice.completeCustomer.adressZip & " " _
                                            & Me.m_myFactObject.out_Invoice.completeCustomer.adressCity _
                                            , Me.m_Css.tTwelve))
            emptyCellRowborderrignt5.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
            emptyCellRowborderrignt5.HorizontalAlignment = Element.ALIGN_LEFT
            cTable.AddCell(emptyCellRowborderrignt5, New System.Drawing.Point(6, 2))


            Dim emptyCellRowborderrignt6 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", Me.m_Css.tTen))
            emptyCellRowborderrignt6.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
            emptyCellRowborderrignt6.HorizontalAlignment = Element.ALIGN_LEFT
            cTable.AddCell(emptyCellRowborderrignt6, New System.Drawing.Point(7, 2))
            '
            Dim emptyCellclosingBorder As New iTextSharp.text.Cell(New iTextSharp.text.Phrase("", Me.m_Css.tTen))
            ' Row 8, column 2 gets a top border, which finishes the frame's bottom edge started at
            ' (8,1).
            emptyCellclosingBorder.Border = iTextSharp.text.Rectangle.TOP_BORDER
            emptyCellclosingBorder.HorizontalAlignment = Element.ALIGN_LEFT
            cTable.AddCell(emptyCellclosingBorder, New System.Drawing.Point(8, 2))

            '*****************************************************************
            'document term table
            whichDoc.Add(cTable)

            ' pgr1 is added twice, giving two thin spacer lines between the address table and the
            ' header strip.
            whichDoc.Add(pgr1)
            whichDoc.Add(pgr1)

            ' The five relative widths give the customer column 34, about twice the share of each
            ' of the others.
            Dim invoiceWidhts() As Single = {16.0, 16.0, 34.0, 18.0, 16.0}
            ' The table has 2 rows and 5 columns. Row 0 holds the grey labels and row 1 the
            ' values. Left to right the columns are invoice number, date, customer, VAT number and
            ' expiration date. The cells are added in the reverse column order, but only their
            ' Point positions decide where they appear.
            Dim invoiceTable As New iTextSharp.text.Table(5, 2)
            ' Auto-fill is on here, but all ten slots receive an explicit cell below.
            invoiceTable.AutoFillEmptyCells = True
            invoiceTable.BorderColor = iTextSharp.text.BaseColor.BLACK
            invoiceTable.BorderWidth = 0.5
            invoiceTable.Cellpadding = 1.5
            invoiceTable.Spacing = 0
            invoiceTable.DefaultVerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE
            invoiceTable.Widths = invoiceWidhts

            Dim phaseIdentificationtcell As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Expiration date>") _
                                              , Me.m_Css.tTenBold))
            ' A leading of 8 keeps each one-line cell short. Every label and value cell in this
            ' strip uses the same value.
            phaseIdentificationtcell.Leading = 8
            phaseIdentificationtcell.HorizontalAlignment = Element.ALIGN_CENTER
            phaseIdentificationtcell.VerticalAlignment = Element.ALIGN_MIDDLE
            ' Only the label cells in row 0 get the light grey background. The value cells in row
            ' 1 keep the default.
            phaseIdentificationtcell.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            invoiceTable.AddCell(phaseIdentificationtcell, New System.Drawing.Point(0, 4))
            '
            Dim paseIDententrycell As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.out_Invoice.exp_date _
                                                       , Me.m_Css.tTenBold))
            paseIDententrycell.Leading = 8
            paseIDententrycell.HorizontalAlignment = Element.ALIGN_CENTER
            paseIDententrycell.VerticalAlignment = Element.ALIGN_MIDDLE
            invoiceTable.AddCell(paseIDententrycell, New System.Drawing.Point(1, 4))
            '
            Dim vatIdentificationcell As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Vat>") _
                                              , Me.m_Css.tTenBold))
            vatIdentificationcell.Leading = 8
            vatIdentificationcell.HorizontalAlignment = Element.ALIGN_CENTER
            vatIdentificationcell.VerticalAlignment = Element.ALIGN_MIDDLE
            vatIdentificationcell.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            invoiceTable.AddCell(vatIdentificationcell, New System.Drawing.Point(0, 3))
            '
            Dim vatidentificationentrycell As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.out_Invoice.completeCustomer.vat _
                                                       , Me.m_Css.tTenBold))
            vatidentificationentrycell.Leading = 8
            vatidentificationentrycell.HorizontalAlignment = Element.ALIGN_CENTER
            vatidentificationentrycell.VerticalAlignment = Element.ALIGN_MIDDLE
            invoiceTable.AddCell(vatidentificationentrycell, New System.Drawing.Point(1, 3))
            '
            Dim customerIdentificationcell As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Customer>") _
                                               , Me.m_Css.tTenBold))
            customerIdentificationcell.Leading = 8
            customerIdentificationcell.HorizontalAlignment = Element.ALIGN_CENTER
            customerIdentificationcell.VerticalAlignment = Element.ALIGN_MIDDLE
            customerIdentificationcell.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            invoiceTable.AddCell(customerIdentificationcell, New System.Drawing.Point(0, 2))
            '
            Dim customerIdentificationEntrycell As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.out_Invoice.completeCustomer.name _
                                                       , Me.m_Css.tTenBold))
            customerIdentificationEntrycell.Leading = 8
            customerIdentificationEntrycell.HorizontalAlignment = Element.ALIGN_CENTER
            customerIdentificationEntrycell.VerticalAlignment = Element.ALIGN_MIDDLE
            invoiceTable.AddCell(customerIdentificationEntrycell, New System.Drawing.Point(1, 2))
            '
            Dim dateldentificationcell As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Date>") _
                                         , Me.m_Css.tTenBold))
            dateldentificationcell.Leading = 8
            dateldentificationcell.HorizontalAlignment = Element.ALIGN_CENTER
            dateldentificationcell.VerticalAlignment = Element.ALIGN_MIDDLE
            dateldentificationcell.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            invoiceTable.AddCell(dateldentificationcell, New System.Drawing.Point(0, 1))
            '
            Dim dateldentificationEntrycellcell As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.out_Invoice.invoice_date _
                                                         , Me.m_Css.tTenBold))
            dateldentificationEntrycellcell.Leading = 8
            dateldentificationEntrycellcell.HorizontalAlignment = Element.ALIGN_CENTER
            dateldentificationEntrycellcell.VerticalAlignment = Element.ALIGN_MIDDLE
            invoiceTable.AddCell(dateldentificationEntrycellcell, New System.Drawing.Point(1, 1))
            '
            '
            Dim invoiceIdentificationCell As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Invoice nr>") _
                                             , Me.m_Css.tTenBold))
            invoiceIdentificationCell.Leading = 8
            invoiceIdentificationCell.HorizontalAlignment = Element.ALIGN_CENTER
            invoiceIdentificationCell.VerticalAlignment = Element.ALIGN_MIDDLE
            invoiceIdentificationCell.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            invoiceTable.AddCell(invoiceIdentificationCell, New System.Drawing.Point(0, 0))
            '
            Dim tmpinvnr As Long = Me.m_myFactObject.out_Invoice.invoice_nr
            Dim cinvoice_nr As String = tmpinvnr.ToString

            ' When fixed-count numbering is enabled, zeros are prepended until the length equals
            ' myNumFixCount. For example, 42 with a count of 6 gives "000042". The outer length
            ' check means a number already at least that long, such as 1234567 with a count of 6,
            ' is printed unchanged. When the setting is off, the digits are used as they are.
            If My.MySettings.Default.myNumUseFixCount Then
                If cinvoice_nr.Length < My.MySettings.Default.myNumFixCount Then
                    While cinvoice_nr.Length <> My.MySettings.Default.myNumFixCount
                        cinvoice_nr = "0" & cinvoice_nr
                    End While
                End If
            Else


            End If

            Dim descriptionInvCel As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(cinvoice_nr _
                                                     , Me.m_Css.tTenBold))
            descriptionInvCel.Leading = 8
            descriptionInvCel.HorizontalAlignment = Element.ALIGN_CENTER
            descriptionInvCel.VerticalAlignment = Element.ALIGN_MIDDLE
            ' The formatted number goes in row 1, column 0, under the "Invoice nr" label.
            invoiceTable.AddCell(descriptionInvCel, New System.Drawing.Point(1, 0))
            '
            whichDoc.Add(invoiceTable)
            ' One spacer line between the header strip and the line-item table.
            whichDoc.Add(pgr1)
            '*****************************************************************
            'the description table
            Dim descrParra As New iTextSharp.text.Paragraph
            ' A centred run of underscores in the tLineFix font. The same paragraph is added both
            ' before and after the remark text in the remark block near the end.
            Dim descrCnk As New iTextSharp.text.Chunk("_____________________________________" _
                                                    , Me.m_Css.tLineFix)
            descrParra.Add(descrCnk)
            descrParra.Alignment = Element.ALIGN_CENTER

            Dim quantityWidths() As Single = {5.0, 55.0, 10.0, 20.0, 10.0}
            ' The six widths match the six columns of the line-item table: two narrow columns,
            ' then a wide one, then quantity, price, VAT and amount. Columns 0 and 1 are merged in
            ' the header and group rows.
            Dim quantityWidths2() As Single = {5.0, 55.0, 10.0, 10.0, 8.0, 12.0}
            Dim pos As Integer = 0
            ' pos is the number of product lines on the invoice. It only sets the initial row
            ' count of the table, which is pos + 3.
            pos = Me.m_myFactObject.out_Invoice.listOfProducts.Count
            Dim descriptionTable As New iTextSharp.text.Table(6, pos + 3)
            descriptionTable.AutoFillEmptyCells = False
            descriptionTable.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            ' Cells that set no alignment of their own fall back to centred text. This applies to
            ' the header labels and to the quantity and price columns.
            descriptionTable.DefaultHorizontalAlignment = Element.ALIGN_CENTER
            descriptionTable.Cellpadding = 1.5
            descriptionTable.Widths = quantityWidths2

            Dim descriptionquantitycell As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Description>").ToUpper _
                                                , Me.m_Css.tTenBold))
            ' The description header spans columns 0 and 1. The next header is therefore placed at
            ' column 2, and no cell is ever put at (0, 1).
            descriptionquantitycell.Colspan = 2
            descriptionquantitycell.Leading = 8
            descriptionquantitycell.VerticalAlignment = Element.ALIGN_MIDDLE
            descriptionquantitycell.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            descriptionTable.AddCell(descriptionquantitycell, New System.Drawing.Point(0, 0))

            '
            descriptionquantitycell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Quantity>").ToUpper _
                                              , Me.m_Css.tTenBold))
            descriptionquantitycell.Leading = 8
            descriptionquantitycell.VerticalAlignment = Element.ALIGN_MIDDLE
            descriptionquantitycell.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            descriptionTable.AddCell(descriptionquantitycell, New System.Drawing.Point(0, 2))
            '
            descriptionquantitycell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Tarif/Price>").ToUpper _
                                                      , Me.m_Css.tTenBold))
            descriptionquantitycell.Leading = 8
            descriptionquantitycell.VerticalAlignment = Element.ALIGN_MIDDLE
            descriptionquantitycell.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            descriptionTable.AddCell(descriptionquantitycell, New System.Drawing.Point(0, 3))
            '
            descriptionquantitycell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<VAT>").ToUpper _
                                                      , Me.m_Css.tTenBold))
            descriptionquantitycell.Leading = 8
            descriptionquantitycell.VerticalAlignment = Element.ALIGN_MIDDLE
            descriptionquantitycell.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            descriptionTable.AddCell(descriptionquantitycell, New System.Drawing.Point(0, 4))
            '
            descriptionquantitycell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Amount>").ToUpper _
                                                      , Me.m_Css.tTenBold))
            descriptionquantitycell.Leading = 8
            descriptionquantitycell.VerticalAlignment = Element.ALIGN_MIDDLE
            descriptionquantitycell.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            descriptionTable.AddCell(descriptionquantitycell, New System.Drawing.Point(0, 5))
            '
            Dim mainItr As Integer = 1
            ' addedIds records each product id that already has a group. A line whose id was seen
            ' before is skipped by the outer loop, because the inner loop has already printed it.
            Dim addedIds As List(Of Long) = New List(Of Long)
            For Each objout As cProduct_Out In Me.m_myFactObject.out_Invoice.listOfProducts
                ' Lines are grouped by prodDetails.id, in the order each id first appears. For
                ' example, lines A (id 5), B (id 7) and C (id 5) give the rows: group 5, A, C,
                ' group 7, B.
                If Not addedIds.Contains(objout.prodDetails.id) Then
                    Dim amount As Double = objout.quantity * objout.netprice
                    Dim strAmount As String = returnToCurrencyDbl(amount, 2)

                    addedIds.Add(objout.prodDetails.id)


                    ' The group row shows the product name after a leading space, spread over
                    ' columns 0 and 1. The blank cells that follow carry left and right borders so
                    ' the column lines keep running through the group row.
                    Dim empentryname As New iTextSharp.text.Phrase(" " & objout.prodDetails.name, Me.m_Css.tTen)
                    Dim empentrynameCell As New iTextSharp.text.Cell(empentryname)
                    empentrynameCell.Colspan = 2
                    empentrynameCell.HorizontalAlignment = Element.ALIGN_LEFT
                    empentrynameCell.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    descriptionTable.AddCell(empentrynameCell, New System.Drawing.Point(mainItr, 0))
                    '
                    empentrynameCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", Me.m_Css.tTen))
                    empentrynameCell.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    descriptionTable.AddCell(empentrynameCell, New System.Drawing.Point(mainItr, 2))
                    '
                    empentrynameCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", Me.m_Css.tTen))
                    empentrynameCell.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    descriptionTable.AddCell(empentrynameCell, New System.Drawing.Point(mainItr, 3))
                    '
                    empentrynameCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", _
                                                                  Me.m_Css.tTen))
                    empentrynameCell.HorizontalAlignment = Element.ALIGN_RIGHT
                    empentrynameCell.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    descriptionTable.AddCell(empentrynameCell, New System.Drawing.Point(mainItr, 4))
                    '
                    empentrynameCell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", _
                                                                 Me.m_Css.tTen))
                    empentrynameCell.HorizontalAlignment = Element.ALIGN_RIGHT
                    empentrynameCell.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    descriptionTable.AddCell(empentrynameCell, New System.Drawing.Point(mainItr, 5))

                    ' Moves past the group row before its detail rows are written.
                    mainItr = mainItr + 1
                    ' Rescans the whole product list for lines with the same id, including the
                    ' line that opened the group. With g distinct ids and n lines, this makes g ×
                    ' n comparisons.
                    For Each objout2 As cProduct_Out In Me.m_myFactObject.out_Invoice.listOfProducts
                        If objout2.prodDetails.id = objout.prodDetails.id Then
                            Dim amount2 As Double = objout2.quantity * objout2.netprice
                            Dim strAmount2 As String = returnToCurrencyDbl(amount2, 2)
                            Dim descriptionPhrase As iTextSharp.text.Phrase
                            ' When the incoming product has a serial, it is added on a new line as
                            ' "     S/N = serial" under the description. A zero-length serial
                            ' prints the description alone.
                            If objout2.prodInDetails.serial.Length > 0 Then
                                descriptionPhrase = New iTextSharp.text.Phrase((objout2.prodDetails.description + vbNewLine + _
                                                                        "     S/N = " & objout2.prodInDetails.serial), Me.m_Css.tSmall)
                            Else
                                descriptionPhrase = New iTextSharp.text.Phrase((objout2.prodDetails.description), Me.m_Css.tSmall)
                            End If
                            ' The phrase is wrapped in a new Phrase so a leading of 8 can be set
                            ' on what goes into the cell, keeping multi-line descriptions tight.
                            Dim descrIPhrase As New iTextSharp.text.Phrase(descriptionPhrase)
                            descrIPhrase.Leading = 8
                            ' Column 0 gets a blank cell with only a left border. Column 1 holds
                            ' the description with only a right border. Together the two read as
                            ' one bordered box over the merged description width.
                            Dim descriptioncontentcell As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", Me.m_Css.tTen))
                            descriptioncontentcell.Leading = 8
                            descriptioncontentcell.HorizontalAlignment = Element.ALIGN_LEFT
                            descriptioncontentcell.Border = iTextSharp.text.Rectangle.LEFT_BORDER
                            descriptionTable.AddCell(descriptioncontentcell, New System.Drawing.Point(mainItr, 0))

                            descriptioncontentcell = New iTextSharp.text.Cell(descrIPhrase)
                            descriptioncontentcell.Leading = 8
                            descriptioncontentcell.HorizontalAlignment = Element.ALIGN_LEFT
                            descriptioncontentcell.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
                            descriptionTable.AddCell(descriptioncontentcell, New System.Drawing.Point(mainItr, 1))
                            '
                            descriptioncontentcell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(objout2.quantity, Me.m_Css.tTen))
                            descriptioncontentcell.Leading = 8
                            descriptioncontentcell.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                            descriptionTable.AddCell(descriptioncontentcell, New System.Drawing.Point(mainItr, 2))
                            '
                            descriptioncontentcell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(objout2.netprice, 2), Me.m_Css.tTen))
                            descriptioncontentcell.Leading = 8
                            descriptioncontentcell.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                            descriptionTable.AddCell(descriptioncontentcell, New System.Drawing.Point(mainItr, 3))
                            '
                            descriptioncontentcell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(returnToCurrencyDbl(objout2.outtax, 0) & " % ", Me.m_Css.tTen))
                            descriptioncontentcell.Leading = 8
                            descriptioncontentcell.HorizontalAlignment = Element.ALIGN_RIGHT
                            descriptioncontentcell.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                            descriptionTable.AddCell(descriptioncontentcell, New System.Drawing.Point(mainItr, 4))
                            '
                            descriptioncontentcell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(strAmount2 & " ", Me.m_Css.tTen))
                            descriptioncontentcell.Leading = 8
                            descriptioncontentcell.HorizontalAlignment = Element.ALIGN_RIGHT
                            descriptioncontentcell.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                            descriptionTable.AddCell(descriptioncontentcell, New System.Drawing.Point(mainItr, 5))

                            ' Each detail row also moves mainItr on. After the loop it points to
                            ' the first row after the last detail line.
                            mainItr = mainItr + 1
                        End If

                    Next
                End If

            Next

            'cells for the end - totals
            Dim mempentryname As New iTextSharp.text.Phrase("  ", Me.m_Css.tTen)
            ' These blank cells with side borders extend the column lines through the footer rows.
            ' Column 0 uses the two-column cell; columns 2 to 5 use the one-column cell.
            Dim mempentrynameCell As New iTextSharp.text.Cell(mempentryname)
            mempentrynameCell.Colspan = 2
            mempentrynameCell.VerticalAlignment = Element.ALIGN_MIDDLE
            mempentrynameCell.HorizontalAlignment = Element.ALIGN_LEFT
            mempentrynameCell.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
            '
            Dim mempentryname1 As New iTextSharp.text.Phrase("  ", Me.m_Css.tTen)
            Dim mempentryname1Cell As New iTextSharp.text.Cell(mempentryname1)
            mempentryname1Cell.VerticalAlignment = Element.ALIGN_MIDDLE
            mempentryname1Cell.HorizontalAlignment = Element.ALIGN_LEFT
            mempentryname1Cell.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER

            ' The footer starts at mainItr + 1, so row mainItr itself gets no cells. For example,
            ' two groups covering three lines fill rows 1 to 5, leaving mainItr at 6. The footer
            ' then uses rows 7, 8 and 9, plus one more row when the invoice is paid.
            descriptionTable.AddCell(mempentrynameCell, New System.Drawing.Point(mainItr + 1, 0))
            descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 1, 2))
            ' The same mempentryname1Cell instance is placed in several slots, here and in every
            ' footer row below.
            descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 1, 3))
            descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 1, 4))
            descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 1, 5))
            '
            Dim autrePmtName As New iTextSharp.text.Phrase(" " & mMessages.translateEntry("<Payment terms : >") & " " + _
                                                          Me.m_myFactObject.out_Invoice.paymenttype.Name, Me.m_Css.tSmallBold)
            ' The translated payment-terms label is followed by the payment type name. The cell
            ' spans columns 0 and 1 at row mainItr + 2, with borders on both sides to match the
            ' rows above.
            Dim autrePmtNameCell As New iTextSharp.text.Cell(autrePmtName)
            autrePmtNameCell.Colspan = 2
            autrePmtNameCell.Leading = 8
            autrePmtNameCell.VerticalAlignment = Element.ALIGN_MIDDLE
            autrePmtNameCell.HorizontalAlignment = Element.ALIGN_LEFT
            autrePmtNameCell.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
            descriptionTable.AddCell(autrePmtNameCell, New System.Drawing.Point(mainItr + 2, 0))

            descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 2, 2))
            descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 2, 3))
            descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 2, 4))
            descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 2, 5))
            '
            If Me.m_myFactObject.out_Invoice.payed Then
                ' For a paid invoice, mainItr is raised by one first. The paid line then lands one
                ' row below the payment terms, and the closing blank row below moves down one as
                ' well.
                mainItr = mainItr + 1
                Dim autrePayedName As New iTextSharp.text.Phrase(" " & mMessages.translateEntry("<Invoice payed : >") & " " + _
                                                                CStr(Me.m_myFactObject.out_Invoice.paydate), Me.m_Css.tSmallBold)
                Dim autrePayedNameCell As New iTextSharp.text.Cell(autrePayedName)
                autrePayedNameCell.Colspan = 2
                autrePayedNameCell.Leading = 8
                autrePayedNameCell.VerticalAlignment = Element.ALIGN_MIDDLE
                autrePayedNameCell.HorizontalAlignment = Element.ALIGN_LEFT
                autrePayedNameCell.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                descriptionTable.AddCell(autrePayedNameCell, New System.Drawing.Point(mainItr + 2, 0))

                descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 2, 2))
                descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 2, 3))
                descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 2, 4))
                descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 2, 5))
            End If

            '
            descriptionTable.AddCell(mempentrynameCell, New System.Drawing.Point(mainItr + 3, 0))
            ' The closing blank row is the last row of the table. Its column 0 cell is the
            ' two-column blank added just before.
            descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 3, 2))
            descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 3, 3))
            descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 3, 4))
            descriptionTable.AddCell(mempentryname1Cell, New System.Drawing.Point(mainItr + 3, 5))

            whichDoc.Add(descriptionTable)

            '*****************************************************************
            'the reports table - to the right side
            Dim reportword1a As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(" ", Me.m_Css.tTenBold))


            ' The totals table has 4 columns. Columns 0 and 1 are mostly blank fillers or notes,
            ' column 2 holds the labels and column 3 the money values. Each row is placed through
            ' counterThisRow, so optional rows push all later rows down.
            Dim reportTable As New iTextSharp.text.Table(4, 7)
            reportTable.AutoFillEmptyCells = False
            reportTable.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            reportTable.DefaultHorizontalAlignment = Element.ALIGN_CENTER
            reportTable.Cellpadding = 1.5
            reportTable.Border = iTextSharp.text.Rectangle.NO_BORDER
            ' Offset adds space above the totals table, separating it from the line-item table.
            reportTable.Offset = 5
            Dim reportWidths() As Single = {50.0, 15.0, 20.0, 15.0}
            reportTable.Widths = reportWidths


            ' reportword1a is a single borderless blank cell. The same instance is used as filler
            ' in many slots of this table.
            reportword1a.Leading = 8
            reportword1a.VerticalAlignment = Element.ALIGN_MIDDLE
            reportword1a.Border = iTextSharp.text.Rectangle.NO_BORDER

            ' The subtotal row is row 0. Its columns 0 and 1 hold fillers, column 2 the label and
            ' column 3 the net total.
            reportTable.AddCell(reportword1a, New System.Drawing.Point(0, 0))
            '
            Dim reportword2 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Subtotal>").ToUpper & " " _
                                               , Me.m_Css.tTen))
            reportword2.Leading = 8
            reportword2.HorizontalAlignment = Element.ALIGN_RIGHT
            reportword2.Border = iTextSharp.text.Rectangle.NO_BORDER
            reportword2.UseVariableBorders = True
            '
            Dim reportword2amount As iTextSharp.text.Cell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.currency.symbol & " " & _
                                                         returnToCurrencyDbl(Me.m_myFactObject.out_Invoice.InvoiceTotalNet, 2), Me.m_Css.tTen))
            reportword2amount.Leading = 8
            reportword2amount.HorizontalAlignment = Element.ALIGN_RIGHT
            ' The amount cells never set Border, unlike the label cells, which are set to
            ' NO_BORDER. So the money values keep the Cell's default border while the labels show
            ' none.
            reportword2amount.UseVariableBorders = True
            '
            Dim counterThisRow As Integer = 1
            reportTable.AddCell(reportword1a, New System.Drawing.Point(0, 1))
            reportTable.AddCell(reportword2, New System.Drawing.Point(0, 2))
            reportTable.AddCell(reportword2amount, New System.Drawing.Point(0, 3))


            ' A fixed discount amount above 0 adds a row showing that amount. The row goes at row
            ' 1, the same as counterThisRow at that point.
            If (Me.m_myFactObject.out_Invoice.amount_discount > 0) Then

                reportTable.AddCell(reportword1a, New System.Drawing.Point(1, 0))
                reportTable.AddCell(reportword1a, New System.Drawing.Point(1, 1))
                Dim reportword2Remat As iTextSharp.text.Cell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Discount>").ToUpper & " " _
                                                   , Me.m_Css.tTen))
                reportword2Remat.Leading = 8
                reportword2Remat.HorizontalAlignment = Element.ALIGN_RIGHT
                reportword2Remat.Border = iTextSharp.text.Rectangle.NO_BORDER
                reportword2Remat.UseVariableBorders = True
                '
                Dim reportword2Rem As iTextSharp.text.Cell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.currency.symbol & " " & _
                                                          returnToCurrencyDbl(Me.m_myFactObject.out_Invoice.amount_discount, 2), Me.m_Css.tTen))
                reportword2Rem.Leading = 8
                reportword2Rem.HorizontalAlignment = Element.ALIGN_RIGHT
                reportword2Rem.UseVariableBorders = True
                reportTable.AddCell(reportword2Remat, New System.Drawing.Point(1, 2))
                reportTable.AddCell(reportword2Rem, New System.Drawing.Point(1, 3))
                counterThisRow = counterThisRow + 1
            Else

            End If
            ' The amount cell passes InvoiceTotalNet minus InvoiceTotalNetWithDiscount to
            ' returnToCurrencyDbl; for example, 200 minus 180 gives 20. The label formats the
            ' percentage with CStr, so its decimal separator follows the current culture; for
            ' example, 7.5 can print as "7,5".
            If (Me.m_myFactObject.out_Invoice.percent_discount > 0) Then

                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow, 0))
                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow, 1))
                Dim reportword2Rematp As iTextSharp.text.Cell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Discount>").ToUpper & " (" + CStr(CDbl(Me.m_myFactObject.out_Invoice.percent_discount)) & "%) " _
                                               , Me.m_Css.tTen))
                reportword2Rematp.Leading = 8
                reportword2Rematp.HorizontalAlignment = Element.ALIGN_RIGHT
                reportword2Rematp.Border = iTextSharp.text.Rectangle.NO_BORDER
                reportword2Rematp.UseVariableBorders = True
                '
                Dim reportword2RemP As iTextSharp.text.Cell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.currency.symbol & " " _
                                                         & returnToCurrencyDbl(Me.m_myFactObject.out_Invoice.InvoiceTotalNet - Me.m_myFactObject.out_Invoice.InvoiceTotalNetWithDiscount, 2), Me.m_Css.tTen))
                reportword2RemP.Leading = 8
                reportword2RemP.HorizontalAlignment = Element.ALIGN_RIGHT
                reportword2RemP.UseVariableBorders = True
                reportTable.AddCell(reportword2Rematp, New System.Drawing.Point(counterThisRow, 2))
                reportTable.AddCell(reportword2RemP, New System.Drawing.Point(counterThisRow, 3))
                ' After a percentage discount row, the counter moves on. The following rows then
                ' start below it whether one or both discount rows were written.
                counterThisRow = counterThisRow + 1
            Else

            End If
            ' A total after discount is shown when either discount is above 0. For example, with
            ' both discounts set, the rows are: subtotal 0, amount discount 1, percentage discount
            ' 2, total 3, and tax 4.
            If (Me.m_myFactObject.out_Invoice.amount_discount > 0 OrElse Me.m_myFactObject.out_Invoice.percent_discount > 0) Then

                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow, 0))
                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow, 1))
                Dim reportword2Rematot As iTextSharp.text.Cell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Total>").ToUpper & " " _
                                                   , Me.m_Css.tTen))
                reportword2Rematot.Leading = 8
                reportword2Rematot.HorizontalAlignment = Element.ALIGN_RIGHT
                reportword2Rematot.Border = iTextSharp.text.Rectangle.NO_BORDER
                reportword2Rematot.UseVariableBorders = True
                '
                Dim reportword2Remtot As iTextSharp.text.Cell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.currency.symbol & " " & _
                                                          returnToCurrencyDbl(Me.m_myFactObject.out_Invoice.InvoiceTotalNetWithDiscount, 2), Me.m_Css.tTen))
                reportword2Remtot.Leading = 8
                reportword2Remtot.HorizontalAlignment = Element.ALIGN_RIGHT
                reportword2Remtot.UseVariableBorders = True
                reportTable.AddCell(reportword2Rematot, New System.Drawing.Point(counterThisRow, 2))
                reportTable.AddCell(reportword2Remtot, New System.Drawing.Point(counterThisRow, 3))
                counterThisRow = counterThisRow + 1
            Else

            End If
            '
            If Me.m_myFactObject.out_Invoice.taxFree Then
                ' For a tax-free invoice, the text from the settings is placed in column 0 of the
                ' tax row. It sits beside the tax label and amount.
                Dim taxFreeText As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(My.MySettings.Default.taxFreeText, Me.m_Css.tSmall))
                taxFreeText.Leading = 8
                taxFreeText.HorizontalAlignment = Element.ALIGN_LEFT
                taxFreeText.Border = iTextSharp.text.Rectangle.NO_BORDER
                taxFreeText.UseVariableBorders = True
                reportTable.AddCell(taxFreeText, New System.Drawing.Point(counterThisRow, 0))
            Else

            End If

            ' The tax row always uses the current counterThisRow. Without any discount it is row
            ' 1, right under the subtotal.
            reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow, 1))
            Dim reportword3 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Tax>").ToUpper & " " _
                                               , Me.m_Css.tTen))
            reportword3.Leading = 8
            reportword3.HorizontalAlignment = Element.ALIGN_RIGHT
            reportword3.Border = iTextSharp.text.Rectangle.NO_BORDER
            reportword3.UseVariableBorders = True
            '
            Dim reportword3amount As iTextSharp.text.Cell = New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.currency.symbol & " " & _
                                                         returnToCurrencyDbl(Me.m_myFactObject.out_Invoice.InvoiceTotalVat, 2), Me.m_Css.tTen))
            reportword3amount.Leading = 8
            reportword3amount.HorizontalAlignment = Element.ALIGN_RIGHT
            reportword3amount.UseVariableBorders = True
            '
            'lets concoct the autre output
            reportTable.AddCell(reportword3, New System.Drawing.Point(counterThisRow, 2))
            reportTable.AddCell(reportword3amount, New System.Drawing.Point(counterThisRow, 3))

            ' Fillers in all four columns create one empty row between the tax line and the grand
            ' total.
            reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 1, 0))
            reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 1, 1))
            reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 1, 2))
            reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 1, 3))
            ' In duplex mode, a translated note about general conditions on the back is placed in
            ' column 0 of the grand total row.
            If Me.m_myFactObject.printDuplex Then
                Dim cwVatForceCell As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<General conditions printed on backside>") _
                                                        , Me.m_Css.tSmall))
                cwVatForceCell.Leading = 8
                cwVatForceCell.HorizontalAlignment = Element.ALIGN_LEFT
                cwVatForceCell.Border = iTextSharp.text.Rectangle.NO_BORDER
                cwVatForceCell.UseVariableBorders = True
                '
                reportTable.AddCell(cwVatForceCell, New System.Drawing.Point(counterThisRow + 2, 0))
            End If

            reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 2, 1))
            Dim reportword4 As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Total>").ToUpper & " " _
                                               , Me.m_Css.tElevenBold))
            ' The grand total uses the bolder 11-point font, so leading is raised to 12 here and
            ' in the "to pay" row.
            reportword4.Leading = 12
            reportword4.HorizontalAlignment = Element.ALIGN_RIGHT
            reportword4.Border = iTextSharp.text.Rectangle.NO_BORDER
            reportword4.UseVariableBorders = True
            Dim reportword4amount As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.currency.symbol & " " & _
                                                         returnToCurrencyDbl(Me.m_myFactObject.out_Invoice.InvoiceTotalAll, 2), Me.m_Css.tElevenBold))
            reportword4amount.Leading = 12
            reportword4amount.UseBorderPadding = True
            reportword4amount.HorizontalAlignment = Element.ALIGN_RIGHT
            ' A border width of 2 gives the grand total amount a thicker frame than the other
            ' amounts.
            reportword4amount.BorderWidth = 2
            reportword4amount.UseVariableBorders = True
            reportTable.AddCell(reportword4, New System.Drawing.Point(counterThisRow + 2, 2))
            reportTable.AddCell(reportword4amount, New System.Drawing.Point(counterThisRow + 2, 3))

            ' The prepaid part needs both the prepaid flag and an amount above 0. It adds a blank
            ' row, the prepaid amount, another blank row and the amount still to pay.
            If Me.m_myFactObject.out_Invoice.prepaid AndAlso Me.m_myFactObject.out_Invoice.prepaid_amount > 0 Then

                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 3, 0))
                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 3, 1))
                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 3, 2))
                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 3, 3))

                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 4, 0))
                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 4, 1))

                Dim pAmountText As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<Prepaid>").ToUpper & " " _
                                               , Me.m_Css.tTen))
                pAmountText.Leading = 8
                pAmountText.HorizontalAlignment = Element.ALIGN_RIGHT
                pAmountText.Border = iTextSharp.text.Rectangle.NO_BORDER
                pAmountText.UseVariableBorders = True
                '
                Dim pAmountnum As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.currency.symbol & " " & _
                                                         returnToCurrencyDbl(Me.m_myFactObject.out_Invoice.prepaid_amount, 2), Me.m_Css.tTen))
                pAmountnum.Leading = 8
                pAmountnum.UseBorderPadding = True
                pAmountnum.HorizontalAlignment = Element.ALIGN_RIGHT
                pAmountnum.UseVariableBorders = True

                ' The prepaid amount is at counterThisRow + 4. For example, with no discount,
                ' counterThisRow is 1: tax at 1, total at 3, prepaid at 5 and "to pay" at 7.
                reportTable.AddCell(pAmountText, New System.Drawing.Point(counterThisRow + 4, 2))
                reportTable.AddCell(pAmountnum, New System.Drawing.Point(counterThisRow + 4, 3))

                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 5, 0))
                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 5, 1))
                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 5, 2))
                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 5, 3))
                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 6, 0))
                reportTable.AddCell(reportword1a, New System.Drawing.Point(counterThisRow + 6, 1))

                Dim pAmount2Text As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(mMessages.translateEntry("<To pay>").ToUpper & " " _
                                               , Me.m_Css.tElevenBold))
                pAmount2Text.Leading = 12
                pAmount2Text.HorizontalAlignment = Element.ALIGN_RIGHT
                pAmount2Text.Border = iTextSharp.text.Rectangle.NO_BORDER
                pAmount2Text.UseVariableBorders = True
                '
                Dim pAmount2num As New iTextSharp.text.Cell(New iTextSharp.text.Phrase(Me.m_myFactObject.currency.symbol & " " & _
                                                         returnToCurrencyDbl(Me.m_myFactObject.out_Invoice.InvoiceTotalToPay, 2), Me.m_Css.tElevenBold))
                pAmount2num.Leading = 12
                pAmount2num.UseBorderPadding = True
                pAmount2num.HorizontalAlignment = Element.ALIGN_RIGHT
                pAmount2num.BorderWidth = 2
                pAmount2num.UseVariableBorders = True

                ' InvoiceTotalToPay is printed as read from the invoice. The cell gets the same
                ' bold font and thick border as the grand total.
                reportTable.AddCell(pAmount2Text, New System.Drawing.Point(counterThisRow + 6, 2))
                reportTable.AddCell(pAmount2num, New System.Drawing.Point(counterThisRow + 6, 3))


            End If


            ' The totals table is added after the line-item table, followed by one spacer line.
            whichDoc.Add(reportTable)


            whichDoc.Add(pgr1)
            '*****************************************************************
            'remark block
            '*****************************************************************
            If Me.m_myFactObject.out_Invoice.useRemark Then
                Dim remarkParra1 As New iTextSharp.text.Paragraph
                remarkParra1.Alignment = Element.ALIGN_CENTER
                Dim remarkCnk1 As New iTextSharp.text.Chunk(" " _
                                                        , Me.m_Css.tSmall)
                remarkParra1.Add(remarkCnk1)

                Dim remarkParra2 As New iTextSharp.text.Paragraph
                remarkParra2.Alignment = Element.ALIGN_CENTER
                Dim remarkCnk2 As New iTextSharp.text.Chunk(mMessages.translateEntry("<Remark>") _
                                                        , Me.m_Css.tMediumBold)
                remarkParra2.Add(remarkCnk2)

                Dim remarkParra3 As New iTextSharp.text.Paragraph
                remarkParra3.Alignment = Element.ALIGN_CENTER
                Dim remarkCnk3 As New iTextSharp.text.Chunk(Me.m_myFactObject.out_Invoice.remark _
                                                        , Me.m_Css.tMedium)
                remarkParra3.Add(remarkCnk3)

                ' descrParra is the same paragraph object added twice, so the underscore line
                ' appears both before and after the remark.
                whichDoc.Add(descrParra)
                whichDoc.Add(remarkParra2)
                whichDoc.Add(remarkParra3)
                whichDoc.Add(descrParra)

            End If
            ' The free text from the application settings is always added last, centred in bold.
            ' It is added whether or not a remark was printed.
            Dim freetextParra1 As New iTextSharp.text.Paragraph
            freetextParra1.Alignment = Element.ALIGN_CENTER
            Dim freetextCnk1 As New iTextSharp.text.Chunk(My.MySettings.Default.myFreeText _
                                                    , Me.m_Css.tTenBold)
            freetextParra1.Add(freetextCnk1)


            whichDoc.Add(freetextParra1)


        Catch ex As iTextSharp.text.DocumentException
            ' Only these three exception types are caught. Each one is logged through main.err
            ' with a translated context and its message is shown in a box. Execution then
            ' continues after the Try, so a partly built invoice is still closed and returned.
            ' Other exception types leave the method without closing the document.
            main.err.appendError(ex, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(ex.Message)
        Catch ex As IOException
            main.err.appendError(ex, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ex.Message)
        Catch ex As NullReferenceException
            main.err.appendError(ex, mMessages.translateEntry("<Template null reference exception>"))
            MessageBox.Show(ex.Message)
        End Try

        ' In duplex mode, a page break is requested just before closing.
        If Me.m_myFactObject.printDuplex Then whichDoc.NewPage()
        ' Closing ends the document, and content can no longer be added to it afterwards.
        whichDoc.Close()

        ' Returns the same object the caller passed in, now filled and closed.
        Return whichDoc


    End Function


End Class
