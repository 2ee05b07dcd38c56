Imports SimplyFact.InternetTime
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Imaging
Imports system.Globalization
Partial Public Class template_Default


    ''' <summary>
    ''' The work fiche: customer, planning and work times, the problem and its solution, the
    ''' products used, and a box for the customer's signature.
    ''' </summary>
    Private Function generateWorkficheDoc_Template_1(whichDoc As Document) As Document
        ' The logo is looked up in the folder of the running assembly. Any exception other than
        ' the two types caught below propagates to the caller.
        Try
            Dim imagename As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
            ' The path is split on both separator kinds so it can be rebuilt with backslashes. For
            ' example, "C:/App/bin" becomes {"C:", "App", "bin"} and is rebuilt as "C:\App\bin\".
            Dim inputStringArr() As String = imagename.Split("\"c, "/"c)
            Dim absolutPath As String = ""
            ' With more than two parts, each part is followed by a backslash, so the result always
            ' ends in one. Shorter paths are used as they are, with a backslash added when
            ' missing.
            If inputStringArr.Length > 2 Then
                For i As Integer = 0 To inputStringArr.GetUpperBound(0)
                    absolutPath = absolutPath + inputStringArr(i) + "\"
                Next
            Else
                absolutPath = imagename
                If Not absolutPath.EndsWith("\") Then
                    absolutPath = absolutPath + "\"
                End If
            End If
            ' Image.GetInstance throws an IOException when logo.bmp is missing. The catch below
            ' reports it, and the rest of the page is skipped.
            Dim logo As Image = Image.GetInstance(absolutPath + "logo.bmp")
            logo.ScaleAbsolute(100, 50)
            ' The logo is wrapped in a chunk offset by 15 points across and -15 vertically, so it
            ' can go into a paragraph.
            Dim logoChunk As New Chunk(logo, 15, -15)
            Dim logoPara As Paragraph = New Paragraph()
            Dim companyPara As Paragraph = New Paragraph()
            Dim companyChunk As New Chunk(m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))
            logoPara.Add(logoChunk)
            companyPara.Add(companyChunk)
            companyPara.Alignment = Element.ALIGN_CENTER
            ' Margins are left 20, right 20, top 40 and bottom 120 points. They are set before
            ' Open so they apply to the first page.
            whichDoc.SetMargins(20, 20, 40, 120)
            whichDoc.Open()
            whichDoc.Add(logoPara)
            whichDoc.Add(companyPara)

            ' Column 0 holds the fiche's data, column 2 the customer's address.
            Dim ficheInfo As New iTextSharp.text.Table(3, 4)
            ficheInfo.Alignment = Element.ALIGN_RIGHT
            ' With AutoFillEmptyCells off, cells that are never added, such as all of column 1,
            ' stay empty. This leaves a gap between the fiche data and the address.
            ficheInfo.AutoFillEmptyCells = False
            ficheInfo.Border = 0

            Dim fInfoTitle As New Cell(New Phrase(mMessages.translateEntry("<Workfiche>") & " : " & m_myFactObject.workfiche.id, m_Css.tBigBold))
            fInfoTitle.Border = 0
            ficheInfo.AddCell(fInfoTitle, New Point(0, 0))

            Dim fInfoDatum As New Cell(New Phrase(mMessages.translateEntry("<Date>") & " : " & m_myFactObject.workfiche.reg_date.ToShortDateString, m_Css.tMediumBold))
            fInfoDatum.Border = 0
            ficheInfo.AddCell(fInfoDatum, New Point(1, 0))

            Dim fInfoCust As New Cell(New Phrase(mMessages.translateEntry("<Customer>") & " : " & m_myFactObject.workfiche.completeCustomer.id, m_Css.tMediumBold))
            fInfoCust.Border = 0
            ficheInfo.AddCell(fInfoCust, New Point(2, 0))

            Dim fInfoEmployee As New Cell(New Phrase(mMessages.translateEntry("<Employee>") & " : " & m_myFactObject.workfiche.completeEmployee.fullName, m_Css.tMediumBold))
            fInfoEmployee.Border = 0
            ficheInfo.AddCell(fInfoEmployee, New Point(3, 0))

            Dim fInfoName As New Cell(New Phrase(m_myFactObject.workfiche.completeCustomer.name, m_Css.tMediumBold))
            fInfoName.Border = 0
            ficheInfo.AddCell(fInfoName, New Point(0, 2))

            Dim fInfoStreet As New Cell(New Phrase(m_myFactObject.workfiche.completeCustomer.adressStreet, m_Css.tMedium))
            fInfoStreet.Border = 0
            ficheInfo.AddCell(fInfoStreet, New Point(1, 2))

            Dim fInfoCityZip As New Cell(New Phrase(m_myFactObject.workfiche.completeCustomer.adressZip & " " & m_myFactObject.workfiche.completeCustomer.adressCity, m_Css.tMedium))
            fInfoCityZip.Border = 0
            ficheInfo.AddCell(fInfoCityZip, New Point(2, 2))

            Dim fInfoCountry As New Cell(New Phrase(m_myFactObject.workfiche.completeCustomer.adressCountry.name, m_Css.tMedium))
            fInfoCountry.Border = 0
            ficheInfo.AddCell(fInfoCountry, New Point(3, 2))

            whichDoc.Add(ficheInfo)

            ' This centered line of underscores is reused below as a separator after the solution
            ' and after the product table.
            Dim articlePara As New Paragraph("_____________________________________", m_Css.tLineFix)
            articlePara.Alignment = Element.ALIGN_CENTER
            whichDoc.Add(articlePara)

            ' Planning and the work done: label in column 0, value in column 1. The work times
            ' are printed only for an executed fiche.
            Dim workTable As New iTextSharp.text.Table(2, 4)
            workTable.Alignment = Element.ALIGN_RIGHT
            workTable.AutoFillEmptyCells = False
            workTable.Border = 0
            ' The label column takes 30% of the width and the value column 70%.
            workTable.Widths = New Single() {30, 70}

            Dim workPlanned As New Cell(New Phrase(mMessages.translateEntry("<Planned date>") & " : ", m_Css.tMediumBold))
            workPlanned.Border = 0
            workTable.AddCell(workPlanned, New Point(0, 0))

            ' The "g" format is the current culture's short date plus short time. The same format
            ' is used for the start and end times.
            Dim workPlannedData As New Cell(New Phrase(m_myFactObject.workfiche.planned_date.ToString("g"), m_Css.tMedium))
            workPlannedData.Border = 0
            workTable.AddCell(workPlannedData, New Point(0, 1))

            ' For a fiche that is not executed, rows 1 and 2 are never filled. Since empty cells
            ' are not auto-filled, only the planned-date row shows.
            If m_myFactObject.workfiche.is_executed Then
                Dim workStart As New Cell(New Phrase(mMessages.translateEntry("<Start>") & " : ", m_Css.tMediumBold))
                workStart.Border = 0
                workTable.AddCell(workStart, New Point(1, 0))

                Dim workStartData As New Cell(New Phrase(m_myFactObject.workfiche.work_start.ToString("g"), m_Css.tMedium))
                workStartData.Border = 0
                workTable.AddCell(workStartData, New Point(1, 1))

                Dim workEnd As New Cell(New Phrase(mMessages.translateEntry("<End>") & " : ", m_Css.tMediumBold))
                workEnd.Border = 0
                workTable.AddCell(workEnd, New Point(2, 0))

                Dim workEndData As New Cell(New Phrase(m_myFactObject.workfiche.work_end.ToString("g"), m_Css.tMedium))
                workEndData.Border = 0
                workTable.AddCell(workEndData, New Point(2, 1))
            End If

            whichDoc.Add(workTable)

            ' Each block is a bold translated heading followed by the text as entered, in the
            ' medium font.
            Dim problemPara As Paragraph = New Paragraph()
            Dim problemChunk As New Chunk(mMessages.translateEntry("<Problem description>"), m_Css.tMediumBold)
            problemPara.Add(problemChunk)
            Dim problemData As Paragraph = New Paragraph()
            Dim problemDataChunk As New Chunk(m_myFactObject.workfiche.problem_description, m_Css.tMedium)
            problemData.Add(problemDataChunk)
            whichDoc.Add(problemPara)
            whichDoc.Add(problemData)

            Dim solutionPara As Paragraph = New Paragraph()
            Dim solutionChunk As New Chunk(mMessages.translateEntry("<Provided solution>"), m_Css.tMediumBold)
            solutionPara.Add(solutionChunk)
            Dim solutionData As Paragraph = New Paragraph()
            Dim solutionDataChunk As New Chunk(m_myFactObject.workfiche.problem_solution, m_Css.tMedium)
            solutionData.Add(solutionDataChunk)
            whichDoc.Add(solutionPara)
            whichDoc.Add(solutionData)
            whichDoc.Add(articlePara)

            ' The products used: article, quantity, description.
            Dim columnWidths() As Single = New Single() {15, 10, 75}

            ' There is one header row plus one row per product. Two products give three rows, with
            ' product i in row i + 1.
            Dim articleTable As New iTextSharp.text.Table(3, 1 + m_myFactObject.workfiche.listOfWorkficheProducts.Count)
            articleTable.Alignment = Element.ALIGN_RIGHT
            articleTable.AutoFillEmptyCells = False
            articleTable.Border = 0
            articleTable.Widths = columnWidths

            Dim articleArtcl As New Cell(New Phrase(mMessages.translateEntry("<Article>"), m_Css.tSmall))
            ' Border 2 is iTextSharp's bottom-border flag, so the header cells are underlined
            ' while data cells have no border.
            articleArtcl.Border = 2
            articleTable.AddCell(articleArtcl, New Point(0, 0))

            Dim articleNr As New Cell(New Phrase(mMessages.translateEntry("<Quantity>"), m_Css.tSmall))
            articleNr.Border = 2
            articleTable.AddCell(articleNr, New Point(0, 1))

            Dim articleDescript As New Cell(New Phrase(mMessages.translateEntry("<Description>"), m_Css.tSmall))
            articleDescript.Border = 2
            articleTable.AddCell(articleDescript, New Point(0, 2))

            ' Loops over the product indices. For an empty product list, the loop never runs and
            ' only the header row is printed.
            For locations As Integer = 0 To m_myFactObject.workfiche.listOfWorkficheProducts.Count - 1
                Dim wLine As cProduct = m_myFactObject.workfiche.listOfWorkficheProducts(locations)

                Dim articleTableLine As New Cell(New Phrase(wLine.code, m_Css.tSmall))
                articleTableLine.Border = 0
                articleTable.AddCell(articleTableLine, New Point(locations + 1, 0))

                ' Quantities are read by the same index as the products, so listOfQuantities needs
                ' at least as many entries as listOfWorkficheProducts.
                Dim articleTableQuantity As New Cell(New Phrase(CStr(m_myFactObject.workfiche.listOfQuantities(locations)), m_Css.tSmall))
                articleTableQuantity.Border = 0
                articleTable.AddCell(articleTableQuantity, New Point(locations + 1, 1))

                Dim articleTableDescription As New Cell(New Phrase(wLine.description, m_Css.tSmall))
                articleTableDescription.Border = 0
                articleTable.AddCell(articleTableDescription, New Point(locations + 1, 2))
            Next
            whichDoc.Add(articleTable)
            whichDoc.Add(articlePara)

            ' The customer signs for the work in the framed cell.
            Dim signTable As New iTextSharp.text.Table(2, 1)
            signTable.Alignment = Element.ALIGN_RIGHT
            signTable.AutoFillEmptyCells = False
            signTable.Border = 0
            ' The label takes 60% of the width, pushing the 40% signature box to the right.
            signTable.Widths = New Single() {60, 40}

            Dim signLabel As New Cell(New Phrase(mMessages.translateEntry("<Signature>") & " : ", m_Css.tMediumBold))
            signLabel.Border = 0
            signLabel.HorizontalAlignment = Element.ALIGN_RIGHT
            signTable.AddCell(signLabel, New Point(0, 0))

            ' Three line breaks give the empty box its height for a handwritten signature.
            Dim signBox As New Cell(New Phrase(vbNewLine & vbNewLine & vbNewLine, m_Css.tMedium))
            ' Rectangle.BOX draws all four sides, unlike the borderless cells elsewhere.
            signBox.Border = Rectangle.BOX
            signTable.AddCell(signBox, New Point(0, 1))

            whichDoc.Add(signTable)

        Catch dfe As iTextSharp.text.DocumentException
            ' Both handlers log the error through Main.err and show its message, then let
            ' execution go on. The document is still closed and returned, holding whatever was
            ' added before the failure.
            Main.err.appendError(dfe, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(dfe.Message)
        Catch ioe As System.IO.IOException
            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        End Try
        ' For duplex printing, a page break is requested just before closing.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()
        End If
        ' Close ends the document, so the caller receives it already closed.
        whichDoc.Close()
        Return whichDoc
    End Function
    ''' <summary>
    ''' Work fiches have one layout: Template_1's.
    ''' </summary>
    Private Function generateWorkficheDoc_Template_2(whichDoc As Document) As Document
        ' Delegates to Template_1, so template 2 produces exactly the same fiche.
        Return generateWorkficheDoc_Template_1(whichDoc)
    End Function
    ''' <summary>
    ''' Work fiches have one layout: Template_1's.
    ''' </summary>
    Private Function generateWorkficheDoc_Template_3(whichDoc As Document) As Document
        ' Delegates to Template_1, like template 2.
        Return generateWorkficheDoc_Template_1(whichDoc)
    End Function

    ''' <summary>
    ''' Converts an amount by dividing by the currency rate. With delimiter 0 the result is rounded
    ''' to a whole number; any other value gives two decimals.
    ''' </summary>
    Private Function returnToCurrencyDbl(ByVal inputValue As Double, ByVal delimiter As Integer) As String

        ' Example: 100 at a rate of 2 gives 50. A rate of zero gives Infinity or NaN rather than
        ' an exception.
        Dim _value As Double = inputValue / m_myFactObject.currency.theValue
        ' Holds the formatted text that is returned.
        Dim _total As String

        ' Only 0 selects whole numbers. Any other value, including negatives, gives the
        ' two-decimal format.
        If delimiter = 0 Then

            ' Math.Round rounds halves to even by default, so 2.5 becomes 2 and 3.5 becomes 4.
            _value = Math.Round(_value)

            ' The parameterless ToString uses the current culture, not the UI culture used in the
            ' other branch. The two can differ in separators.
            _total = _value.ToString

        Else

            ' "F" gives two decimals with the UI culture's separator, so 50 shows as "50.00" or
            ' "50,00".
            _total = _value.ToString("F", System.Globalization.CultureInfo.CurrentUICulture)

        End If

        ' Returns text, not a number, so callers print it directly.
        Return _total

    End Function

    ''' <summary>
    ''' Incoming, outgoing and any unlisted type all use the invoice font.
    ''' </summary>
    Private Sub setMyCss(ByVal whichDocType As typeOfDoc)

        ' m_Css is replaced each time this runs, and the document generators read their fonts
        ' (such as tMediumBold and tSmall) from it. It therefore has to be called for the right
        ' document type before a document is built.
        Select Case whichDocType

            ' Incoming and outgoing both use the invoice font setting.
            Case typeOfDoc.incoming

                m_Css = New css_general(My.Settings.InvoicesStylesFont)

            Case typeOfDoc.outgoing

                m_Css = New css_general(My.Settings.InvoicesStylesFont)

            ' Offers, orders, delivery notes, credit notes and work fiches each read their own
            ' font setting.
            Case typeOfDoc.offert

                m_Css = New css_general(My.Settings.myStyleFontOffert)

            Case typeOfDoc.order

                m_Css = New css_general(My.Settings.myStyleFontOrder)

            Case typeOfDoc.deliverynote


                m_Css = New css_general(My.Settings.myStyleFontDelNote)

            Case typeOfDoc.creditnote

                m_Css = New css_general(My.Settings.myStyleFontCreditNote)

            Case typeOfDoc.workfiche

                ' This is the font setting the work fiche layout above draws with.
                m_Css = New css_general(My.Settings.myStyleFontWorkfiche)

            Case Else


                ' Any other value of typeOfDoc falls back to the invoice font, so m_Css is always
                ' assigned.
                m_Css = New css_general(My.Settings.InvoicesStylesFont)

        End Select


    End Sub

End Class
