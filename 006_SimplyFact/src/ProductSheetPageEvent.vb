' Supplies the page events iText calls while writing a product sheet PDF: document metadata at
' each page start, a running header on pages after the first, and a total-page-count template that
' is filled in when the document closes. OnOpenDocument must run first, because it creates the
' shared font, direct content and 50x50 template that the header, footer and close handlers draw
' with. The footer writes "page N of" and places the template right after that text.
' OnCloseDocument later writes the final count into the same template, so every page where it was
' placed shows the total once writing ends. Further private helpers draw a background watermark, a
' duplicate mark and alternating disclaimer pages, each by writing a table at a fixed position.
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.api
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html

Public Class ProductSheetPageEvent
    Implements IPdfPageEvent

    ''' <summary>
    ''' Message translations taken from the shared general settings; every translated text in this
    ''' class is looked up through it.
    ''' </summary>
    Private mMessages As languageFile
    Private mLang As languageFile

    ''' <summary>
    ''' Placeholder that footers draw into and that receives the page total only at close; it is
    ''' created in OnOpenDocument and is Nothing until then.
    ''' </summary>
    Private moTemplate As PdfTemplate
    ''' <summary>
    ''' The writer's direct content, captured at open so the header and footer can draw lines and
    ''' text above the page content.
    ''' </summary>
    Private moCB As PdfContentByte
    ''' <summary>
    ''' Helvetica with the Windows Western code page, not embedded; it is used at 8 pt both to draw
    ''' the page counter and to measure its width.
    ''' </summary>
    Private moBF As BaseFont = Nothing

    ''' <summary>
    ''' Product whose id goes into the metadata and the header; OnStartPage and setHeader read its
    ''' id, so it must be supplied for those events even though the constructor parameter is
    ''' optional.
    ''' </summary>
    Private xProduct As MyIceCat.Product
    Private xProdImage As MyIceCat.ProductGalleryProductPicture

    ''' <summary>
    ''' Reads the translation files and the font style from shared settings at construction, so the
    ''' sheet uses whatever language and font were configured at that moment.
    ''' </summary>
    Public Sub New(Optional ByVal _xProduct As MyIceCat.Product = Nothing, Optional ByVal _xProdImage As MyIceCat.ProductGalleryProductPicture = Nothing)
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        xProduct = _xProduct
        xProdImage = _xProdImage
        m_css = New css_general(My.Settings.InvoicesStylesFont)
    End Sub

    Private toUseRemarkOnEuroForm As String = ""
    Private m_css As css_general

    Public Sub OnCloseDocument(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document) Implements iTextSharp.text.pdf.IPdfPageEvent.OnCloseDocument
        ' At close the writer's page number is already one past the last page, so subtracting one
        ' gives the total; for a five-page sheet, 5 is written into the template at 8 pt and shows
        ' wherever the template was placed.
        moTemplate.BeginText()
        moTemplate.SetFontAndSize(moBF, 8)
        moTemplate.ShowText((writer.PageNumber - 1).ToString)
        moTemplate.EndText()
    End Sub

    Public Sub OnEndPage(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document) Implements iTextSharp.text.pdf.IPdfPageEvent.OnEndPage
        ' Runs after each page's content is laid out, so the header is drawn over it; setHeader
        ' itself skips the first page.
        setHeader(writer, document)
    End Sub

    Public Sub OnOpenDocument(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document) Implements iTextSharp.text.pdf.IPdfPageEvent.OnOpenDocument
        Try
            ' Font, direct content and template are created once per document; if creation throws,
            ' the error is logged and the fields stay Nothing for the later handlers.
            moBF = BaseFont.CreateFont(BaseFont.Helvetica, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
            moCB = writer.DirectContent
            ' 50 x 50 points is the space reserved for the total-page number text.
            moTemplate = moCB.CreateTemplate(50, 50)
        Catch de As DocumentException
            main.err.appendError(de, "PDF document exception")
        Catch ioe As System.IO.IOException
            main.err.appendError(ioe, "PDF I/O exception")
        End Try
    End Sub

    Public Sub OnChapter(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document, ByVal paragraphPosition As Single, ByVal title As iTextSharp.text.Paragraph) Implements iTextSharp.text.pdf.IPdfPageEvent.OnChapter
    End Sub

    Public Sub OnChapterEnd(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document, ByVal paragraphPosition As Single) Implements iTextSharp.text.pdf.IPdfPageEvent.OnChapterEnd
    End Sub

    Public Sub OnGenericTag(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document, ByVal rect As iTextSharp.text.Rectangle, ByVal text As String) Implements iTextSharp.text.pdf.IPdfPageEvent.OnGenericTag
    End Sub

    Public Sub OnParagraph(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document, ByVal paragraphPosition As Single) Implements iTextSharp.text.pdf.IPdfPageEvent.OnParagraph
    End Sub

    Public Sub OnParagraphEnd(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document, ByVal paragraphPosition As Single) Implements iTextSharp.text.pdf.IPdfPageEvent.OnParagraphEnd
    End Sub

    Public Sub OnSection(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document, ByVal paragraphPosition As Single, ByVal depth As Integer, ByVal title As iTextSharp.text.Paragraph) Implements iTextSharp.text.pdf.IPdfPageEvent.OnSection
    End Sub

    Public Sub OnSectionEnd(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document, ByVal paragraphPosition As Single) Implements iTextSharp.text.pdf.IPdfPageEvent.OnSectionEnd
    End Sub

    Public Sub OnStartPage(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document) Implements iTextSharp.text.pdf.IPdfPageEvent.OnStartPage
        Dim msg As String = ""
        ' Metadata is set again at every page start; the title and subject combine the translated
        ' label with the product id.
        msg = mMessages.translateEntry("<Product Sheet>")
        document.AddTitle("SimplyFact " & msg & " " & xProduct.Prod_id)
        document.AddSubject(msg & " " & xProduct.Prod_id)
        document.AddCreationDate()
        document.AddProducer()
        document.AddKeywords("SimplyFact " & msg)
        document.AddAuthor(My.Settings.myCompanyName)
    End Sub

    ''' <summary>
    ''' Fills the top of the page with a one-column table of repeated watermark rows drawn under the
    ''' page content, so the real content stays on top.
    ''' </summary>
    Private Sub setDemoVersion(ByVal oWriter As iTextSharp.text.pdf.PdfWriter, ByVal oDocument As iTextSharp.text.Document)
        Dim msg As String = "UNREGISTERED VERSION"
        Dim msg2 As String = "SimplyFact PRO version " & My.Application.Info.Version.ToString()

        Dim oTblFooter As PdfPTable
        Dim oCellFooter As PdfPCell
        oTblFooter = New PdfPTable(1)
        With oTblFooter
            oCellFooter = New PdfPCell(New Phrase(msg, m_css.tBigBackgroundGrey)) : oCellFooter.Border = 0 : oCellFooter.HorizontalAlignment = Element.ALIGN_CENTER
            Dim oCellFooterL As New PdfPCell(New Phrase(msg2, m_css.tBigBackgroundGrey)) : oCellFooterL.Border = 0 : oCellFooterL.HorizontalAlignment = Element.ALIGN_RIGHT
            Dim oCellFooterR As New PdfPCell(New Phrase(" ", m_css.tBigBackgroundGrey)) : oCellFooterR.Border = 0 : oCellFooterR.HorizontalAlignment = Element.ALIGN_CENTER
            .AddCell(oCellFooter)
            .AddCell(oCellFooterL)
            .AddCell(oCellFooterR)
            ' Before each further group, the two text cells get new alignments and are added
            ' again, cycling right/left, left/center and center/right; 23 rows are added in total
            ' (3, then six groups of 3, then a final 2).
            oCellFooter.HorizontalAlignment = Element.ALIGN_RIGHT : oCellFooterL.HorizontalAlignment = Element.ALIGN_LEFT
            .AddCell(oCellFooter) : .AddCell(oCellFooterL) : .AddCell(oCellFooterR)
            oCellFooter.HorizontalAlignment = Element.ALIGN_LEFT : oCellFooterL.HorizontalAlignment = Element.ALIGN_CENTER
            .AddCell(oCellFooter) : .AddCell(oCellFooterL) : .AddCell(oCellFooterR)
            oCellFooter.HorizontalAlignment = Element.ALIGN_CENTER : oCellFooterL.HorizontalAlignment = Element.ALIGN_RIGHT
            .AddCell(oCellFooter) : .AddCell(oCellFooterL) : .AddCell(oCellFooterR)
            oCellFooter.HorizontalAlignment = Element.ALIGN_RIGHT : oCellFooterL.HorizontalAlignment = Element.ALIGN_LEFT
            .AddCell(oCellFooter) : .AddCell(oCellFooterL) : .AddCell(oCellFooterR)
            oCellFooter.HorizontalAlignment = Element.ALIGN_LEFT : oCellFooterL.HorizontalAlignment = Element.ALIGN_CENTER
            .AddCell(oCellFooter) : .AddCell(oCellFooterL) : .AddCell(oCellFooterR)
            oCellFooter.HorizontalAlignment = Element.ALIGN_CENTER : oCellFooterL.HorizontalAlignment = Element.ALIGN_RIGHT
            .AddCell(oCellFooter) : .AddCell(oCellFooterL) : .AddCell(oCellFooterR)
            oCellFooter.HorizontalAlignment = Element.ALIGN_RIGHT : oCellFooterL.HorizontalAlignment = Element.ALIGN_LEFT
            .AddCell(oCellFooter) : .AddCell(oCellFooterL)
        End With
        ' The table spans the page width minus 10 pt on each side; rows 0 to -1 means all rows,
        ' with the top-left corner at (10, height - 10), e.g. (10, 832) on an 842-pt-high A4 page.
        oTblFooter.TotalWidth = oDocument.PageSize.Width - 20
        oTblFooter.WriteSelectedRows(0, -1, 10, oDocument.PageSize.Height - 10, oWriter.DirectContentUnder)
    End Sub
    ''' <summary>
    ''' Uses the same background technique with one translated duplicate mark followed by two blank
    ''' rows, drawn under the content at the top of the page.
    ''' </summary>
    Private Sub setDuplicate(ByVal oWriter As iTextSharp.text.pdf.PdfWriter, ByVal oDocument As iTextSharp.text.Document)
        Dim msg As String = mMessages.translateEntry("<DUPLICATE>")

        Dim oTblFooter As PdfPTable
        Dim oCellFooter As PdfPCell
        oTblFooter = New PdfPTable(1)
        With oTblFooter
            oCellFooter = New PdfPCell(New Phrase(msg, m_css.tBigBackgroundGrey)) : oCellFooter.Border = 0 : oCellFooter.HorizontalAlignment = Element.ALIGN_CENTER
            Dim oCellFooterL As New PdfPCell(New Phrase(" ", m_css.tBigBackgroundGrey)) : oCellFooterL.Border = 0 : oCellFooterL.HorizontalAlignment = Element.ALIGN_RIGHT
            Dim oCellFooterR As New PdfPCell(New Phrase(" ", m_css.tBigBackgroundGrey)) : oCellFooterR.Border = 0 : oCellFooterR.HorizontalAlignment = Element.ALIGN_CENTER
            .AddCell(oCellFooter)
            .AddCell(oCellFooterL)
            .AddCell(oCellFooterR)
        End With
        oTblFooter.TotalWidth = oDocument.PageSize.Width - 20
        oTblFooter.WriteSelectedRows(0, -1, 10, oDocument.PageSize.Height - 10, oWriter.DirectContentUnder)
    End Sub
    ''' <summary>
    ''' Called at every page end but draws only from page two on, so the first page keeps its own
    ''' layout.
    ''' </summary>
    Private Sub setHeader(ByVal oWriter As iTextSharp.text.pdf.PdfWriter, ByVal oDocument As iTextSharp.text.Document)
        Dim msg As String = ""
        msg = mMessages.translateEntry("<Product Sheet>")
        If oWriter.PageNumber > 1 Then
            Dim oTblFooter As PdfPTable
            Dim oCellFooter As PdfPCell
            ' Three equal columns: a blank left cell, today's long date in the middle, and the
            ' translated label with the product id on the right.
            oTblFooter = New PdfPTable(3)
            oCellFooter = New PdfPCell(New Phrase("", m_css.tSmall)) : oCellFooter.Border = 0 : oCellFooter.HorizontalAlignment = Element.ALIGN_CENTER
            Dim oCellFooterL As New PdfPCell(New Phrase(Now.ToLongDateString, m_css.tSmall)) : oCellFooterL.Border = 0 : oCellFooterL.HorizontalAlignment = Element.ALIGN_CENTER
            Dim oCellFooterR As New PdfPCell(New Phrase(msg & " : " & xProduct.Prod_id, m_css.tSmall)) : oCellFooterR.Border = 0 : oCellFooterR.HorizontalAlignment = Element.ALIGN_CENTER
            With oTblFooter
                .AddCell(oCellFooter) : .AddCell(oCellFooterL) : .AddCell(oCellFooterR)
            End With
            oTblFooter.TotalWidth = oDocument.PageSize.Width - 20
            ' Unlike the watermark helpers, this goes onto the direct content above the page
            ' content, with its top 15 pt below the page edge.
            oTblFooter.WriteSelectedRows(0, -1, 10, oDocument.PageSize.Height - 15, oWriter.DirectContent)
            ' Separator rule 35 pt below the top, from x = 30 to 40 pt short of the right edge; on
            ' an A4 page (595 x 842) it runs from (30, 807) to (555, 807).
            moCB.MoveTo(30, oDocument.PageSize.Height - 35)
            moCB.LineTo(oDocument.PageSize.Width - 40, oDocument.PageSize.Height - 35)
            moCB.Stroke()
        End If
    End Sub
    ''' <summary>
    ''' Draws an empty spacer table, then the "page N of" label with the total-count template right
    ''' after it, and a rule just above the label.
    ''' </summary>
    Private Sub setFooter(ByVal oWriter As iTextSharp.text.pdf.PdfWriter, ByVal oDocument As iTextSharp.text.Document)
        Dim iPageNum As Integer = oWriter.PageNumber ' Get the page number
        Dim iOverPageNumTextWidth As Single = 0      ' Leave a place holder to align the page number to the right side

        ' Footer Table
        Dim oTblFooter As PdfPTable
        Dim oCellFooter As PdfPCell
        oTblFooter = New PdfPTable(1)
        oCellFooter = New PdfPCell(New Phrase("", m_css.tSmall)) : oCellFooter.Border = 0 : oCellFooter.HorizontalAlignment = Element.ALIGN_CENTER
        oTblFooter.AddCell(oCellFooter)
        oTblFooter.TotalWidth = oDocument.PageSize.Width - 20
        oTblFooter.WriteSelectedRows(0, -1, 10, 100, oWriter.DirectContent)

        Dim sPageX As String = mMessages.translateEntry("<Page>") & " " & iPageNum & " " & mMessages.translateEntry("<of>") & " " ' Page # of
        ' The label is measured at the same 8 pt size it is drawn with, so the template starts
        ' exactly where the text ends.
        iOverPageNumTextWidth = moBF.GetWidthPoint(sPageX, 8)

        ' Right side of footer
        moCB.BeginText()
        moCB.SetFontAndSize(moBF, 8)
        ' The label starts 90 pt from the right edge at y = 30; on a 595-pt-wide page that is x =
        ' 505, and if the label measures 40 pt the template is placed at x = 545.
        moCB.SetTextMatrix(oDocument.PageSize.Width - 90, 30)
        moCB.ShowText(sPageX)
        moCB.EndText()

        ' Footer - Total pages
        moCB.AddTemplate(moTemplate, oDocument.PageSize.Width - 90 + iOverPageNumTextWidth, 30)

        moCB.BeginText()
        moCB.SetFontAndSize(moBF, 8)
        moCB.SetTextMatrix(280, 820)
        moCB.EndText()
        ' This rule at y = 40 spans the same horizontal range as the header rule.
        moCB.MoveTo(30, 40)
        moCB.LineTo(oDocument.PageSize.Width - 40, 40)
        moCB.Stroke()
    End Sub

    ''' <summary>
    ''' On even page numbers, sets margins of 0 left and right, 40 top and 120 bottom, adds a
    ''' centered translated disclaimer title and an empty left-aligned text paragraph, then starts a
    ''' new page; on odd pages it restores 40 pt margins on all sides.
    ''' </summary>
    Private Sub setBacksideDisclaimer(ByVal oWriter As iTextSharp.text.pdf.PdfWriter, ByVal oDocument As iTextSharp.text.Document)
        If oWriter.PageNumber Mod 2 = 0 Then
            oDocument.SetMargins(0, 0, 40, 120)
            Dim oTitle As New Chunk(mMessages.translateEntry("<Disclaimer>"), m_css.tMediumBold)
            Dim oDisclaimerTitle As New Paragraph
            oDisclaimerTitle.Add(oTitle)
            oDisclaimerTitle.Alignment = Element.ALIGN_CENTER
            Dim oText As New Chunk("", m_css.tSmall)
            Dim oDisclaimer As New Paragraph
            oDisclaimer.Add(oText)
            oDisclaimer.Alignment = Element.ALIGN_LEFT

            oDocument.Add(oDisclaimerTitle)
            oDocument.Add(oDisclaimer)
            oDocument.NewPage()
        Else
            oDocument.SetMargins(40, 40, 40, 40)
        End If
    End Sub

End Class
