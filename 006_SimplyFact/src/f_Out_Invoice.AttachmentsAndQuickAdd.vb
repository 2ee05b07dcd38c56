' Attachment handling and a quick-add product panel for the outgoing-invoice form. Attachments are
' copied into a per-invoice working folder built from dezeDir, m_currentOutInvoiceId and sTempFN.
' ListBox1 keeps the full path of each copy, and the edit and delete buttons act on the one
' selected path. The quick-add fields show placeholder text and keep net and gross prices in step
' through the tax rate. The add button finds or creates a product, then finds or creates the
' matching in-product row, and passes the result to addNewProduct before clearing the panel.
Imports System.Math
Imports System.IO

Partial Public Class f_Out_Invoice
    Inherits System.Windows.Forms.Form

    'Atach


    Private Sub AttBrowse_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttBrowse_btn.Click


        Dim myAttDir As New DirectoryInfo(dezeDir & "\outgoing_attachments\" & m_currentOutInvoiceId)
        Dim myAttDirTemp As New DirectoryInfo(dezeDir & "\outgoing_attachments\" & m_currentOutInvoiceId & "\" & sTempFN)

        If Not myAttDir.Exists Then
            Directory.CreateDirectory(dezeDir & "\outgoing_attachments\" & m_currentOutInvoiceId)
        End If

        ' The working subfolder must exist before the FileCopy calls below, which write into it.
        If Not myAttDirTemp.Exists Then
            Directory.CreateDirectory(dezeDir & "\outgoing_attachments\" & m_currentOutInvoiceId & "\" & sTempFN)
        End If

        ' The dialog starts in the remembered folder only when that setting is non-empty and the
        ' folder still exists, so a deleted folder is not passed on.
        If My.Settings.LastUsedDirectory.Length > 0 And System.IO.Directory.Exists(My.Settings.LastUsedDirectory) Then
            OpenFileDialog1.InitialDirectory = My.Settings.LastUsedDirectory
        End If

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileNames.GetUpperBound(0) >= 0 Then 'onthoud de map van het eerste gekozen bestand (als je er meer dan 1 gekozen hebt, neem aan dan ze in dezelfde map staan
                My.Settings.LastUsedDirectory = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileNames(0))
            End If
            Dim i As Integer
            Dim slashIndex As Integer
            Dim justFileName As String


            ' Each chosen file is copied into the working folder under its bare file name, so
            ' files with the same name from different source folders land on one path.
            For i = 0 To OpenFileDialog1.FileNames.GetUpperBound(0)
                '****FileName = main file name with out directories path
                slashIndex = OpenFileDialog1.FileNames(i).LastIndexOf("\")
                ' For example, "C:\docs\a.pdf" has its last backslash at index 7, which leaves
                ' "a.pdf". A path with no backslash gives -1, so the whole string is kept.
                justFileName = OpenFileDialog1.FileNames(i).Substring(slashIndex + 1)

                FileCopy(OpenFileDialog1.FileNames(i), System.IO.Path.Combine(dezeDir & "\outgoing_attachments\" & m_currentOutInvoiceId & "\" & sTempFN, justFileName))
                ' The list stores the destination path of the copy, not the source, so edit and
                ' delete later act on the invoice's own copy.
                ListBox1.Items.Add(System.IO.Path.Combine(dezeDir & "\outgoing_attachments\" & m_currentOutInvoiceId & "\" & sTempFN, justFileName))
            Next
        Else
            OpenFileDialog1.Dispose()
        End If
        OpenFileDialog1.Dispose()
        ' Browsing in the dialog can change the process working directory, so it is reset to
        ' dezeDir for code that uses relative paths.
        System.Environment.CurrentDirectory = dezeDir
    End Sub

    Private Sub AttEdit_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttEdit_btn.Click
        If ListBox1.SelectedItems.Count <> 1 Then
            Exit Sub
        End If
        Dim startInfo As New System.Diagnostics.ProcessStartInfo
        With startInfo
            ' The stored path is handed to the shell, which opens it with the program associated
            ' with its extension.
            .FileName = ListBox1.SelectedItem
            .UseShellExecute = True
        End With
        Try
            System.Diagnostics.Process.Start(startInfo)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to edit. Possibly attachment has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to edit. Possibly attachment has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
        End Try

    End Sub

    Private Sub Delete_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_Btn.Click
        If ListBox1.SelectedItems.Count <> 1 Then
            Exit Sub
        End If

        Try
            File.Delete(ListBox1.SelectedItem)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete attachment from folder, please try to delete manual>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to delete attachment from folder, please try to delete manual>"))
        End Try

        ' The entry leaves the list even when File.Delete threw, so after a failed delete the file
        ' can stay on disk while no longer being listed.
        ListBox1.Items.Remove(ListBox1.SelectedItem)

    End Sub
    ''' <summary>
    ''' The placeholder word is cleared on focus and restored on leave if the box is empty, so it is
    ''' never left behind as real input. Text typed as exactly "Name" is also cleared.
    ''' </summary>
    Private Sub quick_add_name_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles quick_add_name.Enter
        If quick_add_name.Text = "Name" Then
            quick_add_name.Text = ""
        End If
    End Sub
    Private Sub quick_add_name_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles quick_add_name.Leave
        If quick_add_name.Text = "" Then
            quick_add_name.Text = "Name"
        End If
    End Sub
    Private Sub quick_add_description_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles quick_add_description.Enter
        If quick_add_description.Text = "Description" Then
            quick_add_description.Text = ""
        End If
    End Sub
    Private Sub quick_add_description_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles quick_add_description.Leave
        If quick_add_description.Text = "" Then
            quick_add_description.Text = "Description"
        End If
    End Sub

    ''' <summary>
    ''' Net and tax drive gross. For example, net 100 with tax 21 gives 100 × 1.21 = 121.
    ''' </summary>
    Private Sub quick_add_net_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quick_add_net.ValueChanged
        quick_add_gross.Value = quick_add_net.Value * (1 + (quick_add_tax.Value / 100))
    End Sub
    Private Sub quick_add_tax_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quick_add_tax.ValueChanged
        quick_add_gross.Value = quick_add_net.Value * (1 + (quick_add_tax.Value / 100))

    End Sub
    ''' <summary>
    ''' Gross drives net by the inverse: 121 / 1.21 = 100. This is the same value, so ValueChanged
    ''' does not fire again and the handlers stop feeding each other. Results outside a control's
    ''' Minimum/Maximum make the assignment throw.
    ''' </summary>
    Private Sub quick_add_gross_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quick_add_gross.ValueChanged
        quick_add_net.Value = quick_add_gross.Value / (1 + (quick_add_tax.Value / 100))
    End Sub
    Private Sub quick_add_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quick_add_button.Click
        Dim thisprod_id, the_product_id As Long
        Dim thisprod As cProduct_Out
        Dim theCode As String
        Dim myname As String = quick_add_name.Text
        Dim mydescription As String = quick_add_description.Text
        theCode = ""
        Dim thequantity As Double = Convert.ToDouble(quick_add_quantity.Value)
        Dim theNetPrice As Double = Convert.ToDouble(quick_add_net.Value)
        Dim theTaxRate As Double = Convert.ToDouble(quick_add_tax.Value)
        Dim theTaxRateItem As cTaxRateItem
        Dim disc As Double = 0
        Dim existing_prod_id As Long = 0

        Try
            ' A failed lookup counts the same as no match: both leave 0 and lead to creating a new
            ' product.
            existing_prod_id = mc_lng(ProductsTableAdapter.GetIdByNameAndDescription(myname, mydescription))
        Catch ex As Exception
            existing_prod_id = 0
        End Try

        If existing_prod_id > 0 Then
            thisprod_id = existing_prod_id
        Else
            'create new product in table
            Dim qa As String
            Dim id As Object
            ' The generated code is "QA_", the first three letters of the name in upper case, "_",
            ' then the current UTC milliseconds since 1970. For example, "Widget" gives "QA_WID_"
            ' plus that count. A shorter name is used whole, so "Ab" gives "QA_AB_".
            qa = Strings.Left(myname, 3)
            qa = qa.ToUpper()
            qa = "QA_" & qa & "_"
            id = CLng(DateTime.UtcNow.Subtract(New DateTime(1970, 1, 1)).TotalMilliseconds).ToString()
            theCode = qa & id

            ' If a product with the same code already exists, the quick add stops here with
            ' nothing written.
            If ProductsTableAdapter.CountWithCodeQuery(theCode.ToUpper()) > 0 Then
                Main.err.appendError(Nothing, mMessages.translateEntry("<Error while adding quick product, a product with the same generated CODE already exists>"))
                MessageBox.Show(mMessages.translateEntry("<Error while adding quick product, a product with the same generated CODE already exists>"))
                Exit Sub
            End If

            Try
                ProductsTableAdapter.Insert(theCode, "", myname, mydescription, 0, 0, _
                                             theNetPrice, theTaxRate, disc, 0, 0, True)

                ' The new product's id is read back as the latest id, so it matches the row just
                ' inserted only if no other product insert comes in between.
                thisprod_id = CLng(ProductsTableAdapter.SelectLatestIdQuery())
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<An error occured while trying to create a new quick product>"))
                MessageBox.Show(mMessages.translateEntry("<An error occured while trying to create a new quick product>"))
                Exit Sub
            End Try
        End If
        Dim that_in_prod_id As Long = 0
        Try
            ' The search uses the same -2 and zero arguments that the insert below writes, so
            ' repeated quick adds of one product reuse one in-product row.
            that_in_prod_id = CLng(InProductsTableAdapter.SelectIdAlmostSameEmptySerial(thisprod_id, 0, 0, -2))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while checking existant in product>"))
            MessageBox.Show(mMessages.translateEntry("<Error while checking existant in product>"))
            Exit Sub
        End Try
        If that_in_prod_id > 0 Then
            Try
                ' Quantities are rounded to four decimals, for example 1.23456 becomes 1.2346,
                ' both here and in the insert and the cProduct_Out below.
                InProductsTableAdapter.AddQuantityQuery(Round(thequantity, 4), that_in_prod_id)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while updating existant in product quantity>"))
                MessageBox.Show(mMessages.translateEntry("<Error while updating existant in product quantity>"))
                Exit Sub
            End Try
        Else
            Try
                that_in_prod_id = CLng(InProductsTableAdapter.InsertAndReturnScopeIdentityQuery(thisprod_id, -2, Round(thequantity, 4), "", 0, 0, "", False))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while auto adding in product>"))
                MessageBox.Show(mMessages.translateEntry("<Error while auto adding in product>"))
                Exit Sub
            End Try
        End If
        ' The line object carries the in-product id, not the product id, together with the price
        ' and tax taken from the form.
        thisprod = New cProduct_Out(that_in_prod_id, theNetPrice, theTaxRate, Round(thequantity, 4), "", 0, 0)

        addNewProduct(thisprod, True)
        quick_add_name.Text = "Name"
        quick_add_description.Text = "Description"
        ' Net is reset before tax, and each assignment recomputes gross through the handlers
        ' above. The explicit gross reset then leaves all three values at 0.
        quick_add_quantity.Value = 1
        quick_add_net.Value = 0
        quick_add_tax.Value = 0
        quick_add_gross.Value = 0
    End Sub
End Class
