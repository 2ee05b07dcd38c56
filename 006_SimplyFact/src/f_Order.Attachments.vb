' Handles the attachment buttons on the order form: starting the Windows scanning tool, copying
' chosen files into a folder for the current order, opening or deleting a listed attachment, and
' closing the form. ListBox1 is the shared state. Browse adds the full destination path of each
' copied file, and edit and delete act on the one path selected there. Files go to
' dezeDir\order_attachments\m_currentOrderId\sTempFN.
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.IO

Partial Public Class f_Order
    Inherits System.Windows.Forms.Form

    'start parscan variablen
    'end parscan variablen
    Private Sub AttScanItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttScanItem_btn.Click
        'laat de user een document scannen met de MS wia tool
        Try
            Const wiaRoot As String = "c:\windows\system32\wiaacmgr.exe"

            ' Process.Start does not wait for the tool to exit, so the question appears while it
            ' is still open, and each Yes launches one more instance.
            Process.Start(wiaRoot)
            While MessageBox.Show("Scan another document?", "Scan Result", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes
                Process.Start(wiaRoot)
            End While

        Catch ex As Exception
            ' A failure to start the tool, for example when the executable is absent, is only
            ' logged and no message box is shown.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while opening default scan program>"))
        End Try
    End Sub
    Private Sub AttBrowse_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttBrowse_btn.Click
        Dim dirInfo As DirectoryInfo
        Dim dirInfo2 As DirectoryInfo
        Dim dirStr As String = dezeDir + "\order_attachments\"

        dirInfo = New DirectoryInfo(dirStr & m_currentOrderId)
        Dim dirStr2 As String = dirStr & m_currentOrderId & "\" & sTempFN
        dirInfo2 = New DirectoryInfo(dirStr2)

        ' The order folder is created before its sTempFN subfolder, so the copy target always
        ' exists before the dialog opens.
        If Not dirInfo.Exists Then Directory.CreateDirectory(dirStr & m_currentOrderId)
        If Not dirInfo2.Exists Then Directory.CreateDirectory(dirStr2)

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim sF() As String
            Dim i As Integer
            sF = OpenFileDialog1.FileNames
            For i = 0 To sF.GetUpperBound(0)
                Dim iPos As Integer
                Dim sF2 As String
                ' The name after the last backslash is kept, so "C:\docs\a.pdf" is copied to
                ' dirStr2\a.pdf.
                iPos = OpenFileDialog1.FileNames(i).LastIndexOf("\")
                sF2 = OpenFileDialog1.FileNames(i).Substring(iPos + 1)
                FileCopy(OpenFileDialog1.FileNames(i), System.IO.Path.Combine(dirStr2, sF2))

                ListBox1.Items.Add(System.IO.Path.Combine(dirStr2, sF2))
            Next
        Else
            OpenFileDialog1.Dispose()

        End If
        OpenFileDialog1.Dispose()
        ' Resets the working directory to dezeDir in case the file dialog changed it.
        Environment.CurrentDirectory = dezeDir

    End Sub
    Private Sub AttEdit_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttEdit_btn.Click
        ' Exactly one selected entry is required; none or several makes the click do nothing.
        If Not ListBox1.SelectedItems.Count = 1 Then Exit Sub
        Dim startInfo As New ProcessStartInfo()
        With startInfo
            .FileName = CStr(ListBox1.SelectedItem)
            ' Shell execution opens the stored path with whatever program is associated with its
            ' extension.
            .UseShellExecute = True
        End With
        Try
            Diagnostics.Process.Start(startInfo)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to edit. Possibly attachment has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to edit. Possibly attachment has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
        End Try
    End Sub
    Private Sub Delete_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_Btn.Click
        If Not ListBox1.SelectedItems.Count = 1 Then Exit Sub
        Try
            System.IO.File.Delete(CStr(ListBox1.SelectedItem))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete attachment from folder, please try to delete manual>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to delete attachment from folder, please try to delete manual>"))
        End Try
        ' The entry is removed from the list even when the file deletion failed.
        ListBox1.Items.Remove(ListBox1.SelectedItem)
    End Sub

    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        Me.Close()
    End Sub

End Class
