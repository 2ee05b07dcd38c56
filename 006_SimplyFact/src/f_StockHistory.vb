' Loads stock rows as of a chosen date into a grid, shows the sum of their subtotals, and exports
' the grid to CSV or Excel. The load button runs fillData, fillDataGrid and CountTotals in that
' order, and the later two read the myDataTable that fillData sets. Both exports read
' DataGridView1 directly, so they export whatever the last load put there.
Imports SimplyFact.cExcelGenerator
Imports CarlosAg.ExcelXmlWriter


Public Class f_StockHistory
    Private allData As DataSet
    ''' <summary>
    ''' First table of the last loaded data set. It is shared by the grid binding and the total
    ''' calculation.
    ''' </summary>
    Private myDataTable As DataTable
    Private NetTotal As Double = 0
    Private Sub f_StockHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cGeneral.languagefile.LoadCaptions(Me)

    End Sub

    Private Sub fillData()
        Dim chosenDate As DateTime = DateTimePicker1.Value
        Dim dbInstance = New mc_dbclasses
        Try
            Dim myCmd As New System.Data.SqlClient.SqlCommand
            myCmd.CommandType = Data.CommandType.StoredProcedure
            ' Only the command type and the end-date parameter are set here. GetStockViewByDate
            ' receives the command and returns the data set.
            myCmd.Parameters.AddWithValue("@endDate", chosenDate)

            Dim adataSet As DataSet = dbInstance.GetStockViewByDate(myCmd)
            allData = adataSet
            myDataTable = adataSet.Tables(0)

        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace, so the click handler stops
            ' before binding or totalling stale data.
            Throw
        End Try
    End Sub
    Private Sub fillDataGrid()


        DataGridView1.DataSource = myDataTable
        ' Each named column must exist in the result. Otherwise Columns returns Nothing and this
        ' assignment throws.
        DataGridView1.Columns("StockQuantity").ValueType = GetType(Double)
        DataGridView1.Columns("StockSubTotal").ValueType = GetType(Double)
        DataGridView1.Columns("netinprice").ValueType = GetType(Double)
        DataGridView1.Columns("intaxrate").ValueType = GetType(Double)
        DataGridView1.Columns("netoutprice").ValueType = GetType(Double)
        DataGridView1.Columns("outtaxrate").ValueType = GetType(Double)
    End Sub
    Private Sub CountTotals()
        ' Sum over an empty table yields DBNull, which is shown as a zero total for a date
        ' with no stock rows.
        Dim sumValue As Object = myDataTable.Compute("Sum(StockSubTotal)", "")
        ' For example, subtotals 10.5 and 4.5 give a NetTotal of 15.
        NetTotal = If(IsDBNull(sumValue), 0.0, CDbl(sumValue))
        TotalTB.Text = NetTotal.ToString()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        fillData()
        fillDataGrid()
        CountTotals()
    End Sub

    Private Sub export_csv_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles export_csv_btn.Click
        ' An empty grid leaves the button enabled and does nothing.
        If DataGridView1.RowCount <= 0 Then
            Return
        End If
        export_csv_btn.Enabled = False
        ' All columns are made visible before the grid is handed to the generator.
        Me.orderHideColumnsAndRemoveRows()


        'select location
        Dim fullPath As String = ""
        Dim dialogRes As DialogResult = SaveFileDialog2.ShowDialog()
        If dialogRes = Windows.Forms.DialogResult.OK Then
            fullPath = SaveFileDialog2.FileName

            Dim excelgen As New cCsvGenerator
            Dim generateSucces As Boolean = excelgen.generateAll(DataGridView1, fullPath, False)

            If generateSucces Then
                ' Opens the written file with its associated application.
                Diagnostics.Process.Start(fullPath)
            Else
                MessageBox.Show("Error while generating csv")
            End If

        End If

        export_csv_btn.Enabled = True
    End Sub

    Private Sub export_xls_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles export_xls_btn.Click
        If DataGridView1.RowCount <= 0 Then
            Return
        End If
        export_xls_btn.Enabled = False
        Try
        Me.orderHideColumnsAndRemoveRows()


        'select location
        Dim fullPath As String = ""
        Dim dialogRes As DialogResult = SaveFileDialog1.ShowDialog()
        If dialogRes = Windows.Forms.DialogResult.OK Then
            fullPath = SaveFileDialog1.FileName
            Dim generator As New cExcelGenerator
            Dim wb As Workbook = generator.generateAll(DataGridView1, False)
            wb.Save(fullPath)
            Diagnostics.Process.Start(fullPath)
        End If

        Finally
            export_xls_btn.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Only resets every column to visible. No reordering or row removal happens here.
    ''' </summary>
    Private Sub orderHideColumnsAndRemoveRows()
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.Visible = True
        Next

    End Sub

End Class
