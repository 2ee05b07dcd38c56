' Runs a two-step wizard that installs a template package chosen by the user. The form's single
' Next button dispatches on installStep: step 0 extracts the archive, reads its descriptor and
' checks the required application version, and step 1 copies the extracted files into a per-type
' templates folder. The zipC and returnTemplInstaller fields carry the results of step 0 into step
' 1, so step 1 must not run first. Status text goes to ProgressLabel through SetStatusLabel, and
' the borderless form can be dragged with the left mouse button.
Imports System.IO
Imports SimplyFact.FileAndCopy
Imports SimplyFact.FileAndCopy.reg

Partial Public Class f_TemplateInstaller_ds

    ''' <summary>
    ''' Captions come from the language file before the wizard starts at step 0. MouseDown is
    ''' attached by hand here, while MouseMove and MouseUp use Handles clauses.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()
        Me.mLang.LoadCaptions(Me)
        Me.installStep = 0
        AddHandler Me.MouseDown, AddressOf Form1_MouseDown
    End Sub

    'for transforming form (should be put in base class)
    Dim mouseOffset As Point
    ''' <summary>
    ''' mouseOffset holds the negated click point inside the form, and isMouseDown enables dragging
    ''' between a left press and a left release.
    ''' </summary>
    Dim isMouseDown As Boolean = False
    Private mMessages As SimplyFact.languageFile = cGeneral.mMessages
    Private mLang As SimplyFact.languageFile = cGeneral.languagefile
    Private mRegistrationKey As String

    Private mFullRegistrationKey As String
    'not used at the moment!
    Private _personalRegistrationUrl As String
    Private _domainName As String
    Private returnKey As String
    Private _sRegistrationKey As String
    Private _sRegPassword As String

    ' Variables to keep state
    Private _uploadIsBusy As Boolean = False
    Private _connectionCheckIsBusy As Boolean = False
    ''' <summary>
    ''' Created in step 0, and its DestDir is read again in step 1 as the source of the copy.
    ''' </summary>
    Private zipC As SimplyFact.mc_zipclass
    ''' <summary>
    ''' The package descriptor read in step 0; step 1 uses its type and reminder flag to choose the
    ''' target folder.
    ''' </summary>
    Private returnTemplInstaller As s_TemplateInstaller
    ''' <summary>
    ''' 0 means no package is loaded yet, and 1 means a package is loaded and ready to copy.
    ''' </summary>
    Private installStep As Int32 = 0

    'handlers to attach to the events.
    Delegate Sub SetStatusLabelInvoke(ByVal thetext As String)

    ''' <summary>
    ''' Clears the status label when the form opens.
    ''' </summary>
    Private Sub f_TemplateInstaller_ds_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim d As SetStatusLabelInvoke = New SetStatusLabelInvoke(AddressOf Me.SetStatusLabel)
        Me.Invoke(d, New Object() {""})
    End Sub

    ''' <summary>
    ''' The getter always reads the registry again, so a value assigned through the setter is not
    ''' returned by it.
    ''' </summary>
    Public Property registrationKey() As String
        Get
            Return Me.readRegKey
        End Get
        Set(ByVal Value As String)
            Me.mRegistrationKey = Value
        End Set
    End Property

    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            mouseOffset = New Point(-e.X, -e.Y)
            isMouseDown = True
        End If
    End Sub

    ''' <summary>
    ''' The new location is the screen cursor position plus the negated click offset. A click at
    ''' (30,10) with the cursor at (500,400) puts the form at (470,390).
    ''' </summary>
    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If Me.isMouseDown Then
            Dim mousePos As Point = Control.MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Me.Location = mousePos
        End If
    End Sub

    Private Sub Form1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then isMouseDown = False
    End Sub

    ''' <summary>
    ''' Sets the dialog result first so a caller using ShowDialog still sees Cancel after the form
    ''' is disposed.
    ''' </summary>
    Private Sub User_btn_cancel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles User_btn_cancel1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Any other step value resets to 0. Exceptions from either step are caught here, and no
    ''' message is shown for them.
    ''' </summary>
    Private Sub User_btn11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles User_btn11.Click
        Try
            Select Case Me.installStep
                Case 0
                    Me.installStep0()
                Case 1
                    Me.installStep1()
                Case Else
                    Me.installStep = 0
            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the stored installKey, or the default pattern when the value is absent. If the
    ''' subkey is missing, OpenSubKey returns Nothing, GetValue throws, and the method logs the
    ''' error and returns Nothing.
    ''' </summary>
    Public Function readRegKey() As String
        Dim regProductKey As Microsoft.Win32.RegistryKey
        Dim productKey As String
        Try
            regProductKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", True)
            productKey = regProductKey.GetValue("installKey", "00000-00000-00000-00000")
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching registry values>"))
            Return Nothing
        End Try
        Return productKey
    End Function

    ''' <summary>
    ''' Succeeds whenever the subkey can be opened, because GetValue falls back to a default. So
    ''' only a missing subkey makes it fail, with a logged error and a message box.
    ''' </summary>
    Private Function CheckKeyPresence() As Boolean
        Dim regProductKey As Microsoft.Win32.RegistryKey
        Dim productKey As String
        Try
            regProductKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)
            productKey = regProductKey.GetValue("installKey", "00000-00000-00000-00000")
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while checking key presence>"))
            MessageBox.Show(mMessages.translateEntry("<Error while checking key presence>"))
            Return False
        End Try
        Return True
    End Function

    Public Sub installStep0()
        Dim d As SetStatusLabelInvoke = New SetStatusLabelInvoke(AddressOf Me.SetStatusLabel)
        Me.Invoke(d, New Object() {mMessages.translateEntry("<Installing template package>")})

        If Me.CheckKeyPresence = False Then
            Exit Sub
        End If
        ' The archive path is taken from the text box filled by the file dialog, and the list of
        ' extracted file names is echoed into TextBox1 as a log.
        zipC = New SimplyFact.mc_zipclass
        zipC.ExtractArchive(Me.BULocationTextBox.Text, "")

        'clear the textbox of log-info
        Me.TextBox1.Clear()
        For Each line As String In zipC.extractedFiles
            Me.TextBox1.Text &= line & vbNewLine
        Next
        Me.Invoke(d, New Object() {mMessages.translateEntry("<Package has been decompressed...>")})

        Dim mySerializer As mc_serializer = New mc_serializer("install")

        ' The descriptor is read from the extraction folder and shown in the name, type and
        ' remarks boxes.
        Me.returnTemplInstaller = CType(mySerializer.deSerializeToTemplateInstaller(zipC.DestDir), SimplyFact.s_TemplateInstaller)
        Me.Name_tb.Text = Me.returnTemplInstaller.templateName
        Me.Type_tb.Text = Me.returnTemplInstaller.templateType.ToString
        If Me.returnTemplInstaller.isReminder Then Me.Type_tb.Text = Me.Type_tb.Text.Insert(0, "Reminder - ")
        Me.Remarks_tb.Text = Me.returnTemplInstaller.templateDescription
        If Not IsNothing(Me.returnTemplInstaller.minAppVersion) AndAlso Me.returnTemplInstaller.minAppVersion.Length > 0 Then
            Dim minReqVersion As String = returnTemplInstaller.minAppVersion
            Dim currentVersion As String = My.Application.Info.Version.ToString
            currentVersion = currentVersion.Remove(currentVersion.Length - 3, 2)
            Dim currentVersionOrigFormat As String = currentVersion
            currentVersion = currentVersion.Replace(".", "")
            Dim minReqVersionOrigFormat As String = minReqVersion
            minReqVersion = minReqVersion.Replace(".", "")
            ' CInt throws on a version with non-numeric parts, and that exception ends up in the
            ' button handler's catch.
            If CInt(minReqVersion) > CInt(currentVersion) Then
                Me.Invoke(d, New Object() {mMessages.translateEntry("<Your current version of SimplyFact doesn't support this template, minimum required version>") & ": " & minReqVersionOrigFormat & ", " & mMessages.translateEntry("<Your current version>") & ": " & currentVersionOrigFormat})
                mySerializer = Nothing
                Me.User_btn11.Enabled = False
                Exit Sub
            End If
        End If
        mySerializer = Nothing
        'ready for install.
        Me.installStep = 1
        Me.Invoke(d, New Object() {mMessages.translateEntry("<Template loaded...click next to install...>")})


    End Sub

    ''' <summary>
    ''' Relies on installStep0 having set zipC and returnTemplInstaller.
    ''' </summary>
    Public Sub installStep1()
        Dim d As SetStatusLabelInvoke = New SetStatusLabelInvoke(AddressOf Me.SetStatusLabel)
        Me.Invoke(d, New Object() {mMessages.translateEntry("<Install started>")})

        Dim remDir As String = Me.getInstallDir

        Dim remSampleDir As String = remDir & "samples\"
        Dim templatesBaseDir As String = remDir & "templates\"
        ' A reminder of type X goes to templates\rem_X\, and any other template goes to
        ' templates\X\.
        If Me.returnTemplInstaller.isReminder Then
            remDir = remDir & "templates\rem_" & Me.returnTemplInstaller.templateType.ToString & "\"
        Else
            remDir = remDir & "templates\" & Me.returnTemplInstaller.templateType.ToString & "\"
        End If

        ' The type text comes from the package, so the resolved folder must stay under templates;
        ' otherwise the install stops and the Next button is disabled.
        If Not Me.IsInsideFolder(remDir, templatesBaseDir) Then
            Me.Invoke(d, New Object() {mMessages.translateEntry("<Invalid template type>")})
            Me.User_btn11.Enabled = False
            Exit Sub
        End If

        If System.IO.Directory.Exists(remDir) = False Then
            'no dir
            System.IO.Directory.CreateDirectory(remDir)
        End If


        Dim templateFilesCopier As FileAndCopy = New FileAndCopy
        ' After the copy, every file in the target folder is scanned, including files that were
        ' already there.
        templateFilesCopier.Copy(Me.zipC.DestDir, remDir)
        'for every file in the template-dir
        For Each tFile As String In System.IO.Directory.GetFiles(remDir)
            ' Preview images and text files go to the shared samples folder. The extension checks
            ' are case-sensitive.
            If tFile.EndsWith(".png") OrElse tFile.EndsWith(".txt") Then
                Try
                    templateFilesCopier.Move(tFile, remSampleDir)
                Catch ex As Exception
                    MessageBox.Show(ex.ToString)
                End Try
            ElseIf tFile.EndsWith(".xml") Then
                'xml-template file.
                Dim newTemplFullname As String = Me.Name_tb.Text & ".xml"
                Try
                    ' The template name must be a bare file name with no separators that resolves
                    ' inside the target folder; otherwise the file is left as it is and the
                    ' exception is shown.
                    If Not Me.IsInsideFolder(remDir & newTemplFullname, remDir) OrElse Path.GetFileName(newTemplFullname) <> newTemplFullname Then
                        Throw New IOException(mMessages.translateEntry("<Invalid template name>") & ": " & newTemplFullname)
                    End If
                    ' Skips the rename when the file already has the target name.
                    If tFile <> remDir & newTemplFullname Then
                        templateFilesCopier.MoveRename(tFile, remDir, newTemplFullname)
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.ToString)
                End Try
            End If
        Next

        Me.Invoke(d, New Object() {mMessages.translateEntry("<Install completed>")})
        Me.User_btn11.Enabled = False
    End Sub

    ''' <summary>
    ''' Reads InstallPath, falling back to the startup folder with a trailing backslash. If the
    ''' subkey cannot be opened, it returns an empty string.
    ''' </summary>
    Private Function getInstallDir() As String
        Dim regApplicationDirectory As Microsoft.Win32.RegistryKey
        Dim applicationDirectory As String = ""
        Try
            regApplicationDirectory = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)
            applicationDirectory = regApplicationDirectory.GetValue("InstallPath", Application.StartupPath & "\")
        Catch ex As Exception
            Return ""
        End Try
        Return applicationDirectory
    End Function

    ''' <summary>
    ''' Always called through Invoke with the SetStatusLabelInvoke delegate.
    ''' </summary>
    Public Sub SetStatusLabel(ByVal thetext As String)
        Me.ProgressLabel.Text = thetext
    End Sub

    ''' <summary>
    ''' Both paths are made absolute first, and the base always ends in one separator. So
    ''' "templates\..\x" resolves outside the base and fails, and a sibling such as "templatesX"
    ''' fails as well.
    ''' </summary>
    Private Function IsInsideFolder(ByVal target As String, ByVal baseFolder As String) As Boolean
        Dim fullBase As String = Path.GetFullPath(baseFolder).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim fullTarget As String = Path.GetFullPath(target)
        Return fullTarget.StartsWith(fullBase, StringComparison.OrdinalIgnoreCase)
    End Function


    ''' <summary>
    ''' Picking a file re-enables Next and clears the status, but installStep keeps its current
    ''' value.
    ''' </summary>
    Private Sub SelectTarget_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectTarget_btn.Click
        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.BULocationTextBox.Text = Me.OpenFileDialog1.FileName
            Me.User_btn11.Enabled = True
            Dim d As SetStatusLabelInvoke = New SetStatusLabelInvoke(AddressOf Me.SetStatusLabel)
            Me.Invoke(d, New Object() {""})
        End If
    End Sub

End Class
