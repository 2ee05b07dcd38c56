' Lets the user pick an Excel workbook, previews its first sheet in a grid, and saves the
' previewed rows as new customers. Choosing a file only fills the path box. Import reads the sheet
' through OleDb into a DataSet bound to the grid, and enables saving only when the grid has rows.
' Save walks the grid rows by cell position, inserts one customer per named row with the chosen
' bank and payment method, then reloads the customer table and the main form's customer list.
Option Strict On
Imports System.Data.OleDb

Public Class f_ImportCustomersXls

    Private mMessages As languageFile
    Private mLang As languageFile
    Private mOpenLoc As String
    Public Delegate Sub SetProgressBarInvoke(ByVal WSteps As Integer)


    ''' <summary>
    ''' The language and message files come from cGeneral before the controls are built, and
    ''' captions can only be loaded once InitializeComponent has created them.
    ''' </summary>
    Public Sub New()
        mLang = cGeneral.languageFile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        mLang.LoadCaptions(Me)
        AddHandler SaveCust_btn.Click, AddressOf SaveCust_btn_Click
    End Sub

    Private Sub Select_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Select_btn.Click
        ' The dialog can change the process working directory, so it is saved here and restored
        ' afterwards whether or not a file was chosen.
        Dim pathLoc As String = Environment.CurrentDirectory
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            mOpenLoc = OpenFileDialog1.FileName
            BULocationTextBox.Text = mOpenLoc
        End If
        Environment.CurrentDirectory = pathLoc
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Import_Button.Click

        Dim cmdExcel As OleDbCommand
        Dim qry, stexConn As String
        Dim cnExcel As OleDbConnection
        Dim daExcel As OleDbDataAdapter
        Dim simpDBDataSet As DataSet = New DataSet

        ' An empty box or a path of at most four characters is refused before any connection is
        ' tried; "a.xls" (five characters) passes.
        If BULocationTextBox.Text.Length <= 4 Then
            MessageBox.Show(mMessages.translateEntry("<Invalid or no file defined>"))
            Exit Sub
        End If

        Try
            ' Mono has no OleDb: its OleDbConnection throws from its constructor and again from its
            ' finalizer, which ends the program, so none is made there and the import fails here.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then Throw New PlatformNotSupportedException("OleDb is not implemented under Mono")

            ' The Jet 4.0 provider with Excel 8.0 extended properties reads .xls workbooks, and
            ' the path is placed unquoted into the connection string.
            stexConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & BULocationTextBox.Text & ";Extended Properties=Excel 8.0;"
            cnExcel = New OleDbConnection(stexConn)
            daExcel = New OleDbDataAdapter

            cmdExcel = New OleDbCommand
            cmdExcel.Connection = cnExcel
            cmdExcel.CommandText = "SELECT * FROM [Sheet1$]"
            daExcel.SelectCommand = cmdExcel

            ' Fill opens the closed connection itself and closes it again. The table name "sheet1"
            ' given here is the DataMember bound below.
            daExcel.Fill(simpDBDataSet, "sheet1")
            MessageBox.Show("The import is complete!")
            DataGridView1.DataSource = simpDBDataSet
            DataGridView1.DataMember = "sheet1"

            For Each col As DataGridViewColumn In DataGridView1.Columns
                col.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Next col

        Catch ex As Exception
            ' Every failure lands here, the Mono exception included, and is logged with the same
            ' column-name text.
            Main.err.appendError(ex, "Import failed, invalid Column name found in excel sheet")
            MessageBox.Show("Import Failed, correct Column name in the sheet!")

        End Try


        ' On failure the grid keeps its earlier binding, so the button follows whatever rows are
        ' still shown.
        If DataGridView1.RowCount > 0 Then
            SaveCust_btn.Enabled = True
        Else
            SaveCust_btn.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Stores every previewed row as a new customer (STREET | NR | ZIP | CITY | NAME, then the optional
    ''' remark columns) with the default bank and payment method chosen above.
    ''' </summary>
    Private Sub SaveCust_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each value stays Nothing when no item is selected, so the insert stores no bank or
        ' payment method.
        Dim defaultBank As Nullable(Of Long) = Nothing
        If cb_banks.SelectedValue IsNot Nothing Then defaultBank = CLng(cb_banks.SelectedValue)
        Dim defaultPayment As Nullable(Of Long) = Nothing
        If cb_payments.SelectedValue IsNot Nothing Then defaultPayment = CLng(cb_payments.SelectedValue)

        SaveCust_btn.Enabled = False
        ' The bar steps once per grid row, skipped rows included, so it reaches its maximum at the
        ' end of the loop.
        ToolStripProgressBar1.Maximum = DataGridView1.RowCount
        ToolStripProgressBar1.Value = 0
        Dim savedCustomers As Integer = 0

        For Each row As DataGridViewRow In DataGridView1.Rows
            SetProgress(1)
            ' Columns are read by position: 0 street, 1 number, 2 zip, 3 city, 4 name. The grid's
            ' blank new row and rows with fewer than five cells are skipped.
            If row.IsNewRow OrElse row.Cells.Count < 5 Then Continue For

            Dim customerName As String = mc_general.mc_str(row.Cells(4).Value).Trim
            If customerName.Length = 0 Then Continue For

            ' For example, "Main St" and "5" give "Main St 5", while an empty number leaves "Main
            ' St" once the trailing space is trimmed.
            Dim street As String = (mc_general.mc_str(row.Cells(0).Value) & " " & mc_general.mc_str(row.Cells(1).Value)).Trim
            Dim remarks As String = String.Empty
            ' Trimming after every append stops empty cells from adding spaces: "a", "", "b" gives
            ' "a", then "a", then "a b".
            For i As Integer = 5 To row.Cells.Count - 1
                remarks = (remarks & " " & mc_general.mc_str(row.Cells(i).Value)).Trim
            Next

            ' A failing insert is logged with the customer's name and the loop goes on. Only rows
            ' that succeed are counted.
            Try
                CustomersTableAdapter.Insert(True, String.Empty, customerName, False, String.Empty, String.Empty, street, mc_general.mc_str(row.Cells(2).Value), mc_general.mc_str(row.Cells(3).Value), Nothing, String.Empty, String.Empty, String.Empty, Nothing, Now, Nothing, remarks, String.Empty, String.Empty, defaultBank, defaultPayment, 0, 0, My.Settings.defaultVat)
                savedCustomers += 1
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error during save of new customer>") & " " & customerName)
            End Try
        Next

        ' The table is refilled so the form's dataset holds the rows just inserted before the main
        ' list reloads.
        CustomersTableAdapter.Fill(SimplyfactDBDataSet.Customers)
        Main.loadCurrentCustomers()
        MessageBox.Show(savedCustomers & " " & mMessages.translateEntry("<customers saved>"))
    End Sub

    Private Sub f_ImportXls_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        PaymentTypesTableAdapter.Fill(SimplyfactDBDataSet.PaymentTypes)
        BanksTableAdapter.Fill(SimplyfactDBDataSet.Banks)
        CustomersTableAdapter.Fill(SimplyfactDBDataSet.Customers)
    End Sub

    ''' <summary>
    ''' Sets the step size, then advances the bar by it once.
    ''' </summary>
    Public Sub SetProgress(ByVal WSteps As Integer)
        Me.ToolStripProgressBar1.Step = WSteps
        Me.ToolStripProgressBar1.PerformStep()
    End Sub

End Class
