' Builds the PDF layout of an incoming (supplier) invoice with iTextSharp, writing everything into
' the Document passed in and returning it. The function sets the page margins and opens the
' document itself, adds a logo and company title, then a table of the company's own details. After
' that come a table of supplier and invoice data, a header row with matching product rows, a
' totals table and an optional remark. Data comes from the shared m_myFactObject, fonts from m_Css
' and labels from mMessages.translateEntry. Document and I/O exceptions are logged and shown, and
' the document is closed and returned in every case.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.ComponentModel

Partial Public Class template_Default

#Region "template 3"

    ''' <summary>
    ''' Expects a document that has not been opened, because margins are set and Open is called
    ''' here, and it hands back the same object already closed. Content is added strictly top to
    ''' bottom, so the order of the Add calls below is the order on the page.
    ''' </summary>
    Private Function generateInDoc_Template_3(ByVal whichDoc As Document) As Document

        ' Declared outside the Try so the Catch blocks and the code after them stay independent of
        ' whether the path was built.
        Dim programFolder As String
        Try
            ' The location of the running assembly, not the working directory, so the logo must
            ' sit beside the program file.
            Dim assemblyLocation As String = System.Reflection.Assembly.GetExecutingAssembly.Location
            ' The assembly folder is split on backslashes and every part is joined back with a
            ' trailing backslash, so "C:\Apps\Fact" becomes "C:\Apps\Fact\". A path with fewer
            ' than three parts, such as "C:\Apps", is used as it is, with a trailing backslash
            ' added when missing.
            Dim array() As String = System.IO.Path.GetDirectoryName(assemblyLocation).Split(New [Char]() {"\"c, "/"c})
            programFolder = ""
            If array.Length > 2 Then
                Dim j = 0
                For j = 0 To array.GetUpperBound(0)
                    ' Forward slashes that were split off are written back as backslashes, so a
                    ' mixed path such as "C:/Apps\Fact" comes out as "C:\Apps\Fact\".
                    programFolder = programFolder & array(j) & "\"
                Next
            Else
                ' Same folder as above, just without rebuilding it part by part.
                programFolder = System.IO.Path.GetDirectoryName(assemblyLocation)
                If Not programFolder.EndsWith("\") Then
                    programFolder = programFolder & "\"
                End If
            End If

            ' The logo file name is fixed, and ScaleAbsolute forces it to 100 by 50 points
            ' whatever its own aspect ratio is.
            Dim image As Image = Image.GetInstance(programFolder & "inhouse.bmp")
            image.ScaleAbsolute(100, 50)
            ' The image chunk is shifted 15 points right and 15 points down relative to the text
            ' line it sits in.
            Dim supLogo As New Chunk(image, 15, -15)

            ' --- company title ---

            Dim Header As New Paragraph
            Dim Header2 As New Paragraph
            Dim para1 As New Paragraph
            ' The company name is set in 20 pt Helvetica-Bold, and Header2 centres it (alignment
            ' 1) under the logo paragraph.
            Dim compName As New Chunk(m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))
            Header.Add(supLogo)
            Header2.Add(compName)
            Header2.Alignment = 1
            ' Margins are left 20, right 20, top 40, bottom 120 points; setting them before Open
            ' makes them apply from the first page on.
            whichDoc.SetMargins(20, 20, 40, 120)
            whichDoc.Open()
            whichDoc.Add(Header)
            whichDoc.Add(Header2)

            'company adres en header
            Dim n_table As New Table(4, 4)
            ' AddCell takes Point(row, column), so each column of this 4 by 4 table is one block.
            ' Column 0 holds name, street, zip plus city and country. Column 1 holds VAT, a blank
            ' cell, phone and fax. Column 2 holds bank name, account, BIC and IBAN. Column 3 holds
            ' web address, e-mail and two blanks.
            n_table.AutoFillEmptyCells = False
            n_table.Border = 0
            n_table.Alignment = 5

            Dim myCell_ As New Cell(New Phrase(m_myFactObject.compName, m_Css.tSmall))
            myCell_.Border = 0
            n_table.AddCell(myCell_, New Point(0, 0))
            Dim myCell_4 As New Cell(New Phrase(m_myFactObject.adressStreet, m_Css.tSmall))
            myCell_4.Border = 0
            n_table.AddCell(myCell_4, New Point(1, 0))
            Dim myCell_5 As New Cell(New Phrase(m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tSmall))
            myCell_5.Border = 0
            n_table.AddCell(myCell_5, New Point(2, 0))
            Dim myCell_8 As New Cell(New Phrase(m_myFactObject.adressCountry.name, m_Css.tSmall))
            myCell_8.Border = 0
            n_table.AddCell(myCell_8, New Point(3, 0))

            ' Labels are looked up by their angle-bracket key and joined with " : " to the value,
            ' e.g. the VAT key followed by the VAT number.
            Dim myCell_2 As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.VatNr, m_Css.tSmall))
            myCell_2.Border = 0
            n_table.AddCell(myCell_2, New Point(0, 1))
            Dim myCell_6 As New Cell(New Phrase("", m_Css.tSmall))
            myCell_6.Border = 0
            n_table.AddCell(myCell_6, New Point(1, 1))
            Dim myCell_10 As New Cell(New Phrase(mMessages.translateEntry("<Tel>") & " : " & m_myFactObject.telNr, m_Css.tSmall))
            myCell_10.Border = 0
            n_table.AddCell(myCell_10, New Point(2, 1))
            Dim myCell_12 As New Cell(New Phrase(mMessages.translateEntry("<Fax>") & " : " & m_myFactObject.faxNr, m_Css.tSmall))
            myCell_12.Border = 0
            n_table.AddCell(myCell_12, New Point(3, 1))

            Dim myCell_3 As New Cell(New Phrase(m_myFactObject.bankBank.name, m_Css.tSmall))
            myCell_3.Border = 0
            n_table.AddCell(myCell_3, New Point(0, 2))
            Dim myCell_7 As New Cell(New Phrase(m_myFactObject.bankAccount, m_Css.tSmall))
            myCell_7.Border = 0
            n_table.AddCell(myCell_7, New Point(1, 2))
            Dim myCell_9 As New Cell(New Phrase(mMessages.translateEntry("<BIC>") & " : " & m_myFactObject.bankBank.bic, m_Css.tSmall))
            myCell_9.Border = 0
            n_table.AddCell(myCell_9, New Point(2, 2))
            Dim myCell_13 As New Cell(New Phrase(mMessages.translateEntry("<Iban>") & " : " & m_myFactObject.bankIban, m_Css.tSmall))
            myCell_13.Border = 0
            n_table.AddCell(myCell_13, New Point(3, 2))

            Dim myCell_11 As New Cell(New Phrase(m_myFactObject.webAdress, m_Css.tSmall))
            myCell_11.Border = 0
            n_table.AddCell(myCell_11, New Point(0, 3))
            Dim myCell_14 As New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmall))
            myCell_14.Border = 0
            n_table.AddCell(myCell_14, New Point(1, 3))
            Dim myCell_15 As New Cell(New Phrase("", m_Css.tSmall))
            myCell_15.Border = 0
            n_table.AddCell(myCell_15, New Point(2, 3))
            Dim myCell_16 As New Cell(New Phrase("", m_Css.tSmall))
            myCell_16.Border = 0
            n_table.AddCell(myCell_16, New Point(3, 3))

            whichDoc.Add(n_table)

            'startpagina informatie
            Dim t_first_page_info As New Table(3, 4)
            ' Three columns by four rows, again filled column-wise: column 0 gets invoice date,
            ' supplier id, supplier VAT and invoice number, and column 2 gets the supplier's name
            ' and address. Column 1 is never filled and acts as a spacer.
            t_first_page_info.Alignment = 5
            t_first_page_info.AutoFillEmptyCells = False
            t_first_page_info.Border = 0

            Dim myCell_23 As New Cell(New Phrase(mMessages.translateEntry("<Invoice date>") & " : " & m_myFactObject.in_Invoice.invoice_date, m_Css.tMediumBold))
            myCell_23.Border = 0
            t_first_page_info.AddCell(myCell_23, New Point(0, 0))
            Dim myCell_26 As New Cell(New Phrase(mMessages.translateEntry("<Supplier>") & " : " & m_myFactObject.in_Invoice.completeSupplier.id, m_Css.tMediumBold))
            myCell_26.Border = 0
            t_first_page_info.AddCell(myCell_26, New Point(1, 0))
            Dim myCell_29 As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.in_Invoice.completeSupplier.vat, m_Css.tMediumBold))
            myCell_29.Border = 0
            t_first_page_info.AddCell(myCell_29, New Point(2, 0))
            ' The invoice number uses the big bold font so it stands out from the medium-bold
            ' fields above it.
            Dim myCell_32 As New Cell(New Phrase(mMessages.translateEntry("<Invoice nr>") & " : " & m_myFactObject.in_Invoice.invoice_nr, m_Css.tBigBold))
            myCell_32.Border = 0
            t_first_page_info.AddCell(myCell_32, New Point(3, 0))

            Dim myCell_24 As New Cell(New Phrase(m_myFactObject.in_Invoice.completeSupplier.name, m_Css.tMediumBold))
            myCell_24.Border = 0
            t_first_page_info.AddCell(myCell_24, New Point(0, 2))
            Dim myCell_27 As New Cell(New Phrase(m_myFactObject.in_Invoice.completeSupplier.adressStreet, m_Css.tMedium))
            myCell_27.Border = 0
            t_first_page_info.AddCell(myCell_27, New Point(1, 2))
            Dim myCell_30 As New Cell(New Phrase(m_myFactObject.in_Invoice.completeSupplier.adressZip & " " & m_myFactObject.in_Invoice.completeSupplier.adressCity, m_Css.tMedium))
            myCell_30.Border = 0
            t_first_page_info.AddCell(myCell_30, New Point(2, 2))
            Dim myCell_25 As New Cell(New Phrase(m_myFactObject.in_Invoice.completeSupplier.adressCountry.name, m_Css.tMedium))
            myCell_25.Border = 0
            t_first_page_info.AddCell(myCell_25, New Point(3, 2))

            whichDoc.Add(t_first_page_info)

            'midden informatie
            Dim myCell__ As New Paragraph("  __________________________________________________", m_Css.tLineBold)
            myCell__.Alignment = 5
            ' This separator line is reused below the product rows and around the remark block.
            Dim myCell__2 As New Paragraph("_____________________________________", m_Css.tLineFix)
            myCell__2.Alignment = 1

            ' One header row of six columns; t_info reuses the same widths array so product
            ' columns line up under these labels.
            Dim t_title As New Table(6, 1)
            t_title.Alignment = 5
            t_title.AutoFillEmptyCells = False
            t_title.Border = 1
            ' Relative widths summing to 100, so the description column gets 45 percent of the
            ' table width.
            Dim widths() As Single = New Single() {10, 10, 45, 15, 10, 10}
            t_title.Widths = widths

            ' Each label ends with a line break and a space, so every header cell is two lines
            ' high.
            Dim myCell As New Cell(New Phrase(mMessages.translateEntry("<Article>") & " : " & vbCrLf & " ", m_Css.tSmall))
            ' Only the bottom border is drawn on header cells, giving an underline beneath the
            ' labels.
            myCell.Border = Rectangle.BOTTOM_BORDER
            t_title.AddCell(myCell, New Point(0, 0))
            Dim myCell2 As New Cell(New Phrase(mMessages.translateEntry("<#>") & " : " & vbCrLf & " ", m_Css.tSmall))
            myCell2.Border = Rectangle.BOTTOM_BORDER
            t_title.AddCell(myCell2, New Point(0, 1))
            Dim myCell3 As New Cell(New Phrase(mMessages.translateEntry("<Description>") & " : " & vbCrLf & " ", m_Css.tSmall))
            myCell3.Border = Rectangle.BOTTOM_BORDER
            t_title.AddCell(myCell3, New Point(0, 2))
            Dim myCell4 As New Cell(New Phrase(mMessages.translateEntry("<Price>") & " : " & vbCrLf & " ", m_Css.tSmall))
            myCell4.Border = Rectangle.BOTTOM_BORDER
            t_title.AddCell(myCell4, New Point(0, 3))
            Dim myCell5 As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & vbCrLf & " ", m_Css.tSmall))
            myCell5.Border = Rectangle.BOTTOM_BORDER
            t_title.AddCell(myCell5, New Point(0, 4))
            Dim myCell6 As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : " & vbCrLf & " ", m_Css.tSmall))
            myCell6.Border = Rectangle.BOTTOM_BORDER
            t_title.AddCell(myCell6, New Point(0, 5))

            whichDoc.Add(t_title)

            Dim aantalProdukten As Integer = 0
            aantalProdukten = m_myFactObject.in_Invoice.listOfProducts.Count
            ' One row per product in the invoice list, with the same six columns as the header.
            Dim t_info As New Table(6, aantalProdukten)
            t_info.Alignment = 5
            t_info.AutoFillEmptyCells = False
            t_info.Border = 0
            t_info.Widths = widths

            ' Row index for Point(row, column); it increases once per product, so rows follow the
            ' list order.
            Dim lijnTeller As Integer = 0
            For Each tempProd As cProduct_In In m_myFactObject.in_Invoice.listOfProducts
                ' Line total including tax, with intax as a percentage: quantity 3, net price 10
                ' and intax 21 give 3 * 10 * 1.21 = 36.3. The price column shows the net unit
                ' price and the Vat column the rate, not an amount.
                Dim tempPrice As Double = tempProd.quantity * tempProd.netprice * (1 + tempProd.intax / 100)
                Dim myCell11 As New Cell(New Phrase(tempProd.prodDetails.code, m_Css.tSmall))
                myCell11.Border = 0
                t_info.AddCell(myCell11, New Point(lijnTeller, 0))
                Dim myCell12 As New Cell(New Phrase(CStr(tempProd.quantity), m_Css.tSmall))
                myCell12.Border = 0
                t_info.AddCell(myCell12, New Point(lijnTeller, 1))
                Dim myCell13 As New Cell(New Phrase(tempProd.prodDetails.description, m_Css.tSmall))
                myCell13.Border = 0
                t_info.AddCell(myCell13, New Point(lijnTeller, 2))
                Dim myCell14 As New Cell(New Phrase(returnToCurrencyDbl(tempProd.netprice, 2), m_Css.tSmall))
                myCell14.Border = 0
                t_info.AddCell(myCell14, New Point(lijnTeller, 3))
                Dim myCell15 As New Cell(New Phrase(CStr(tempProd.intax), m_Css.tSmall))
                myCell15.Border = 0
                t_info.AddCell(myCell15, New Point(lijnTeller, 4))
                Dim myCell16 As New Cell(New Phrase(returnToCurrencyDbl(tempPrice, 2), m_Css.tSmall))
                myCell16.Border = 0
                t_info.AddCell(myCell16, New Point(lijnTeller, 5))
                lijnTeller += 1
            Next
            whichDoc.Add(t_info)

            'totaal informatie
            whichDoc.Add(myCell__2)
            ' Widths for four columns. Column 0 (65) holds payment info, column 1 (15) the labels,
            ' column 2 (15) the amounts, and column 3 (5) stays empty as a right margin.
            Dim widthsTotal() As Single = New Single() {65, 15, 15, 5}

            ' Filled column-wise with Point(row, column). Rows 0 to 3 of column 0 carry due date,
            ' a blank, paid status and payment terms. Rows 0 to 5 of columns 1 and 2 carry net,
            ' VAT, discount amount, discount percent, a rule line and the grand total.
            Dim t_total As New Table(4, 6)
            t_total.Alignment = 5
            t_total.AutoFillEmptyCells = False
            t_total.Border = 0
            t_total.Widths = widthsTotal
            Dim myCell_t0 As New Cell(New Phrase(mMessages.translateEntry("<Please pay before>") & " : " & m_myFactObject.in_Invoice.exp_date, m_Css.tMediumBold))
            myCell_t0.Border = 0
            t_total.AddCell(myCell_t0, New Point(0, 0))
            Dim myCell_t1 As New Cell(New Phrase("", m_Css.tSmall))
            myCell_t1.Border = 0
            t_total.AddCell(myCell_t1, New Point(1, 0))


            Dim myCell_t2 As Cell
            ' The paid flag only switches which translated status text is shown, right-aligned in
            ' row 2 of the first column.
            If m_myFactObject.in_Invoice.payed Then
                myCell_t2 = New Cell(New Phrase(mMessages.translateEntry("<Invoice already payed>"), m_Css.tMedium))
            Else
                myCell_t2 = New Cell(New Phrase(mMessages.translateEntry("<Invoice to be payed>"), m_Css.tMedium))
            End If
            myCell_t2.Border = 0
            myCell_t2.HorizontalAlignment = 2
            t_total.AddCell(myCell_t2, New Point(2, 0))
            Dim myCell_t3 As New Cell(New Phrase(mMessages.translateEntry("<Payment terms>") & " : " & m_myFactObject.in_Invoice.paymentType.Name, m_Css.tSmall))
            myCell_t3.Border = 0
            t_total.AddCell(myCell_t3, New Point(3, 0))

            Dim myCell_t4 As New Cell(New Phrase(mMessages.translateEntry("<Total net>") & " : ", m_Css.tMediumBold))
            myCell_t4.Border = 0
            myCell_t4.HorizontalAlignment = 2
            t_total.AddCell(myCell_t4, New Point(0, 1))
            Dim myCell_t5 As New Cell(New Phrase(mMessages.translateEntry("<Total vat>") & " : ", m_Css.tMediumBold))
            myCell_t5.Border = 0
            myCell_t5.HorizontalAlignment = 2
            t_total.AddCell(myCell_t5, New Point(1, 1))
            ' Label and value for a discount are added only when it is positive. With
            ' AutoFillEmptyCells off, that row position stays empty, so no zero discount line is
            ' printed.
            If m_myFactObject.in_Invoice.amount_discount > 0 Then
                Dim myCell_t6 As New Cell(New Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                myCell_t6.Border = 0
                myCell_t6.HorizontalAlignment = 2
                t_total.AddCell(myCell_t6, New Point(2, 1))
            End If
            If m_myFactObject.in_Invoice.percent_discount > 0 Then
                Dim myCell_t6 As New Cell(New Phrase(" %: ", m_Css.tMediumBold))
                myCell_t6.Border = 0
                myCell_t6.HorizontalAlignment = 2
                t_total.AddCell(myCell_t6, New Point(3, 1))
            End If
            ' Short rule in row 4, between the discount rows and the grand total, drawn as text in
            ' a line font.
            Dim myCell_t6bis As New Cell(New Phrase("__________", m_Css.tLineFixSmall))
            myCell_t6bis.Border = 0
            myCell_t6bis.HorizontalAlignment = 2
            t_total.AddCell(myCell_t6bis, New Point(4, 1))
            Dim myCell_t7 As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : ", m_Css.tMediumBold))
            myCell_t7.Border = 0
            myCell_t7.HorizontalAlignment = 2
            t_total.AddCell(myCell_t7, New Point(5, 1))

            ' Net total and grand total are formatted with argument 4 and the VAT total with 2,
            ' each followed by the currency symbol.
            Dim myCell_t8 As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.in_Invoice.InvoiceTotalNet, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            myCell_t8.Border = 0
            myCell_t8.HorizontalAlignment = 2
            t_total.AddCell(myCell_t8, New Point(0, 2))
            Dim myCell_t9 As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.in_Invoice.InvoiceTotalVat, 2) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            myCell_t9.Border = 0
            myCell_t9.HorizontalAlignment = 2
            t_total.AddCell(myCell_t9, New Point(1, 2))
            If m_myFactObject.in_Invoice.amount_discount > 0 Then
                Dim myCell_t10 As New Cell(New Phrase(" - " & returnToCurrencyDbl(m_myFactObject.in_Invoice.amount_discount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                myCell_t10.Border = 0
                myCell_t10.HorizontalAlignment = 2
                t_total.AddCell(myCell_t10, New Point(2, 2))
            End If
            If m_myFactObject.in_Invoice.percent_discount > 0 Then
                ' The percentage is joined with & and not passed through returnToCurrencyDbl, so
                ' it appears in its default string form, e.g. " - 5 %".
                Dim myCell_t10 As New Cell(New Phrase(" - " & m_myFactObject.in_Invoice.percent_discount & " %", m_Css.tMediumBold))
                myCell_t10.Border = 0
                myCell_t10.HorizontalAlignment = 2
                t_total.AddCell(myCell_t10, New Point(3, 2))
            End If
            Dim myCell_t10bis As New Cell(New Phrase("___________", m_Css.tLineFixSmall))
            myCell_t10bis.Border = 0
            myCell_t10bis.HorizontalAlignment = 2
            t_total.AddCell(myCell_t10bis, New Point(4, 2))

            ' The grand total comes straight from InvoiceTotalAll; nothing in this function adds
            ' up the rows or applies the discounts.
            Dim myCell_t11 As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.in_Invoice.InvoiceTotalAll, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            myCell_t11.Border = 0
            myCell_t11.HorizontalAlignment = 2
            t_total.AddCell(myCell_t11, New Point(5, 2))

            whichDoc.Add(t_total)

            'remark informatie
            If m_myFactObject.in_Invoice.useRemark Then
                ' The remark block is centred and framed by the same separator paragraph added
                ' twice, above the title and below the remark text.
                Dim I_remark As Paragraph = New Paragraph
                I_remark.Alignment = 1
                Dim myCell_r1 As New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                I_remark.Add(myCell_r1)
                Dim I_remark2 As Paragraph = New Paragraph
                I_remark2.Alignment = 1
                Dim myCell_r2 As New Chunk(m_myFactObject.in_Invoice.remark, m_Css.tMedium)
                I_remark2.Add(myCell_r2)
                whichDoc.Add(myCell__2)
                whichDoc.Add(I_remark)
                whichDoc.Add(I_remark2)
                whichDoc.Add(myCell__2)
            End If

        Catch de As DocumentException
            ' After logging and showing the message, execution falls through to the close below,
            ' so a partly built document is still closed and returned.
            My.Forms.Main.err.appendError(de, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(de.Message)
        Catch ioe As IOException
            My.Forms.Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        End Try

        ' With duplex printing set, a page break is requested before closing.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()
        End If
        ' Closing finishes the output, so the caller gets back a document that no longer accepts
        ' content.
        whichDoc.Close()

        Return whichDoc
    End Function

#End Region


End Class
