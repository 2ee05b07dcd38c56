' Renders an incoming invoice held in m_myFactObject into the iTextSharp document it is given,
' then closes that document and hands the same object back. The page is built from top to bottom:
' logo and company name, a company letterhead table, a supplier and invoice-number table, a
' line-item header, one row per product, a totals block and an optional remark. Every label is
' looked up by a bracketed key through mMessages.translateEntry, and every font comes from m_Css.
' Document and I/O errors are logged and shown in a message box, after which the duplex page break
' and the close still run.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO

Partial Public Class template_Default

#Region " Template 1 'Generate Invoice' "

    ''' <summary>
    ''' Expects a document that this method opens itself, since margins are set and Open is called
    ''' below. The caller gets back the same instance, already closed.
    ''' </summary>
    Private Function generateInDoc_Template_1(ByVal whichDoc As iTextSharp.text.Document) As iTextSharp.text.Document

        ' Only DocumentException and IOException are caught here. Any other exception leaves the
        ' method before the duplex page break and Close further down are reached.
        Try

            '--- Fetch In house logo
                Dim absoluteFilePath As String = IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)

                ' Splitting the assembly folder on backslashes and joining every segment back
                ' rebuilds the same folder with a trailing separator, e.g. C:\App\bin becomes
                ' C:\App\bin\. A path of fewer than three segments, such as C:\bin, is used as it
                ' is, with a trailing backslash added when missing.
                Dim solutionDir() As String = absoluteFilePath.Split("\"c, "/"c)
                Dim combinedLogoPath As String = ""

                If solutionDir.Length > 2 Then

                    For pathIndex As Integer = 0 To solutionDir.GetUpperBound(0)
                        combinedLogoPath = combinedLogoPath & solutionDir(pathIndex) & "\"
                    Next

                Else
                    combinedLogoPath = absoluteFilePath.TrimEnd("\"c) & "\"

                End If

                Dim imageFromFile As Image
                ' Image resolves to iTextSharp.text.Image through the imports. The logo is read
                ' from inhouse.bmp in the folder built above.
                imageFromFile = Image.GetInstance(combinedLogoPath & "inhouse.bmp")
                ' The logo is stretched to exactly 100 by 50 points, whatever its own aspect
                ' ratio.
                imageFromFile.ScaleAbsolute(100.0F, 50.0F)
                ' Wrapping the image in a Chunk with offsets 15 and -15 shifts it right and down
                ' from the text baseline, and keeps it inside its own paragraph as inline content.
                Dim ShopLogoChunk As New Chunk(imageFromFile, 15, -15)

                Dim doc As iTextSharp.text.Document = whichDoc
                Dim imageParagraph As New Paragraph
                Dim centerParagraph As New Paragraph
                Dim companyParagraph As New Paragraph

                Dim headerChunk As New Chunk(m_myFactObject.compName, iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 20))
                imageParagraph.Add(ShopLogoChunk)
                centerParagraph.Add(headerChunk)
                ' Alignment 1 is Element.ALIGN_CENTER, so the company name is centered under the
                ' logo.
                centerParagraph.Alignment = 1

                ' Margins are left, right, top and bottom in points. They are set before Open so
                ' the first page already uses them, and the 120-point bottom margin keeps content
                ' well above the page foot.
                doc.SetMargins(20, 20, 40, 120)

                ' Open must come before any Add, because iTextSharp rejects content added to a
                ' document that is not open.
                doc.Open()

                doc.Add(imageParagraph)
                doc.Add(centerParagraph)

                ' Table(4, 4) means four columns and four rows. In AddCell the Point carries the
                ' row in X and the column in Y, so each group below fills one column from top to
                ' bottom: column 0 holds company, street, zip and city, and country; column 1
                ' holds VAT, a blank, phone and fax; column 2 holds bank name, account, BIC and
                ' IBAN; column 3 holds web site, e-mail and two blanks.
                Dim l_Table_1 As New Table(4, 4)
                ' With AutoFillEmptyCells off, positions that are never given a cell stay empty,
                ' so blank Phrase cells are added explicitly wherever a slot should still take up
                ' a line.
                l_Table_1.AutoFillEmptyCells = False
                l_Table_1.Border = 0
                l_Table_1.Alignment = Element.ALIGN_MIDDLE

                Dim l_CompanyCell As New Cell(New Phrase(m_myFactObject.compName, m_Css.tSmall))
                l_CompanyCell.Border = 0
                l_Table_1.AddCell(l_CompanyCell, New Point(0, 0))

                Dim l_AdressCell As New Cell(New Phrase(m_myFactObject.adressStreet, m_Css.tSmall))
                l_AdressCell.Border = 0
                l_Table_1.AddCell(l_AdressCell, New Point(1, 0))

                Dim l_TownCell As New Cell(New Phrase(m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tSmall))
                l_TownCell.Border = 0
                l_Table_1.AddCell(l_TownCell, New Point(2, 0))

                Dim l_CountryCell As New Cell(New Phrase(m_myFactObject.adressCountry.name, m_Css.tSmall))
                l_CountryCell.Border = 0
                l_Table_1.AddCell(l_CountryCell, New Point(3, 0))

                '----- new row

                Dim l_VatCell As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.VatNr, m_Css.tSmall))
                l_VatCell.Border = 0
                l_Table_1.AddCell(l_VatCell, New Point(0, 1))

                ' The empty cell fills row 1 of column 1, so phone and fax line up with the town
                ' and country lines in column 0.
                Dim l_semicell As New Cell(New Phrase("", m_Css.tSmall))
                l_semicell.Border = 0
                l_Table_1.AddCell(l_semicell, New Point(1, 1))

                Dim l_TelCell As New Cell(New Phrase(mMessages.translateEntry("<Tel>") & " : " & m_myFactObject.telNr, m_Css.tSmall))
                l_TelCell.Border = 0
                l_Table_1.AddCell(l_TelCell, New Point(2, 1))

                Dim l_FaxCell As New Cell(New Phrase(mMessages.translateEntry("<Fax>") & " : " & m_myFactObject.faxNr, m_Css.tSmall))
                l_FaxCell.Border = 0
                l_Table_1.AddCell(l_FaxCell, New Point(3, 1))

                '----- new row

                Dim l_bankbankCell As New Cell(New Phrase(m_myFactObject.bankBank.name, m_Css.tSmall))
                l_bankbankCell.Border = 0
                l_Table_1.AddCell(l_bankbankCell, New Point(0, 2))

                Dim l_AccountCell As New Cell(New Phrase(m_myFactObject.bankAccount, m_Css.tSmall))
                l_AccountCell.Border = 0
                l_Table_1.AddCell(l_AccountCell, New Point(1, 2))

                Dim l_BicCell As New Cell(New Phrase(mMessages.translateEntry("<BIC>") & " : " & m_myFactObject.bankBank.bic, m_Css.tSmall))
                l_BicCell.Border = 0
                l_Table_1.AddCell(l_BicCell, New Point(2, 2))

                Dim l_IbanCell As New Cell(New Phrase(mMessages.translateEntry("<Iban>") & " : " & m_myFactObject.bankIban, m_Css.tSmall))
                l_IbanCell.Border = 0
                l_Table_1.AddCell(l_IbanCell, New Point(3, 2))

                '----- new row

                Dim l_WebsiteCell As New Cell(New Phrase(m_myFactObject.webAdress, m_Css.tSmall))
                l_WebsiteCell.Border = 0
                l_Table_1.AddCell(l_WebsiteCell, New Point(0, 3))

                Dim l_EmailCell As New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmall))
                l_EmailCell.Border = 0
                l_Table_1.AddCell(l_EmailCell, New Point(1, 3))

                Dim l_dummyCell As New Cell(New Phrase("", m_Css.tSmall))
                l_dummyCell.Border = 0
                l_Table_1.AddCell(l_dummyCell, New Point(2, 3))

                Dim l_dummyCell2 As New Cell(New Phrase("", m_Css.tSmall))
                l_dummyCell2.Border = 0
                l_Table_1.AddCell(l_dummyCell2, New Point(3, 3))

    
                doc.Add(l_Table_1)

                '--- second table

                Dim l_Table_2 As New Table(3, 4)
                l_Table_2.Alignment = Element.ALIGN_MIDDLE
                l_Table_2.AutoFillEmptyCells = False
                l_Table_2.Border = 0

                Dim l_dateCell As New Cell(New Phrase(mMessages.translateEntry("<Invoice date>") & " : " & m_myFactObject.in_Invoice.invoice_date, m_Css.tMediumBold))
                l_dateCell.Border = 0
                l_Table_2.AddCell(l_dateCell, New Point(0, 0))

                Dim l_custCell As New Cell(New Phrase(mMessages.translateEntry("<Supplier>") & " : " & m_myFactObject.in_Invoice.completeSupplier.id, m_Css.tMediumBold))
                l_custCell.Border = 0
                l_Table_2.AddCell(l_custCell, New Point(1, 0))

                Dim l_vatCustomerCell As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.in_Invoice.completeSupplier.vat, m_Css.tMediumBold))
                l_vatCustomerCell.Border = 0
                l_Table_2.AddCell(l_vatCustomerCell, New Point(2, 0))

                Dim l_invoiceNrCell As New Cell(New Phrase(mMessages.translateEntry("<Invoice nr>") & " : " & m_myFactObject.in_Invoice.invoice_nr, m_Css.tBigBold))
                l_invoiceNrCell.Border = 0
                l_Table_2.AddCell(l_invoiceNrCell, New Point(3, 0))

                '--- new row

                Dim l_customerName As New Cell(New Phrase(m_myFactObject.in_Invoice.completeSupplier.name, m_Css.tMediumBold))
                l_customerName.Border = 0
                l_Table_2.AddCell(l_customerName, New Point(0, 2))

                Dim l_street As New Cell(New Phrase(m_myFactObject.in_Invoice.completeSupplier.adressStreet, m_Css.tMedium))
                l_street.Border = 0
                l_Table_2.AddCell(l_street, New Point(1, 2))

                Dim l_customerZipCity As New Cell(New Phrase(m_myFactObject.in_Invoice.completeSupplier.adressZip & " " & m_myFactObject.in_Invoice.completeSupplier.adressCity, m_Css.tMedium))
                l_customerZipCity.Border = 0
                l_Table_2.AddCell(l_customerZipCity, New Point(2, 2))

                Dim l_customerCountry As New Cell(New Phrase(m_myFactObject.in_Invoice.completeSupplier.adressCountry.name, m_Css.tMedium))
                l_customerCountry.Border = 0
                l_Table_2.AddCell(l_customerCountry, New Point(3, 2))


                doc.Add(l_Table_2)


                '--- separator

                Dim p As Paragraph = New Paragraph("  __________________________________________________", m_Css.tLineBold)
                p.Alignment = Element.ALIGN_MIDDLE

                ' p2 is a centered underscore rule. The same Paragraph instance is added after the
                ' product rows and twice around the remark.
                Dim p2 As Paragraph = New Paragraph("_____________________________________", m_Css.tLineFix)
                p2.Alignment = Element.ALIGN_CENTER

                ' Table(6, 1) is the single heading row of the item list. It is a separate table
                ' from the product rows, which share its widths.
                Dim l_Table_3 As New Table(6, 1)
                l_Table_3.Alignment = Element.ALIGN_MIDDLE
                l_Table_3.AutoFillEmptyCells = False
                ' Border 1 is the TOP border constant, and each heading cell's Border 2 is BOTTOM,
                ' giving a line above and below the headings.
                l_Table_3.Border = 1

                ' These are relative widths that add up to 100, so the description column gets 45
                ' percent. The same array is assigned to the product table so its columns line up
                ' under these headings.
                Dim widths() As Single = {10, 10, 45, 15, 10, 10}
                l_Table_3.Widths = widths

                ' Each heading ends with a line break and a space, which makes every heading cell
                ' two lines tall.
                Dim l_art_titleCell As New Cell(New Phrase(mMessages.translateEntry("<Article>") & " : " & vbCrLf & " ", m_Css.tSmall))
                l_art_titleCell.Border = 2
                l_Table_3.AddCell(l_art_titleCell, New Point(0, 0))

                Dim l_qty_titleCell As New Cell(New Phrase(mMessages.translateEntry("<#>") & " : " & vbCrLf & " ", m_Css.tSmall))
                l_qty_titleCell.Border = 2
                l_Table_3.AddCell(l_qty_titleCell, New Point(0, 1))

                Dim l_desc_titleCell As New Cell(New Phrase(mMessages.translateEntry("<Description>") & " : " & vbCrLf & " ", m_Css.tSmall))
                l_desc_titleCell.Border = 2
                l_Table_3.AddCell(l_desc_titleCell, New Point(0, 2))

                Dim l_price_titleCell As New Cell(New Phrase(mMessages.translateEntry("<Price>") & " : " & vbCrLf & " ", m_Css.tSmall))
                l_price_titleCell.Border = 2
                l_Table_3.AddCell(l_price_titleCell, New Point(0, 3))

                Dim l_vat_titleCell As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & vbCrLf & " ", m_Css.tSmall))
                l_vat_titleCell.Border = 2
                l_Table_3.AddCell(l_vat_titleCell, New Point(0, 4))

                Dim l_tot_titleCell As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : " & vbCrLf & " ", m_Css.tSmall))
                l_tot_titleCell.Border = 2
                l_Table_3.AddCell(l_tot_titleCell, New Point(0, 5))
    
                doc.Add(l_Table_3)

                '--- listOfProducts

                Dim length As Integer = 0
                ' The product count only sizes the initial rows of the product table. The rows are
                ' then addressed through the running index i.
                length = m_myFactObject.in_Invoice.listOfProducts.Count

                '--- Time for the tables

                Dim l_Table_4 As New Table(6, length)
                l_Table_4.Alignment = Element.ALIGN_MIDDLE
                l_Table_4.AutoFillEmptyCells = False
                l_Table_4.Border = 0
                l_Table_4.Widths = widths

                Dim i As Integer = 0

                For Each product As cProduct_In In m_myFactObject.in_Invoice.listOfProducts

                    ' Gross line total is quantity times net unit price times one plus the tax
                    ' percentage. For example, quantity 3, net price 10 and intax 21 give 3 × 10 ×
                    ' 1.21 = 36.3, which is passed to returnToCurrencyDbl with 2 in the last
                    ' column.
                    Dim totalline As Double = product.quantity * product.netprice * (1 + (product.intax / 100))

                    Dim l_prodcodeCell As New Cell(New Phrase(product.prodDetails.code, m_Css.tSmall))
                    l_prodcodeCell.Border = 0
                    ' Point(i, n) puts product i in row i and field n in column n, matching the
                    ' heading order of the table above.
                    l_Table_4.AddCell(l_prodcodeCell, New Point(i, 0))

                    ' The variable is reused for each column. Every New Cell is a separate object,
                    ' so cells already added to the table are not affected.
                    l_prodcodeCell = New Cell(New Phrase(CStr(product.quantity), m_Css.tSmall))
                    l_prodcodeCell.Border = 0
                    l_Table_4.AddCell(l_prodcodeCell, New Point(i, 1))

                    l_prodcodeCell = New Cell(New Phrase(product.prodDetails.description, m_Css.tSmall))
                    l_prodcodeCell.Border = 0
                    l_Table_4.AddCell(l_prodcodeCell, New Point(i, 2))

                    l_prodcodeCell = New Cell(New Phrase(returnToCurrencyDbl(product.netprice, 2), m_Css.tSmall))
                    l_prodcodeCell.Border = 0
                    l_Table_4.AddCell(l_prodcodeCell, New Point(i, 3))


                    ' The VAT column shows the raw tax percentage as text, not a tax amount.
                    l_prodcodeCell = New Cell(New Phrase(CStr(product.intax), m_Css.tSmall))
                    l_prodcodeCell.Border = 0
                    l_Table_4.AddCell(l_prodcodeCell, New Point(i, 4))

                    l_prodcodeCell = New Cell(New Phrase(returnToCurrencyDbl(totalline, 2), m_Css.tSmall))
                    l_prodcodeCell.Border = 0
                    l_Table_4.AddCell(l_prodcodeCell, New Point(i, 5))

                    ' i must advance once per product; otherwise every product would be written
                    ' into the same row.
                    i = i + 1

                Next


                doc.Add(l_Table_4)
                ' The rule closes the item list before the totals block.
                doc.Add(p2)

                ' create totals table and define column widths
                Dim widths2() As Single = {65, 15, 15, 5}
                ' Four columns and six rows. Column 0, the widest at 65, holds the due date, a
                ' blank, the paid status and the payment terms. Column 1 holds the labels and
                ' column 2 the matching values row by row: net, VAT, amount discount, percent
                ' discount, an underline and the grand total.
                Dim l_Table_5 As New Table(4, 6)
                l_Table_5.Alignment = Element.ALIGN_MIDDLE
                l_Table_5.AutoFillEmptyCells = False
                l_Table_5.Border = 0
                l_Table_5.Widths = widths2

                Dim l_dueDateCell As New Cell(New Phrase(mMessages.translateEntry("<Please pay before>") & " : " & m_myFactObject.in_Invoice.exp_date, m_Css.tMediumBold))
                l_dueDateCell.Border = 0
                l_Table_5.AddCell(l_dueDateCell, New Point(0, 0))

                Dim l_dummy1Cell As New Cell(New Phrase("", m_Css.tSmall))
                l_dummy1Cell.Border = 0
                l_Table_5.AddCell(l_dummy1Cell, New Point(1, 0))

                Dim l_al_dunno As Cell
                ' The payed flag alone decides between the already-paid message and the to-be-paid
                ' message.
                If (m_myFactObject.in_Invoice.payed = True) Then
                    l_al_dunno = New Cell(New Phrase(mMessages.translateEntry("<Invoice already payed>"), m_Css.tMedium))
                Else
                    l_al_dunno = New Cell(New Phrase(mMessages.translateEntry("<Invoice to be payed>"), m_Css.tMedium))
                End If
                l_al_dunno.Border = 0
                l_al_dunno.HorizontalAlignment = Element.ALIGN_RIGHT
                l_Table_5.AddCell(l_al_dunno, New Point(2, 0))


                Dim l_dummy4Cell As New Cell(New Phrase(mMessages.translateEntry("<Payment terms>") & " : " & m_myFactObject.in_Invoice.paymentType.Name, m_Css.tSmall))
                l_dummy4Cell.Border = 0
                l_Table_5.AddCell(l_dummy4Cell, New Point(3, 0))

                '--- new row

                Dim l_dummy2Cell As New Cell(New Phrase(mMessages.translateEntry("<Total net>") & " : ", m_Css.tMediumBold))
                l_dummy2Cell.Border = 0
                l_dummy2Cell.HorizontalAlignment = Element.ALIGN_RIGHT
                l_Table_5.AddCell(l_dummy2Cell, New Point(0, 1))

                Dim l_dummy0Cell As New Cell(New Phrase(mMessages.translateEntry("<Total vat>") & " : ", m_Css.tMediumBold))
                l_dummy0Cell.Border = 0
                l_dummy0Cell.HorizontalAlignment = Element.ALIGN_RIGHT
                l_Table_5.AddCell(l_dummy0Cell, New Point(1, 1))

                ' The discount label, like its value below, is added only when the amount discount
                ' is above zero. At zero or below, row 2 of columns 1 and 2 stays empty, leaving a
                ' blank line in the totals.
                If m_myFactObject.in_Invoice.amount_discount > 0 Then
                    Dim l_MdummyCell As New Cell(New Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                    l_MdummyCell.Border = 0
                    l_MdummyCell.HorizontalAlignment = Element.ALIGN_RIGHT
                    l_Table_5.AddCell(l_MdummyCell, New Point(2, 1))
                End If

                ' The percent-discount label and value follow the same rule in row 3. Both
                ' discounts can appear together.
                If m_myFactObject.in_Invoice.percent_discount > 0 Then
                    Dim separatadhecka As New Cell(New Phrase(" %: ", m_Css.tMediumBold))
                    separatadhecka.Border = 0
                    separatadhecka.HorizontalAlignment = Element.ALIGN_RIGHT
                    l_Table_5.AddCell(separatadhecka, New Point(3, 1))
                End If


                ' This short underline in row 4 sits above the grand total and is mirrored under
                ' the values in column 2.
                Dim l_dummyuCell As New Cell(New Phrase("__________", m_Css.tLineFixSmall))
                l_dummyuCell.Border = 0
                l_dummyuCell.HorizontalAlignment = Element.ALIGN_RIGHT
                l_Table_5.AddCell(l_dummyuCell, New Point(4, 1))

                Dim l_al_Dummy As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : ", m_Css.tMediumBold))
                l_al_Dummy.Border = 0
                l_al_Dummy.HorizontalAlignment = Element.ALIGN_RIGHT
                l_Table_5.AddCell(l_al_Dummy, New Point(5, 1))


                ' Net total, amount discount and grand total are formatted with 4 as the second
                ' argument, while VAT uses 2. Each amount is followed by the currency symbol.
                Dim l_totNetCell As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.in_Invoice.InvoiceTotalNet, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                l_totNetCell.Border = 0
                l_totNetCell.HorizontalAlignment = Element.ALIGN_RIGHT
                l_Table_5.AddCell(l_totNetCell, New Point(0, 2))

                Dim l_totvat0Cell As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.in_Invoice.InvoiceTotalVat, 2) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                l_totvat0Cell.Border = 0
                l_totvat0Cell.HorizontalAlignment = Element.ALIGN_RIGHT
                l_Table_5.AddCell(l_totvat0Cell, New Point(1, 2))

                If m_myFactObject.in_Invoice.amount_discount > 0 Then
                    ' The amount discount is printed with a leading minus as a deduction. The
                    ' value is taken from the invoice, not recomputed here.
                    Dim l_principalCell As New Cell(New Phrase(" - " & returnToCurrencyDbl(m_myFactObject.in_Invoice.amount_discount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                    l_principalCell.Border = 0
                    l_principalCell.HorizontalAlignment = Element.ALIGN_RIGHT
                    l_Table_5.AddCell(l_principalCell, New Point(2, 2))
                End If

                If m_myFactObject.in_Invoice.percent_discount > 0 Then
                    ' The percentage is concatenated without currency formatting, followed by a
                    ' percent sign.
                    Dim l_methoCell As New Cell(New Phrase(" - " & m_myFactObject.in_Invoice.percent_discount & " %", m_Css.tMediumBold))
                    l_methoCell.Border = 0
                    l_methoCell.HorizontalAlignment = Element.ALIGN_RIGHT
                    l_Table_5.AddCell(l_methoCell, New Point(3, 2))
                End If

                Dim l_metho1Cell As New Cell(New Phrase("___________", m_Css.tLineFixSmall))
                l_metho1Cell.Border = 0
                l_metho1Cell.HorizontalAlignment = Element.ALIGN_RIGHT
                l_Table_5.AddCell(l_metho1Cell, New Point(4, 2))

                ' InvoiceTotalAll is printed as stored on the invoice. This method does not check
                ' it against the net, VAT and discounts shown above.
                Dim l_totCell As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.in_Invoice.InvoiceTotalAll, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                l_totCell.Border = 0
                l_totCell.HorizontalAlignment = Element.ALIGN_RIGHT
                l_Table_5.AddCell(l_totCell, New Point(5, 2))


                doc.Add(l_Table_5)

                ' The remark block is added only when useRemark is set: a centered heading and the
                ' centered remark text, placed between two p2 rules.
                If (m_myFactObject.in_Invoice.useRemark = True) Then
                    Dim centerReminderParagraph As New Paragraph
                    centerReminderParagraph.Alignment = 1
                    Dim headerReminderChunk As New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                    centerReminderParagraph.Add(headerReminderChunk)


                    Dim centeredReminderParagraph2 As New Paragraph
                    centeredReminderParagraph2.Alignment = 1
                    Dim bodyReminderChunk As New Chunk(m_myFactObject.in_Invoice.remark, m_Css.tMedium)
                    centeredReminderParagraph2.Add(bodyReminderChunk)

                    doc.Add(p2)
                    doc.Add(centerReminderParagraph)
                    doc.Add(centeredReminderParagraph2)
                    doc.Add(p2)
                End If

        Catch ex As DocumentException

            ' The error is logged through Main.err and shown in a message box. Execution then
            ' continues after End Try, so the partly built document is still closed and returned.
            Main.err.appendError(ex, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(ex.Message)

        Catch ioe As IOException

            ' I/O errors get the same handling under their own translated label.
            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)

        End Try

        ' This sits outside the Try, so it also runs after a caught error. With printDuplex set, a
        ' new page is requested after the content, before the document is closed.
        If m_myFactObject.printDuplex = True Then
            whichDoc.NewPage()
        End If
    
        ' Close finishes the document on the normal path and after a caught DocumentException or
        ' IOException alike.
        whichDoc.Close()

        ' Returns the parameter object itself. doc inside the Try was only another reference to
        ' it.
        Return whichDoc

    End Function

#End Region

   

End Class
