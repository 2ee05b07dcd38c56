' Builds a payment-reminder PDF for the current outgoing invoice with iTextSharp and returns the
' same Document it was given. The page margins are chosen first, then the document is opened.
' Content follows top to bottom: the logo and company name, then a grid of company contact and
' bank details, then the invoice and customer block. After that come a six-column product table, a
' totals block and a free text line. Every value comes from the shared m_myFactObject, labels are
' translated through mMessages, and fonts come from m_Css. The document is closed before it is
' returned, so callers must not add further content.
Imports System.Windows.Forms
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.IO
Partial Public Class template_Default

    ''' <summary>
    ''' whichDoc must not be open yet, because its margins are set before Open. useEuroForm takes
    ''' priority over the duplex setting when the margins are chosen.
    ''' </summary>
    Private Function generateOutReminderDoc_Custom_2(ByVal whichDoc As Document, ByVal useEuroForm As Boolean) As Document
        ' Only DocumentException and IOException are caught, logged and shown to the user; any
        ' other exception leaves the function before the duplex page break and Close below.
        Try
            ' The logo is read from the application folder.
            Dim i1 As Image = Image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))
            ' The logo is forced to 100 by 50 points whatever its source size, so the aspect ratio
            ' is not kept.
            i1.ScaleAbsolute(100.0F, 50.0F)
            ' The image is wrapped in a Chunk offset by 15 horizontally and -15 vertically, so it
            ' sits inside a paragraph instead of being placed absolutely.
            Dim c As New Chunk(i1, 15, -15)

            Dim c1CompNameImg As New Paragraph
            Dim c2CompNameText As New Paragraph

            Dim c4 As New Paragraph
            Dim c3CompName As Chunk = New Chunk(m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))
            c1CompNameImg.Add(c)
            c2CompNameText.Add(c3CompName)
            c2CompNameText.Alignment = Element.ALIGN_CENTER

            ' SetMargins takes left, right, top and bottom. The euro form keeps 20 at each side
            ' and reserves 240 at the bottom, duplex printing reserves 40, and the default
            ' reserves 120.
            If useEuroForm = True Then
                whichDoc.SetMargins(20, 20, 40, 240)
            ElseIf m_myFactObject.printDuplex = True Then
                whichDoc.SetMargins(0, 0, 40, 40)
            Else
                whichDoc.SetMargins(0, 0, 40, 120)
            End If
            ' Open must come after SetMargins so that the chosen margins already apply to the
            ' first page.
            whichDoc.Open()
            whichDoc.Add(c1CompNameImg)
            whichDoc.Add(c2CompNameText)

            ''HEADER
            Dim table4HeaderComp As New Table(4, 4)
            ' With AutoFillEmptyCells off, positions that never get a cell stay blank, so the
            ' empty phrases below are added on purpose to keep those grid spots filled.
            table4HeaderComp.AutoFillEmptyCells = False
            table4HeaderComp.Border = 0
            table4HeaderComp.Alignment = Element.ALIGN_MIDDLE
            Dim hF_ComapnyName As New Cell(New Phrase(m_myFactObject.compName, m_Css.tSmall))
            hF_ComapnyName.Border = 0
            table4HeaderComp.AddCell(hF_ComapnyName, New Point(0, 0))
            Dim hF_ComapnyStreet As New Cell(New Phrase(m_myFactObject.adressStreet, m_Css.tSmall))
            hF_ComapnyStreet.Border = 0
            table4HeaderComp.AddCell(hF_ComapnyStreet, New Point(1, 0))
            Dim hF_ComapnyCityZip As New Cell(New Phrase(m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tSmall))
            hF_ComapnyCityZip.Border = 0
            table4HeaderComp.AddCell(hF_ComapnyCityZip, New Point(2, 0))

            Dim hF_comapnyCountry As New Cell(New Phrase(m_myFactObject.adressCountry.name, m_Css.tSmall))
            hF_comapnyCountry.Border = 0
            table4HeaderComp.AddCell(hF_comapnyCountry, New Point(3, 0))

            Dim hF_ComapnyVatNr As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.VatNr, m_Css.tSmall))
            hF_ComapnyVatNr.Border = 0
            table4HeaderComp.AddCell(hF_ComapnyVatNr, New Point(0, 1))
            Dim hF_ComapnyDummy As New Cell(New Phrase("", m_Css.tSmall))
            hF_ComapnyDummy.Border = 0
            table4HeaderComp.AddCell(hF_ComapnyDummy, New Point(1, 1))

            Dim hF_ComapnyTel As New Cell(New Phrase(mMessages.translateEntry("<Tel>") & " : " & m_myFactObject.telNr, m_Css.tSmall))
            hF_ComapnyTel.Border = 0
            table4HeaderComp.AddCell(hF_ComapnyTel, New Point(2, 1))
            Dim hF_ComapnyFax As New Cell(New Phrase(mMessages.translateEntry("<Fax>") & " : " & m_myFactObject.faxNr, m_Css.tSmall))
            hF_ComapnyFax.Border = 0
            table4HeaderComp.AddCell(hF_ComapnyFax, New Point(3, 1))

            Dim hF_ComapnyBank As New Cell(New Phrase(m_myFactObject.bankBank.name, m_Css.tSmall))
            hF_ComapnyBank.Border = 0
            table4HeaderComp.AddCell(hF_ComapnyBank, New Point(0, 2))
            Dim hF_CompanyBankAccount As New Cell(New Phrase(m_myFactObject.bankAccount, m_Css.tSmall))
            hF_CompanyBankAccount.Border = 0
            table4HeaderComp.AddCell(hF_CompanyBankAccount, New Point(1, 2))
            Dim hF_ComapnyBic As New Cell(New Phrase(mMessages.translateEntry("<BIC>") & " : " & m_myFactObject.bankBank.bic, m_Css.tSmall))
            hF_ComapnyBic.Border = 0
            table4HeaderComp.AddCell(hF_ComapnyBic, New Point(2, 2))
            Dim hF_ComapnyIban As New Cell(New Phrase(mMessages.translateEntry("<Iban>") & " : " & m_myFactObject.bankIban, m_Css.tSmall))
            hF_ComapnyIban.Border = 0
            table4HeaderComp.AddCell(hF_ComapnyIban, New Point(3, 2))

            Dim hF_ComapnyWeb As New Cell(New Phrase(m_myFactObject.webAdress, m_Css.tSmall))
            hF_ComapnyWeb.Border = 0
            table4HeaderComp.AddCell(hF_ComapnyWeb, New Point(0, 3))
            Dim hF_ComapnyEmail As New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmall))
            hF_ComapnyEmail.Border = 0
            table4HeaderComp.AddCell(hF_ComapnyEmail, New Point(1, 3))
            Dim hF_DummyCell As New Cell(New Phrase("", m_Css.tSmall))
            hF_DummyCell.Border = 0
            table4HeaderComp.AddCell(hF_DummyCell, New Point(2, 3))
            Dim hF_DummyCell2 As New Cell(New Phrase("", m_Css.tSmall))
            hF_DummyCell2.Border = 0
            table4HeaderComp.AddCell(hF_DummyCell2, New Point(3, 3))

            whichDoc.Add(table4HeaderComp)
            ' The table is declared with 3 columns and 4 rows. Column 0 holds date, customer id,
            ' customer vat and the invoice number, column 2 holds the customer address, and column
            ' 1 is never filled, so it leaves a gap between the two blocks.
            Dim table6InvoiceAndCustomerAdress As New Table(3, 4)
            table6InvoiceAndCustomerAdress.Alignment = Element.ALIGN_MIDDLE
            table6InvoiceAndCustomerAdress.AutoFillEmptyCells = False
            table6InvoiceAndCustomerAdress.Border = 0
            Dim c9Date As New Cell(New Phrase(mMessages.translateEntry("<Date>") & " : " & m_myFactObject.out_Invoice.invoice_date, m_Css.tMediumBold))
            c9Date.Border = 0
            table6InvoiceAndCustomerAdress.AddCell(c9Date, New Point(0, 0))
            Dim c9CustomerID As New Cell(New Phrase(mMessages.translateEntry("<Customer>") & " : " & m_myFactObject.out_Invoice.completeCustomer.id, m_Css.tMediumBold))
            c9CustomerID.Border = 0
            table6InvoiceAndCustomerAdress.AddCell(c9CustomerID, New Point(1, 0))
            Dim c9VatNr As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.out_Invoice.completeCustomer.vat, m_Css.tMediumBold))
            c9VatNr.Border = 0
            table6InvoiceAndCustomerAdress.AddCell(c9VatNr, New Point(2, 0))
            ' When myNumUseFixCount is set, the invoice number is left-padded with zeros up to
            ' myNumFixCount characters. For example, 42 with a count of 6 becomes 000042, while a
            ' number already that long or longer is left as it is. The loop only runs when the
            ' number is shorter, so it always stops at the exact length.
            Dim nrWithMissingZero As String = m_myFactObject.out_Invoice.invoice_nr.ToString
            If My.Settings.myNumUseFixCount = True Then
                If nrWithMissingZero.Length < My.Settings.myNumFixCount Then
                    Do Until nrWithMissingZero.Length = My.Settings.myNumFixCount
                        nrWithMissingZero = "0" + nrWithMissingZero
                    Loop
                End If
            End If

            ' The invoice number is the only field in this block printed in the big bold font.
            Dim c9Nr As New Cell(New Phrase(mMessages.translateEntry("<Nr>") & " : " & nrWithMissingZero, m_Css.tBigBold))
            c9Nr.Border = 0
            table6InvoiceAndCustomerAdress.AddCell(c9Nr, New Point(3, 0))
            Dim c9CustomerName As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tMediumBold))
            c9CustomerName.Border = 0
            table6InvoiceAndCustomerAdress.AddCell(c9CustomerName, New Point(0, 2))

            Dim c9Street As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressStreet, m_Css.tMedium))
            c9Street.Border = 0
            table6InvoiceAndCustomerAdress.AddCell(c9Street, New Point(1, 2))

            Dim c9CityZip As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressZip & " " & m_myFactObject.out_Invoice.completeCustomer.adressCity, m_Css.tMedium))
            c9CityZip.Border = 0
            table6InvoiceAndCustomerAdress.AddCell(c9CityZip, New Point(2, 2))
            Dim c9Country As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressCountry.name, m_Css.tMedium))
            c9Country.Border = 0
            table6InvoiceAndCustomerAdress.AddCell(c9Country, New Point(3, 2))
            whichDoc.Add(table6InvoiceAndCustomerAdress)

            ''''''''''''''''''''''''''RECAP:
            Dim SpaceBelowTopLine1 As New Paragraph("  __________________________________________________", m_Css.tLineBold)
            SpaceBelowTopLine1.Alignment = Element.ALIGN_MIDDLE
            Dim SpaceBelowTopLine2 As New Paragraph("_____________________________________", m_Css.tLineFix)
            SpaceBelowTopLine2.Alignment = Element.ALIGN_CENTER
            ''MAIN TABLE 6 cols
            Dim table6Main As New Table(6, 1)
            table6Main.Alignment = Element.ALIGN_MIDDLE
            table6Main.AutoFillEmptyCells = False
            table6Main.Border = Rectangle.TOP_BORDER
            '*** header line ***
            Dim widths1(5) As Single
            ' The relative widths add up to 100: article code 10, quantity 10, description 45,
            ' unit price 15, vat 10 and line total 10.
            widths1(0) = 10.0F
            widths1(1) = 10.0F
            widths1(2) = 45.0F
            widths1(3) = 15.0F
            widths1(4) = 10.0F
            widths1(5) = 10.0F
            Dim widths() As Single = widths1
            table6Main.Widths = widths
            ' Each header label ends with a line break and a space, which makes every header cell
            ' two lines high.
            Dim c50Article As New Cell(New Phrase(mMessages.translateEntry("<Article>") & " : " & vbNewLine & " ", m_Css.tSmall))
            c50Article.Border = Rectangle.BOTTOM_BORDER
            table6Main.AddCell(c50Article, New Point(0, 0))
            Dim c50Nr As New Cell(New Phrase(mMessages.translateEntry("<#>") & " : " & vbNewLine & " ", m_Css.tSmall))
            c50Nr.Border = Rectangle.BOTTOM_BORDER
            table6Main.AddCell(c50Nr, New Point(0, 1))
            Dim c50Desc As New Cell(New Phrase(mMessages.translateEntry("<Description>") & " : " & vbNewLine & " ", m_Css.tSmall))
            c50Desc.Border = Rectangle.BOTTOM_BORDER
            table6Main.AddCell(c50Desc, New Point(0, 2))
            Dim c50UnitPrice As New Cell(New Phrase(mMessages.translateEntry("<Price>") & " : " & vbNewLine & " ", m_Css.tSmall))
            c50UnitPrice.Border = Rectangle.BOTTOM_BORDER
            table6Main.AddCell(c50UnitPrice, New Point(0, 3))
            Dim c50UnitTva As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & vbNewLine & " ", m_Css.tSmall))
            c50UnitTva.Border = Rectangle.BOTTOM_BORDER
            table6Main.AddCell(c50UnitTva, New Point(0, 4))
            Dim c50Total As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : " & vbNewLine & " ", m_Css.tSmall))
            c50Total.Border = Rectangle.BOTTOM_BORDER
            table6Main.AddCell(c50Total, New Point(0, 5))
            whichDoc.Add(table6Main)
            Dim count%
            count = 0
            count = m_myFactObject.out_Invoice.listOfProducts.Count
            ' The row count is set to the number of product lines. The grouping loop below emits
            ' each line exactly once, so iProd ends at the same count.
            Dim table6MainData As New Table(6, count)
            table6MainData.Alignment = Element.ALIGN_MIDDLE
            table6MainData.AutoFillEmptyCells = False
            table6MainData.Border = Rectangle.NO_BORDER
            table6MainData.Widths = widths
            Dim iProd As Integer = 0
            ' Lines are grouped by product id in the order each id first appears. For ids A, B, A
            ' the rows come out as A, A, B. yetAddedIDs keeps an id from being handled twice. The
            ' inner scan of the whole list makes the cost grow with the square of the number of
            ' lines.
            Dim yetAddedIDs As New List(Of Long)
            For Each prod1 As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                If yetAddedIDs.Contains(prod1.prodDetails.id) = False Then
                    yetAddedIDs.Add(prod1.prodDetails.id)
                    For Each prod2 As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                        If prod2.prodDetails.id = prod1.prodDetails.id Then 'ok match
                            ' The line total includes tax: quantity times net price times (1 +
                            ' outtax / 100). For example, 2 units at 10.00 with outtax 21 give 2 *
                            ' 10 * 1.21 = 24.20.
                            Dim totalPrice As Double = prod2.quantity * prod2.netprice * (1 + prod2.outtax / 100)
                            Dim c40Article As New Cell(New Phrase(prod2.prodDetails.code, m_Css.tSmall))
                            c40Article.Border = Rectangle.NO_BORDER
                            table6MainData.AddCell(c40Article, New Point(iProd, 0))
                            ' The quantity and the vat rate in column 4 are passed straight to the
                            ' Phrase and printed without the currency formatting used for prices.
                            Dim c40Nr As New Cell(New Phrase(prod2.quantity, m_Css.tSmall))
                            c40Nr.Border = Rectangle.NO_BORDER
                            table6MainData.AddCell(c40Nr, New Point(iProd, 1))
                            ' The description column shows the product name followed by its
                            ' description in parentheses, even when the description is empty.
                            Dim c40Desc As New Cell(New Phrase(prod2.prodDetails.name & " (" & prod2.prodDetails.description & ")", m_Css.tSmall))
                            c40Desc.Border = Rectangle.NO_BORDER
                            table6MainData.AddCell(c40Desc, New Point(iProd, 2))
                            ' Unit prices and line totals are formatted with returnToCurrencyDbl
                            ' using 2 as the second argument, while the invoice net, discount and
                            ' grand total below use 4.
                            Dim c40UnitPrice As New Cell(New Phrase(returnToCurrencyDbl(prod2.netprice, 2), m_Css.tSmall))
                            c40UnitPrice.Border = Rectangle.NO_BORDER
                            table6MainData.AddCell(c40UnitPrice, New Point(iProd, 3))
                            Dim c40UnitTva As New Cell(New Phrase(prod2.outtax, m_Css.tSmall))
                            c40UnitTva.Border = Rectangle.NO_BORDER
                            table6MainData.AddCell(c40UnitTva, New Point(iProd, 4))
                            Dim c40Total As New Cell(New Phrase(returnToCurrencyDbl(totalPrice, 2), m_Css.tSmall))
                            c40Total.Border = Rectangle.NO_BORDER
                            table6MainData.AddCell(c40Total, New Point(iProd, 5))
                            ' iProd counts emitted rows, not distinct products, so every matching
                            ' line gets its own row.
                            iProd = iProd + 1
                        End If
                    Next
                End If
            Next
            whichDoc.Add(table6MainData)
            ' The fixed line paragraph closes off the product table before the totals block
            ' starts.
            whichDoc.Add(SpaceBelowTopLine2)

            '******** RECAP BOTTOM **********************
            Dim widths3(3) As Single
            widths3(0) = 65.0F
            widths3(1) = 15.0F
            widths3(2) = 15.0F
            widths3(3) = 5.0F
            Dim widths2() As Single = widths3
            Dim table4Bottom As New Table(4, 6)
            table4Bottom.Alignment = Element.ALIGN_MIDDLE
            table4Bottom.AutoFillEmptyCells = False
            table4Bottom.Border = Rectangle.NO_BORDER
            table4Bottom.Widths = widths2
            ' The due date is shown as the expiry date of the invoice.
            Dim c50PleasePayBefore As New Cell(New Phrase(mMessages.translateEntry("<Please pay before>") & " : " & m_myFactObject.out_Invoice.exp_date, m_Css.tMediumBold))
            c50PleasePayBefore.Border = Rectangle.NO_BORDER
            table4Bottom.AddCell(c50PleasePayBefore, New Point(0, 0))
            Dim c50TaxFree As Cell
            ' When the invoice is not tax free, an empty cell still fills this position, so the
            ' rows below keep their places.
            If m_myFactObject.out_Invoice.taxFree = True Then
                c50TaxFree = New Cell(New Phrase(My.Settings.taxFreeText, m_Css.tSmall))
            Else
                c50TaxFree = New Cell(New Phrase("", m_Css.tSmall))
            End If
            c50TaxFree.Border = Rectangle.NO_BORDER
            table4Bottom.AddCell(c50TaxFree, New Point(1, 0))

            Dim c50Payed As Cell
            ' The paid flag only chooses the status text. The amounts printed further down stay
            ' the same either way.
            If m_myFactObject.out_Invoice.payed = True Then
                c50Payed = New Cell(New Phrase(mMessages.translateEntry("<Already payed>"), m_Css.tMedium))
            Else
                c50Payed = New Cell(New Phrase(mMessages.translateEntry("<To be payed>"), m_Css.tMedium))
            End If
            c50Payed.Border = Rectangle.NO_BORDER
            c50Payed.HorizontalAlignment = Element.ALIGN_RIGHT
            table4Bottom.AddCell(c50Payed, New Point(2, 0))
            Dim c50ConditionsTop As New Cell(New Phrase(mMessages.translateEntry("<Payment terms>") & " : " & m_myFactObject.out_Invoice.paymenttype.Name, m_Css.tSmall))
            c50ConditionsTop.Border = Rectangle.NO_BORDER
            table4Bottom.AddCell(c50ConditionsTop, New Point(3, 0))
            Dim c50ConditionsRight As New Cell(New Phrase(mMessages.translateEntry("<General conditions printed on backside>"), m_Css.tSmall))
            c50ConditionsRight.Border = Rectangle.NO_BORDER
            table4Bottom.AddCell(c50ConditionsRight, New Point(4, 0))
            Dim c50TotalNet As New Cell(New Phrase(mMessages.translateEntry("<Total net>") & " : ", m_Css.tMediumBold))
            c50TotalNet.Border = Rectangle.NO_BORDER
            c50TotalNet.HorizontalAlignment = Element.ALIGN_RIGHT
            table4Bottom.AddCell(c50TotalNet, New Point(0, 1))
            Dim c50TotalTva As New Cell(New Phrase(mMessages.translateEntry("<Total vat>") & " : ", m_Css.tMediumBold))
            c50TotalTva.Border = Rectangle.NO_BORDER
            c50TotalTva.HorizontalAlignment = Element.ALIGN_RIGHT
            table4Bottom.AddCell(c50TotalTva, New Point(1, 1))
            ' The amount-discount and percent-discount label rows are only added when that
            ' discount is greater than zero. Otherwise their grid spots stay empty, because
            ' AutoFillEmptyCells is off and the rows keep their positions.
            If m_myFactObject.out_Invoice.amount_discount > 0 Then
                Dim c50Discount As New Cell(New Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                c50Discount.Border = Rectangle.NO_BORDER
                c50Discount.HorizontalAlignment = Element.ALIGN_RIGHT
                table4Bottom.AddCell(c50Discount, New Point(2, 1))
            End If
            If m_myFactObject.out_Invoice.percent_discount > 0 Then
                Dim c50Discount As New Cell(New Phrase(" %: ", m_Css.tMediumBold))
                c50Discount.Border = Rectangle.NO_BORDER
                c50Discount.HorizontalAlignment = Element.ALIGN_RIGHT
                table4Bottom.AddCell(c50Discount, New Point(3, 1))
            End If

            ' The underscore cell draws a rule above the grand total. It sits in the label column
            ' at row 4, beside the matching rule in the value column.
            Dim c50LineBelowTotalColumn As New Cell(New Phrase("__________", m_Css.tLineFixSmall))
            c50LineBelowTotalColumn.Border = Rectangle.NO_BORDER
            c50LineBelowTotalColumn.HorizontalAlignment = Element.ALIGN_RIGHT
            table4Bottom.AddCell(c50LineBelowTotalColumn, New Point(4, 1))
            Dim c50TotalTitle As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : ", m_Css.tMediumBold))
            c50TotalTitle.Border = Rectangle.NO_BORDER
            c50TotalTitle.HorizontalAlignment = Element.ALIGN_RIGHT
            table4Bottom.AddCell(c50TotalTitle, New Point(5, 1))

            ' The net total, vat total and grand total are read from the invoice's own
            ' InvoiceTotal properties rather than summed from the rows printed above. Each amount
            ' is followed by the currency symbol.
            Dim c50TotalNetVal As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            c50TotalNetVal.Border = Rectangle.NO_BORDER
            c50TotalNetVal.HorizontalAlignment = Element.ALIGN_RIGHT
            table4Bottom.AddCell(c50TotalNetVal, New Point(0, 2))
            Dim c50TotalTvaVal As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalVat, 2) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            c50TotalTvaVal.Border = Rectangle.NO_BORDER
            c50TotalTvaVal.HorizontalAlignment = Element.ALIGN_RIGHT
            table4Bottom.AddCell(c50TotalTvaVal, New Point(1, 2))
            If m_myFactObject.out_Invoice.amount_discount > 0 Then
                ' The amount discount is shown with a leading minus and the currency symbol. The
                ' percent discount below is printed as the raw number followed by a percent sign,
                ' without currency formatting.
                Dim c50DiscountVal As New Cell(New Phrase(" - " & returnToCurrencyDbl(m_myFactObject.out_Invoice.amount_discount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                c50DiscountVal.Border = Rectangle.NO_BORDER
                c50DiscountVal.HorizontalAlignment = Element.ALIGN_RIGHT
                table4Bottom.AddCell(c50DiscountVal, New Point(2, 2))
            End If
            If m_myFactObject.out_Invoice.percent_discount > 0 Then
                Dim c50DiscountVal As New Cell(New Phrase(" - " & m_myFactObject.out_Invoice.percent_discount & " %", m_Css.tMediumBold))
                c50DiscountVal.Border = Rectangle.NO_BORDER
                c50DiscountVal.HorizontalAlignment = Element.ALIGN_RIGHT
                table4Bottom.AddCell(c50DiscountVal, New Point(3, 2))
            End If
            Dim c50LineUnderTotalVal As New Cell(New Phrase("___________", m_Css.tLineFixSmall))
            c50LineUnderTotalVal.Border = Rectangle.NO_BORDER
            c50LineUnderTotalVal.HorizontalAlignment = Element.ALIGN_RIGHT
            table4Bottom.AddCell(c50LineUnderTotalVal, New Point(4, 2))
            ' The grand total uses 4 as the formatting argument, matching the net total.
            Dim c50TotalVal As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalAll, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            c50TotalVal.Border = Rectangle.NO_BORDER
            c50TotalVal.HorizontalAlignment = Element.ALIGN_RIGHT
            table4Bottom.AddCell(c50TotalVal, New Point(5, 2))
            whichDoc.Add(table4Bottom)
            Dim pFree As New Paragraph
            pFree.Alignment = Element.ALIGN_CENTER
            ' The free text from the settings is printed last, centred in bold under the totals.
            Dim cFree As New Chunk(My.Settings.myFreeText, m_Css.tTenBold)
            pFree.Add(cFree)
            whichDoc.Add(pFree)
        Catch de As DocumentException
            ' The error is logged with a translated context label, and its message is then shown
            ' in a message box. Execution then continues to the duplex page break and Close, so
            ' the caller still gets a closed document back.
            Main.err.appendError(de, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(de.Message)
        Catch ioe As IOException
            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        End Try
        ' With duplex printing on, the current page is ended before the document is closed.
        If m_myFactObject.printDuplex = True Then
            whichDoc.NewPage()
        End If
        ' After Close no more content can be added. The Document is returned only as a handle to
        ' the finished output.
        whichDoc.Close()
        Return whichDoc
    End Function

End Class
