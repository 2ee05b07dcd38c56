''' <summary>
''' Writes the rows of a DataGridView to a semicolon-separated text file: a header line first, then
''' one line per row, with columns in display order. generate writes only the visible columns and
''' generateAll writes every column; both can be limited to the selected rows. Before joining, each
''' cell's formatted text has its semicolons turned into commas and is passed through
''' mc_general.RemoveSpecialChars. There is no error handling here, so file and grid exceptions
''' reach the caller, and True is returned once writing has finished.
''' </summary>
Public Class cCsvGenerator

    Public Function generate(ByVal datagridview As DataGridView, ByVal csvFileLocation As String, Optional ByVal onlySelected As Boolean = False) As Boolean
        Dim colIndex As Integer = 0
        Dim strRow As String = ""
        Dim cell As DataGridViewColumn
        Dim tmpCell As String
        ' Each display position is looked at once and a position without a visible column is passed
        ' over: under Mono a hidden column keeps its position (the caller's renumbering does not
        ' move it) and DisplayedColumnCount counts hidden columns too.
        Dim visibleCount As Integer = 0
        ' visibleCount marks the last visible column, which gets no trailing semicolon.
        For Each cell In datagridview.Columns
            If cell.Visible = True Then visibleCount = visibleCount + 1
        Next
        Dim position As Integer

        'first make the column headers visible
        '-------------------------------------
        position = 0
        ' For each display position, the first visible column holding that position is written and
        ' Exit For stops the search. Example: with columns A, B, C at positions 0, 1, 2 and B
        ' hidden, the header is "A;C".
        While position < datagridview.ColumnCount
            For Each cell In datagridview.Columns
                If cell.DisplayIndex = position And cell.Visible = True Then
                    strRow = strRow & cell.HeaderText
                    If colIndex <> visibleCount - 1 Then
                        strRow = strRow & ";"
                    End If
                    colIndex = colIndex + 1
                    Exit For
                End If
            Next
            position = position + 1
        End While

        ' Append is False, so an existing file is overwritten; the header goes in before any row.
        Dim exportFile As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(csvFileLocation, False)
        exportFile.WriteLine(strRow)
        strRow = ""

        'now make the rows of the datagridview, with only
        '  the cells which are VISIBLE in the CSV
        '------------------------------------------------
        Dim rowIndex As Integer = 0

        While rowIndex < datagridview.RowCount
            ' Unselected rows are skipped when onlySelected is set; rowIndex advances in both
            ' branches.
            If onlySelected = True And datagridview.Rows(rowIndex).Selected = False Then
                rowIndex = rowIndex + 1
            Else
                ' The column counter, the position and the line are reset for each row.
                colIndex = 0
                position = 0
                strRow = ""
                While position < datagridview.ColumnCount
                    For Each cell In datagridview.Columns
                        If cell.DisplayIndex = position And cell.Visible = True Then
                            ' FormattedValue gives the text as the grid shows it, not the
                            ' underlying value.
                            tmpCell = datagridview.Item(cell.Index, rowIndex).FormattedValue.ToString()
                            ' Turning semicolons into commas keeps a cell from splitting into
                            ' extra fields.
                            tmpCell = tmpCell.Replace(";", ",")
                            tmpCell = mc_general.RemoveSpecialChars(tmpCell)
                            strRow = strRow & tmpCell
                            If colIndex <> visibleCount - 1 Then
                                strRow = strRow & ";"
                            End If
                            colIndex = colIndex + 1
                            Exit For
                        End If
                    Next
                    position = position + 1
                End While
                exportFile.WriteLine(strRow)
                rowIndex = rowIndex + 1
            End If
        End While

        ' Closing the writer flushes the buffered lines to the file.
        exportFile.Close()

        Return True
    End Function

    ''' <summary>
    ''' Writes all columns, hidden ones included; the separator rule counts against ColumnCount
    ''' instead of the visible count.
    ''' </summary>
    Public Function generateAll(ByVal datagridview As DataGridView, ByVal csvFileLocation As String, Optional ByVal onlySelected As Boolean = False) As Boolean
        Dim colIndex As Integer = 0
        Dim strRow As String = ""
        Dim cell As DataGridViewColumn
        Dim tmpCell As String

        'first make the column headers visible
        '-------------------------------------
        While colIndex < datagridview.ColumnCount
            For Each cell In datagridview.Columns
                If cell.DisplayIndex = colIndex Then
                    strRow = strRow & cell.HeaderText
                    If colIndex <> datagridview.ColumnCount - 1 Then
                        strRow = strRow & ";"
                    End If
                    colIndex = colIndex + 1
                End If
            Next
        End While

        Dim exportFile As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(csvFileLocation, False)
        exportFile.WriteLine(strRow)
        strRow = ""

        'now make the rows of the datagridview, with
        '  all the cells in the CSV
        '------------------------------------------------
        Dim rowIndex As Integer = 0

        While rowIndex < datagridview.RowCount
            If onlySelected = True And datagridview.Rows(rowIndex).Selected = False Then
                rowIndex = rowIndex + 1
            Else
                colIndex = 0
                strRow = ""
                ' The Exit For below means each pass of the For Each writes exactly one cell, the
                ' one at display position colIndex.
                While colIndex < datagridview.ColumnCount
                    For Each cell In datagridview.Columns
                        If cell.DisplayIndex = colIndex Then
                            tmpCell = datagridview.Item(cell.Index, rowIndex).FormattedValue.ToString()
                            tmpCell = tmpCell.Replace(";", ",")
                            tmpCell = mc_general.RemoveSpecialChars(tmpCell)
                            strRow = strRow & tmpCell
                            If colIndex <> datagridview.ColumnCount - 1 Then
                                strRow = strRow & ";"
                            End If
                            colIndex = colIndex + 1
                            Exit For
                        End If
                    Next
                End While
                exportFile.WriteLine(strRow)
                rowIndex = rowIndex + 1
            End If
        End While

        exportFile.Close()

        Return True
    End Function

End Class
