' Handles the change actions of the offer form: saving the offer's header fields and discount,
' deleting or editing product lines, and managing attachment files. New attachments are copied
' into a staging folder named by sTempFN inside the offer's attachment folder, and they are copied
' up into the offer folder itself only when the change is confirmed. Product-line edits are
' written through the table adapters at once. After each one the product view is reloaded, then
' changeTableToCurrency, computeTotals and setChangingFactor run in that order. Failures are
' logged through Main.err and shown as translated messages.
Partial Public Class f86_Offert
    Inherits System.Windows.Forms.Form

    '///discount functions 
    Private Sub Change_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Button.Click
        ' A selected customer is required because its SelectedValue is the first value passed to
        ' the update query.
        If Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
        Else
            ' Both values start at zero and each checked option sets both, so at most one of
            ' percent or amount is non-zero, and No discount stores zero for both.
            Dim discountP As Decimal = 0.0
            Dim discountE As Decimal = 0.0
            If Me.DiscountPercent_rb.Checked Then
                discountP = Me.DiscountPercent_nud.Value
                discountE = 0.0
            End If
            If Me.DiscountAmount_rb.Checked Then
                discountE = Me.DiscountAmount_nud.Value
                ' The amount entered is multiplied by m_currencyFactor before it is stored. For
                ' example, 10 entered with a factor of 2 is stored as 20.
                discountE = CDbl(discountE) * m_currencyFactor '  changed 1.5

                discountP = 0.0
            End If
            If Me.NoDiscount_rb.Checked Then
                discountE = 0.0
                discountP = 0.0
            End If
            Try
                ' The offer row is keyed by m_currentOffertId, and the dates are stored without
                ' their time part.
                OffertTableAdapter.UpdateByIdQuery(Customer_combo.SelectedValue, 0, Me.OffertDate_dtp.Value.Date, Me.OffertExpirationDate_dtp.Value.Date, discountP, discountE, Me.IsTaxFree_cb.Checked, UseRemark_cb.Checked, Remark_tb.Text, m_currentOffertId) 'changed 1.5 discountamount changed to discountE
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while saving current general invoice settings>"))
                MessageBox.Show(mMessages.translateEntry("<Error while saving current general invoice settings>"))
                ' Leaving here keeps the form open and skips the attachment copy, so staged files
                ' stay where they are.
                Exit Sub
            End Try
            ' The first path is the staging folder filled by AttBrowse_btn_Click. The second is
            ' the offer's own attachment folder.
            Dim dezeBijlageDir = dezeDir + "\offert_attachments\" + m_currentOffertId.ToString + "\" + sTempFN
            Dim dezeBijlageDir2 = dezeDir + "\offert_attachments\" + m_currentOffertId.ToString
            'copy attachments
            If My.Computer.FileSystem.DirectoryExists(dezeBijlageDir) Then
                For Each fName As String In My.Computer.FileSystem.GetFiles(dezeBijlageDir)
                    Dim posOfLastSlash As Integer = fName.LastIndexOf("\")
                    ' sCut keeps the leading backslash, so "...\5\tmp\a.pdf" becomes "\a.pdf" and
                    ' is appended directly to the offer folder, giving "...\5\a.pdf". A file of
                    ' the same name there is overwritten.
                    Dim sCut As String = fName.Substring(posOfLastSlash)
                    My.Computer.FileSystem.CopyFile(fName, dezeBijlageDir2 + sCut, True)
                Next
            End If
            MessageBox.Show(mMessages.translateEntry("<Offert changed>"))
            Me.Close()
        End If
    End Sub


    '///products operations

    Private Sub DeleteItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteItem_btn.Click
        ' Exactly one row must be selected, since only the first selected row's theId is used.
        If Not DataGridView1.SelectedRows.Count = 1 Then Exit Sub

        Dim result As Integer = 0
        result = MessageBox.Show(mMessages.translateEntry("<Are you sure, this action cannot be reversed !>"), mMessages.translateEntry("<Attention required>"), MessageBoxButtons.YesNoCancel)

        ' Both No and Cancel end here without deleting.
        If Not result = MsgBoxResult.Yes Then Exit Sub

        Try
            Offert_ProductsTableAdapter.DeleteByIdQuery(CLng(DataGridView1.SelectedRows.Item(0).Cells("theId").Value))
            MessageBox.Show(mMessages.translateEntry("<Item deleted>"))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current entry>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
        End Try
        ' The tables are reloaded even when the delete failed, so the grid and totals match the
        ' database either way.
        Offert_ProductsTableAdapter.Fill(SimplyfactDBDataSet.Offert_Products)
        Offert_CompleteProductsViewTableAdapter.FillByOffertId(SimplyfactDBDataSet.Offert_CompleteProductsView, m_currentOffertId)
        changeTableToCurrency()
        computeTotals()
        setChangingFactor()
    End Sub

#Region "Attachments"
    Private Sub AttScanItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttScanItem_btn.Click
        Try
            Process.Start("c:\windows\system32\wiaacmgr.exe")
            ' Process.Start does not wait for the scanner program, so this prompt appears while it
            ' runs, and each Yes opens another instance.
            While MessageBox.Show("Scan another document?", "Scan Result", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes
                Process.Start("c:\windows\system32\wiaacmgr.exe")
            End While
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while opening default scan program>"))
        End Try
    End Sub

    Private Sub AttBrowse_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttBrowse_btn.Click
        Dim bijlagenMapString As String = dezeDir + "\offert_attachments\"
        Dim bijlagenMap As New System.IO.DirectoryInfo(bijlagenMapString + m_currentOffertId.ToString)
        Dim dezeBijlageDir As String = bijlagenMapString + m_currentOffertId.ToString + "\" + sTempFN
        Dim dezeBijlageMap As New System.IO.DirectoryInfo(dezeBijlageDir)
        Dim teller, pos, start As Integer
        Dim sCut As String
        'create folder if not exist
        If Not bijlagenMap.Exists Then
            System.IO.Directory.CreateDirectory(bijlagenMapString + m_currentOffertId.ToString)
        End If

        If Not dezeBijlageMap.Exists Then
            System.IO.Directory.CreateDirectory(dezeBijlageDir)
        End If

        If Me.OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim fileslist As String() = Me.OpenFileDialog1.FileNames
            start = 0
            teller = start
            While teller <= fileslist.GetUpperBound(0)
                ' The file name after the last backslash is used as the target name inside the
                ' staging folder.
                pos = OpenFileDialog1.FileNames(teller).LastIndexOf("\")
                sCut = OpenFileDialog1.FileNames(teller).Substring(pos + 1)

                FileCopy(OpenFileDialog1.FileNames(teller), System.IO.Path.Combine(dezeBijlageDir, sCut))
                ' The list shows staging paths, and the edit and delete buttons act on these
                ' paths.
                ListBox1.Items.Add(System.IO.Path.Combine(dezeBijlageDir, sCut))

                teller += 1
            End While
        Else
            OpenFileDialog1.Dispose()
        End If
        OpenFileDialog1.Dispose()
        ' The file dialog can leave the process's current directory at the browsed folder, so it
        ' is set back to dezeDir.
        System.Environment.CurrentDirectory = dezeDir 'reset to right map
    End Sub

    Private Sub AttEdit_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttEdit_btn.Click
        If Not ListBox1.SelectedItems.Count = 1 Then Exit Sub

        Dim startInfo As New System.Diagnostics.ProcessStartInfo()
        With startInfo
            .FileName = CStr(ListBox1.SelectedItem)
            ' Shell execute opens the file with the program associated with its type rather than
            ' running it directly.
            .UseShellExecute = True
        End With

        Try
            Process.Start(startInfo)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to edit. Possibly attachment has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to edit. Possibly attachment has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
        End Try
    End Sub

    Private Sub Delete_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_Btn.Click
        If Not ListBox1.SelectedItems.Count = 1 Then Exit Sub

        Try
            ' The file deleted is the path held in the list, which for newly added files is the
            ' copy in the staging folder.
            System.IO.File.Delete(CStr(ListBox1.SelectedItem))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete attachment from folder, please try to delete manual>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to delete attachment from folder, please try to delete manual>"))
            Exit Sub
        End Try
        ' The entry leaves the list only after the file delete worked, so a file that still exists
        ' stays in view.
        ListBox1.Items.Remove(ListBox1.SelectedItem)
    End Sub
#End Region


    Private Sub ChangeDetails_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeDetails_button.Click
        ' When several rows are selected, only the first selected row's theId is updated.
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        Try
            ' The quantity, price and tax rate are passed as Double, while the row is identified
            ' by the selected row's theId converted to Long.
            Offert_ProductsTableAdapter.UpdateOffertProductDetails(Convert.ToDouble(Quantity_nud.Value), Convert.ToDouble(nud_out_PricePerPiece.Value), Convert.ToDouble(nud_out_TaxRate.Value), prod_spec_remark.Text, CLng(DataGridView1.SelectedRows.Item(0).Cells("theId").Value))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to update offert product details>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to update offert product details>"))
            Exit Sub
        End Try

        ' Unlike the delete, only the product view is refilled here, and a failed update returns
        ' before this step.
        Offert_CompleteProductsViewTableAdapter.FillByOffertId(SimplyfactDBDataSet.Offert_CompleteProductsView, m_currentOffertId)
        changeTableToCurrency()
        computeTotals()
        setChangingFactor()
    End Sub


    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        ' Closing here skips the update query and the attachment copy, so header and discount
        ' changes are not written.
        Me.Close()
    End Sub

End Class
