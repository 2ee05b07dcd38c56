Option Strict On
Imports System.Data.OleDb

''' <summary>
''' Imports products from the first sheet (Sheet1) of an .xls file, as f_ImportCustomersXls imports
''' customers: the sheet is read into the preview, and "Save new products" stores every previewed row
''' (CODE | NAME | NET IN PRICE | NET OUT PRICE, then the optional description columns) with the
''' defaults of a new product in the product form (tax rates My.Settings.defaultVat, no warranty,
''' counted in stock). Rows whose code or name the product form would refuse are skipped.
''' </summary>
Public Class f_ImportProductsXls

    Private mMessages As languageFile
    Private mLang As languageFile

    Public Sub New()
        mLang = cGeneral.languageFile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        mLang.LoadCaptions(Me)
    End Sub

    Private Sub Select_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Select_btn.Click
        ' The file dialog can change the process working directory; it is restored after the dialog.
        Dim pathLoc As String = Environment.CurrentDirectory
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            BULocationTextBox.Text = OpenFileDialog1.FileName
        End If
        Environment.CurrentDirectory = pathLoc
    End Sub

    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Import_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Import_Button.Click
        If BULocationTextBox.Text.Length <= 4 Then
            MessageBox.Show(mMessages.translateEntry("<Invalid or no file defined>"))
            Exit Sub
        End If

        Dim sheet As New DataSet
        Try
            ' Mono has no OleDb: its OleDbConnection throws from its constructor and again from its
            ' finalizer, which ends the program, so none is made there and the import fails here.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then Throw New PlatformNotSupportedException("OleDb is not implemented under Mono")
            ' The Jet provider reads the .xls format in a 32-bit process only.
            Dim cnExcel As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & BULocationTextBox.Text & ";Extended Properties=Excel 8.0;")
            Dim daExcel As New OleDbDataAdapter(New OleDbCommand("SELECT * FROM [Sheet1$]", cnExcel))
            daExcel.Fill(sheet, "sheet1")
            MessageBox.Show(mMessages.translateEntry("<The import is complete!>"))
            DataGridView1.DataSource = sheet
            DataGridView1.DataMember = "sheet1"
        Catch ex As Exception
            Main.err.appendError(ex, "Import failed, invalid Column name found in excel sheet")
            MessageBox.Show(mMessages.translateEntry("<Import Failed, correct Column name in the sheet!>"))
        End Try

        SaveProd_btn.Enabled = DataGridView1.RowCount > 0
    End Sub

    Private Sub SaveProd_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveProd_btn.Click
        SaveProd_btn.Enabled = False
        Dim savedProducts As Integer = 0

        For Each row As DataGridViewRow In DataGridView1.Rows
            If row.IsNewRow OrElse row.Cells.Count < 4 Then Continue For

            Dim code As String = mc_general.mc_str(row.Cells(0).Value).Trim
            Dim productName As String = mc_general.mc_str(row.Cells(1).Value).Trim
            ' the product form's rules: code and name of 3 characters or more, a code no other product has
            If code.Length < 3 OrElse productName.Length < 3 Then Continue For

            Dim description As String = String.Empty
            For i As Integer = 4 To row.Cells.Count - 1
                description = (description & " " & mc_general.mc_str(row.Cells(i).Value)).Trim
            Next

            Try
                If mc_general.mc_int(ProductsTableAdapter.CountWithCodeQuery(code.ToUpper)) > 0 Then Continue For
                ProductsTableAdapter.Insert(code, String.Empty, productName, description, Math.Round(mc_general.mc_dbl(row.Cells(2).Value), 4), My.Settings.defaultVat, Math.Round(mc_general.mc_dbl(row.Cells(3).Value), 4), My.Settings.defaultVat, 0, 0, 0, False)
                savedProducts += 1
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error during save of new product>") & " " & code)
            End Try
        Next

        MessageBox.Show(savedProducts & " " & mMessages.translateEntry("<products saved>"))
    End Sub

End Class
