' Builds a credit note as a PDF on an iTextSharp Document supplied by the caller, then closes and
' returns that same document. It sets the margins and opens the document, then adds the logo found
' beside the running assembly and the company name. Next come a sender block and a customer block,
' both read from m_myFactObject and its creditnote, with labels translated through mMessages. The
' article lines follow as a heading table and a second table with one row per credit-note product.
' Then comes a totals table whose rows shift down once for each discount that applies, the
' configured legal notice, and an optional remark. Document and I/O errors are logged and shown in
' a message box, after which the method still reaches the duplex page break and Close.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.IO
Imports System.Drawing.Printing


Partial Public Class template_Default


    ''' <summary>
    '''  Create new "Credit note" pdf file , returns a pdfdocument
    ''' </summary>
    ''' <param name="whichDoc"></param>
    ''' <returns>iTextSharp.text.Document</returns>
    ''' <remarks></remarks>
    Private Function generateCreditNoteDoc_Template_1(ByVal whichDoc As Document) As Document
        ' Everything from loading the logo to the optional remark runs inside this Try; only
        ' DocumentException and IOException are handled below, so any other exception leaves the
        ' method without reaching Close.
        Try

            ' Rebuilds the assembly folder with a trailing backslash. For example, C:\Apps\Fact
            ' becomes C:\Apps\Fact\. A path of two parts or fewer, such as C:\Fact, is used as it
            ' is, with a trailing backslash added when missing.
            Dim assemblyFolder As String = System.IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location)
            ' Splitting on both separators and rejoining with backslashes also turns any forward
            ' slash in the folder path into a backslash.
            Dim splitt() As String = assemblyFolder.Split("\"c, "/"c)

            Dim mainpath As String = ""
            If splitt.Length > 2 Then
                For i = 0 To splitt.GetUpperBound(0)
                    mainpath &= splitt(i) & "\"
                Next
            Else
                mainpath = assemblyFolder
                If Not mainpath.EndsWith("\") Then mainpath &= "\"
            End If
            ' The logo must be a file named logo.bmp in that folder; it is loaded before the
            ' document is opened, so a failure here skips all content below, and ScaleAbsolute
            ' fixes it at 100 by 50 points whatever its own size.
            Dim img_Logo As Image = Image.GetInstance(mainpath & "logo.bmp")
            img_Logo.ScaleAbsolute(100, 50)
            ' The image chunk is offset 15 horizontally and -15 vertically, moving the logo right
            ' and down from where the paragraph would otherwise place it.
            Dim ImgCk As New Chunk(img_Logo, 15, -15)
            Dim imgparagraph As New Paragraph
            Dim imgparagraph1 As New Paragraph
            Dim imgparagraph2 As New Paragraph
            ' The company name appears twice: here in 20-point Helvetica-Bold on its own line, and
            ' again in small type in the sender block below.
            Dim ImgCk1 As New Chunk(m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))
            imgparagraph.Add(ImgCk)
            imgparagraph1.Add(ImgCk1)
            imgparagraph1.Alignment = 1

            ' Margins are given as left, right, top and bottom; setting them before Open lets the
            ' first page use them, and nothing can be added to the document until Open has been
            ' called.
            whichDoc.SetMargins(20, 20, 40, 120)
            whichDoc.Open()
            whichDoc.Add(imgparagraph)
            whichDoc.Add(imgparagraph1)


            ' In this library's AddCell(Cell, Point), the point's X is the row and Y the column,
            ' so each group headed row below fills one column from top to bottom, for example
            ' company, street, zip and city, country down column 0.
            Dim tbl_Header1 As New iTextSharp.text.Table(4, 4)
            ' With AutoFillEmptyCells off, grid positions that receive no cell are not filled with
            ' default cells, which is why blank positions here are given explicit empty-phrase
            ' cells without borders.
            tbl_Header1.AutoFillEmptyCells = False
            tbl_Header1.Border = iTextSharp.text.Rectangle.NO_BORDER

            tbl_Header1.Alignment = 5 'right alligned table

            'row1
            Dim HeadCellCompanyName As New Cell(New Phrase(m_myFactObject.compName, m_Css.tSmall))
            HeadCellCompanyName.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCellCompanyName, New System.Drawing.Point(0, 0))
            Dim HeadCellStreet As New Cell(New Phrase(m_myFactObject.adressStreet, m_Css.tSmall))
            HeadCellStreet.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCellStreet, New System.Drawing.Point(1, 0))
            ' Zip code and city share one cell, joined by a single space.
            Dim HeadCellZipCity As New Cell(New Phrase(m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tSmall))
            HeadCellZipCity.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCellZipCity, New System.Drawing.Point(2, 0))
            Dim HeadCellCountry As New Cell(New Phrase(m_myFactObject.adressCountry.name, m_Css.tSmall))
            HeadCellCountry.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCellCountry, New System.Drawing.Point(3, 0))
            'row2
            Dim HeadCellVAT As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.VatNr, m_Css.tSmall))
            HeadCellVAT.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCellVAT, New System.Drawing.Point(0, 1))

            Dim HeadCell_empty1 As New Cell(New Phrase("", m_Css.tSmall))
            HeadCell_empty1.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCell_empty1, New System.Drawing.Point(1, 1))

            Dim HeadCellTel As New Cell(New Phrase(mMessages.translateEntry("<Tel>") & " : " & m_myFactObject.telNr, m_Css.tSmall))
            HeadCellTel.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCellTel, New System.Drawing.Point(2, 1))
            Dim HeadCellFax As New Cell(New Phrase(mMessages.translateEntry("<Fax>") & " : " & m_myFactObject.faxNr, m_Css.tSmall))
            HeadCellFax.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCellFax, New System.Drawing.Point(3, 1))

            'row3
            Dim HeadCellBankName As New Cell(New Phrase(m_myFactObject.bankBank.name, m_Css.tSmall))
            HeadCellBankName.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCellBankName, New System.Drawing.Point(0, 2))
            Dim HeadCellBankAccount As New Cell(New Phrase(m_myFactObject.bankAccount, m_Css.tSmall))
            HeadCellBankAccount.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCellBankAccount, New System.Drawing.Point(1, 2))
            Dim HeadCellBankBic As New Cell(New Phrase(mMessages.translateEntry("<BIC>") & " : " & m_myFactObject.bankBank.bic, m_Css.tSmall))
            HeadCellBankBic.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCellBankBic, New System.Drawing.Point(2, 2))
            Dim HeadCellIban As New Cell(New Phrase(mMessages.translateEntry("<Iban>") & " : " & m_myFactObject.bankIban, m_Css.tSmall))
            HeadCellIban.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCellIban, New System.Drawing.Point(3, 2))
            'row4
            Dim HeadCellWeb As New Cell(New Phrase(m_myFactObject.webAdress, m_Css.tSmall))

            HeadCellWeb.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCellWeb, New System.Drawing.Point(0, 3))
            Dim HeadCellMail As New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmall))
            HeadCellMail.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCellMail, New System.Drawing.Point(1, 3))
            Dim HeadCell_empty As New Cell(New Phrase("", m_Css.tSmall))
            HeadCell_empty.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCell_empty, New System.Drawing.Point(2, 3))
            Dim HeadCell_empty1b As New Cell(New Phrase("", m_Css.tSmall))
            HeadCell_empty1b.Border = Rectangle.NO_BORDER
            tbl_Header1.AddCell(HeadCell_empty1b, New System.Drawing.Point(3, 3))


            whichDoc.Add(tbl_Header1)

            ' Three columns and four rows: the credit note date, customer id, customer VAT and
            ' credit note number go down column 0, the customer address goes down column 2, and
            ' column 1 receives no cells at all.
            Dim tbl_Header2 As New iTextSharp.text.Table(3, 4)
            tbl_Header2.Alignment = 5
            tbl_Header2.AutoFillEmptyCells = False
            tbl_Header2.Border = iTextSharp.text.Rectangle.NO_BORDER
            'row1

            Dim HeadCell_CreditDate As New Cell(New Phrase(mMessages.translateEntry("<Credit note date>") & " : " & m_myFactObject.creditnote.creditnote_date, m_Css.tMediumBold))
            HeadCell_CreditDate.Border = Rectangle.NO_BORDER
            tbl_Header2.AddCell(HeadCell_CreditDate, New System.Drawing.Point(0, 0))

            Dim HeadCell_idDate As New Cell(New Phrase(mMessages.translateEntry("<Customer>") & " : " & m_myFactObject.creditnote.completeCustomer.id, m_Css.tMediumBold))
            HeadCell_idDate.Border = Rectangle.NO_BORDER
            tbl_Header2.AddCell(HeadCell_idDate, New System.Drawing.Point(1, 0))
            Dim HeadCell_vatDate As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.creditnote.completeCustomer.vat, m_Css.tMediumBold))
            HeadCell_vatDate.Border = Rectangle.NO_BORDER
            tbl_Header2.AddCell(HeadCell_vatDate, New System.Drawing.Point(2, 0))
            ' Only the credit note number uses the tBigBold font, so it stands out from the other
            ' header values.
            Dim HeadCell_invoiceDate As New Cell(New Phrase(mMessages.translateEntry("<Credit note nr>") & " : " & m_myFactObject.creditnote.creditnote_nr, m_Css.tBigBold))
            HeadCell_invoiceDate.Border = Rectangle.NO_BORDER
            tbl_Header2.AddCell(HeadCell_invoiceDate, New System.Drawing.Point(3, 0))
            'row2
            Dim HeadCell_name As New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.name, m_Css.tMediumBold))
            HeadCell_name.Border = Rectangle.NO_BORDER
            tbl_Header2.AddCell(HeadCell_name, New System.Drawing.Point(0, 2))
            Dim HeadCell_street As New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.adressStreet, m_Css.tMedium))
            HeadCell_street.Border = Rectangle.NO_BORDER
            tbl_Header2.AddCell(HeadCell_street, New System.Drawing.Point(1, 2))
            Dim HeadCell_CityZip As New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.adressZip & " " & m_myFactObject.creditnote.completeCustomer.adressCity, m_Css.tMedium))
            HeadCell_CityZip.Border = Rectangle.NO_BORDER
            tbl_Header2.AddCell(HeadCell_CityZip, New System.Drawing.Point(2, 2))
            Dim HeadCell_Country As New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.adressCountry.name, m_Css.tMedium))
            HeadCell_Country.Border = Rectangle.NO_BORDER
            tbl_Header2.AddCell(HeadCell_Country, New System.Drawing.Point(3, 2))


            whichDoc.Add(tbl_Header2)

            Dim HeadParagraph As New Paragraph("  __________________________________________________", m_Css.tLineBold)
            HeadParagraph.Alignment = 5
            ' This one rule paragraph is added after the article rows and again above and below
            ' the remark, so the same object is reused up to three times.
            Dim HeadParagraph2 As New Paragraph("_____________________________________", m_Css.tLineFix)
            HeadParagraph2.Alignment = 1
            ' This one-row table holds only the column headings; the article rows go into a
            ' separate table that shares the widths array, so both line up column for column, with
            ' relative widths 10, 10, 45, 15, 10 and 10 giving the description the widest column.
            Dim tbl_Details As New iTextSharp.text.Table(6, 1)
            tbl_Details.Alignment = 5
            tbl_Details.AutoFillEmptyCells = False
            tbl_Details.Border = iTextSharp.text.Rectangle.TOP_BORDER


            Dim widths() As Single = {10, 10, 45, 15, 10, 10}
            tbl_Details.Widths = widths

            ' Each heading ends with a newline and a space, giving every heading cell a second,
            ' blank line above its bottom border.
            Dim DetailsCell_code As New Cell(New Phrase(mMessages.translateEntry("<Article>") & " : " & vbNewLine & " ", m_Css.tSmall))
            DetailsCell_code.Border = iTextSharp.text.Rectangle.BOTTOM_BORDER
            tbl_Details.AddCell(DetailsCell_code, New System.Drawing.Point(0, 0))
            Dim DetailsCell_quantity As New Cell(New Phrase(mMessages.translateEntry("<#>") & " : " & vbNewLine & " ", m_Css.tSmall))
            DetailsCell_quantity.Border = iTextSharp.text.Rectangle.BOTTOM_BORDER
            tbl_Details.AddCell(DetailsCell_quantity, New System.Drawing.Point(0, 1))
            Dim DetailsCell_description As New Cell(New Phrase(mMessages.translateEntry("<Description>") & " : " & vbNewLine & " ", m_Css.tSmall))
            DetailsCell_description.Border = iTextSharp.text.Rectangle.BOTTOM_BORDER
            tbl_Details.AddCell(DetailsCell_description, New System.Drawing.Point(0, 2))
            Dim DetailsCell_unitPrice As New Cell(New Phrase(mMessages.translateEntry("<Price>") & " : " & vbNewLine & " ", m_Css.tSmall))
            DetailsCell_unitPrice.Border = iTextSharp.text.Rectangle.BOTTOM_BORDER
            tbl_Details.AddCell(DetailsCell_unitPrice, New System.Drawing.Point(0, 3))
            Dim DetailsCell_vat As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & vbNewLine & " ", m_Css.tSmall))
            DetailsCell_vat.Border = iTextSharp.text.Rectangle.BOTTOM_BORDER
            tbl_Details.AddCell(DetailsCell_vat, New System.Drawing.Point(0, 4))
            Dim DetailsCell_totalPrice As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : " & vbNewLine & " ", m_Css.tSmall))
            DetailsCell_totalPrice.Border = iTextSharp.text.Rectangle.BOTTOM_BORDER
            tbl_Details.AddCell(DetailsCell_totalPrice, New System.Drawing.Point(0, 5))
            whichDoc.Add(tbl_Details)

            Dim rijCount As Integer = 0
            ' The row count comes from the product list before the loop, so the rows table is
            ' created with one row per credit-note product.
            rijCount = m_myFactObject.creditnote.listOfCreditNotesProducts.Count
            Dim tbl_Details1 As New iTextSharp.text.Table(6, rijCount)
            tbl_Details1.Alignment = 5
            tbl_Details1.AutoFillEmptyCells = False
            tbl_Details1.Border = iTextSharp.text.Rectangle.NO_BORDER
            tbl_Details1.Widths = widths
            ' lijnNr is the zero-based row index in the rows table and advances once at the end of
            ' each pass, keeping all six cells of a product on the same row.
            Dim lijnNr As Integer = 0
            'enter values
            Dim detailsValue As cProduct_Creditnote

            For Each detailsValue In m_myFactObject.creditnote.listOfCreditNotesProducts
                ' The line total includes tax: quantity × net price × (1 + tax / 100); for example
                ' 3 × 10.00 × (1 + 21 / 100) gives 36.30, while the price column shows the net
                ' price only.
                Dim totalPrice As Double = detailsValue.quantity * detailsValue.netprice * (1 + (detailsValue.tax / 100))
                Dim DetailsCell As New Cell(New Phrase(detailsValue.prodOutDetails.prodDetails.code, m_Css.tSmall))
                DetailsCell.Border = Rectangle.NO_BORDER
                tbl_Details1.AddCell(DetailsCell, New System.Drawing.Point(lijnNr, 0))
                DetailsCell = New Cell(New Phrase(CStr(detailsValue.quantity), m_Css.tSmall))
                DetailsCell.Border = Rectangle.NO_BORDER
                tbl_Details1.AddCell(DetailsCell, New System.Drawing.Point(lijnNr, 1))
                DetailsCell = New Cell(New Phrase(detailsValue.prodOutDetails.prodDetails.description, m_Css.tSmall))
                DetailsCell.Border = Rectangle.NO_BORDER
                tbl_Details1.AddCell(DetailsCell, New System.Drawing.Point(lijnNr, 2))

                ' Net price and line total are formatted with two decimals through
                ' returnToCurrencyDbl, whereas quantity and tax are shown as plain CStr text.
                DetailsCell = New Cell(New Phrase(returnToCurrencyDbl(detailsValue.netprice, 2), m_Css.tSmall))
                DetailsCell.Border = Rectangle.NO_BORDER
                tbl_Details1.AddCell(DetailsCell, New System.Drawing.Point(lijnNr, 3))


                DetailsCell = New Cell(New Phrase(CStr(detailsValue.tax), m_Css.tSmall))
                DetailsCell.Border = Rectangle.NO_BORDER
                tbl_Details1.AddCell(DetailsCell, New System.Drawing.Point(lijnNr, 4))
                DetailsCell = New Cell(New Phrase(returnToCurrencyDbl(totalPrice, 2), m_Css.tSmall))
                DetailsCell.Border = Rectangle.NO_BORDER
                tbl_Details1.AddCell(DetailsCell, New System.Drawing.Point(lijnNr, 5))
                lijnNr += 1
            Next

            whichDoc.Add(tbl_Details1)

            'total amount part
            whichDoc.Add(HeadParagraph2)


            ' Relative widths 65, 15, 15 and 5: column 0 holds blank cells and the legal notice,
            ' column 1 the labels, column 2 the amounts, and column 3 receives no cells.
            Dim widthsTotal() As Single = {65, 15, 15, 5}
            Dim tbl_Total As New iTextSharp.text.Table(4, 6)
            tbl_Total.Alignment = 5
            tbl_Total.AutoFillEmptyCells = False
            tbl_Total.Border = 0
            tbl_Total.Widths = widthsTotal


            ' Rows 0 to 3 of column 0 get empty cells, keeping the wide left column blank beside
            ' the labels and amounts.
            Dim TotalCell_Empty As New Cell(New Phrase("", m_Css.tMediumBold))
            TotalCell_Empty.Border = iTextSharp.text.Rectangle.NO_BORDER
            tbl_Total.AddCell(TotalCell_Empty, New System.Drawing.Point(0, 0))
            Dim TotalCell_empty2 As New Cell(New Phrase("", m_Css.tSmall))
            TotalCell_empty2.Border = iTextSharp.text.Rectangle.NO_BORDER
            tbl_Total.AddCell(TotalCell_empty2, New System.Drawing.Point(1, 0))
            Dim TotalCell_NetPrice As New Cell(New Phrase("", m_Css.tMediumBold))
            TotalCell_NetPrice.Border = iTextSharp.text.Rectangle.NO_BORDER
            TotalCell_NetPrice.HorizontalAlignment = Element.ALIGN_RIGHT
            tbl_Total.AddCell(TotalCell_NetPrice, New System.Drawing.Point(2, 0))
            Dim TotalCell_empty3 As New Cell(New Phrase("", m_Css.tSmall))
            TotalCell_empty3.Border = iTextSharp.text.Rectangle.NO_BORDER
            tbl_Total.AddCell(TotalCell_empty3, New System.Drawing.Point(3, 0))

            Dim TotalCell_TotNetPrice As New Cell(New Phrase(mMessages.translateEntry("<Total net>") & " : ", m_Css.tMediumBold))
            TotalCell_TotNetPrice.Border = iTextSharp.text.Rectangle.NO_BORDER
            TotalCell_TotNetPrice.HorizontalAlignment = Element.ALIGN_RIGHT
            tbl_Total.AddCell(TotalCell_TotNetPrice, New System.Drawing.Point(0, 1))

            ' empty_column is the next free row for labels in column 1; it starts at 1, below
            ' Total net, and advances once for each discount shown, so Total vat, the rule and
            ' Total land on rows 1, 2, 3 with no discount and on rows 3, 4, 5 when both discounts
            ' apply.
            Dim empty_column As Integer = 1
            ' A discount row appears only when its value is strictly greater than zero; zero or
            ' negative values leave no row at all.
            If m_myFactObject.creditnote.amount_discount > 0.0 Then
                Dim TotalCell_Discount_amount As New Cell(New Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                TotalCell_Discount_amount.Border = iTextSharp.text.Rectangle.NO_BORDER
                TotalCell_Discount_amount.HorizontalAlignment = Element.ALIGN_RIGHT
                tbl_Total.AddCell(TotalCell_Discount_amount, New System.Drawing.Point(empty_column, 1))
                empty_column += 1
            End If

            If m_myFactObject.creditnote.percent_discount > 0 Then
                Dim TotalCell_Discount_percent As New Cell(New Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                TotalCell_Discount_percent.Border = iTextSharp.text.Rectangle.NO_BORDER
                TotalCell_Discount_percent.HorizontalAlignment = Element.ALIGN_RIGHT
                tbl_Total.AddCell(TotalCell_Discount_percent, New System.Drawing.Point(empty_column, 1))
                empty_column += 1
            End If

            Dim TotalCell_TotVAT As New Cell(New Phrase(mMessages.translateEntry("<Total vat>") & " : ", m_Css.tMediumBold))
            TotalCell_TotVAT.Border = iTextSharp.text.Rectangle.NO_BORDER
            TotalCell_TotVAT.HorizontalAlignment = Element.ALIGN_RIGHT
            tbl_Total.AddCell(TotalCell_TotVAT, New System.Drawing.Point(empty_column, 1))
            Dim TotalCell_Sigmax As New Cell(New Phrase("__________", m_Css.tLineFixSmall))
            TotalCell_Sigmax.Border = iTextSharp.text.Rectangle.NO_BORDER
            TotalCell_Sigmax.HorizontalAlignment = Element.ALIGN_RIGHT
            tbl_Total.AddCell(TotalCell_Sigmax, New System.Drawing.Point(empty_column + 1, 1))
            Dim TotalCell_TotPrice As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : ", m_Css.tMediumBold))
            TotalCell_TotPrice.Border = iTextSharp.text.Rectangle.NO_BORDER
            TotalCell_TotPrice.HorizontalAlignment = Element.ALIGN_RIGHT
            tbl_Total.AddCell(TotalCell_TotPrice, New System.Drawing.Point(empty_column + 2, 1))


            Dim TotalCell_AmountNet As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.creditnote.TotalNet, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            TotalCell_AmountNet.Border = iTextSharp.text.Rectangle.NO_BORDER
            TotalCell_AmountNet.HorizontalAlignment = Element.ALIGN_RIGHT
            tbl_Total.AddCell(TotalCell_AmountNet, New System.Drawing.Point(0, 2))


            ' Resetting to 1 and repeating the same two conditions puts every amount on the same
            ' row as its label from the block above; changing the conditions in one block but not
            ' the other would misalign labels and amounts.
            empty_column = 1
            If m_myFactObject.creditnote.amount_discount > 0.0 Then
                ' Discount amounts are shown with a leading " - " and four decimals, followed by
                ' the currency symbol.
                Dim TotalCell_Discount_amount As New Cell(New Phrase(" - " & returnToCurrencyDbl(m_myFactObject.creditnote.amount_discount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                TotalCell_Discount_amount.Border = iTextSharp.text.Rectangle.NO_BORDER
                TotalCell_Discount_amount.HorizontalAlignment = Element.ALIGN_RIGHT
                tbl_Total.AddCell(TotalCell_Discount_amount, New System.Drawing.Point(empty_column, 2))
                empty_column += 1
            End If

            If m_myFactObject.creditnote.percent_discount > 0 Then
                ' For a percentage discount, the row shows the computed DiscountAmount in
                ' currency, not the percentage itself.
                Dim TotalCell_Discount_percent As New Cell(New Phrase(" - " & returnToCurrencyDbl(m_myFactObject.creditnote.DiscountAmount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                TotalCell_Discount_percent.Border = iTextSharp.text.Rectangle.NO_BORDER
                TotalCell_Discount_percent.HorizontalAlignment = Element.ALIGN_RIGHT
                tbl_Total.AddCell(TotalCell_Discount_percent, New System.Drawing.Point(empty_column, 2))
                empty_column += 1
            End If


            ' The VAT total is formatted with two decimals, whereas net, discounts and the grand
            ' total use four.
            Dim TotalCell_AmountVat As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.creditnote.TotalVat, 2) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            TotalCell_AmountVat.Border = iTextSharp.text.Rectangle.NO_BORDER
            TotalCell_AmountVat.HorizontalAlignment = Element.ALIGN_RIGHT
            tbl_Total.AddCell(TotalCell_AmountVat, New System.Drawing.Point(empty_column, 2))

            ' This rule sits on the same row as the label rule from the block above, so it is
            ' drawn between the VAT and the grand total amounts.
            Dim TotalCell_Sigmax2 As New Cell(New Phrase("___________", m_Css.tLineFixSmall))
            TotalCell_Sigmax2.Border = iTextSharp.text.Rectangle.NO_BORDER
            TotalCell_Sigmax2.HorizontalAlignment = Element.ALIGN_RIGHT
            tbl_Total.AddCell(TotalCell_Sigmax2, New System.Drawing.Point(empty_column + 1, 2))
            ' The grand total carries a leading " - ", like the discount amounts.
            Dim TotalCell_AmountTotal As New Cell(New Phrase(" - " & returnToCurrencyDbl(m_myFactObject.creditnote.TotalAll, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            TotalCell_AmountTotal.Border = iTextSharp.text.Rectangle.NO_BORDER
            TotalCell_AmountTotal.HorizontalAlignment = Element.ALIGN_RIGHT
            tbl_Total.AddCell(TotalCell_AmountTotal, New System.Drawing.Point(empty_column + 2, 2))


            ' One cell object is placed at several positions: row empty_column + 3 in columns 0, 1
            ' and 2 forms a blank spacer row, and row empty_column + 4 in columns 1 and 2 pads
            ' beside the legal notice; with no discounts these are rows 4 and 5.
            Dim HeadCell_empty3 As New Cell(New Phrase(" ", m_Css.tTenBold))
            HeadCell_empty3.Leading = 8
            HeadCell_empty3.VerticalAlignment = Element.ALIGN_MIDDLE
            HeadCell_empty3.Border = iTextSharp.text.Rectangle.NO_BORDER
            tbl_Total.AddCell(HeadCell_empty3, New System.Drawing.Point(empty_column + 3, 0))
            tbl_Total.AddCell(HeadCell_empty3, New System.Drawing.Point(empty_column + 3, 1))
            tbl_Total.AddCell(HeadCell_empty3, New System.Drawing.Point(empty_column + 3, 2))
            ' The legal notice text comes from the application setting myCreditnote_Legalnotice
            ' and sits in the wide column 0, below the spacer row.
            Dim Totalcell_legal As New Cell(New Phrase(My.Settings.myCreditnote_Legalnotice, m_Css.tSmall))
            Totalcell_legal.Leading = 8
            Totalcell_legal.HorizontalAlignment = Element.ALIGN_LEFT   'instead of ALIGN_MIDDLE
            Totalcell_legal.Border = iTextSharp.text.Rectangle.NO_BORDER
            Totalcell_legal.UseVariableBorders = True
            tbl_Total.AddCell(Totalcell_legal, New System.Drawing.Point(empty_column + 4, 0))
            tbl_Total.AddCell(HeadCell_empty3, New System.Drawing.Point(empty_column + 4, 1))
            tbl_Total.AddCell(HeadCell_empty3, New System.Drawing.Point(empty_column + 4, 2))


            whichDoc.Add(tbl_Total)
            ' The remark is printed only when useRemark is True; its title and text are separate
            ' paragraphs, framed above and below by the shared rule paragraph.
            If m_myFactObject.creditnote.useRemark = True Then
                Dim remarkPar As New Paragraph
                remarkPar.Alignment = 1
                Dim remarkTitle As New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                remarkPar.Add(remarkTitle)

                Dim remarkPar2 As New Paragraph
                remarkPar2.Alignment = 1
                Dim remarkChunk As New Chunk(m_myFactObject.creditnote.remark, m_Css.tMedium)
                remarkPar2.Add(remarkChunk)

                whichDoc.Add(HeadParagraph2)
                whichDoc.Add(remarkPar)
                whichDoc.Add(remarkPar2)
                whichDoc.Add(HeadParagraph2)

            End If


        Catch ex As DocumentException
            ' Each handled error is logged through Main.err with a translated context message and
            ' then shown to the user; it is not rethrown, so execution continues after End Try.
            Main.err.appendError(ex, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(ex.Message)

        Catch ioEx As IOException
            Main.err.appendError(ioEx, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioEx.Message)
        End Try
        ' When printDuplex is True, a new page is requested before closing; this must come before
        ' Close, since nothing can be added to the document once it is closed.
        If m_myFactObject.printDuplex = True Then whichDoc.NewPage()
        ' Close finishes the document, so the returned object is the caller's own document
        ' instance, already closed, and no further content can be added to it.
        whichDoc.Close()
        Return whichDoc
    End Function


End Class
