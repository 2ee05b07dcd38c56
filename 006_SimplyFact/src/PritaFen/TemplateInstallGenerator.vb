' A Windows Forms dialog that turns user input into a template installer description and saves it
' to a file. The Continue handler checks the name, document type, source folder and target path in
' turn. It then maps the combo text to a typeOfDoc and fills an s_TemplateInstaller with file
' names relative to the source folder. Finally it passes the object to mc_serializer. The browse
' buttons only fill the text boxes that Continue later reads, and clearData empties them after a
' successful save.
Imports SimplyFact
Imports TemplateParser
Namespace Global.PritaFen
Public Class TemplateInstallGenerator
    Dim m_listOfFiles As List(Of String)

    Private Sub BrowseFolder_btn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseFolder_btn.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Folder_tb.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub BrowseTargetDir_btn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseTargetDir_btn.Click
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The save dialog yields a full file name, and SerializeMeToFile later uses it as the
            ' destination, so this box holds a file path rather than a folder.
            TargetDir_tb.Text = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Continue_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Continue_btn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Continue_btn.Click

        'check inputs
        If Name_tb.TextLength <= 0 Then
            ' The checks run in order and stop at the first missing input, so only one message is
            ' shown per click.
            MessageBox.Show("No name provided")
            Exit Sub
        End If
        If Type_combo.SelectedItem Is Nothing Then
            MessageBox.Show("No doc type selected")
            Exit Sub
        End If
        If Folder_tb.TextLength <= 0 Then
            MessageBox.Show("No folder provided")
            Exit Sub
        End If
        If TargetDir_tb.TextLength <= 0 Then
            MessageBox.Show("No targetfile provided")
            Exit Sub
        End If

        'now parse the inputs in the object.
        Dim docType As typeOfDoc
        ' SelectedItem is compared with each string literal. For example, "deliverynote" maps to
        ' typeOfDoc.deliverynote, while any text not listed falls through to outgoing.
        Select Case Type_combo.SelectedItem
            Case "incoming"
                docType = typeOfDoc.incoming
            Case "outgoing"
                docType = typeOfDoc.outgoing
            Case "offert"
                docType = typeOfDoc.offert
            Case "order"
                docType = typeOfDoc.order
            Case "deliverynote"
                docType = typeOfDoc.deliverynote
            Case "creditnote"
                docType = typeOfDoc.creditnote
            Case "workfiche"
                docType = typeOfDoc.workfiche
            Case Else
                docType = typeOfDoc.outgoing
        End Select

        Dim tmpInstaller As New s_TemplateInstaller
        With tmpInstaller
            .templateName = Name_tb.Text
            .templateDescription = Remarks_tb.Text
            .isReminder = IsReminder_cb.Checked
            .templateType = docType
            .templateFiles = createRelativeFileList()
        End With

        ' createRelativeFileList returns Nothing both for a missing folder and for an empty one,
        ' so no installer is written in either case.
        If tmpInstaller.templateFiles Is Nothing OrElse _
            tmpInstaller.templateFiles.Length <= 0 Then
            'error notification have already been send out by createRelativeFileList
            Exit Sub
        End If

        'serialize and save
        Dim serialInstall As New mc_serializer(tmpInstaller.templateName)
        Try
            ' On failure the exception text is shown and the form keeps its values, so the user
            ' can correct the target and retry.
            serialInstall.SerializeMeToFile(tmpInstaller, TargetDir_tb.Text)
        Catch ex As Exception
            MessageBox.Show("error trying to serialise object; " & vbCrLf & ex.ToString)
            Exit Sub
        End Try

        'finish and clear forms
        MessageBox.Show("Installer generated")
        ' This runs only after a successful save.
        clearData()

    End Sub

    Private Function createRelativeFileList() As String()
        'browse selected folder and create a relative list of the files 
        'immediately in this folder (dont't list files in sub folders)
        If Not System.IO.Directory.Exists(Folder_tb.Text) Then
            MessageBox.Show("Illegal/unexistant folder selected")
            Return Nothing
        End If

        ' GetFileSystemEntries returns subdirectory paths as well as file paths, but only from the
        ' top level of the folder.
        Dim files As String() = System.IO.Directory.GetFileSystemEntries(Folder_tb.Text)
        ' The array has the same length as files. For an empty folder, GetUpperBound(0) is -1,
        ' which gives a zero-length array.
        Dim relFiles(files.GetUpperBound(0)) As String
        For i = 0 To files.GetUpperBound(0)
            Dim tmpStr As String = files(i)
            Dim sourceCharCount As Integer = 0
            sourceCharCount = Folder_tb.Text.TrimEnd(System.IO.Path.DirectorySeparatorChar, System.IO.Path.AltDirectorySeparatorChar).Length
            ' Strips the folder text plus one separator, so "C:\Tpl" (6 chars) and entry
            ' "C:\Tpl\inv.docx" give "inv.docx"; this relies on each entry starting with the
            ' folder text exactly as typed (trailing separators not counted), followed by a single separator.
            tmpStr = tmpStr.Remove(0, sourceCharCount + 1)
            relFiles(i) = tmpStr
        Next
        ' A zero-length result is turned into Nothing, which the caller treats as an error.
        If relFiles.Length > 0 Then
            Return relFiles
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' The type combo and the reminder checkbox keep their last values, while m_listOfFiles is
    ''' replaced with a new empty list.
    ''' </summary>
    Private Sub clearData()
        Name_tb.Text = ""
        Remarks_tb.Text = ""
        Folder_tb.Text = ""
        TargetDir_tb.Text = ""
        m_listOfFiles = New List(Of String)
    End Sub

    Private Sub TemplateInstallGenerator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
End Namespace
