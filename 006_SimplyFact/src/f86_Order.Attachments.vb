' Handles the attachments part of the order form. A scan button launches the system scan tool. A
' browse button copies chosen files into a per-order folder and adds their full paths to ListBox1.
' Edit and delete act on the single selected path, opening it through the shell or removing the
' file from disk. Errors are logged through Main.err with translated messages, and edit and delete
' errors are also shown to the user.
Imports ZensaTo
Imports SimplyTemplateInterface
Imports System.IO

Partial Public Class f86_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Root folder for attachments, which go to dezeDir\order_attachments\&lt;order
    ''' id&gt;\&lt;sTempFN&gt;\.
    ''' </summary>
    Dim dezeDir As String

    Private Sub AttScanItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttScanItem_btn.Click
        Try
            Process.Start("c:\windows\system32\wiaacmgr.exe")
            ' Each Yes starts another scan tool without waiting for the previous one to finish.
            Do While MessageBox.Show("Scan another document?", "Scan Result", MessageBoxButtons.YesNo) = DialogResult.Yes
                Process.Start("c:\windows\system32\wiaacmgr.exe")
            Loop
        Catch exc As Exception
            Main.err.appendError(exc, mMessages.translateEntry("<Error while opening default scan program>"))

        End Try

    End Sub

    Private Sub AttBrowse_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttBrowse_btn.Click
        Dim dir As String = dezeDir & "\order_attachments\"
        Dim dr, qm As DirectoryInfo

        dr = New DirectoryInfo(dir & Me.m_currentOrderId)
        Dim target As String = dir & Me.m_currentOrderId & "\" & Me.sTempFN
        qm = New DirectoryInfo(target)

        ' The order folder and its sTempFN subfolder are created on demand before any copy.
        If Not dr.Exists Then
            IO.Directory.CreateDirectory(dir & Me.m_currentOrderId)
        End If

        If Not qm.Exists Then
            IO.Directory.CreateDirectory(target)
        End If

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim ix As Integer = 0
            Dim f As String
            Dim pad As Integer
            For ix = 0 To OpenFileDialog1.FileNames.GetUpperBound(0)
                ' The text after the last backslash is the file name, e.g. "C:\docs\a.pdf" gives
                ' index 7 and "a.pdf".
                pad = OpenFileDialog1.FileNames(ix).LastIndexOf("\")
                f = OpenFileDialog1.FileNames(ix).Substring(pad + 1)

                FileCopy(OpenFileDialog1.FileNames(ix), Path.Combine(target, f))
                ListBox1.Items.Add(Path.Combine(target, f))
            Next

        Else
            OpenFileDialog1.Dispose()
        End If
        OpenFileDialog1.Dispose()
        ' Resets the working directory to dezeDir, since the file dialog can change it.
        Environment.CurrentDirectory = dezeDir

    End Sub


    Private Sub AttEdit_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttEdit_btn.Click
        Dim psi As System.Diagnostics.ProcessStartInfo
        ' Edit and delete only run with exactly one selected entry.
        If ListBox1.SelectedItems.Count <> 1 Then
            Exit Sub
        End If

        psi = New System.Diagnostics.ProcessStartInfo
        With psi
            .FileName = ListBox1.SelectedItem
            ' Shell execution opens the file with the program associated with its type.
            .UseShellExecute = True
        End With
        Try
            Process.Start(psi)
        Catch exc As Exception
            Main.err.appendError(exc, mMessages.translateEntry("<Error while trying to edit. Possibly attachment has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to edit. Possibly attachment has been renamed, moved, deleted, has gone corrupt or is of an unknown format>"))
        End Try

    End Sub


    Private Sub Delete_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_Btn.Click

        If ListBox1.SelectedItems.Count <> 1 Then
            Exit Sub
        End If

        Try
            System.IO.File.Delete(ListBox1.SelectedItem)
        Catch exc As Exception
            Main.err.appendError(exc, mMessages.translateEntry("<Error while trying to delete attachment from folder, please try to delete manual>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to delete attachment from folder, please try to delete manual>"))
        End Try
        ' The entry leaves the list whether or not the file deletion succeeded.
        ListBox1.Items.Remove(ListBox1.SelectedItem)
    End Sub


    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        Me.Close()
    End Sub

End Class
