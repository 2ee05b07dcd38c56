' Builds a per-item stock and sales report for a date range chosen with two date pickers, and
' exports the grid to CSV or Excel. Button1 runs fillData, which passes both dates to
' mc_dbclasses.GetStockQuantity and keeps the first table of the result. It then runs
' fillDataGrid, which binds that table to DataGridView1, hides some columns, orders the rest and
' gives them translated headers. Both export buttons work from DataGridView1 as it is shown. They
' stop at once when the grid has no rows.
Imports System.Data.SqlClient

Public Class f_StockQuantity
    ''' <summary>
    ''' mMessages supplies the translated column headers and tooltips, and mLang supplies the form's
    ''' own captions; both are taken from cGeneral in the constructor.
    ''' </summary>
    Private mMessages As languageFile
    Private mLang As languageFile

    ''' <summary>
    ''' allData holds the whole returned DataSet, while only its first table (myDataTable) is bound
    ''' to the grid.
    ''' </summary>
    Private allData As DataSet
    Private myDataTable As DataTable


    Private NetTotal As Double = 0
    ''' <summary>
    ''' One style instance is shared by every money column, so a change to it affects all of them at
    ''' once.
    ''' </summary>
    Private DataGridViewMoneyStyle As New DataGridViewCellStyle
    Public Sub New()


        ' The language files are read before InitializeComponent, but LoadCaptions must come after
        ' it because it works on the controls that InitializeComponent creates.
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)
    End Sub
    Private Sub f_StockQuantity_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    ''' <summary>
    ''' Sets myDataTable and allData, which fillDataGrid then binds, so it must run first.
    ''' </summary>
    Private Sub fillData()

        ' DateTimePicker values carry the time of day as well as the date, and both are passed to
        ' the query unchanged.
        Dim startDate As Date = DateTimePicker1.Value
        Dim endDate As Date = DateTimePicker2.Value

        Dim mcData As New mc_dbclasses

        Try
            ' The command gets only its type and parameters here; the procedure name and
            ' connection are left to mc_dbclasses.GetStockQuantity.
            Dim cmd As New SqlCommand
            cmd.CommandType = CommandType.StoredProcedure

            cmd.Parameters.AddWithValue("@startDate", startDate)
            cmd.Parameters.AddWithValue("@endDate", endDate)

            Dim s As DataSet = mcData.GetStockQuantity(cmd)

            Me.allData = s
            ' A DataSet with no tables makes Tables(0) throw, and the earlier data stays in place.
            Me.myDataTable = s.Tables(0)

        Catch ex As Exception
            ' Rethrowing with a bare Throw keeps the original stack trace; Button1_Click does not
            ' catch it, so fillDataGrid is skipped after a failed load.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Columns are looked up by name, so the result table must contain every column named here. A
    ''' missing name returns Nothing and the next property access throws.
    ''' </summary>
    Private Sub fillDataGrid()
        ' N2 shows two decimals with culture-dependent group separators, e.g. 1234.5 appears as
        ' 1,234.50 in an English culture; null cells show as 0.
        DataGridViewMoneyStyle.Format = "N2"
        DataGridViewMoneyStyle.NullValue = 0
        Me.DataGridView1.DataSource = myDataTable
        ' With Fill mode, FillWeight values are relative shares of the grid width: name (60) gets
        ' one and a half times the width of code (40).
        Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        'hide unwanted columns
        Me.DataGridView1.Columns("id").Visible = False
        ' Hidden columns stay in the bound table and can still be read from code; they are just
        ' not drawn.
        Me.DataGridView1.Columns("war_years").Visible = False
        Me.DataGridView1.Columns("war_months").Visible = False
        Me.DataGridView1.Columns("war_days").Visible = False
        Me.DataGridView1.Columns("nostockcount").Visible = False

        'set column order, type, width and language
        Me.DataGridView1.Columns("name").ValueType = GetType(String)
        ' DisplayIndex changes only the on-screen order, from 1 up to 14 for the columns set here,
        ' not the order of the DataTable's columns.
        Me.DataGridView1.Columns("name").DisplayIndex = 1
        Me.DataGridView1.Columns("name").FillWeight = 60
        ' The header and the tooltip use the same translation key, so both always show the same
        ' text.
        Me.DataGridView1.Columns("name").HeaderText = mMessages.translateEntry("<name>")
        Me.DataGridView1.Columns("name").ToolTipText = mMessages.translateEntry("<name>")

        Me.DataGridView1.Columns("code").ValueType = GetType(String)
        Me.DataGridView1.Columns("code").DisplayIndex = 2
        Me.DataGridView1.Columns("code").FillWeight = 40
        Me.DataGridView1.Columns("code").HeaderText = mMessages.translateEntry("<code>")
        Me.DataGridView1.Columns("code").ToolTipText = mMessages.translateEntry("<code>")

        Me.DataGridView1.Columns("eancode").ValueType = GetType(String)
        Me.DataGridView1.Columns("eancode").DisplayIndex = 3
        Me.DataGridView1.Columns("eancode").FillWeight = 40
        Me.DataGridView1.Columns("eancode").HeaderText = mMessages.translateEntry("<ean>")
        Me.DataGridView1.Columns("eancode").ToolTipText = mMessages.translateEntry("<ean>")


        Me.DataGridView1.Columns("description").ValueType = GetType(String)
        Me.DataGridView1.Columns("description").DisplayIndex = 4
        Me.DataGridView1.Columns("description").FillWeight = 100
        Me.DataGridView1.Columns("description").HeaderText = mMessages.translateEntry("<description>")
        Me.DataGridView1.Columns("description").ToolTipText = mMessages.translateEntry("<description>")


        ' The purchase price and purchase tax columns get no money style and show with default
        ' number formatting, unlike the sell-side columns below.
        Me.DataGridView1.Columns("netinprice").ValueType = GetType(System.Double)
        Me.DataGridView1.Columns("netinprice").DisplayIndex = 5
        Me.DataGridView1.Columns("netinprice").FillWeight = 30
        Me.DataGridView1.Columns("netinprice").HeaderText = mMessages.translateEntry("<net buy price>")
        Me.DataGridView1.Columns("netinprice").ToolTipText = mMessages.translateEntry("<net buy price>")


        Me.DataGridView1.Columns("intaxrate").ValueType = GetType(System.Double)
        Me.DataGridView1.Columns("intaxrate").DisplayIndex = 6
        Me.DataGridView1.Columns("intaxrate").FillWeight = 30
        Me.DataGridView1.Columns("intaxrate").HeaderText = mMessages.translateEntry("<buy tax>")
        Me.DataGridView1.Columns("intaxrate").ToolTipText = mMessages.translateEntry("<buy tax>")


        Me.DataGridView1.Columns("netoutprice").ValueType = GetType(System.Double)
        Me.DataGridView1.Columns("netoutprice").DefaultCellStyle = DataGridViewMoneyStyle
        Me.DataGridView1.Columns("netoutprice").DisplayIndex = 7
        Me.DataGridView1.Columns("netoutprice").FillWeight = 40
        Me.DataGridView1.Columns("netoutprice").HeaderText = mMessages.translateEntry("<default sell price>")
        Me.DataGridView1.Columns("netoutprice").ToolTipText = mMessages.translateEntry("<default sell price>")


        Me.DataGridView1.Columns("outtaxrate").ValueType = GetType(System.Double)
        Me.DataGridView1.Columns("outtaxrate").DefaultCellStyle = DataGridViewMoneyStyle
        Me.DataGridView1.Columns("outtaxrate").DisplayIndex = 8
        Me.DataGridView1.Columns("outtaxrate").FillWeight = 50
        Me.DataGridView1.Columns("outtaxrate").HeaderText = mMessages.translateEntry("<default sell vat>")
        Me.DataGridView1.Columns("outtaxrate").ToolTipText = mMessages.translateEntry("<default sell vat>")


        ' Quantity is left unformatted so fractional quantities are not rounded to two decimals.
        Me.DataGridView1.Columns("SoldQuantity").ValueType = GetType(System.Double)
        Me.DataGridView1.Columns("SoldQuantity").DisplayIndex = 9
        Me.DataGridView1.Columns("SoldQuantity").FillWeight = 40
        Me.DataGridView1.Columns("SoldQuantity").HeaderText = mMessages.translateEntry("<Sold quantity>")
        Me.DataGridView1.Columns("SoldQuantity").ToolTipText = mMessages.translateEntry("<Sold quantity>")


        Me.DataGridView1.Columns("SoldNetTotal").ValueType = GetType(System.Double)
        Me.DataGridView1.Columns("SoldNetTotal").DefaultCellStyle = DataGridViewMoneyStyle
        Me.DataGridView1.Columns("SoldNetTotal").DisplayIndex = 10
        Me.DataGridView1.Columns("SoldNetTotal").FillWeight = 40
        Me.DataGridView1.Columns("SoldNetTotal").HeaderText = mMessages.translateEntry("<Net sell total>")
        Me.DataGridView1.Columns("SoldNetTotal").ToolTipText = mMessages.translateEntry("<Net sell total>")


        Me.DataGridView1.Columns("SoldAvgVat").ValueType = GetType(System.Double)
        Me.DataGridView1.Columns("SoldAvgVat").DefaultCellStyle = DataGridViewMoneyStyle
        Me.DataGridView1.Columns("SoldAvgVat").DisplayIndex = 11
        Me.DataGridView1.Columns("SoldAvgVat").FillWeight = 50
        Me.DataGridView1.Columns("SoldAvgVat").HeaderText = mMessages.translateEntry("<Average sell vat>")
        Me.DataGridView1.Columns("SoldAvgVat").ToolTipText = mMessages.translateEntry("<Average sell vat>")


        Me.DataGridView1.Columns("SoldBrutTotal").ValueType = GetType(System.Double)
        Me.DataGridView1.Columns("SoldBrutTotal").DefaultCellStyle = DataGridViewMoneyStyle
        Me.DataGridView1.Columns("SoldBrutTotal").DisplayIndex = 12
        Me.DataGridView1.Columns("SoldBrutTotal").FillWeight = 50
        Me.DataGridView1.Columns("SoldBrutTotal").HeaderText = mMessages.translateEntry("<Total sold incl vat>")
        Me.DataGridView1.Columns("SoldBrutTotal").ToolTipText = mMessages.translateEntry("<Total sold incl vat>")


        Me.DataGridView1.Columns("SoldAvgNetPrice").ValueType = GetType(System.Double)
        Me.DataGridView1.Columns("SoldAvgNetPrice").DefaultCellStyle = DataGridViewMoneyStyle
        Me.DataGridView1.Columns("SoldAvgNetPrice").DisplayIndex = 13
        Me.DataGridView1.Columns("SoldAvgNetPrice").FillWeight = 50
        Me.DataGridView1.Columns("SoldAvgNetPrice").HeaderText = mMessages.translateEntry("<Average sell net price>")
        Me.DataGridView1.Columns("SoldAvgNetPrice").ToolTipText = mMessages.translateEntry("<Average sell net price>")


        Me.DataGridView1.Columns("SoldAvgBrutPrice").ValueType = GetType(System.Double)
        Me.DataGridView1.Columns("SoldAvgBrutPrice").DefaultCellStyle = DataGridViewMoneyStyle
        Me.DataGridView1.Columns("SoldAvgBrutPrice").DisplayIndex = 14
        Me.DataGridView1.Columns("SoldAvgBrutPrice").FillWeight = 50
        Me.DataGridView1.Columns("SoldAvgBrutPrice").HeaderText = mMessages.translateEntry("<Average sell price>")
        Me.DataGridView1.Columns("SoldAvgBrutPrice").ToolTipText = mMessages.translateEntry("<Average sell price>")


    End Sub

    ''' <summary>
    ''' The order matters: fillDataGrid configures columns of the table that fillData just loaded.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        fillData()
        fillDataGrid()
    End Sub

    ''' <summary>
    ''' The button is disabled while the export runs and enabled again afterwards, including when
    ''' the save dialog is cancelled.
    ''' </summary>
    Private Sub export_csv_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles export_csv_btn.Click
        'csv uitvoer
        If (DataGridView1.RowCount <= 0) Then Exit Sub
        'disable buttons
        export_csv_btn.Enabled = False

        '--------------------------------------------------------------------------------------------
        'Generate csv file from datagridview
        '---------------------------------------------------------------------------------------------
        orderHideColumnsAndRemoveRows()
        Dim filename As String = ""
        ' Cancelling the dialog skips generation and goes straight to re-enabling the button.
        If SaveFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            filename = SaveFileDialog2.FileName

            Dim ge As New cCsvGenerator
            ' generateAll reports success as a Boolean; only on success is the file opened with
            ' the program Windows associates with its extension.
            If ge.generateAll(DataGridView1, filename, False) Then

                'Launch generated csv file
                Process.Start(filename)

            Else
                ' Failure is reported only as a generic message; no exception detail reaches the
                ' user.
                MessageBox.Show("Error while generating csv")
            End If
        End If

        '--------------------------------------------------------------------------------------------
        ' enable buttons
        '--------------------------------------------------------------------------------------------
        export_csv_btn.Enabled = True
    End Sub


    ''' <summary>
    ''' Try/Finally makes sure the button is enabled again even when generating or saving throws;
    ''' the exception itself still reaches the caller.
    ''' </summary>
    Private Sub export_xls_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles export_xls_btn.Click
        'xls uitvoer
        If (DataGridView1.RowCount <= 0) Then Exit Sub
        'disable buttons
        export_xls_btn.Enabled = False
        Try

        '--------------------------------------------------------------------------------------------
        'Generate excel file from datagridview
        '--------------------------------------------------------------------------------------------
        orderHideColumnsAndRemoveRows()
        Dim filename As String = ""
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            filename = SaveFileDialog1.FileName

            ' cExcelGenerator builds an in-memory workbook from the grid, and this handler writes
            ' it to the chosen path.
            Dim ge As New cExcelGenerator
            Dim wb As CarlosAg.ExcelXmlWriter.Workbook

            wb = ge.generateAll(DataGridView1, False)

            ' The workbook is written to disk before Process.Start, so the launched program opens
            ' the finished file.
            wb.Save(filename)

            'Launch generated excel file
            Process.Start(filename)
        End If

        '-----------------------------------------------------------------------------------
        ' enable buttons
        '-----------------------------------------------------------------------------------
        Finally
            export_xls_btn.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Both exports call this before their save dialog opens, so any change it makes to the grid
    ''' applies to the CSV and Excel output alike.
    ''' </summary>
    Private Sub orderHideColumnsAndRemoveRows()

    End Sub
End Class
