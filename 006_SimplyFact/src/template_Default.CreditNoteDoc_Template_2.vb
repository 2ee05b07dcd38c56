' Builds a credit note PDF layout with iTextSharp into a Document supplied by the caller, then
' closes it. Data comes from m_myFactObject (company, customer, credit note lines, totals,
' currency, duplex flag), fonts come from m_Css, and labels are translated through mMessages.
' Content is appended top to bottom: logo and company name, a company address grid, a customer and
' credit-note block, a product header table and a detail table that share column widths, a totals
' table whose rows shift when discounts are present, and an optional remark. The document is
' opened and closed inside the method, so the Document returned is already finished.
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Configuration.ConfigurationSettings
Imports System.IO
Imports System.Reflection.Assembly
Imports SimplyFact.SimplyTemplateInterface
Imports System.Data.SqlClient
Imports SimplyFact.ZensaTo
Imports SimplyFact.TemplateParser


Partial Public Class template_Default
#Region "creditnote"
    ''' <summary>
    ''' Fills whichDoc in the order shown, because Document.Add appends sequentially. It returns the
    ''' same instance it received. Margins are set and the document is opened here, so whichDoc
    ''' should arrive unopened.
    ''' </summary>
    Private Function generateCreditNoteDoc_Template_2(ByVal whichDoc As Document) As Document

        ' Only DocumentException and IOException are caught. Any other exception leaves the method
        ' without reaching the duplex page break or Close below.
        Try

            Dim directoryPath As String = Path.GetDirectoryName(GetExecutingAssembly.Location)
            ' Splitting on both separators rebuilds the path with backslashes and a trailing one.
            ' For example, "C:\Apps\Fact" gives three segments and becomes "C:\Apps\Fact\".
            Dim aryfilname() As String = directoryPath.Split("\"c, "/"c)
            Dim tempPath As String = ""
            ' Two or fewer segments take the fallback branch. For example, a drive root "C:\"
            ' splits into "C:" and "", so its trailing backslash is trimmed and re-added to give
            ' "C:\".
            If (aryfilname.Length > 2) Then

                For i As Integer = 0 To aryfilname.GetUpperBound(0)

                    tempPath &= aryfilname(i) & "\"

                Next

            Else
                tempPath = directoryPath.TrimEnd("\"c) & "\"
            End If

            Dim img As iTextSharp.text.Image
            ' The logo is read from logo.bmp beside the executing assembly before the document is
            ' opened. ScaleAbsolute forces it to 100 by 50 points whatever its original aspect
            ' ratio.
            img = iTextSharp.text.Image.GetInstance(tempPath & "logo.bmp")
            img.ScaleAbsolute(100, 50)

            ' The image chunk is offset 15 horizontally and -15 vertically from where the chunk
            ' would otherwise sit.
            Dim imageChunk As New Chunk(img, 15, -15)

            Dim headerImage As New Paragraph

            Dim adressHeader As New Paragraph

            Dim titleHeader As New Paragraph

            ' The company name is set in 20 pt Helvetica bold and centred as the page heading.
            Dim compChunk As New Chunk(m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))

            headerImage.Add(imageChunk)

            adressHeader.Add(compChunk)
            adressHeader.Alignment = Element.ALIGN_CENTER

            ' Margins are left, right, top, bottom. They are set before Open so the first page
            ' uses them, and the 120 bottom margin keeps content clear of the page foot.
            whichDoc.SetMargins(20, 20, 40, 120)

            ' Open must come before any Add.
            whichDoc.Open()

            whichDoc.Add(headerImage)
            whichDoc.Add(adressHeader)

            ' Table(columns, rows) gives 4 by 4. AddCell takes Point(row, column), so the grid is
            ' filled column by column: column 0 holds the company address, column 1 VAT, tel and
            ' fax, column 2 bank data, and column 3 web and e-mail. With AutoFillEmptyCells off,
            ' the blank phrases hold empty slots explicitly.
            Dim tAdress As New Table(4, 4)
            tAdress.AutoFillEmptyCells = False
            tAdress.Border = 0
            tAdress.Alignment = Element.ALIGN_MIDDLE

            Dim cAdress0 As New Cell(New Phrase(m_myFactObject.compName, m_Css.tSmall))
            cAdress0.Border = 0
            tAdress.AddCell(cAdress0, New Point(0, 0))

            Dim cAdress1 As New Cell(New Phrase(m_myFactObject.adressStreet, m_Css.tSmall))
            cAdress1.Border = 0
            tAdress.AddCell(cAdress1, New Point(1, 0))

            Dim cAdress2 As New Cell(New Phrase(m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tSmall))
            cAdress2.Border = 0
            tAdress.AddCell(cAdress2, New Point(2, 0))

            Dim cAdress3 As New Cell(New Phrase(m_myFactObject.adressCountry.name, m_Css.tSmall))
            cAdress3.Border = 0
            tAdress.AddCell(cAdress3, New Point(3, 0))

            Dim cAdress4 As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.VatNr, m_Css.tSmall))
            cAdress4.Border = 0
            tAdress.AddCell(cAdress4, New Point(0, 1))

            Dim cAdress5 As New Cell(New Phrase("", m_Css.tSmall))
            cAdress5.Border = 0
            tAdress.AddCell(cAdress5, New Point(1, 1))

            Dim cAdress6 As New Cell(New Phrase(mMessages.translateEntry("<Tel>") & " : " & m_myFactObject.telNr, m_Css.tSmall))
            cAdress6.Border = 0
            tAdress.AddCell(cAdress6, New Point(2, 1))

            Dim cAdress7 As New Cell(New Phrase(mMessages.translateEntry("<Fax>") & " : " & m_myFactObject.faxNr, m_Css.tSmall))
            cAdress7.Border = 0
            tAdress.AddCell(cAdress7, New Point(3, 1))

            Dim cAdress8 As New Cell(New Phrase(m_myFactObject.bankBank.name, m_Css.tSmall))
            cAdress8.Border = 0
            tAdress.AddCell(cAdress8, New Point(0, 2))

            Dim cAdress9 As New Cell(New Phrase(m_myFactObject.bankAccount, m_Css.tSmall))
            cAdress9.Border = 0
            tAdress.AddCell(cAdress9, New Point(1, 2))

            Dim cAdress10 As New Cell(New Phrase(mMessages.translateEntry("<BIC>") & " : " & m_myFactObject.bankBank.bic, m_Css.tSmall))
            cAdress10.Border = 0
            tAdress.AddCell(cAdress10, New Point(2, 2))

            Dim cAdress11 As New Cell(New Phrase(mMessages.translateEntry("<Iban>") & " : " & m_myFactObject.bankIban, m_Css.tSmall))
            cAdress11.Border = 0
            tAdress.AddCell(cAdress11, New Point(3, 2))

            Dim cAdress12 As New Cell(New Phrase(m_myFactObject.webAdress, m_Css.tSmall))
            cAdress12.Border = 0
            tAdress.AddCell(cAdress12, New Point(0, 3))

            Dim cAdress13 As New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmall))
            cAdress13.Border = 0
            tAdress.AddCell(cAdress13, New Point(1, 3))

            Dim cAdress14 As New Cell(New Phrase("", m_Css.tSmall))
            cAdress14.Border = 0
            tAdress.AddCell(cAdress14, New Point(2, 3))

            Dim cAdress15 As New Cell(New Phrase("", m_Css.tSmall))
            cAdress15.Border = 0
            tAdress.AddCell(cAdress15, New Point(3, 3))

            whichDoc.Add(tAdress)

            ' Three columns and four rows. Credit note facts fill column 0, rows 0–3, and the
            ' customer address fills column 2. Column 1 gets no cell, so it stays blank as a gap
            ' between the two.
            Dim tInvoiceData As New Table(3, 4)
            tInvoiceData.Alignment = Element.ALIGN_MIDDLE
            tInvoiceData.AutoFillEmptyCells = False
            tInvoiceData.Border = 0

            Dim cInvoiceData0 As New Cell(New Phrase(mMessages.translateEntry("<Credit note date>") & " : " & m_myFactObject.creditnote.creditnote_date.ToString, m_Css.tMediumBold))
            cInvoiceData0.Border = 0
            tInvoiceData.AddCell(cInvoiceData0, New Point(0, 0))

            Dim cInvoiceData1 As New Cell(New Phrase(mMessages.translateEntry("<Customer>") & " : " & m_myFactObject.creditnote.completeCustomer.id.ToString, m_Css.tMediumBold))
            cInvoiceData1.Border = 0
            tInvoiceData.AddCell(cInvoiceData1, New Point(1, 0))

            Dim cInvoiceData2 As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.creditnote.completeCustomer.vat, m_Css.tMediumBold))
            cInvoiceData2.Border = 0
            tInvoiceData.AddCell(cInvoiceData2, New Point(2, 0))

            ' The credit note number uses the big bold font so it stands out from the other facts.
            Dim cInvoiceData3 As New Cell(New Phrase(mMessages.translateEntry("<Credit note nr>") & " : " & m_myFactObject.creditnote.creditnote_nr.ToString, m_Css.tBigBold))
            cInvoiceData3.Border = 0
            tInvoiceData.AddCell(cInvoiceData3, New Point(3, 0))

            Dim cInvoiceData4 As New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.name, m_Css.tMediumBold))
            cInvoiceData4.Border = 0
            tInvoiceData.AddCell(cInvoiceData4, New Point(0, 2))

            Dim cInvoiceData5 As New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.adressStreet, m_Css.tMedium))
            cInvoiceData5.Border = 0
            tInvoiceData.AddCell(cInvoiceData5, New Point(1, 2))

            Dim cInvoiceData6 As New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.adressZip & " " & m_myFactObject.creditnote.completeCustomer.adressCity, m_Css.tMedium))
            cInvoiceData6.Border = 0
            tInvoiceData.AddCell(cInvoiceData6, New Point(2, 2))

            Dim cInvoiceData7 As New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.adressCountry.name, m_Css.tMedium))
            cInvoiceData7.Border = 0
            tInvoiceData.AddCell(cInvoiceData7, New Point(3, 2))

            whichDoc.Add(tInvoiceData)

            Dim lineParag0 As Paragraph
            lineParag0 = New Paragraph("  __________________________________________________", m_Css.tLineBold)
            lineParag0.Alignment = Element.ALIGN_MIDDLE

            Dim lineParag1 As Paragraph
            ' This separator paragraph is reused after the product rows and around the remark.
            lineParag1 = New Paragraph("_____________________________________", m_Css.tLineFix)
            lineParag1.Alignment = Element.ALIGN_CENTER

            ' A single-row header table. Its widths array is later given to tListOfProd as well,
            ' so header and detail columns line up although they are separate tables. The relative
            ' widths total 100, giving the description 45 percent.
            Dim tProducts As New Table(6, 1)
            tProducts.Alignment = Element.ALIGN_MIDDLE
            tProducts.AutoFillEmptyCells = False
            Dim aryliWidths As Single() = New Single() {10, 10, 45, 15, 10, 10}
            ' In iText border flags, 1 is the top edge and 2 is the bottom edge. The table gets a
            ' top rule and each header cell a bottom rule.
            tProducts.Border = 1
            tProducts.Widths = aryliWidths

            ' The trailing newline and space make every header cell two lines tall.
            Dim cProducts0 As New Cell(New Phrase(mMessages.translateEntry("<Article>") & " : " & vbNewLine & " ", m_Css.tSmall))
            cProducts0.Border = 2
            tProducts.AddCell(cProducts0, New Point(0, 0))


            ' Here Point(0, c) means row 0, column c.
            Dim cProducts1 As New Cell(New Phrase(mMessages.translateEntry("<#>") & " : " & vbNewLine & " ", m_Css.tSmall))
            cProducts1.Border = 2
            tProducts.AddCell(cProducts1, New Point(0, 1))

            Dim cProducts2 As New Cell(New Phrase(mMessages.translateEntry("<Description>") & " : " & vbNewLine & " ", m_Css.tSmall))
            cProducts2.Border = 2
            tProducts.AddCell(cProducts2, New Point(0, 2))

            Dim cProducts3 As New Cell(New Phrase(mMessages.translateEntry("<Price>") & " : " & vbNewLine & " ", m_Css.tSmall))
            cProducts3.Border = 2
            tProducts.AddCell(cProducts3, New Point(0, 3))

            Dim cProducts4 As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & vbNewLine & " ", m_Css.tSmall))
            cProducts4.Border = 2
            tProducts.AddCell(cProducts4, New Point(0, 4))

            Dim cProducts5 As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : " & vbNewLine & " ", m_Css.tSmall))
            cProducts5.Border = 2
            tProducts.AddCell(cProducts5, New Point(0, 5))

            whichDoc.Add(tProducts)

            ' The detail table gets one row per credit note line. An empty list gives a table with
            ' no rows added.
            Dim nRows As Integer = 0
            nRows = m_myFactObject.creditnote.listOfCreditNotesProducts.Count


            Dim tListOfProd As New Table(6, nRows)
            tListOfProd.Alignment = Element.ALIGN_MIDDLE
            tListOfProd.AutoFillEmptyCells = False
            tListOfProd.Border = 0

            tListOfProd.Widths = aryliWidths
            Dim j As Integer = 0

            ' j is the row index. The column order (code, quantity, description, price, VAT rate,
            ' line total) must match the header order above, or values land under the wrong
            ' titles.
            For Each curproduct As cProduct_Creditnote In m_myFactObject.creditnote.listOfCreditNotesProducts

                ' The line total includes tax. For example, quantity 2 at net price 10 with tax 21
                ' gives 2 × 10 × 1.21 = 24.2.
                Dim totalLine As Double = (curproduct.quantity * curproduct.netprice * (1 + (curproduct.tax) / 100))


                Dim cProdDetails0 As New Cell(New Phrase(curproduct.prodOutDetails.prodDetails.code, m_Css.tSmall))
                cProdDetails0.Border = 0
                tListOfProd.AddCell(cProdDetails0, New Point(j, 0))

                ' The numeric quantity and, below, the tax rely on Visual Basic's implicit
                ' conversion to text for the Phrase constructor.
                Dim cProdDetails2 As New Cell(New Phrase(curproduct.quantity, m_Css.tSmall))
                cProdDetails2.Border = 0
                tListOfProd.AddCell(cProdDetails2, New Point(j, 1))

                Dim cProdDetails1 As New Cell(New Phrase(curproduct.prodOutDetails.prodDetails.description, m_Css.tSmall))
                cProdDetails1.Border = 0
                tListOfProd.AddCell(cProdDetails1, New Point(j, 2))

                ' The net price and line total pass through returnToCurrencyDbl with 2 as its
                ' second argument. The tax rate is printed raw, without a percent sign.
                Dim cProdDetails3 As New Cell(New Phrase(returnToCurrencyDbl(curproduct.netprice, 2), m_Css.tSmall))
                cProdDetails3.Border = 0
                tListOfProd.AddCell(cProdDetails3, New Point(j, 3))

                Dim cProdDetails4 As New Cell(New Phrase(curproduct.tax, m_Css.tSmall))
                cProdDetails4.Border = 0
                tListOfProd.AddCell(cProdDetails4, New Point(j, 4))

                Dim cProdDetails5 As New Cell(New Phrase(returnToCurrencyDbl(totalLine, 2), m_Css.tSmall))
                cProdDetails5.Border = 0
                tListOfProd.AddCell(cProdDetails5, New Point(j, 5))

                j = j + 1

            Next

            whichDoc.Add(tListOfProd)
            whichDoc.Add(lineParag1)

            ' Totals table widths are 65, 15, 15 and 5.
            Dim arylifNetWidths As Single() = New Single() {65, 15, 15, 5}
            ' Points are again (row, column). Column 0 holds blank placeholders and later the
            ' legal notice, column 1 the labels and column 2 the amounts.
            Dim tProductNet As New Table(4, 6)
            tProductNet.Alignment = Element.ALIGN_MIDDLE
            tProductNet.AutoFillEmptyCells = False
            tProductNet.Border = 0
            tProductNet.Widths = arylifNetWidths

            Dim cNetProd0 As New Cell(New Phrase("", m_Css.tMediumBold))
            cNetProd0.Border = 0
            tProductNet.AddCell(cNetProd0, New Point(0, 0))

            Dim cNetProd1 As New Cell(New Phrase("", m_Css.tSmall))
            cNetProd1.Border = 0
            tProductNet.AddCell(cNetProd1, New Point(1, 0))

            Dim cNetProd2 As New Cell(New Phrase("", m_Css.tMediumBold))
            cNetProd2.Border = 0
            cNetProd2.HorizontalAlignment = Element.ALIGN_RIGHT
            tProductNet.AddCell(cNetProd2, New Point(2, 0))

            Dim cNetProd5 As New Cell(New Phrase("", m_Css.tSmall))
            cNetProd5.Border = 0
            tProductNet.AddCell(cNetProd5, New Point(3, 0))

            Dim cNetProd6 As New Cell(New Phrase(mMessages.translateEntry("<Total net>") & " : ", m_Css.tMediumBold))
            cNetProd6.Border = 0
            cNetProd6.HorizontalAlignment = Element.ALIGN_RIGHT
            tProductNet.AddCell(cNetProd6, New Point(0, 1))

            ' Despite its name, cNetProd7ColsNr is a row index. It starts at 1 because Total net
            ' sits in row 0, and each present discount pushes Total vat, the rule and Total down
            ' one row. With both discounts, the rows are: net 0, amount discount 1, percent
            ' discount 2, VAT 3, rule 4, total 5, spacer 6, notice 7.
            Dim cNetProd7ColsNr As Integer = 1

            If m_myFactObject.creditnote.amount_discount > 0 Then

                Dim cNetProd7 As New Cell(New Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                cNetProd7.Border = 0
                cNetProd7.HorizontalAlignment = Element.ALIGN_RIGHT
                tProductNet.AddCell(cNetProd7, New Point(cNetProd7ColsNr, 1))
                cNetProd7ColsNr += 1
            End If

            ' The percent discount uses the same "<Discount>" label as the fixed-amount discount.
            If m_myFactObject.creditnote.percent_discount > 0 Then

                Dim cNetProd7p As New Cell(New Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                cNetProd7p.Border = 0
                cNetProd7p.HorizontalAlignment = Element.ALIGN_RIGHT
                tProductNet.AddCell(cNetProd7p, New Point(cNetProd7ColsNr, 1))
                cNetProd7ColsNr += 1
            End If

            Dim cNetProd9 As New Cell(New Phrase(mMessages.translateEntry("<Total vat>") & " : ", m_Css.tMediumBold))
            cNetProd9.Border = 0
            cNetProd9.HorizontalAlignment = Element.ALIGN_RIGHT
            tProductNet.AddCell(cNetProd9, New Point(cNetProd7ColsNr, 1))


            ' The underscore cell draws a rule above the Total row in the label column; a matching
            ' one is placed in the amount column.
            Dim cNetProd8 As New Cell(New Phrase("__________", m_Css.tLineFixSmall))
            cNetProd8.Border = 0
            cNetProd8.HorizontalAlignment = Element.ALIGN_RIGHT
            tProductNet.AddCell(cNetProd8, New Point(cNetProd7ColsNr + 1, 1))

            Dim cNetProd10 As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : ", m_Css.tMediumBold))
            cNetProd10.Border = 0
            cNetProd10.HorizontalAlignment = Element.ALIGN_RIGHT
            tProductNet.AddCell(cNetProd10, New Point(cNetProd7ColsNr + 2, 1))

            ' Total net is passed with 4 as the returnToCurrencyDbl argument, followed by the
            ' currency symbol.
            Dim cNetProd0T As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.creditnote.TotalNet, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            cNetProd0T.Border = 0
            cNetProd0T.HorizontalAlignment = Element.ALIGN_RIGHT
            tProductNet.AddCell(cNetProd0T, New Point(0, 2))


            ' The counter is reset so amounts fill the same rows as their labels. The two discount
            ' conditions below must stay identical to those above, or amounts shift against their
            ' labels.
            cNetProd7ColsNr = 1
            If m_myFactObject.creditnote.amount_discount > 0 Then

                ' A fixed-amount discount prints amount_discount itself with a leading " - ".
                Dim cNetProd7T As New Cell(New Phrase(" - " & returnToCurrencyDbl(m_myFactObject.creditnote.amount_discount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                cNetProd7T.Border = 0
                cNetProd7T.HorizontalAlignment = Element.ALIGN_RIGHT
                tProductNet.AddCell(cNetProd7T, New Point(cNetProd7ColsNr, 2))

                cNetProd7ColsNr += 1
            End If


            If m_myFactObject.creditnote.percent_discount > 0 Then


                ' A percent discount prints the derived DiscountAmount, not the percentage.
                Dim cNetProd7Tp As New Cell(New Phrase(" - " & returnToCurrencyDbl(m_myFactObject.creditnote.DiscountAmount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                cNetProd7Tp.Border = 0
                cNetProd7Tp.HorizontalAlignment = Element.ALIGN_RIGHT
                tProductNet.AddCell(cNetProd7Tp, New Point(cNetProd7ColsNr, 2))

                cNetProd7ColsNr += 1


            End If


            ' Total VAT is the only total passed with 2 instead of 4 and shown without a minus
            ' sign.
            Dim cNetProd9T As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.creditnote.TotalVat, 2) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            cNetProd9T.Border = 0
            cNetProd9T.HorizontalAlignment = Element.ALIGN_RIGHT
            tProductNet.AddCell(cNetProd9T, New Point(cNetProd7ColsNr, 2))

            Dim cNetProd8T As New Cell(New Phrase("___________", m_Css.tLineFixSmall))
            cNetProd8T.Border = 0
            cNetProd8T.HorizontalAlignment = Element.ALIGN_RIGHT
            tProductNet.AddCell(cNetProd8T, New Point(cNetProd7ColsNr + 1, 2))

            ' The grand total is prefixed with " - ", like the discounts.
            Dim cNetProd10T As New Cell(New Phrase(" - " & returnToCurrencyDbl(m_myFactObject.creditnote.TotalAll, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))

            cNetProd10T.Border = 0
            cNetProd10T.HorizontalAlignment = Element.ALIGN_RIGHT
            tProductNet.AddCell(cNetProd10T, New Point(cNetProd7ColsNr + 2, 2))

            ' One blank cell object is reused as a spacer: across row n+3 in all three used
            ' columns, and in row n+4 beside the notice. Leading 8 keeps these rows short.
            Dim testCell As Cell = New Cell(New Phrase(" ", m_Css.tTenBold))
            testCell.Leading = 8
            testCell.VerticalAlignment = Element.ALIGN_MIDDLE
            testCell.Border = 0

            tProductNet.AddCell(testCell, New Point(cNetProd7ColsNr + 3, 0))
            tProductNet.AddCell(testCell, New Point(cNetProd7ColsNr + 3, 1))
            tProductNet.AddCell(testCell, New Point(cNetProd7ColsNr + 3, 2))

            ' The legal notice text comes from application settings. It sits in the wide column 0
            ' of the last row, below the spacer row.
            Dim cInvoiceDataLN As Cell = New Cell(New Phrase(My.Settings.myCreditnote_Legalnotice, m_Css.tSmall))
            cInvoiceDataLN.Leading = 8
            cInvoiceDataLN.HorizontalAlignment = Element.ALIGN_LEFT
            cInvoiceDataLN.Border = 0
            cInvoiceDataLN.UseVariableBorders = True

            tProductNet.AddCell(cInvoiceDataLN, New Point(cNetProd7ColsNr + 4, 0))
            tProductNet.AddCell(testCell, New Point(cNetProd7ColsNr + 4, 1))
            tProductNet.AddCell(testCell, New Point(cNetProd7ColsNr + 4, 2))

            whichDoc.Add(tProductNet)

            ' The remark block is added only when useRemark is True. It is framed by the separator
            ' line above and below, with a centred title.
            If m_myFactObject.creditnote.useRemark = True Then
                Dim remarkTitleParag As Paragraph
                remarkTitleParag = New Paragraph()
                remarkTitleParag.Alignment = Element.ALIGN_CENTER
                Dim remarkTitleChunk As Chunk
                remarkTitleChunk = New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                remarkTitleParag.Add(remarkTitleChunk)

                Dim remarkParag As Paragraph
                remarkParag = New Paragraph()
                remarkParag.Alignment = Element.ALIGN_CENTER
                Dim testC As Chunk
                testC = New Chunk(m_myFactObject.creditnote.remark, m_Css.tMedium)
                remarkParag.Add(testC)
                whichDoc.Add(lineParag1)
                whichDoc.Add(remarkTitleParag)
                whichDoc.Add(remarkParag)
                whichDoc.Add(lineParag1)

            End If

        Catch de As DocumentException
            ' The error is logged to the shared error collector with a translated context and
            ' shown to the user. Execution then continues, so the document is still closed and
            ' returned with whatever was added before the failure.
            Main.err.appendError(de, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(de.Message)
        Catch ioe As IOException
            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        End Try

        ' A new page is requested before closing only when duplex printing is set.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()
        End If
        ' After Close the document accepts no further content, so callers cannot append to the
        ' returned instance.
        whichDoc.Close()

        Return whichDoc
    End Function
#End Region



End Class
