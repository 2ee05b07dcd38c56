' Renders an incoming supplier invoice into an iTextSharp Document, as one part of the
' template_Default class. A single function takes a document that is not yet opened, sets its
' margins and opens it. It then appends blocks from top to bottom: logo, company name, own company
' details, invoice and supplier details, product headers, product lines, totals and an optional
' remark. All content comes from the shared m_myFactObject, fonts from m_Css and labels from
' mMessages.translateEntry, so those must be filled before the call. The document is closed before
' it is returned, so callers get a finished document and cannot add to it.
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.IO
Partial Public Class template_Default

#Region "invoice in"
    ''' <summary>
    ''' Expects whichDoc to be unopened, because margins are set before Open and every Add comes
    ''' after Open. Returns the same instance it was given. In the legacy Table class used here,
    ''' AddCell places a cell at a Point whose X is the row and whose Y is the column. The detail
    ''' table shows this: it has six columns and uses Y from 0 to 5. So the blocks below are filled
    ''' column by column.
    ''' </summary>
    Private Function generateInDoc_Template_2(ByVal whichDoc As Document) As Document
        Try
            Dim tmpDir() As String
            ' The logo file is looked up in the directory of the running assembly.
            Dim logoString As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
            ' Splitting on both separators lets a path written with forward slashes be rebuilt
            ' with backslashes.
            tmpDir = logoString.Split("\"c, "/"c)
            Dim TmpLogopathString As String = ""
            ' A path with two parts or fewer, such as C:\App, is used as it is, with a trailing
            ' backslash added when missing.
            If tmpDir.Length > 2 Then
                ' Every part, empty ones included, is rejoined with a trailing backslash. For
                ' example, \\srv\share\app splits into "", "", srv, share, app and becomes
                ' \\srv\share\app\, so the leading double backslash of a network share survives.
                ' C:/Apps/Fact becomes C:\Apps\Fact\.
                For i As Integer = 0 To tmpDir.GetUpperBound(0) 'get networklocation to open sharedfiles
                    TmpLogopathString &= tmpDir(i) & "\"
                Next
            Else
                TmpLogopathString = logoString.TrimEnd("\"c) & "\"
            End If

            Dim picLogo As Image
            Dim chkLogo As Chunk
            ' The condition is constant, so the logo is always loaded. inhouse.bmp must exist in
            ' that directory, or GetInstance throws before the document has been opened.
            If True Then
                picLogo = Image.GetInstance(TmpLogopathString & "inhouse.bmp")
                ' The logo is forced to 100 by 50 points whatever the bitmap's own size. The chunk
                ' shifts it 15 points right and 15 points down from the baseline.
                picLogo.ScaleAbsolute(100, 50)
                chkLogo = New Chunk(picLogo, 15, -15)
            End If

            Dim pTop2 As New Paragraph
            Dim pTop3 As New Paragraph
            Dim tmpLine As New Paragraph
            ' The company name becomes the headline, centred under the logo in bold Helvetica at
            ' size 20.
            Dim tmpComp As Chunk = New Chunk(m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))
            If True Then
                pTop2.Add(chkLogo)
                pTop3.Add(tmpComp)
                pTop3.Alignment = Element.ALIGN_CENTER
                ' Margins are left 20, right 20, top 40 and bottom 120. They are set before Open
                ' so that they apply from the first page on.
                whichDoc.SetMargins(20, 20, 40, 120)
                whichDoc.Open()
                whichDoc.Add(pTop2)
                whichDoc.Add(pTop3)

                ' Four columns by four rows, each column a block: column 0 holds the address,
                ' column 1 VAT, telephone and fax, column 2 the bank details, and column 3 web and
                ' mail. Every cell and the table have their borders turned off, so the block
                ' prints as plain text.
                Dim tmpTable As New Table(4, 4)
                tmpTable.AutoFillEmptyCells = False
                tmpTable.Border = 0
                tmpTable.Alignment = Element.ALIGN_MIDDLE
                Dim CompName As New Cell(New Phrase(m_myFactObject.compName, m_Css.tSmall))
                CompName.Border = 0
                tmpTable.AddCell(CompName, New System.Drawing.Point(0, 0))
                Dim CompStreet As New Cell(New Phrase(m_myFactObject.adressStreet, m_Css.tSmall))
                CompStreet.Border = 0
                tmpTable.AddCell(CompStreet, New System.Drawing.Point(1, 0))
                Dim CompCity As New Cell(New Phrase(m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tSmall))
                CompCity.Border = 0
                tmpTable.AddCell(CompCity, New System.Drawing.Point(2, 0))
                Dim CompCountry As New Cell(New Phrase(m_myFactObject.adressCountry.name, m_Css.tSmall))
                CompCountry.Border = 0
                tmpTable.AddCell(CompCountry, New System.Drawing.Point(3, 0))

                Dim CompVat As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.VatNr, m_Css.tSmall))
                CompVat.Border = 0
                tmpTable.AddCell(CompVat, New System.Drawing.Point(0, 1))
                Dim CompDummy As New Cell(New Phrase("", m_Css.tSmall))
                CompDummy.Border = 0
                tmpTable.AddCell(CompDummy, New System.Drawing.Point(1, 1))
                Dim CompTel As New Cell(New Phrase(mMessages.translateEntry("<Tel>") & " : " & m_myFactObject.telNr, m_Css.tSmall))
                CompTel.Border = 0
                tmpTable.AddCell(CompTel, New System.Drawing.Point(2, 1))
                Dim CompFax As New Cell(New Phrase(mMessages.translateEntry("<Fax>") & " : " & m_myFactObject.faxNr, m_Css.tSmall))
                CompFax.Border = 0
                tmpTable.AddCell(CompFax, New System.Drawing.Point(3, 1))

                Dim CompBank As New Cell(New Phrase(m_myFactObject.bankBank.name, m_Css.tSmall))
                CompBank.Border = 0
                tmpTable.AddCell(CompBank, New System.Drawing.Point(0, 2))
                Dim CompAccount As New Cell(New Phrase(m_myFactObject.bankAccount, m_Css.tSmall))
                CompAccount.Border = 0
                tmpTable.AddCell(CompAccount, New System.Drawing.Point(1, 2))
                Dim CompBic As New Cell(New Phrase(mMessages.translateEntry("<BIC>") & " : " & m_myFactObject.bankBank.bic, m_Css.tSmall))
                CompBic.Border = 0
                tmpTable.AddCell(CompBic, New System.Drawing.Point(2, 2))
                Dim CompIban As New Cell(New Phrase(mMessages.translateEntry("<Iban>") & " : " & m_myFactObject.bankIban, m_Css.tSmall))
                CompIban.Border = 0
                tmpTable.AddCell(CompIban, New System.Drawing.Point(3, 2))

                Dim CompWww As New Cell(New Phrase(m_myFactObject.webAdress, m_Css.tSmall))
                CompWww.Border = 0
                tmpTable.AddCell(CompWww, New System.Drawing.Point(0, 3))
                Dim CompMail As New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmall))
                CompMail.Border = 0
                tmpTable.AddCell(CompMail, New System.Drawing.Point(1, 3))
                Dim CompDummy1 As New Cell(New Phrase("", m_Css.tSmall))
                CompDummy1.Border = 0
                tmpTable.AddCell(CompDummy1, New System.Drawing.Point(2, 3))
                Dim CompDummy2 As New Cell(New Phrase("", m_Css.tSmall))
                CompDummy2.Border = 0
                tmpTable.AddCell(CompDummy2, New System.Drawing.Point(3, 3))

                whichDoc.Add(tmpTable)

            End If

            ' Three columns by four rows. Column 0 holds invoice date, supplier id, supplier VAT
            ' and invoice number. Column 2 holds the supplier name and address. Column 1 gets no
            ' cell and AutoFillEmptyCells is off, so it stays an empty gap.
            Dim tblSupplier As New Table(3, 4)
            tblSupplier.Alignment = Element.ALIGN_MIDDLE
            tblSupplier.AutoFillEmptyCells = False
            tblSupplier.Border = 0
            ' CStr formats the date with the current culture settings.
            Dim sInfo As New Cell(New Phrase(mMessages.translateEntry("<Invoice date>") & " : " & CStr(m_myFactObject.in_Invoice.invoice_date), m_Css.tMediumBold))
            sInfo.Border = 0
            tblSupplier.AddCell(sInfo, New System.Drawing.Point(0, 0))
            Dim sSupplier As New Cell(New Phrase(mMessages.translateEntry("<Supplier>") & " : " & CStr(m_myFactObject.in_Invoice.completeSupplier.id), m_Css.tMediumBold))
            sSupplier.Border = 0
            tblSupplier.AddCell(sSupplier, New System.Drawing.Point(1, 0))
            Dim sDuVAt As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.in_Invoice.completeSupplier.vat, m_Css.tMediumBold))
            sDuVAt.Border = 0
            tblSupplier.AddCell(sDuVAt, New System.Drawing.Point(2, 0))
            Dim bInvoicenr As New Cell(New Phrase(mMessages.translateEntry("<Invoice nr>") & " : " & CStr(m_myFactObject.in_Invoice.invoice_nr), m_Css.tBigBold))
            bInvoicenr.Border = 0
            tblSupplier.AddCell(bInvoicenr, New System.Drawing.Point(3, 0))
            Dim sName As New Cell(New Phrase(m_myFactObject.in_Invoice.completeSupplier.name, m_Css.tMediumBold))
            sName.Border = 0
            tblSupplier.AddCell(sName, New System.Drawing.Point(0, 2))
            Dim sStreet As New Cell(New Phrase(m_myFactObject.in_Invoice.completeSupplier.adressStreet, m_Css.tMedium))
            sStreet.Border = 0
            tblSupplier.AddCell(sStreet, New System.Drawing.Point(1, 2))
            Dim sCity As New Cell(New Phrase(m_myFactObject.in_Invoice.completeSupplier.adressZip & " " & m_myFactObject.in_Invoice.completeSupplier.adressCity, m_Css.tMedium))
            sCity.Border = 0
            tblSupplier.AddCell(sCity, New System.Drawing.Point(2, 2))
            Dim sCountry As New Cell(New Phrase(m_myFactObject.in_Invoice.completeSupplier.adressCountry.name, m_Css.tMedium))
            sCountry.Border = 0
            tblSupplier.AddCell(sCountry, New System.Drawing.Point(3, 2))

            whichDoc.Add(tblSupplier)

            Dim pUnder As New Paragraph("  __________________________________________________", m_Css.tLineBold)
            pUnder.Alignment = Element.ALIGN_MIDDLE
            Dim pLongUnder As New Paragraph("_____________________________________", m_Css.tLineFix)
            pLongUnder.Alignment = Element.ALIGN_CENTER

            ' A single header row of six columns. Its relative widths 10/10/45/15/10/10 are reused
            ' by detailTable, so each label lines up with the values under it.
            Dim detailHeaderTable As New Table(6, 1)
            detailHeaderTable.Alignment = Element.ALIGN_MIDDLE
            detailHeaderTable.AutoFillEmptyCells = False
            detailHeaderTable.Border = Rectangle.TOP_BORDER
            Dim widths1() As Single = {10.0F, 10.0F, 45.0F, 15.0F, 10.0F, 10.0F}
            detailHeaderTable.Widths = widths1
            ' Each label ends with a line break and a space, which makes the header row two lines
            ' high above its bottom border.
            Dim listFormat As New Cell(New Phrase(mMessages.translateEntry("<Article>") & " : " & vbNewLine & " ", m_Css.tSmall))
            listFormat.Border = Rectangle.BOTTOM_BORDER
            detailHeaderTable.AddCell(listFormat, New System.Drawing.Point(0, 0))
            Dim listNumber As New Cell(New Phrase(mMessages.translateEntry("<#>") & " : " & vbNewLine & " ", m_Css.tSmall))
            listNumber.Border = Rectangle.BOTTOM_BORDER
            detailHeaderTable.AddCell(listNumber, New System.Drawing.Point(0, 1))
            Dim listCode As New Cell(New Phrase(mMessages.translateEntry("<Description>") & " : " & vbNewLine & " ", m_Css.tSmall))
            listCode.Border = Rectangle.BOTTOM_BORDER
            detailHeaderTable.AddCell(listCode, New System.Drawing.Point(0, 2))
            Dim listPrice As New Cell(New Phrase(mMessages.translateEntry("<Price>") & " : " & vbNewLine & " ", m_Css.tSmall))
            listPrice.Border = Rectangle.BOTTOM_BORDER
            detailHeaderTable.AddCell(listPrice, New System.Drawing.Point(0, 3))
            Dim listTax As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & vbNewLine & " ", m_Css.tSmall))
            listTax.Border = Rectangle.BOTTOM_BORDER
            detailHeaderTable.AddCell(listTax, New System.Drawing.Point(0, 4))
            Dim listTotal As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : " & vbNewLine & " ", m_Css.tSmall))
            listTotal.Border = Rectangle.BOTTOM_BORDER
            detailHeaderTable.AddCell(listTotal, New System.Drawing.Point(0, 5))
            whichDoc.Add(detailHeaderTable)

            Dim cells1 As Integer = 0
            ' The table gets one row per product. tmpInt below gives each product its row, so the
            ' row count and the loop must stay in step.
            cells1 = m_myFactObject.in_Invoice.listOfProducts.Count

            Dim detailTable As New Table(6, cells1)
            detailTable.Alignment = Element.ALIGN_MIDDLE
            detailTable.AutoFillEmptyCells = False
            detailTable.Border = 0
            detailTable.Widths = widths1
            Dim tmpInt As Integer = 0
            For Each itemIn As cProduct_In In m_myFactObject.in_Invoice.listOfProducts
                ' The line total includes VAT, with intax as a percentage. For example, quantity
                ' 3, net price 10 and intax 21 give 3 × 10 × 1.21 = 36.3. The Price column shows
                ' only the net unit price, 10.
                Dim lprice As Double = itemIn.quantity * itemIn.netprice * (1 + itemIn.intax / 100)

                Dim lineCode As New Cell(New Phrase(itemIn.prodDetails.code, m_Css.tSmall))
                lineCode.Border = 0
                detailTable.AddCell(lineCode, New System.Drawing.Point(tmpInt, 0))
                Dim ListQuantity As New Cell(New Phrase(CStr(itemIn.quantity), m_Css.tSmall))
                ListQuantity.Border = 0
                detailTable.AddCell(ListQuantity, New System.Drawing.Point(tmpInt, 1))
                Dim ListDesc As New Cell(New Phrase(itemIn.prodDetails.description, m_Css.tSmall))
                ListDesc.Border = 0
                detailTable.AddCell(ListDesc, New System.Drawing.Point(tmpInt, 2))
                Dim linePrice As New Cell(New Phrase(returnToCurrencyDbl(itemIn.netprice, 2), m_Css.tSmall))
                linePrice.Border = 0
                detailTable.AddCell(linePrice, New System.Drawing.Point(tmpInt, 3))
                ' The VAT rate is printed as a bare number through CStr, without a percent sign.
                Dim lineTax As New Cell(New Phrase(CStr(itemIn.intax), m_Css.tSmall))
                lineTax.Border = 0
                detailTable.AddCell(lineTax, New System.Drawing.Point(tmpInt, 4))
                Dim listTotal1 As New Cell(New Phrase(returnToCurrencyDbl(lprice, 2), m_Css.tSmall))
                listTotal1.Border = 0
                detailTable.AddCell(listTotal1, New System.Drawing.Point(tmpInt, 5))
                ' Moves the next product to the next row.
                tmpInt += 1
            Next
            whichDoc.Add(detailTable)
            ' Separator line under the product lines. The same paragraph object is added again to
            ' frame the remark.
            whichDoc.Add(pLongUnder)


            Dim widths2() As Single = {65.0F, 15.0F, 15.0F, 5.0F}
            ' Four columns by six rows, again filled column by column. Column 0 holds the
            ' pay-before date, a blank, the paid status and the payment terms. Column 1 holds the
            ' total labels, and column 2 the matching values on the same rows. Column 3 gets no
            ' cells.
            Dim conclusionTable As New Table(4, 6)
            conclusionTable.Alignment = Element.ALIGN_MIDDLE
            conclusionTable.AutoFillEmptyCells = False
            conclusionTable.Border = 0
            conclusionTable.Widths = widths2
            Dim cPayBefore As New Cell(New Phrase(mMessages.translateEntry("<Please pay before>") & " : " & CStr(m_myFactObject.in_Invoice.exp_date), m_Css.tMediumBold))
            cPayBefore.Border = 0
            conclusionTable.AddCell(cPayBefore, New System.Drawing.Point(0, 0))
            Dim cEmpty As New Cell(New Phrase("", m_Css.tSmall))
            cEmpty.Border = 0
            conclusionTable.AddCell(cEmpty, New System.Drawing.Point(1, 0))
            Dim cRemark As Cell
            ' The payed flag alone decides which of the two status texts is shown.
            If m_myFactObject.in_Invoice.payed Then
                cRemark = New Cell(New Phrase(mMessages.translateEntry("<Invoice already payed>"), m_Css.tMedium))
            Else
                cRemark = New Cell(New Phrase(mMessages.translateEntry("<Invoice to be payed>"), m_Css.tMedium))
            End If

            cRemark.Border = 0
            cRemark.HorizontalAlignment = Element.ALIGN_RIGHT
            conclusionTable.AddCell(cRemark, New System.Drawing.Point(2, 0))
            Dim cPayType As New Cell(New Phrase(mMessages.translateEntry("<Payment terms>") & " : " & m_myFactObject.in_Invoice.paymentType.Name, m_Css.tSmall))
            cPayType.Border = 0
            conclusionTable.AddCell(cPayType, New System.Drawing.Point(3, 0))

            ' column "total net"
            Dim fTotalNet As New Cell(New Phrase(mMessages.translateEntry("<Total net>") & " : ", m_Css.tMediumBold))
            fTotalNet.Border = 0
            fTotalNet.HorizontalAlignment = Element.ALIGN_RIGHT
            conclusionTable.AddCell(fTotalNet, New System.Drawing.Point(0, 1))

            ' column "total vat"
            Dim fTotalVat As New Cell(New Phrase(mMessages.translateEntry("<Total vat>") & " : ", m_Css.tMediumBold))
            fTotalVat.Border = 0
            fTotalVat.HorizontalAlignment = Element.ALIGN_RIGHT
            conclusionTable.AddCell(fTotalVat, New System.Drawing.Point(1, 1))

            ' The discount label and its value appear only when the amount is positive. Zero or a
            ' negative amount leaves row 2 of columns 1 and 2 blank. This test and the one before
            ' fDiscount5 must match, or a label loses its value.
            If m_myFactObject.in_Invoice.amount_discount > 0 Then ' only insert discount cell if discount wasgive
                Dim fDiscount As New Cell(New Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                fDiscount.Border = 0
                fDiscount.HorizontalAlignment = Element.ALIGN_RIGHT
                conclusionTable.AddCell(fDiscount, New System.Drawing.Point(2, 1))
            End If

            ' The same rule applies to the percentage discount on row 3. Both discount kinds can
            ' appear together.
            If m_myFactObject.in_Invoice.percent_discount > 0 Then ' only insert percent discount cell if discount was given
                Dim fDiscount3 As New Cell(New Phrase(" %: ", m_Css.tMediumBold))
                fDiscount3.Border = 0
                fDiscount3.HorizontalAlignment = Element.ALIGN_RIGHT
                conclusionTable.AddCell(fDiscount3, New System.Drawing.Point(3, 1))
            End If

            ' The underline sits on row 4 of both columns, just above the grand total.
            Dim fLine1 As New Cell(New Phrase("__________", m_Css.tLineFixSmall))
            fLine1.Border = 0
            fLine1.HorizontalAlignment = Element.ALIGN_RIGHT
            conclusionTable.AddCell(fLine1, New System.Drawing.Point(4, 1))

            Dim fTotal As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : ", m_Css.tMediumBold))
            fTotal.Border = 0
            fTotal.HorizontalAlignment = Element.ALIGN_RIGHT
            conclusionTable.AddCell(fTotal, New System.Drawing.Point(5, 1))

            ' The net total and the grand total pass 4 to returnToCurrencyDbl, while the VAT total
            ' passes 2. Each value is followed by the currency symbol.
            Dim fTotalNet3 As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.in_Invoice.InvoiceTotalNet, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            fTotalNet3.Border = 0
            fTotalNet3.HorizontalAlignment = Element.ALIGN_RIGHT
            conclusionTable.AddCell(fTotalNet3, New System.Drawing.Point(0, 2))

            Dim fTotalVat3 As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.in_Invoice.InvoiceTotalVat, 2) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            fTotalVat3.Border = 0
            fTotalVat3.HorizontalAlignment = Element.ALIGN_RIGHT
            conclusionTable.AddCell(fTotalVat3, New System.Drawing.Point(1, 2))

            If m_myFactObject.in_Invoice.amount_discount > 0 Then ' only insert discount cell if discount wasgive
                Dim fDiscount5 As New Cell(New Phrase(" - " & returnToCurrencyDbl(m_myFactObject.in_Invoice.amount_discount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                fDiscount5.Border = 0
                fDiscount5.HorizontalAlignment = Element.ALIGN_RIGHT
                conclusionTable.AddCell(fDiscount5, New System.Drawing.Point(2, 2))
            End If

            If m_myFactObject.in_Invoice.percent_discount > 0 Then ' only insert percent discount cell if discount was given
                ' The percentage uses default string conversion, not returnToCurrencyDbl, so a
                ' value of 5 prints as " - 5 %".
                Dim fDiscount4 As New Cell(New Phrase(" - " & m_myFactObject.in_Invoice.percent_discount & " %", m_Css.tMediumBold))
                fDiscount4.Border = 0
                fDiscount4.HorizontalAlignment = Element.ALIGN_RIGHT
                conclusionTable.AddCell(fDiscount4, New System.Drawing.Point(3, 2))
            End If

            Dim fLine2 As New Cell(New Phrase("___________", m_Css.tLineFixSmall))
            fLine2.Border = 0
            fLine2.HorizontalAlignment = Element.ALIGN_RIGHT
            conclusionTable.AddCell(fLine2, New System.Drawing.Point(4, 2))

            Dim fTotal2 As New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.in_Invoice.InvoiceTotalAll, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            fTotal2.Border = 0
            fTotal2.HorizontalAlignment = Element.ALIGN_RIGHT
            conclusionTable.AddCell(fTotal2, New System.Drawing.Point(5, 2))
            whichDoc.Add(conclusionTable)

            ' The remark is framed by the separator line above and below, with a centred heading
            ' and centred text.
            If m_myFactObject.in_Invoice.useRemark Then ' only add remark if wanted
                Dim templateHead As Paragraph = New Paragraph
                templateHead.Alignment = Element.ALIGN_CENTER
                Dim templateHeadText As New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                templateHead.Add(templateHeadText)
                Dim templateText As Paragraph = New Paragraph
                templateText.Alignment = Element.ALIGN_CENTER
                Dim cText As New Chunk(m_myFactObject.in_Invoice.remark, m_Css.tMedium)
                templateText.Add(cText)
                whichDoc.Add(pLongUnder)
                whichDoc.Add(templateHead)
                whichDoc.Add(templateText)
                whichDoc.Add(pLongUnder)
            End If
        Catch tmpExcepDoc As DocumentException
            ' Only DocumentException and IOException are handled. Each is logged through
            ' Main.err.appendError under a translated heading and shown to the user. Execution
            ' then falls through to the closing steps, keeping whatever was added so far. Any
            ' other exception leaves the method without reaching Close.
            Main.err.appendError(tmpExcepDoc, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(tmpExcepDoc.Message)
        Catch tmpExcepDoc As IOException
            Main.err.appendError(tmpExcepDoc, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(tmpExcepDoc.Message)
        End Try

        ' For duplex printing a page break is requested before closing. It must come before Close,
        ' because the document accepts no more content after that.
        If m_myFactObject.printDuplex = True Then
            whichDoc.NewPage()
        End If

        ' Close finishes the PDF, so the document returned to the caller is already closed.
        whichDoc.Close()

        Return whichDoc

    End Function
#End Region

End Class
