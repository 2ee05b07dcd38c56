Imports CarlosAg.ExcelXmlWriter

''' <summary>
''' Builds an Excel workbook of a grid, with columns in on-screen DisplayIndex order, as cCsvGenerator
''' writes its csv file: generate takes the visible columns, generateAll every column.
''' </summary>
Public Class cExcelGenerator

    Public Function generate(ByVal datagridview As DataGridView, Optional ByVal onlySelected As Boolean = False) As Workbook
        Return createWorkbook(datagridview, onlySelected, False)
    End Function

    Public Function generateAll(ByVal datagridview As DataGridView, Optional ByVal onlySelected As Boolean = False) As Workbook
        Return createWorkbook(datagridview, onlySelected, True)
    End Function

    ''' <summary>
    ''' Builds one sheet named "Sheet1" with a bold header row, then adds one row per grid row
    ''' except the placeholder new row. When onlySelected is set, only selected rows are added.
    ''' </summary>
    Private Function createWorkbook(ByVal datagridview As DataGridView, ByVal onlySelected As Boolean, ByVal allColumns As Boolean) As Workbook
        Dim book As New Workbook
        Dim headerStyle As WorksheetStyle = book.Styles.Add("HeaderStyle")
        headerStyle.Font.Bold = True

        Dim sheet As Worksheet = book.Worksheets.Add("Sheet1")

        'the columns in the order the grid shows them
        Dim columns As New List(Of DataGridViewColumn)
        For Each column As DataGridViewColumn In datagridview.Columns
            If allColumns OrElse column.Visible Then columns.Add(column)
        Next
        ' Sorting by DisplayIndex keeps columns in the order the user sees, even after reordering
        ' them. Cells are still read through column.Index.
        columns.Sort(Function(x, y) x.DisplayIndex.CompareTo(y.DisplayIndex))

        Dim headerRow As WorksheetRow = sheet.Table.Rows.Add()
        For Each column As DataGridViewColumn In columns
            ' Each sheet column takes its grid column's width.
            sheet.Table.Columns.Add(column.Width)
            headerRow.Cells.Add(column.HeaderText, DataType.String, "HeaderStyle")
        Next

        For Each gridRow As DataGridViewRow In datagridview.Rows
            If gridRow.IsNewRow Then Continue For
            If onlySelected AndAlso Not gridRow.Selected Then Continue For

            Dim row As WorksheetRow = sheet.Table.Rows.Add()
            For Each column As DataGridViewColumn In columns
                Dim value As Object = gridRow.Cells(column.Index).Value
                ' Nothing and DBNull become empty cells, so later values stay in their columns.
                If value Is Nothing OrElse IsDBNull(value) Then
                    row.Cells.Add("")
                ElseIf Type.GetTypeCode(value.GetType()) >= TypeCode.SByte AndAlso Type.GetTypeCode(value.GetType()) <= TypeCode.Decimal Then
                    row.Cells.Add(CDbl(value).ToString(Globalization.CultureInfo.InvariantCulture), DataType.Number, Nothing)
                Else
                    ' Other values, such as dates and booleans, are written as the text the grid
                    ' displays.
                    row.Cells.Add(gridRow.Cells(column.Index).FormattedValue.ToString())
                End If
            Next
        Next

        Return book
    End Function

End Class
