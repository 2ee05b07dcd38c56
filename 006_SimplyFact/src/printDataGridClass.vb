Imports System.Drawing.Printing

''' <summary>
''' Prints the rows of a DataGridView as a table under a title: the columns shown in the grid (or
''' all of them when printInvisibleColumns is set), side by side in their display order and in the
''' width ratio of the grid, scaled to the page. The column headers are repeated on every page.
''' </summary>
Public Class printDataGridClass

    ''' <summary>
    ''' Print and preview both run through this one document, and BeginPrint resets the paging state
    ''' at the start of each run, so a second print or preview starts again at the first row and at
    ''' page 1.
    ''' </summary>
    Private WithEvents m_printDocument As New PrintDocument
    Private m_grid As DataGridView
    Private m_title As String
    Private m_user As String
    Private m_printInvisibleColumns As Boolean
    Private m_onlySelectedRows As Boolean

    ''' <summary>
    ''' The columns and rows to print are chosen once in BeginPrint, so every page of a run uses the
    ''' same set and order.
    ''' </summary>
    Private m_columns As List(Of DataGridViewColumn)
    Private m_rows As List(Of DataGridViewRow)
    ''' <summary>
    ''' Index into m_rows of the first row not yet printed; PrintPage advances it and it carries
    ''' over from one page to the next.
    ''' </summary>
    Private m_nextRow As Integer
    Private m_pageNumber As Integer

    Public Sub New(ByVal whichGrid As DataGridView, ByVal whichTitle As String, ByVal whichUser As String, ByVal printInvisibleColumns As Boolean, ByVal onlySelectedRows As Boolean)
        m_grid = whichGrid
        m_title = whichTitle
        m_user = whichUser
        m_printInvisibleColumns = printInvisibleColumns
        m_onlySelectedRows = onlySelectedRows
        m_printDocument.DocumentName = whichTitle
    End Sub

    Public Sub Print()
        Dim printerChoice As New PrintDialog
        printerChoice.Document = m_printDocument
        If printerChoice.ShowDialog = DialogResult.OK Then
            m_printDocument.Print()
        End If
    End Sub

    Public Sub ShowPrintPreviewDialog()
        Dim preview As New PrintPreviewDialog
        preview.Document = m_printDocument
        preview.WindowState = FormWindowState.Maximized
        preview.ShowDialog()
    End Sub

    Private Sub m_printDocument_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles m_printDocument.BeginPrint
        m_columns = New List(Of DataGridViewColumn)
        ' GetFirstColumn and GetNextColumn walk the columns in display order, so columns the user
        ' reordered print as they appear in the grid.
        Dim gridColumn As DataGridViewColumn = m_grid.Columns.GetFirstColumn(DataGridViewElementStates.None)
        While gridColumn IsNot Nothing
            If gridColumn.Visible OrElse m_printInvisibleColumns Then m_columns.Add(gridColumn)
            gridColumn = m_grid.Columns.GetNextColumn(gridColumn, DataGridViewElementStates.None, DataGridViewElementStates.None)
        End While

        m_rows = New List(Of DataGridViewRow)
        For Each gridRow As DataGridViewRow In m_grid.Rows
            ' The empty new-row line at the bottom of an editable grid is left out.
            If gridRow.IsNewRow Then Continue For
            If m_onlySelectedRows AndAlso Not gridRow.Selected Then Continue For
            m_rows.Add(gridRow)
        Next
        m_nextRow = 0
        m_pageNumber = 0
    End Sub

    Private Sub m_printDocument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles m_printDocument.PrintPage
        Dim area As Rectangle = e.MarginBounds
        Dim cellFont As Font = m_grid.Font
        Dim headerFont As New Font(cellFont, FontStyle.Bold)
        Dim titleFont As New Font(cellFont.FontFamily, cellFont.Size + 4, FontStyle.Bold)
        ' Each line is the font height plus 4 units; the cell rectangles below are inset by 2 so
        ' the text sits inside its box.
        Dim lineHeight As Single = cellFont.GetHeight(e.Graphics) + 4
        Dim y As Single = area.Top
        m_pageNumber += 1

        e.Graphics.DrawString(m_title, titleFont, Brushes.Black, area.Left, y)
        e.Graphics.DrawString(Now.ToString & "  " & m_user & "  " & m_pageNumber, cellFont, Brushes.Black, area.Left, y + titleFont.GetHeight(e.Graphics), New StringFormat)
        ' The table starts below the title line and the date, user and page-number line.
        y += titleFont.GetHeight(e.Graphics) + lineHeight * 2

        Dim totalWidth As Integer = 0
        For Each gridColumn As DataGridViewColumn In m_columns
            totalWidth += gridColumn.Width
        Next
        ' With no columns the sum is 0, and 1 keeps the width division below defined.
        If totalWidth <= 0 Then totalWidth = 1
        Dim format As New StringFormat(StringFormatFlags.NoWrap)
        ' Text that does not fit a cell stays on one line and ends in an ellipsis, so every row
        ' keeps the same height.
        format.Trimming = StringTrimming.EllipsisCharacter

        ' header line
        Dim x As Single = area.Left
        For Each gridColumn As DataGridViewColumn In m_columns
            ' Each column gets the page width in proportion to its grid width; grid widths 100 and
            ' 300 on a 600-wide area give 150 and 450.
            Dim w As Single = area.Width * gridColumn.Width / totalWidth
            e.Graphics.FillRectangle(Brushes.LightGray, x, y, w, lineHeight)
            e.Graphics.DrawRectangle(Pens.Black, x, y, w, lineHeight)
            e.Graphics.DrawString(gridColumn.HeaderText, headerFont, Brushes.Black, New RectangleF(x + 2, y + 2, w - 4, lineHeight - 2), format)
            x += w
        Next
        y += lineHeight

        ' rows while they fit on the page
        While m_nextRow < m_rows.Count AndAlso y + lineHeight <= area.Bottom
            x = area.Left
            For Each gridColumn As DataGridViewColumn In m_columns
                Dim w As Single = area.Width * gridColumn.Width / totalWidth
                Dim cellText As String = mc_str(m_rows(m_nextRow).Cells(gridColumn.Index).FormattedValue)
                e.Graphics.DrawRectangle(Pens.Black, x, y, w, lineHeight)
                e.Graphics.DrawString(cellText, cellFont, Brushes.Black, New RectangleF(x + 2, y + 2, w - 4, lineHeight - 2), format)
                x += w
            Next
            y += lineHeight
            m_nextRow += 1
        End While

        ' While rows remain, PrintPage is called again for a new page and continues from
        ' m_nextRow.
        e.HasMorePages = m_nextRow < m_rows.Count
    End Sub

End Class
