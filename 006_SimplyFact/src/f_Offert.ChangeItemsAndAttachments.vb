' This form code edits an existing offert: it saves the header fields, changes or deletes its
' product lines, and manages its attachment files. Picked files are first copied into a temporary
' subfolder named by sTempFN, under the offert's attachment folder. Change_Button copies them up
' into the offert folder only after the database update succeeds. After each product-line change,
' the view for m_currentOffertId is refilled, and then changeTableToCurrency, computeTotals and
' setChangingFactor run in that order. Failures are logged through Main.err.appendError and shown
' as translated messages.
Imports System.IO
Imports ZensaTo
Partial Public Class f_Offert
    Inherits System.Windows.Forms.Form

    Private Sub Change_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Button.Click
        ' A customer must be chosen, because its SelectedValue is written to the offert row below.
        If Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub
        End If
        Dim discountAmount, discountPercent As Decimal
        discountPercent = 0
        discountAmount = 0
        ' The three radio checks run in sequence, so if several were checked the last one wins. If
        ' none is checked, both discount values stay zero.
        If Me.DiscountPercent_rb.Checked Then
            discountPercent = Me.DiscountPercent_nud.Value
            discountAmount = 0
        End If
        If Me.DiscountAmount_rb.Checked Then
            discountAmount = Me.DiscountAmount_nud.Value
            'recount discount amount back to main (euro) currency
            discountAmount = CType(discountAmount, Double) * m_currencyFactor
            discountPercent = 0
        End If
        If Me.NoDiscount_rb.Checked Then
            discountAmount = 0
            discountPercent = 0
        End If
        Try
            ' The update is keyed on m_currentOffertId, and the second argument is always 0. If it
            ' throws, the handler exits before any attachment is copied and the form stays open.
            OffertTableAdapter.UpdateByIdQuery( _
            Me.Customer_combo.SelectedValue, _
            0, _
            Me.OffertDate_dtp.Value.Date, _
            Me.OffertExpirationDate_dtp.Value.Date, _
            discountPercent, _
            discountAmount, _
            Me.IsTaxFree_cb.Checked, _
            Me.UseRemark_cb.Checked, _
            Me.Remark_tb.Text, _
            m_currentOffertId)
        Catch err As Exception
            Main.err.appendError(err, mMessages.translateEntry("<Error while saving current general invoice settings>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving current general invoice settings>"))
            Exit Sub
        End Try

        'now copy attachments from the temporary folder to the offert folder
        Dim tempFolder As String = Me.dezeDir + "\offert_attachments\" + CStr(Me.m_currentOffertId) + "\" + sTempFN
        Dim destinationFolder As String = Me.dezeDir + "\offert_attachments\" + CStr(Me.m_currentOffertId)
        If My.Computer.FileSystem.DirectoryExists(tempFolder) Then
            For Each item As String In My.Computer.FileSystem.GetFiles(tempFolder)
                Dim FName As Integer = item.LastIndexOf("\")
                ' Substring(FName) keeps the leading backslash, so "...\tmp\a.pdf" yields
                ' "\a.pdf", which joins directly onto destinationFolder. Same-named files are
                ' overwritten, and the temporary folder is left in place.
                Dim SFilename As String = item.Substring(FName)
                My.Computer.FileSystem.CopyFile(item, destinationFolder + SFilename, True)
            Next
        End If

        MessageBox.Show(mMessages.translateEntry("<Offert changed>"))
        Me.Close()
    End Sub
    Private Sub DeleteItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteItem_btn.Click
        ' Deletion needs exactly one selected row and an explicit Yes; No and Cancel both abort.
        If Not (Me.DataGridView1.SelectedRows.Count = 1) Then
            Exit Sub
        End If
        Dim antwoord As Integer = 0
        antwoord = MessageBox.Show(mMessages.translateEntry("<Are you sure, this action cannot be reversed !>"), mMessages.translateEntry("<Attention required>"), MessageBoxButtons.YesNoCancel)
        If Not (antwoord = DialogResult.Yes) Then
            Exit Sub
        End If
        Try
            Me.Offert_ProductsTableAdapter.DeleteByIdQuery(DataGridView1.SelectedRows.Item(0).Cells("theId").Value)
            MessageBox.Show(mMessages.translateEntry("<Item deleted>"))
        Catch err As Exception
            Main.err.appendError(err, mMessages.translateEntry("<Error during deleting current entry>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
        End Try
        'VERY IMPORTANT!!!!
        'FOr some reason the following line MUST be run to avoid property "offertId" would be desirable. Reason unknown for the moment.
        Me.Offert_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Offert_Products)
        Me.Offert_CompleteProductsViewTableAdapter.FillByOffertId(Me.SimplyfactDBDataSet.Offert_CompleteProductsView, Me.m_currentOffertId)
        Me.changeTableToCurrency()
        Me.computeTotals()
        Me.setChangingFactor()
    End Sub

    Private Sub AttScanItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttScanItem_btn.Click
        Try
            ' Process.Start does not wait for the scanner to finish, so the repeat question
            ' appears while it is running. Scanned files are not added to ListBox1 here.
            System.Diagnostics.Process.Start("c:\windows\system32\wiaacmgr.exe")
            Dim antwoord As DialogResult = DialogResult.None
            antwoord = MessageBox.Show("Scan another document?", "Scan Result", MessageBoxButtons.YesNo)
            While antwoord = DialogResult.Yes
                System.Diagnostics.Process.Start("c:\windows\system32\wiaacmgr.exe")
                antwoord = MessageBox.Show("Scan another document?", "Scan Result", MessageBoxButtons.YesNo)
            End While

        Catch err As Exception
            Main.err.appendError(err, mMessages.translateEntry("<Error while opening default scan program>"))
        End Try
    End Sub

    Private Sub AttBrowse_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttBrowse_btn.Click
        Dim tempDocsPath As String = Me.dezeDir + "\offert_attachments\"
        Dim dz As DirectoryInfo = New DirectoryInfo(tempDocsPath + CStr(Me.m_currentOffertId))
        Dim TEMPdz As DirectoryInfo = New DirectoryInfo(tempDocsPath + CStr(Me.m_currentOffertId) + "\" + Me.sTempFN)
        ' Both the offert folder and its temporary subfolder are created if missing, so the copies
        ' below have a target.
        If dz.Exists = False Then
            Directory.CreateDirectory(tempDocsPath + CStr(Me.m_currentOffertId))
        End If
        If TEMPdz.Exists = False Then
            Directory.CreateDirectory(tempDocsPath + CStr(Me.m_currentOffertId) + "\" + Me.sTempFN)
        End If

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim selectedFiles As String() = OpenFileDialog1.FileNames
            Dim i, j As Integer
            i = 0
            For j = i To selectedFiles.GetUpperBound(0)
                Dim FName As Integer = OpenFileDialog1.FileNames(j).LastIndexOf("\")
                ' Here FName + 1 drops the backslash, because Path.Combine supplies the separator
                ' itself.
                Dim SFilename As String = OpenFileDialog1.FileNames(j).Substring(FName + 1)
                ' Each file is copied into the temporary subfolder, and its full path is added to
                ' ListBox1. The edit and delete handlers use those listed paths directly.
                FileCopy(OpenFileDialog1.FileNames(j), Path.Combine(tempDocsPath + CStr(Me.m_currentOffertId) + "\" + Me.sTempFN, SFilename))
                Me.ListBox1.Items.Add(Path.Combine(tempDocsPath + CStr(Me.m_currentOffertId) + "\" + Me.sTempFN, SFilename))
            Next j
        Else
            OpenFileDialog1.Dispose()
        End If
        OpenFileDialog1.Dispose()
        ' The working directory is reset to dezeDir, since a file dialog can leave it pointing at
        ' the browsed folder.
        System.Environment.CurrentDirectory = Me.dezeDir
    End Sub

    Private Sub AttEdit_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttEdit_btn.Click
        If Not (Me.ListBox1.SelectedItems.Count = 1) Then
            Exit Sub
        End If
        Dim ProcessWithArguments As New System.Diagnostics.ProcessStartInfo
        With ProcessWithArguments
            ' The listed item is a full file path. Shell execution opens it with whatever program
            ' is associated with its type.
            .FileName = ListBox1.SelectedItem
            .UseShellExecute = True
        End With
        Try
            System.Diagnostics.Process.Start(ProcessWithArguments)
        Catch err As Exception
            Main.err.appendError(err, mMessages.translateEntry("<Error while trying to edit. Possibly attachment has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to edit. Possibly attachment has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
        End Try
    End Sub

    Private Sub Delete_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_Btn.Click
        If Not (Me.ListBox1.SelectedItems.Count = 1) Then
            Exit Sub
        End If
        Try
            System.IO.File.Delete(Me.ListBox1.SelectedItem)
        Catch err As Exception
            Main.err.appendError(err, mMessages.translateEntry("<Error while trying to delete attachment from folder, please try to delete manual>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to delete attachment from folder, please try to delete manual>"))
        End Try
        ' The entry leaves the list even when the file delete failed, so the list and the folder
        ' can then differ.
        Me.ListBox1.Items.Remove(Me.ListBox1.SelectedItem)
    End Sub
    Private Sub ChangeDetails_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeDetails_button.Click
        ' Only the first selected row is updated. The spinner values are converted to Double for
        ' the table adapter.
        If Me.DataGridView1.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        Try
            Me.Offert_ProductsTableAdapter.UpdateOffertProductDetails(
                CType(Quantity_nud.Value, Double), _
                CType(nud_out_PricePerPiece.Value, Double), _
                CType(nud_out_TaxRate.Value, Double), _
                prod_spec_remark.Text, _
                Me.DataGridView1.SelectedRows.Item(0).Cells("theId").Value)
        Catch err As Exception
            Main.err.appendError(err, mMessages.translateEntry("<Error while trying to update offert product details>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to update offert product details>"))
            ' On failure the handler exits without refreshing, so the grid keeps its previous
            ' values.
            Exit Sub
        End Try
        Me.Offert_CompleteProductsViewTableAdapter.FillByOffertId(Me.SimplyfactDBDataSet.Offert_CompleteProductsView, Me.m_currentOffertId)
        Me.changeTableToCurrency()
        Me.computeTotals()
        Me.setChangingFactor()
    End Sub

    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        ' Closing here saves nothing. Files already copied into the temporary subfolder are not
        ' moved or removed.
        Me.Close()
    End Sub

End Class
